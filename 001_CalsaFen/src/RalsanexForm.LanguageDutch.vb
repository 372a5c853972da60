Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    '-----------------------------------------------------------------------
    'Form Settings
    '-----------------------------------------------------------------------
    Private Sub SetLanguage_Dutch()
        '-----------------------------------------------------------------------
        'Menu Items
        '-----------------------------------------------------------------------
        Me.Text = "CalsaFen for DFT/DFL series"
        ' The "&" before a letter makes that letter the Alt access key and is not displayed. The
        ' letters stay as in the other languages even where the Dutch word doesn't contain them.
        LanguageLToolStripMenuItem.Text = "Taal(&L)"
        ' The access letter P lives inside this text string, so any new Dutch wording must keep
        ' the "(&P)" part or Alt+P stops reaching this entry.
        PasswordToolStripMenuItem.Text = "Wachtwoord(&P)"
        ' HelpHToolStripMenuItem is shown as a version entry in Dutch, with A as its access key.
        ' What the user sees comes only from this string, not from the member name.
        HelpHToolStripMenuItem.Text = "Versie(&A)"
        ' The access letter C goes at the end in brackets, as L, P and A do above, so these four
        ' entries keep four different Alt letters.
        ChangeAppToolStripMenuItem.Text = "Schakel tussen app versies(&C)"
        ' Each language entry is written in its own language and script, so a user can find their
        ' language whatever language is active now.
        JToolStripMenuItem.Text = "日本語"
        ' None of the eleven language entries carries an "&", so none of them gets an Alt access
        ' letter. Their capitalisation differs from entry to entry exactly as written here.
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
        ' This entry switches between the ON and OFF items below. Its Dutch wording is "AAN/UT",
        ' while the single OFF item reads "UIT".
        ONOFFToolStripMenuItem.Text = "AAN/UT"
        ' This entry's text has no "&", so it gets no Alt access letter. The ON and OFF entries
        ' that follow have none either.
        PassChangeToolStripMenuItem.Text = "Wijzig wachtwoord"
        ONToolStripMenuItem.Text = "AAN"
        ' The ON and OFF menu texts are the same words stored in LIST_ITEM_ON and LIST_ITEM_OFF at
        ' the end of the method, so menu and lists read alike in Dutch.
        OFFToolStripMenuItem.Text = "UIT"
        '-----------------------------------------------------------------------
        'Product Infomation
        '-----------------------------------------------------------------------
        LabelProduct.Text = "Product Informatie"
        ' Section headings sit at Y 0 with an X chosen for the length of this Dutch text. Changing
        ' a heading's wording usually means changing its X too, or it will no longer sit centered.
        LabelProduct.Location = New Point(144, 0)
        ' Only the Text of these product labels changes. Their positions are left as they are, so
        ' the Dutch text starts wherever each label already sits.
        LabelModel.Text = "Modelnummer:"
        LabelID.Text = "ID:"
        ' The two note labels differ only in their trailing digit, while the note save button
        ' below uses the plain word with no digit.
        LabelTool.Text = "Notitie1:"
        LabelControl.Text = "Notitie2:"
        ' Both write buttons on the product panel reuse "opslaan". The ID and note labels above
        ' say which one is meant.
        ButtonWritesereal.Text = "ID opslaan"
        ButtonWriteToolNo.Text = "Notitie opslaan"
        '-----------------------------------------------------------------------
        'Common
        '-----------------------------------------------------------------------
        LabelCommon.Text = "Algemene instellingen"
        ' X 130 is chosen for "Algemene instellingen". The other section headings each have their
        ' own offset.
        LabelCommon.Location = New Point(130, 0)
        ' Each label in the common panel ends in a colon, like the other field labels in this
        ' method, so the control beside it reads as its value.
        LabelLighting.Text = "Verlichting:"
        LabelBuzzer.Text = "Zoemer:"
        ' The brake label names the switch state with "UIT", the same word used for the OFF menu
        ' entry and the OFF list items.
        LabelBrake.Text = "Rem (schakelaar UIT):"
        ' The "L / R" letters stay as Latin capitals in Dutch. The word "schakelaar" matches
        ' LIST_ITEM_SWITCH, set at the end of the method.
        LabelEnableRotation.Text = "Instelling L / R schakelaar:"
        ' The OK/NIET OK pair here is the same wording the restart delay labels use below, so the
        ' two panels name the two outcomes alike.
        LabelIndication.Text = "OK/NIET OK indicatie:"
        '-----------------------------------------------------------------------
        'Gear Group
        '-----------------------------------------------------------------------
        LabelGearGroup.Text = "Tandwielverhouding"
        ' The gear and restart delay headings both use X 34 for their Dutch text.
        LabelGearGroup.Location = New Point(34, 0)
        ' The gear labels only get new text. Their heading is the one moved to X 34 just above.
        LabelGearPlanetary.Text = "Planetair:"
        LabelGearHead.Text = "Hoofd:"
        ' LabelGearRation is shown as "Machine:", the same word used in the tool access heading
        ' near the end of the method.
        LabelGearRation.Text = "Machine:"
        LabelGearUser.Text = "Gebruiker:"
        LabelGearTotal.Text = "Totaal:"
        '-----------------------------------------------------------------------
        'Restart Delay Group
        '-----------------------------------------------------------------------
        LabelRestartDelay.Text = "Herstart vertraging"
        ' Only X is chosen for this heading. Y stays 0, so its top edge stays at the top of its
        ' container, like the other section headings.
        LabelRestartDelay.Location = New Point(34, 0)
        ' The unit "[s]" is left in the label so the field's value is read in seconds in every
        ' language.
        LabelRetriggerDelayOK.Text = "OK [s]:"
        ' The failure delay label puts "NIET" before "OK" with one space, matching the wording of
        ' the indication label in the common panel.
        LabelRetriggerDelayNOK.Text = "NIET OK [s]:"
        '-----------------------------------------------------------------------
        'Group Box
        '-----------------------------------------------------------------------
        If RichTextBoxLog.TextLength = 0 Then
            ' The placeholder is written only when the log is empty, so switching language never
            ' overwrites logged lines. Any text already there is also left as it is, including a
            ' placeholder written earlier by another language. The box can therefore keep a
            ' placeholder in the previous language after this method runs.
            RichTextBoxLog.Text = "Weergave (communicatie log)"
        End If
        ' Both tabs' initialize buttons get the same text. The tab they sit on is what shows which
        ' direction they reset.
        ButtonForwardIniatialize.Text = "Initialiseren"
        ' The Reverse button is set right after the Forward one to the same string, so after this
        ' method both initialize buttons always carry identical text.
        ButtonReverseIniatialize.Text = "Initialiseren"
        ' The direction words are in the tab captions. "Rechtsom" and "Linksom" here are the same
        ' words later stored in LIST_ITEM_FWD, LIST_ITEM_REV, LIST_ITEM_CW and LIST_ITEM_CCW.
        TabPageForward.Text = "Omkeerschakelaar: Rechtsom"
        TabPageReverse.Text = "Omkeerschakelaar: Linksom"
        ' The forward and reverse tabs each have seven phases. Their titles are the same on both
        ' tabs, and only the tab page tells the direction apart.
        CW1stPhase.Text = "1e fase"
        ' Phase titles use the Dutch ordinal form "1e", "2e" and so on. The number is part of each
        ' string, so each title has to be edited on its own.
        CW2ndPhase.Text = "2e fase"
        CW3rdPhase.Text = "3e fase"
        CW4thPhase.Text = "4e fase"
        CW5thPhase.Text = "5e fase"
        CW6thPhase.Text = "6e fase"
        CW7thPhase.Text = "7e fase"
        ' The CCW titles begin here, in the same order and with the same strings as the seven CW
        ' titles above.
        CCW1stPhase.Text = "1e fase"
        CCW2ndPhase.Text = "2e fase"
        CCW3rdPhase.Text = "3e fase"
        CCW4thPhase.Text = "4e fase"
        CCW5thPhase.Text = "5e fase"
        CCW6thPhase.Text = "6e fase"
        CCW7thPhase.Text = "7e fase"
        LabelFwParameter1st.Text = "Fase instelling"
        ' The phase headings use fixed X values: 260 for settings, 34 for the OK criterion, 64 for
        ' next phase and 62 for the failure criterion. The same values repeat in all fourteen
        ' phase blocks.
        LabelFwParameter1st.Location = New Point(260, 0)
        ' Every phase block sets its texts in the same order. First come the settings heading and
        ' its five labels, then the OK heading and its condition. Next are the next-phase heading
        ' with its four labels and the failure heading with its condition. The seven check boxes
        ' come last.
        LabelCW1stDirection.Text = "Draairichting:"
        ' The blank run inside "[min   ]" is where the Radical label is moved to further down.
        ' Keep the spaces when rewording, or the two labels will overlap the text.
        LabelCW1stSpeed.Text = "Toerental [min   ]:"
        ' Standby indication and standby condition, set a few lines further on, both start with
        ' "Standby", which stays an English word in the Dutch text.
        LabelCW1stIndicate.Text = "Standby indicatie:"
        ' Soft start is given in seconds. The "[s]" stays in the text here as it does in the delay
        ' labels.
        LabelCW1stSlowstart.Text = "Softstart [s]:"
        ' This label uses "koppel" (torque), a different word from "Koppeling" (clutch) on the
        ' check box at the end of the block. The two look alike and are easy to swap by mistake.
        LabelCW1stMaskTime.Text = "Genegeerde koppel tijd [s]:"
        LabelFwOKCondition1st.Text = "Criterium voor passeren van fase"
        LabelFwOKCondition1st.Location = New Point(34, 0)
        ' The OK group and the failure group both use the plain "Voorwaarde:" label. Only the
        ' heading above each group tells which condition a field belongs to.
        LabelCW1stCondition.Text = "Voorwaarde:"
        LabelFwNextPhase1st.Text = "Ga naar de volgende fase"
        LabelFwNextPhase1st.Location = New Point(64, 0)
        ' The next-phase group has four labels under its heading: last phase, phase brake, OK
        ' judgement and standby condition.
        LabelCW1stLastPhase.Text = "Laatste fase:"
        LabelCW1stPhaseBrake.Text = "Fase rem:"
        ' The OK judgement label sits in the next-phase group, apart from the OK criterion group,
        ' though both texts use OK.
        LabelCW1stJudgement.Text = "Oordeel OK:"
        LabelCW1stWaitCondition.Text = "Standby voorwaarde:"
        LabelFwNOKCondition1st.Text = "Criterium voor fasefout"
        LabelFwNOKCondition1st.Location = New Point(62, 0)
        LabelCW1stNOKCondition.Text = "Voorwaarde:"
        ' The clutch check box text has no limit sign or unit, unlike the six limit check boxes
        ' that follow. It matches LIST_ITEM_CLUTCH word for word.
        CheckBoxCW1stClutch.Text = "Koppeling"
        ' The ">" and "<" in front of the check box texts mark the upper and lower limits. They
        ' stay unchanged across languages, as do the units in brackets.
        CheckBoxCW1stOverAngle.Text = ">Hoek [°]:"
        ' Over and under boxes in each pair share one word and differ only in the leading sign, so
        ' each pair reads as two limits on the same quantity.
        CheckBoxCW1stUnderAngle.Text = "<Hoek [°]:"
        CheckBoxCW1stOverTime.Text = ">Tijd [s]:"
        ' Time limits are in seconds, like the "[s]" on the soft start and torque-ignore labels of
        ' the same block.
        CheckBoxCW1stUnderTime.Text = "<Tijd [s]:"
        ' Torque limits here are in percent, not in a torque unit. The label text keeps "[%]" to
        ' show that.
        CheckBoxCW1stOverCurrent.Text = ">Koppel [%]:"
        CheckBoxCW1stUnderCurrent.Text = "<Koppel [%]:"
        '------------
        LabelFwParameter2nd.Text = "Fase instelling"
        LabelFwParameter2nd.Location = New Point(260, 0)
        LabelCW2ndDirection.Text = "Draairichting:"
        ' LabelCW2ndSpeed keeps the spaced "[min   ]" so that LabelCW2ndRadical has room inside
        ' the brackets. That label is placed from this label's size at the end of the method.
        LabelCW2ndSpeed.Text = "Toerental [min   ]:"
        LabelCW2ndIndicate.Text = "Standby indicatie:"
        LabelCW2ndSlowstart.Text = "Softstart [s]:"
        LabelCW2ndMaskTime.Text = "Genegeerde koppel tijd [s]:"
        LabelFwOKCondition2nd.Text = "Criterium voor passeren van fase"
        LabelFwOKCondition2nd.Location = New Point(34, 0)
        LabelCW2ndCondition.Text = "Voorwaarde:"
        LabelFwNextPhase2nd.Text = "Ga naar de volgende fase"
        LabelFwNextPhase2nd.Location = New Point(64, 0)
        LabelCW2ndLastPhase.Text = "Laatste fase:"
        LabelCW2ndPhaseBrake.Text = "Fase rem:"
        LabelCW2ndJudgement.Text = "Oordeel OK:"
        LabelCW2ndWaitCondition.Text = "Standby voorwaarde:"
        LabelFwNOKCondition2nd.Text = "Criterium voor fasefout"
        LabelFwNOKCondition2nd.Location = New Point(62, 0)
        LabelCW2ndNOKCondition.Text = "Voorwaarde:"
        CheckBoxCW2ndClutch.Text = "Koppeling"
        CheckBoxCW2ndOverAngle.Text = ">Hoek [°]:"
        CheckBoxCW2ndUnderAngle.Text = "<Hoek [°]:"
        CheckBoxCW2ndOverTime.Text = ">Tijd [s]:"
        CheckBoxCW2ndUnderTime.Text = "<Tijd [s]:"
        CheckBoxCW2ndOverCurrent.Text = ">Koppel [%]:"
        CheckBoxCW2ndUnderCurrent.Text = "<Koppel [%]:"
        '------------
        LabelFwParameter3rd.Text = "Fase instelling"
        LabelFwParameter3rd.Location = New Point(260, 0)
        LabelCW3rdDirection.Text = "Draairichting:"
        LabelCW3rdSpeed.Text = "Toerental [min   ]:"
        LabelCW3rdIndicate.Text = "Standby indicatie:"
        LabelCW3rdSlowstart.Text = "Softstart [s]:"
        LabelCW3rdMaskTime.Text = "Genegeerde koppel tijd [s]:"
        LabelFwOKCondition3rd.Text = "Criterium voor passeren van fase"
        LabelFwOKCondition3rd.Location = New Point(34, 0)
        LabelCW3rdCondition.Text = "Voorwaarde:"
        LabelFwNextPhase3rd.Text = "Ga naar de volgende fase"
        LabelFwNextPhase3rd.Location = New Point(64, 0)
        LabelCW3rdLastPhase.Text = "Laatste fase:"
        LabelCW3rdPhaseBrake.Text = "Fase rem:"
        LabelCW3rdJudgement.Text = "Oordeel OK:"
        LabelCW3rdWaitCondition.Text = "Standby voorwaarde:"
        LabelFwNOKCondition3rd.Text = "Criterium voor fasefout"
        LabelFwNOKCondition3rd.Location = New Point(62, 0)
        ' LabelCW3rdNOKCondition belongs to the failure group, which starts at the heading just
        ' above. It is not part of the OK group, which has the same text earlier in the block.
        LabelCW3rdNOKCondition.Text = "Voorwaarde:"
        CheckBoxCW3rdClutch.Text = "Koppeling"
        CheckBoxCW3rdOverAngle.Text = ">Hoek [°]:"
        CheckBoxCW3rdUnderAngle.Text = "<Hoek [°]:"
        CheckBoxCW3rdOverTime.Text = ">Tijd [s]:"
        CheckBoxCW3rdUnderTime.Text = "<Tijd [s]:"
        CheckBoxCW3rdOverCurrent.Text = ">Koppel [%]:"
        CheckBoxCW3rdUnderCurrent.Text = "<Koppel [%]:"
        '------------
        LabelFwParameter4th.Text = "Fase instelling"
        LabelFwParameter4th.Location = New Point(260, 0)
        LabelCW4thDirection.Text = "Draairichting:"
        LabelCW4thSpeed.Text = "Toerental [min   ]:"
        LabelCW4thIndicate.Text = "Standby indicatie:"
        LabelCW4thSlowstart.Text = "Softstart [s]:"
        LabelCW4thMaskTime.Text = "Genegeerde koppel tijd [s]:"
        LabelFwOKCondition4th.Text = "Criterium voor passeren van fase"
        LabelFwOKCondition4th.Location = New Point(34, 0)
        LabelCW4thCondition.Text = "Voorwaarde:"
        LabelFwNextPhase4th.Text = "Ga naar de volgende fase"
        LabelFwNextPhase4th.Location = New Point(64, 0)
        LabelCW4thLastPhase.Text = "Laatste fase:"
        LabelCW4thPhaseBrake.Text = "Fase rem:"
        LabelCW4thJudgement.Text = "Oordeel OK:"
        LabelCW4thWaitCondition.Text = "Standby voorwaarde:"
        LabelFwNOKCondition4th.Text = "Criterium voor fasefout"
        LabelFwNOKCondition4th.Location = New Point(62, 0)
        LabelCW4thNOKCondition.Text = "Voorwaarde:"
        CheckBoxCW4thClutch.Text = "Koppeling"
        ' The fourth block's limit boxes keep the same sign and unit text as the other blocks, so
        ' every phase shows identical limit captions.
        CheckBoxCW4thOverAngle.Text = ">Hoek [°]:"
        CheckBoxCW4thUnderAngle.Text = "<Hoek [°]:"
        CheckBoxCW4thOverTime.Text = ">Tijd [s]:"
        CheckBoxCW4thUnderTime.Text = "<Tijd [s]:"
        CheckBoxCW4thOverCurrent.Text = ">Koppel [%]:"
        CheckBoxCW4thUnderCurrent.Text = "<Koppel [%]:"
        '------------
        LabelFwParameter5th.Text = "Fase instelling"
        LabelFwParameter5th.Location = New Point(260, 0)
        LabelCW5thDirection.Text = "Draairichting:"
        LabelCW5thSpeed.Text = "Toerental [min   ]:"
        LabelCW5thIndicate.Text = "Standby indicatie:"
        LabelCW5thSlowstart.Text = "Softstart [s]:"
        LabelCW5thMaskTime.Text = "Genegeerde koppel tijd [s]:"
        LabelFwOKCondition5th.Text = "Criterium voor passeren van fase"
        LabelFwOKCondition5th.Location = New Point(34, 0)
        LabelCW5thCondition.Text = "Voorwaarde:"
        LabelFwNextPhase5th.Text = "Ga naar de volgende fase"
        LabelFwNextPhase5th.Location = New Point(64, 0)
        LabelCW5thLastPhase.Text = "Laatste fase:"
        LabelCW5thPhaseBrake.Text = "Fase rem:"
        LabelCW5thJudgement.Text = "Oordeel OK:"
        LabelCW5thWaitCondition.Text = "Standby voorwaarde:"
        LabelFwNOKCondition5th.Text = "Criterium voor fasefout"
        LabelFwNOKCondition5th.Location = New Point(62, 0)
        LabelCW5thNOKCondition.Text = "Voorwaarde:"
        CheckBoxCW5thClutch.Text = "Koppeling"
        CheckBoxCW5thOverAngle.Text = ">Hoek [°]:"
        CheckBoxCW5thUnderAngle.Text = "<Hoek [°]:"
        CheckBoxCW5thOverTime.Text = ">Tijd [s]:"
        CheckBoxCW5thUnderTime.Text = "<Tijd [s]:"
        CheckBoxCW5thOverCurrent.Text = ">Koppel [%]:"
        CheckBoxCW5thUnderCurrent.Text = "<Koppel [%]:"
        '------------
        LabelFwParameter6th.Text = "Fase instelling"
        ' Block six starts like the others with the settings heading at X 260. Its labels follow
        ' the same order as in the first block.
        LabelFwParameter6th.Location = New Point(260, 0)
        LabelCW6thDirection.Text = "Draairichting:"
        LabelCW6thSpeed.Text = "Toerental [min   ]:"
        LabelCW6thIndicate.Text = "Standby indicatie:"
        LabelCW6thSlowstart.Text = "Softstart [s]:"
        LabelCW6thMaskTime.Text = "Genegeerde koppel tijd [s]:"
        LabelFwOKCondition6th.Text = "Criterium voor passeren van fase"
        LabelFwOKCondition6th.Location = New Point(34, 0)
        LabelCW6thCondition.Text = "Voorwaarde:"
        LabelFwNextPhase6th.Text = "Ga naar de volgende fase"
        LabelFwNextPhase6th.Location = New Point(64, 0)
        LabelCW6thLastPhase.Text = "Laatste fase:"
        ' "Fase rem" is the per-phase brake label, worded differently from the brake label in the
        ' common panel, which also names the switch state.
        LabelCW6thPhaseBrake.Text = "Fase rem:"
        LabelCW6thJudgement.Text = "Oordeel OK:"
        LabelCW6thWaitCondition.Text = "Standby voorwaarde:"
        LabelFwNOKCondition6th.Text = "Criterium voor fasefout"
        LabelFwNOKCondition6th.Location = New Point(62, 0)
        LabelCW6thNOKCondition.Text = "Voorwaarde:"
        CheckBoxCW6thClutch.Text = "Koppeling"
        CheckBoxCW6thOverAngle.Text = ">Hoek [°]:"
        CheckBoxCW6thUnderAngle.Text = "<Hoek [°]:"
        CheckBoxCW6thOverTime.Text = ">Tijd [s]:"
        CheckBoxCW6thUnderTime.Text = "<Tijd [s]:"
        CheckBoxCW6thOverCurrent.Text = ">Koppel [%]:"
        CheckBoxCW6thUnderCurrent.Text = "<Koppel [%]:"
        '------------
        LabelFwParameter7th.Text = "Fase instelling"
        LabelFwParameter7th.Location = New Point(260, 0)
        LabelCW7thDirection.Text = "Draairichting:"
        LabelCW7thSpeed.Text = "Toerental [min   ]:"
        LabelCW7thIndicate.Text = "Standby indicatie:"
        LabelCW7thSlowstart.Text = "Softstart [s]:"
        LabelCW7thMaskTime.Text = "Genegeerde koppel tijd [s]:"
        LabelFwOKCondition7th.Text = "Criterium voor passeren van fase"
        LabelFwOKCondition7th.Location = New Point(34, 0)
        LabelCW7thCondition.Text = "Voorwaarde:"
        LabelFwNextPhase7th.Text = "Ga naar de volgende fase"
        LabelFwNextPhase7th.Location = New Point(64, 0)
        LabelCW7thLastPhase.Text = "Laatste fase:"
        LabelCW7thPhaseBrake.Text = "Fase rem:"
        LabelCW7thJudgement.Text = "Oordeel OK:"
        LabelCW7thWaitCondition.Text = "Standby voorwaarde:"
        LabelFwNOKCondition7th.Text = "Criterium voor fasefout"
        LabelFwNOKCondition7th.Location = New Point(62, 0)
        LabelCW7thNOKCondition.Text = "Voorwaarde:"
        CheckBoxCW7thClutch.Text = "Koppeling"
        CheckBoxCW7thOverAngle.Text = ">Hoek [°]:"
        CheckBoxCW7thUnderAngle.Text = "<Hoek [°]:"
        CheckBoxCW7thOverTime.Text = ">Tijd [s]:"
        CheckBoxCW7thUnderTime.Text = "<Tijd [s]:"
        CheckBoxCW7thOverCurrent.Text = ">Koppel [%]:"
        ' The seventh block's under-torque box is the last forward control set here. The reverse
        ' tab's blocks follow after the blank line.
        CheckBoxCW7thUnderCurrent.Text = "<Koppel [%]:"

        '------------
        LabelReParameter1st.Text = "Fase instelling"
        ' The reverse tab's first block starts here, using the LabelRe prefix where the forward
        ' blocks use LabelFw. A wording change for a phase has to be made in all fourteen blocks,
        ' seven on each tab.
        LabelReParameter1st.Location = New Point(260, 0)
        LabelCCW1stDirection.Text = "Draairichting:"
        LabelCCW1stSpeed.Text = "Toerental [min   ]:"
        LabelCCW1stIndicate.Text = "Standby indicatie:"
        LabelCCW1stSlowstart.Text = "Softstart [s]:"
        LabelCCW1stMaskTime.Text = "Genegeerde koppel tijd [s]:"
        LabelReOKCondition1st.Text = "Criterium voor passeren van fase"
        LabelReOKCondition1st.Location = New Point(34, 0)
        LabelCCW1stCondition.Text = "Voorwaarde:"
        LabelReNextPhase1st.Text = "Ga naar de volgende fase"
        LabelReNextPhase1st.Location = New Point(64, 0)
        LabelCCW1stLastPhase.Text = "Laatste fase:"
        LabelCCW1stPhaseBrake.Text = "Fase rem:"
        LabelCCW1stJudgement.Text = "Oordeel OK:"
        LabelCCW1stWaitCondition.Text = "Standby voorwaarde:"
        LabelReNOKCondition1st.Text = "Criterium voor fasefout"
        LabelReNOKCondition1st.Location = New Point(62, 0)
        LabelCCW1stNOKCondition.Text = "Voorwaarde:"
        CheckBoxCCW1stClutch.Text = "Koppeling"
        CheckBoxCCW1stOverAngle.Text = ">Hoek [°]:"
        CheckBoxCCW1stUnderAngle.Text = "<Hoek [°]:"
        CheckBoxCCW1stOverTime.Text = ">Tijd [s]:"
        CheckBoxCCW1stUnderTime.Text = "<Tijd [s]:"
        CheckBoxCCW1stOverCurrent.Text = ">Koppel [%]:"
        CheckBoxCCW1stUnderCurrent.Text = "<Koppel [%]:"
        '------------
        LabelReParameter2nd.Text = "Fase instelling"
        LabelReParameter2nd.Location = New Point(260, 0)
        LabelCCW2ndDirection.Text = "Draairichting:"
        ' LabelCCW2ndSpeed keeps the same spaced "[min   ]" as the forward speed labels, leaving
        ' room for LabelCCW2ndRadical, which is placed from this label's size further down.
        LabelCCW2ndSpeed.Text = "Toerental [min   ]:"
        LabelCCW2ndIndicate.Text = "Standby indicatie:"
        LabelCCW2ndSlowstart.Text = "Softstart [s]:"
        LabelCCW2ndMaskTime.Text = "Genegeerde koppel tijd [s]:"
        LabelReOKCondition2nd.Text = "Criterium voor passeren van fase"
        LabelReOKCondition2nd.Location = New Point(34, 0)
        LabelCCW2ndCondition.Text = "Voorwaarde:"
        LabelReNextPhase2nd.Text = "Ga naar de volgende fase"
        LabelReNextPhase2nd.Location = New Point(64, 0)
        LabelCCW2ndLastPhase.Text = "Laatste fase:"
        LabelCCW2ndPhaseBrake.Text = "Fase rem:"
        LabelCCW2ndJudgement.Text = "Oordeel OK:"
        LabelCCW2ndWaitCondition.Text = "Standby voorwaarde:"
        LabelReNOKCondition2nd.Text = "Criterium voor fasefout"
        LabelReNOKCondition2nd.Location = New Point(62, 0)
        LabelCCW2ndNOKCondition.Text = "Voorwaarde:"
        CheckBoxCCW2ndClutch.Text = "Koppeling"
        CheckBoxCCW2ndOverAngle.Text = ">Hoek [°]:"
        CheckBoxCCW2ndUnderAngle.Text = "<Hoek [°]:"
        CheckBoxCCW2ndOverTime.Text = ">Tijd [s]:"
        CheckBoxCCW2ndUnderTime.Text = "<Tijd [s]:"
        CheckBoxCCW2ndOverCurrent.Text = ">Koppel [%]:"
        CheckBoxCCW2ndUnderCurrent.Text = "<Koppel [%]:"
        '------------
        LabelReParameter3rd.Text = "Fase instelling"
        LabelReParameter3rd.Location = New Point(260, 0)
        LabelCCW3rdDirection.Text = "Draairichting:"
        LabelCCW3rdSpeed.Text = "Toerental [min   ]:"
        LabelCCW3rdIndicate.Text = "Standby indicatie:"
        LabelCCW3rdSlowstart.Text = "Softstart [s]:"
        LabelCCW3rdMaskTime.Text = "Genegeerde koppel tijd [s]:"
        LabelReOKCondition3rd.Text = "Criterium voor passeren van fase"
        LabelReOKCondition3rd.Location = New Point(34, 0)
        LabelCCW3rdCondition.Text = "Voorwaarde:"
        LabelReNextPhase3rd.Text = "Ga naar de volgende fase"
        LabelReNextPhase3rd.Location = New Point(64, 0)
        LabelCCW3rdLastPhase.Text = "Laatste fase:"
        LabelCCW3rdPhaseBrake.Text = "Fase rem:"
        LabelCCW3rdJudgement.Text = "Oordeel OK:"
        LabelCCW3rdWaitCondition.Text = "Standby voorwaarde:"
        LabelReNOKCondition3rd.Text = "Criterium voor fasefout"
        ' The failure heading gets the same X 62 on the reverse tab as on the forward tab, so the
        ' headings line up when the user switches tabs.
        LabelReNOKCondition3rd.Location = New Point(62, 0)
        LabelCCW3rdNOKCondition.Text = "Voorwaarde:"
        CheckBoxCCW3rdClutch.Text = "Koppeling"
        CheckBoxCCW3rdOverAngle.Text = ">Hoek [°]:"
        CheckBoxCCW3rdUnderAngle.Text = "<Hoek [°]:"
        CheckBoxCCW3rdOverTime.Text = ">Tijd [s]:"
        CheckBoxCCW3rdUnderTime.Text = "<Tijd [s]:"
        CheckBoxCCW3rdOverCurrent.Text = ">Koppel [%]:"
        CheckBoxCCW3rdUnderCurrent.Text = "<Koppel [%]:"
        '------------
        LabelReParameter4th.Text = "Fase instelling"
        LabelReParameter4th.Location = New Point(260, 0)
        LabelCCW4thDirection.Text = "Draairichting:"
        LabelCCW4thSpeed.Text = "Toerental [min   ]:"
        LabelCCW4thIndicate.Text = "Standby indicatie:"
        LabelCCW4thSlowstart.Text = "Softstart [s]:"
        LabelCCW4thMaskTime.Text = "Genegeerde koppel tijd [s]:"
        LabelReOKCondition4th.Text = "Criterium voor passeren van fase"
        LabelReOKCondition4th.Location = New Point(34, 0)
        LabelCCW4thCondition.Text = "Voorwaarde:"
        LabelReNextPhase4th.Text = "Ga naar de volgende fase"
        LabelReNextPhase4th.Location = New Point(64, 0)
        LabelCCW4thLastPhase.Text = "Laatste fase:"
        LabelCCW4thPhaseBrake.Text = "Fase rem:"
        LabelCCW4thJudgement.Text = "Oordeel OK:"
        LabelCCW4thWaitCondition.Text = "Standby voorwaarde:"
        LabelReNOKCondition4th.Text = "Criterium voor fasefout"
        LabelReNOKCondition4th.Location = New Point(62, 0)
        LabelCCW4thNOKCondition.Text = "Voorwaarde:"
        CheckBoxCCW4thClutch.Text = "Koppeling"
        ' The reverse limit boxes reuse the forward captions unchanged, signs and units included.
        CheckBoxCCW4thOverAngle.Text = ">Hoek [°]:"
        CheckBoxCCW4thUnderAngle.Text = "<Hoek [°]:"
        CheckBoxCCW4thOverTime.Text = ">Tijd [s]:"
        CheckBoxCCW4thUnderTime.Text = "<Tijd [s]:"
        CheckBoxCCW4thOverCurrent.Text = ">Koppel [%]:"
        CheckBoxCCW4thUnderCurrent.Text = "<Koppel [%]:"
        '------------
        LabelReParameter5th.Text = "Fase instelling"
        LabelReParameter5th.Location = New Point(260, 0)
        LabelCCW5thDirection.Text = "Draairichting:"
        LabelCCW5thSpeed.Text = "Toerental [min   ]:"
        LabelCCW5thIndicate.Text = "Standby indicatie:"
        LabelCCW5thSlowstart.Text = "Softstart [s]:"
        LabelCCW5thMaskTime.Text = "Genegeerde koppel tijd [s]:"
        LabelReOKCondition5th.Text = "Criterium voor passeren van fase"
        LabelReOKCondition5th.Location = New Point(34, 0)
        LabelCCW5thCondition.Text = "Voorwaarde:"
        LabelReNextPhase5th.Text = "Ga naar de volgende fase"
        LabelReNextPhase5th.Location = New Point(64, 0)
        LabelCCW5thLastPhase.Text = "Laatste fase:"
        LabelCCW5thPhaseBrake.Text = "Fase rem:"
        LabelCCW5thJudgement.Text = "Oordeel OK:"
        LabelCCW5thWaitCondition.Text = "Standby voorwaarde:"
        LabelReNOKCondition5th.Text = "Criterium voor fasefout"
        LabelReNOKCondition5th.Location = New Point(62, 0)
        LabelCCW5thNOKCondition.Text = "Voorwaarde:"
        CheckBoxCCW5thClutch.Text = "Koppeling"
        CheckBoxCCW5thOverAngle.Text = ">Hoek [°]:"
        CheckBoxCCW5thUnderAngle.Text = "<Hoek [°]:"
        CheckBoxCCW5thOverTime.Text = ">Tijd [s]:"
        CheckBoxCCW5thUnderTime.Text = "<Tijd [s]:"
        CheckBoxCCW5thOverCurrent.Text = ">Koppel [%]:"
        CheckBoxCCW5thUnderCurrent.Text = "<Koppel [%]:"
        '------------
        LabelReParameter6th.Text = "Fase instelling"
        LabelReParameter6th.Location = New Point(260, 0)
        LabelCCW6thDirection.Text = "Draairichting:"
        ' Each CCW speed label gets the same text as its CW partner, so the Radical offset below
        ' gives the same result on both tabs when the labels start at the same place.
        LabelCCW6thSpeed.Text = "Toerental [min   ]:"
        LabelCCW6thIndicate.Text = "Standby indicatie:"
        LabelCCW6thSlowstart.Text = "Softstart [s]:"
        LabelCCW6thMaskTime.Text = "Genegeerde koppel tijd [s]:"
        LabelReOKCondition6th.Text = "Criterium voor passeren van fase"
        LabelReOKCondition6th.Location = New Point(34, 0)
        LabelCCW6thCondition.Text = "Voorwaarde:"
        LabelReNextPhase6th.Text = "Ga naar de volgende fase"
        LabelReNextPhase6th.Location = New Point(64, 0)
        LabelCCW6thLastPhase.Text = "Laatste fase:"
        LabelCCW6thPhaseBrake.Text = "Fase rem:"
        LabelCCW6thJudgement.Text = "Oordeel OK:"
        LabelCCW6thWaitCondition.Text = "Standby voorwaarde:"
        LabelReNOKCondition6th.Text = "Criterium voor fasefout"
        LabelReNOKCondition6th.Location = New Point(62, 0)
        LabelCCW6thNOKCondition.Text = "Voorwaarde:"
        CheckBoxCCW6thClutch.Text = "Koppeling"
        CheckBoxCCW6thOverAngle.Text = ">Hoek [°]:"
        CheckBoxCCW6thUnderAngle.Text = "<Hoek [°]:"
        CheckBoxCCW6thOverTime.Text = ">Tijd [s]:"
        CheckBoxCCW6thUnderTime.Text = "<Tijd [s]:"
        CheckBoxCCW6thOverCurrent.Text = ">Koppel [%]:"
        CheckBoxCCW6thUnderCurrent.Text = "<Koppel [%]:"
        '------------
        LabelReParameter7th.Text = "Fase instelling"
        LabelReParameter7th.Location = New Point(260, 0)
        LabelCCW7thDirection.Text = "Draairichting:"
        ' The seventh reverse speed label is the last one given text before the Radical labels are
        ' placed from the speed labels' sizes.
        LabelCCW7thSpeed.Text = "Toerental [min   ]:"
        LabelCCW7thIndicate.Text = "Standby indicatie:"
        LabelCCW7thSlowstart.Text = "Softstart [s]:"
        LabelCCW7thMaskTime.Text = "Genegeerde koppel tijd [s]:"
        LabelReOKCondition7th.Text = "Criterium voor passeren van fase"
        LabelReOKCondition7th.Location = New Point(34, 0)
        LabelCCW7thCondition.Text = "Voorwaarde:"
        LabelReNextPhase7th.Text = "Ga naar de volgende fase"
        LabelReNextPhase7th.Location = New Point(64, 0)
        LabelCCW7thLastPhase.Text = "Laatste fase:"
        LabelCCW7thPhaseBrake.Text = "Fase rem:"
        LabelCCW7thJudgement.Text = "Oordeel OK:"
        LabelCCW7thWaitCondition.Text = "Standby voorwaarde:"
        LabelReNOKCondition7th.Text = "Criterium voor fasefout"
        LabelReNOKCondition7th.Location = New Point(62, 0)
        LabelCCW7thNOKCondition.Text = "Voorwaarde:"
        CheckBoxCCW7thClutch.Text = "Koppeling"
        CheckBoxCCW7thOverAngle.Text = ">Hoek [°]:"
        CheckBoxCCW7thUnderAngle.Text = "<Hoek [°]:"
        CheckBoxCCW7thOverTime.Text = ">Tijd [s]:"
        CheckBoxCCW7thUnderTime.Text = "<Tijd [s]:"
        CheckBoxCCW7thOverCurrent.Text = ">Koppel [%]:"
        ' This under-torque box ends the fourteenth and final phase block. The Radical labels are
        ' placed only after all fourteen speed labels have their Dutch text.
        CheckBoxCCW7thUnderCurrent.Text = "<Koppel [%]:"

        '------------
        LabelCW1stRadical.Location = New Point(LabelCW1stSpeed.Location.X + LabelCW1stSpeed.Size.Width - 26, LabelCW1stSpeed.Location.Y - 2)
        ' Each Radical label is placed from its speed label's Location and Size as read after the
        ' Dutch text was set above, so this step has to stay after those assignments. X is the
        ' speed label's right edge minus 26 and Y is 2 px above it. Worked example: a speed label
        ' at (12, 40) with Width 118 puts the Radical label at (12 + 118 - 26, 40 - 2) = (104,
        ' 38).
        LabelCW2ndRadical.Location = New Point(LabelCW2ndSpeed.Location.X + LabelCW2ndSpeed.Size.Width - 26, LabelCW2ndSpeed.Location.Y - 2)
        LabelCW3rdRadical.Location = New Point(LabelCW3rdSpeed.Location.X + LabelCW3rdSpeed.Size.Width - 26, LabelCW3rdSpeed.Location.Y - 2)
        LabelCW4thRadical.Location = New Point(LabelCW4thSpeed.Location.X + LabelCW4thSpeed.Size.Width - 26, LabelCW4thSpeed.Location.Y - 2)
        LabelCW5thRadical.Location = New Point(LabelCW5thSpeed.Location.X + LabelCW5thSpeed.Size.Width - 26, LabelCW5thSpeed.Location.Y - 2)
        LabelCW6thRadical.Location = New Point(LabelCW6thSpeed.Location.X + LabelCW6thSpeed.Size.Width - 26, LabelCW6thSpeed.Location.Y - 2)
        LabelCW7thRadical.Location = New Point(LabelCW7thSpeed.Location.X + LabelCW7thSpeed.Size.Width - 26, LabelCW7thSpeed.Location.Y - 2)
        ' The CCW Radical labels use the same offsets, each read from its own CCW speed label, so
        ' every Radical label tracks its own speed label on either tab.
        LabelCCW1stRadical.Location = New Point(LabelCCW1stSpeed.Location.X + LabelCCW1stSpeed.Size.Width - 26, LabelCCW1stSpeed.Location.Y - 2)
        LabelCCW2ndRadical.Location = New Point(LabelCCW2ndSpeed.Location.X + LabelCCW2ndSpeed.Size.Width - 26, LabelCCW2ndSpeed.Location.Y - 2)
        LabelCCW3rdRadical.Location = New Point(LabelCCW3rdSpeed.Location.X + LabelCCW3rdSpeed.Size.Width - 26, LabelCCW3rdSpeed.Location.Y - 2)
        LabelCCW4thRadical.Location = New Point(LabelCCW4thSpeed.Location.X + LabelCCW4thSpeed.Size.Width - 26, LabelCCW4thSpeed.Location.Y - 2)
        LabelCCW5thRadical.Location = New Point(LabelCCW5thSpeed.Location.X + LabelCCW5thSpeed.Size.Width - 26, LabelCCW5thSpeed.Location.Y - 2)
        LabelCCW6thRadical.Location = New Point(LabelCCW6thSpeed.Location.X + LabelCCW6thSpeed.Size.Width - 26, LabelCCW6thSpeed.Location.Y - 2)
        LabelCCW7thRadical.Location = New Point(LabelCCW7thSpeed.Location.X + LabelCCW7thSpeed.Size.Width - 26, LabelCCW7thSpeed.Location.Y - 2)
        '-----------------------------------------------------------------------
        'Main Knob
        '-----------------------------------------------------------------------
        ButtonViewdata.Font = languageButtonFont
        ' All seven main buttons get the same languageButtonFont, assigned before their Dutch
        ' texts below.
        ButtonSavesettings.Font = languageButtonFont
        ButtonRestrieve.Font = languageButtonFont
        ButtonWritesettings.Font = languageButtonFont
        ButtonSettingGraph.Font = languageButtonFont
        ButtonIniatialize.Font = languageButtonFont
        ButtonMaintenance.Font = languageButtonFont
        '------------
        ButtonViewdata.Text = "Laden"
        ' "Laden" and "Opslaan" form the load and save pair, and "Lezen" and "Schrijven" the read
        ' and write pair on these buttons.
        ButtonSavesettings.Text = "Opslaan"
        ButtonRestrieve.Text = "Lezen"
        ButtonWritesettings.Text = "Schrijven"
        ButtonSettingGraph.Text = "Visie"
        ' "Reset" is kept as the same word in the Dutch text, unlike the tab buttons, which read
        ' "Initialiseren".
        ButtonIniatialize.Text = "Reset"
        ' ButtonMaintenance gets "Lezen", the same text as ButtonRestrieve. Only their places on
        ' the form tell them apart.
        ButtonMaintenance.Text = "Lezen"
        '--------
        LabelAccessPC.Text = "Toegang tot PC"
        ' Unlike the four headings below, this one gets the fixed point (26, 0) in its container,
        ' not a position computed from a group box.
        LabelAccessPC.Location = New Point(26, 0)
        ' The four group headings below are hidden, changed, then shown again. Each one always
        ' ends up visible after this method, even if it was hidden before the call.
        LabelAccessTool.Hide()
        ' Worked example: with GroupBoxAccessToTool at (300, 120), the heading is placed at (300 +
        ' 6, 120 - 1) = (306, 119).
        LabelAccessTool.Text = "Toegang tot Machine"
        ' The heading is placed relative to its group box, 1 px above the box's top edge, so it
        ' follows the box if the box moves. The X offset is picked for this Dutch text.
        LabelAccessTool.Location = New Point(GroupBoxAccessToTool.Location.X + 6, GroupBoxAccessToTool.Location.Y - 1)
        LabelAccessTool.Show()
        '---------
        LabelSettingGraph.Hide()
        ' Worked example: with GroupBoxSettingGraph at (300, 220), the heading goes to (316, 219).
        LabelSettingGraph.Text = "Toon instellingen"
        ' Same anchoring as the tool heading, with an offset of 16 px from the left of its group
        ' box.
        LabelSettingGraph.Location = New Point(GroupBoxSettingGraph.Location.X + 16, GroupBoxSettingGraph.Location.Y - 1)
        LabelSettingGraph.Show()
        '---------
        LabelFactory.Hide()
        ' Worked example: with GroupBoxFactoryInit at (10, 300), the heading goes to (30, 299).
        LabelFactory.Text = "Fabrieksinstelling"
        ' Same anchoring, 20 px in from the group box's left edge.
        LabelFactory.Location = New Point(GroupBoxFactoryInit.Location.X + 20, GroupBoxFactoryInit.Location.Y - 1)
        LabelFactory.Show()
        '--------
        LabelMaintenance.Hide()
        ' Worked example: with GroupBoxMaintenance at (10, 400), the heading goes to (13, 399).
        LabelMaintenance.Text = "Onderhoudsinformatie"
        ' Same anchoring, only 3 px in, because "Onderhoudsinformatie" is the longest heading of
        ' the four.
        LabelMaintenance.Location = New Point(GroupBoxMaintenance.Location.X + 3, GroupBoxMaintenance.Location.Y - 1)
        LabelMaintenance.Show()
        '--------
        LIST_ITEM_BRIGHT = "Helder"
        ' These list fields are only assigned here. This method adds nothing to any list control
        ' itself, so a list shows the Dutch words only when it is filled from these fields after
        ' this call.
        LIST_ITEM_DIM = "Duister"
        ' Several entries share the same Dutch text: ON and LIGHT are "AAN", OFF and LIGHT_OFF are
        ' "UIT", FWD and CW are "Rechtsom", and REV and CCW are "Linksom". The shown text alone
        ' cannot tell which of these values produced it.
        LIST_ITEM_ON = "AAN"
        LIST_ITEM_OFF = "UIT"
        LIST_ITEM_LIGHT_OFF = "UIT"
        ' FWDREV covers both directions and gets a combined word for them. Any "&" in list texts
        ' follows the list control's own display rules rather than the menu access-key rule.
        LIST_ITEM_FWDREV = "Rechts&linksom"
        ' FWD and REV reuse the words from the tab page captions set above, and CW and CCW then
        ' get the same two words again.
        LIST_ITEM_FWD = "Rechtsom"
        LIST_ITEM_REV = "Linksom"
        LIST_ITEM_CW = "Rechtsom"
        LIST_ITEM_CCW = "Linksom"
        ' FLASH and LIGHT are the two indication choices, "Knippert" and "AAN". LIGHT reuses the
        ' same word as the plain ON item.
        LIST_ITEM_FLASH = "Knippert"
        LIST_ITEM_LIGHT = "AAN"
        ' CLUTCH, ANGLE and TIME are the check box words without sign or unit: "Koppeling", "Hoek"
        ' and "Tijd".
        LIST_ITEM_CLUTCH = "Koppeling"
        LIST_ITEM_ANGLE = "Hoek"
        LIST_ITEM_TIME = "Tijd"
        ' The torque list items keep a space after ">" and "<". The matching check box texts above
        ' have no space.
        LIST_ITEM_OVER_CURRENT = "> Koppel"
        ' The under-torque item mirrors the over-torque one with "<" in place of ">", keeping one
        ' space after the sign like its partner.
        LIST_ITEM_UNDER_CURRENT = "< Koppel"
        ' The last list item is "Schakelaar", the capitalised form of the word in the brake and L
        ' / R labels.
        LIST_ITEM_SWITCH = "Schakelaar"
    End Sub

End Class
