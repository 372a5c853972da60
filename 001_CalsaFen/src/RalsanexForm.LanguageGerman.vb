Imports System.Runtime.InteropServices
Imports CalsaFen.DftDflSystem
Imports System.Data.OleDb
Imports System.IO.Ports

Partial Public Class RalsanexForm
    Inherits Form


    ''' <summary>
    ''' Switches every visible caption of the form to German, resets the header labels whose X
    ''' depends on the length of their text, and loads the German strings for the list choices into
    ''' the LIST_ITEM fields. Every Location set here is tied to the caption next to it, so a
    ''' changed German text may need a new X.
    ''' </summary>
    Private Sub SetLanguage_German()

        ' Only the window's title bar changes on this line. Its DFT/DFL series text is a fixed
        ' literal and is not built from any value read at runtime.
        Me.Text = "Industriewerkzeug-Einstellungen für DFT/DFL Serie"

        ' The "&" makes the following letter the Alt access key, and that letter stays in
        ' parentheses after the German word. For example, Alt+L opens Sprache.
        LanguageLToolStripMenuItem.Text = "Sprache(&L)"
        ' Here the access key P is also the first letter of the German word, so the letter in
        ' parentheses and the word agree. That is not the case for every item in this menu.
        PasswordToolStripMenuItem.Text = "Passwort(&P)"
        ' The access key here is A, not the H in the member name.
        HelpHToolStripMenuItem.Text = "Version(&A)"
        ' Keep access keys distinct within one menu level. When two items share a mnemonic,
        ' Windows moves between them on each Alt+letter press and opens neither of them.
        ChangeAppToolStripMenuItem.Text = "Softwareversion ändern(&C)"

        ' Each language entry is captioned in its own language, not in German.
        JToolStripMenuItem.Text = "日本語"
        ' None of the language entries contains an "&". Unlike the menu headers above, they get no
        ' Alt access key and are chosen with the mouse or the arrow keys.
        EToolStripMenuItem.Text = "ENGLISH"
        FToolStripMenuItem.Text = "FRANÇAIS"
        GToolStripMenuItem.Text = "DEUTSCH"
        ' Captions are shown exactly as they are typed. Upper-case names such as DEUTSCH and
        ' mixed-case names such as Italiano and Nederlands appear in the menu just as written
        ' here.
        IToolStripMenuItem.Text = "Italiano"
        DToolStripMenuItem.Text = "Nederlands"
        SToolStripMenuItem.Text = "ESPAÑOL"
        CheToolStripMenuItem.Text = "ČEŠTINA"
        SlovakToolStripMenuItem.Text = "SLOVENSKÝ"
        HungarianToolStripMenuItem.Text = "MAGYAR"
        PToolStripMenuItem.Text = "POLSKI"
        ' The parent caption "Ein/Aus" joins the two child captions set just below with a slash.
        ' Change all three together so they stay matched. The same two words come back in
        ' LIST_ITEM_ON and LIST_ITEM_OFF at the end of this method.
        ONOFFToolStripMenuItem.Text = "Ein/Aus"
        ' This item gets no "&", unlike the Passwort menu header above it, so it has no access key
        ' of its own.
        PassChangeToolStripMenuItem.Text = "Passwort ändern"
        ONToolStripMenuItem.Text = "Ein"
        OFFToolStripMenuItem.Text = "Aus"

        ' Group headers such as this one have no colon, while the field labels beneath them end in
        ' one. The groups further down follow the same pattern, so a new caption should keep it.
        LabelProduct.Text = "Produktinformation"
        ' Y stays 0, so the caption sits on the top edge of its container. X is set for the width
        ' of "Produktinformation".
        LabelProduct.Location = New Point(144, 0)

        ' LabelModel and LabelID get short captions. LabelTool and LabelControl both read
        ' Anmerkung and differ only by the numbers 1 and 2 in their text.
        LabelModel.Text = "Modell:"
        LabelID.Text = "ID:"
        LabelTool.Text = "Anmerkung 1:"
        LabelControl.Text = "Anmerkung 2:"
        ' The two write-button captions reuse words from the labels above. ID comes from LabelID,
        ' and Anmerkung from LabelTool and LabelControl.
        ButtonWritesereal.Text = "ID schreiben"
        ButtonWriteToolNo.Text = "Anmerkung schreiben"

        ' LabelCommon heads the next group. Its X of 168 goes with a 13-character caption, while
        ' the 18-character Produktinformation above uses 144. Changing the length of this word may
        ' therefore need a new X on the next line.
        LabelCommon.Text = "Einstellungen"
        LabelCommon.Location = New Point(168, 0)

        ' None of these five setting labels is moved here. Each keeps the Location it already has,
        ' so a much longer German caption could reach into the control beside it.
        LabelLighting.Text = "Beleuchtung:"
        LabelBuzzer.Text = "Summer:"
        ' The "(abschalten)" in parentheses is plain caption text. It carries no "&", so it
        ' creates no access key, unlike the parenthesised letters in the menu captions.
        LabelBrake.Text = "Motorbremse (abschalten):"
        LabelEnableRotation.Text = "R/L-Umschaltung EIN:"
        ' IO and NIO here are the same short forms used for the OK and NOK restart-delay labels
        ' further down. Keep them matched if either one is reworded.
        LabelIndication.Text = "IO / NIO Anzeige:"

        ' The 19-character Getriebeübersetzung gets X 30. Among the fixed header positions set in
        ' this method, only the 26 used for LabelAccessPC is smaller.
        LabelGearGroup.Text = "Getriebeübersetzung"
        LabelGearGroup.Location = New Point(30, 0)

        ' These five captions label the gear rows. Planetengetr and Winkelgetr are shortened
        ' forms, while Werkzeug, Anwender and Gesamt are whole words. None of these rows is
        ' repositioned, so each keeps its current Location.
        LabelGearPlanetary.Text = "Planetengetr:"
        LabelGearHead.Text = "Winkelgetr.:"
        LabelGearRation.Text = "Werkzeug:"
        LabelGearUser.Text = "Anwender:"
        ' Gesamt is only the caption. Nothing in this method computes or shows the total value
        ' that sits beside it.
        LabelGearTotal.Text = "Gesamt:"

        ' The 17-character Anlaufverzögerung is placed at X 34. That is four pixels to the right
        ' of the 19-character gear header above, in a separate group.
        LabelRestartDelay.Text = "Anlaufverzögerung"
        LabelRestartDelay.Location = New Point(34, 0)

        ' The OK restart delay is captioned IO and the NOK delay NIO. The [s] in both marks values
        ' in seconds.
        LabelRetriggerDelayOK.Text = "IO [s]:"
        LabelRetriggerDelayNOK.Text = "NIO [s]:"

        ' The caption is set only while the log box is empty, so switching to German keeps any
        ' communication record already shown there.
        If RichTextBoxLog.TextLength = 0 Then RichTextBoxLog.Text = "Anzeige (Kommunikationsaufzeichnung)"
        ' Both initialize buttons get the identical word. On screen they are told apart only by
        ' where they sit, not by their caption.
        ButtonForwardIniatialize.Text = "Initialisieren"
        ButtonReverseIniatialize.Text = "Initialisieren"

        ' The forward tab reads Rechts and the reverse tab Links. The LIST_ITEM_FWD and
        ' LIST_ITEM_REV strings at the end use the short forms Re and Li.
        TabPageForward.Text = "Drehrichtungsumschalter: Rechts"
        ' The long "Drehrichtungsumschalter:" prefix is the same on both tabs, so only the last
        ' word distinguishes the tab captions. A longer prefix widens both tab headers alike.
        TabPageReverse.Text = "Drehrichtungsumschalter: Links"

        ' The CW and CCW stage sets get the same seven captions.
        CW1stPhase.Text = "1 Stufe"
        ' Each stage caption carries the stage number as a bare digit with no period. That digit
        ' matches the 1st to 7th in the member names.
        CW2ndPhase.Text = "2 Stufe"
        CW3rdPhase.Text = "3 Stufe"
        CW4thPhase.Text = "4 Stufe"
        CW5thPhase.Text = "5 Stufe"
        CW6thPhase.Text = "6 Stufe"
        CW7thPhase.Text = "7 Stufe"

        ' The counter-clockwise captions mirror the seven clockwise ones word for word, so both
        ' tabs read 1 Stufe through 7 Stufe.
        CCW1stPhase.Text = "1 Stufe"
        CCW2ndPhase.Text = "2 Stufe"
        CCW3rdPhase.Text = "3 Stufe"
        CCW4thPhase.Text = "4 Stufe"
        CCW5thPhase.Text = "5 Stufe"
        CCW6thPhase.Text = "6 Stufe"
        CCW7thPhase.Text = "7 Stufe"

        'Fw1st
        LabelFwParameter1st.Text = "Parameter"
        ' The header offsets 280, 74, 100 and 38 recur unchanged in all fourteen stage blocks
        ' below. Keep them in step when retuning one of them.
        LabelFwParameter1st.Location = New Point(280, 0)
        ' Drehrichtung labels the direction row inside a single stage. It is separate from the
        ' Rechts and Links captions on the two tab pages.
        LabelCW1stDirection.Text = "Drehrichtung:"
        ' The three spaces inside the brackets are left blank for LabelCW1stRadical. That label's
        ' position is computed from this label's width further down, so a longer or shorter
        ' caption shifts it.
        LabelCW1stSpeed.Text = "Drehzahl [min   ]:"
        ' The [s] units on the Slowstart and MaskTime captions mark values in seconds, the same
        ' unit the restart-delay labels use.
        LabelCW1stIndicate.Text = "Standby Anzeige:"
        LabelCW1stSlowstart.Text = "Langsamer Anlauf [s]:"
        LabelCW1stMaskTime.Text = "Drehmoment ignorieren [s]:"

        ' Headers use the Fw and Re names, while the rows under them use CW and CCW. So
        ' LabelFwOKCondition1st is the header for LabelCW1stCondition and the rows next to it.
        LabelFwOKCondition1st.Text = "Zielkriterium für Stufe"
        LabelFwOKCondition1st.Location = New Point(74, 0)
        ' The same "Zustand:" appears on LabelCW1stCondition and on LabelCW1stNOKCondition below.
        ' Only the header above each one, the goal criterion or the failure criterion, tells the
        ' two rows apart.
        LabelCW1stCondition.Text = "Zustand:"
        LabelFwNextPhase1st.Text = "Nächste Stufe"
        LabelFwNextPhase1st.Location = New Point(100, 0)
        ' These four rows sit under the Nächste Stufe header placed at X 100 just above. Like the
        ' other stage rows, they end in colons.
        LabelCW1stLastPhase.Text = "Finale Stufe:"
        LabelCW1stPhaseBrake.Text = "Stop vor nächster Stufe:"
        ' The judgement row reads "Ok Bewertung" in mixed case. The failure side uses the compound
        ' Fehlerbewertung only in its header.
        LabelCW1stJudgement.Text = "Ok Bewertung:"
        LabelCW1stWaitCondition.Text = "Unterbrechung:"

        LabelFwNOKCondition1st.Text = "Kriterium für Fehlerbewertung"
        LabelFwNOKCondition1st.Location = New Point(38, 0)
        LabelCW1stNOKCondition.Text = "Zustand:"
        ' Kupplung is the only check box in this block without a sign, a unit or a colon.
        ' LIST_ITEM_CLUTCH at the end holds the same word.
        CheckBoxCW1stClutch.Text = "Kupplung"
        ' Over captions begin with ">" and Under captions with "<". LIST_ITEM_OVER_CURRENT and
        ' LIST_ITEM_UNDER_CURRENT at the end use the same signs.
        CheckBoxCW1stOverAngle.Text = ">Winkel [°]:"
        ' Each Over caption has an Under twin with the same word and unit, and only the leading
        ' sign differs between them. Reword both members of a pair together.
        CheckBoxCW1stUnderAngle.Text = "<Winkel [°]:"
        CheckBoxCW1stOverTime.Text = ">Zeit [s]:"
        CheckBoxCW1stUnderTime.Text = "<Zeit [s]:"
        ' Torque limits are captioned in percent, angles in degrees and times in seconds, as the
        ' bracketed units show.
        CheckBoxCW1stOverCurrent.Text = ">Drehmoment [%]:"
        CheckBoxCW1stUnderCurrent.Text = "<Drehmoment [%]:"

        'Fw2nd
        LabelFwParameter2nd.Text = "Parameter"
        ' Second clockwise stage. Every caption matches the first stage word for word, so a
        ' wording change in one stage block has to be copied to the thirteen others to keep all
        ' tabs alike.
        LabelFwParameter2nd.Location = New Point(280, 0)
        LabelCW2ndDirection.Text = "Drehrichtung:"
        ' LabelCW2ndSpeed keeps the same three-space gap. LabelCW2ndRadical is placed from this
        ' label's width in the clockwise Radical block near the end.
        LabelCW2ndSpeed.Text = "Drehzahl [min   ]:"
        LabelCW2ndIndicate.Text = "Standby Anzeige:"
        LabelCW2ndSlowstart.Text = "Langsamer Anlauf [s]:"
        LabelCW2ndMaskTime.Text = "Drehmoment ignorieren [s]:"

        LabelFwOKCondition2nd.Text = "Zielkriterium für Stufe"
        LabelFwOKCondition2nd.Location = New Point(74, 0)
        LabelCW2ndCondition.Text = "Zustand:"
        LabelFwNextPhase2nd.Text = "Nächste Stufe"
        LabelFwNextPhase2nd.Location = New Point(100, 0)
        LabelCW2ndLastPhase.Text = "Finale Stufe:"
        LabelCW2ndPhaseBrake.Text = "Stop vor nächster Stufe:"
        LabelCW2ndJudgement.Text = "Ok Bewertung:"
        LabelCW2ndWaitCondition.Text = "Unterbrechung:"

        LabelFwNOKCondition2nd.Text = "Kriterium für Fehlerbewertung"
        LabelFwNOKCondition2nd.Location = New Point(38, 0)
        LabelCW2ndNOKCondition.Text = "Zustand:"
        CheckBoxCW2ndClutch.Text = "Kupplung"
        CheckBoxCW2ndOverAngle.Text = ">Winkel [°]:"
        CheckBoxCW2ndUnderAngle.Text = "<Winkel [°]:"
        CheckBoxCW2ndOverTime.Text = ">Zeit [s]:"
        CheckBoxCW2ndUnderTime.Text = "<Zeit [s]:"
        CheckBoxCW2ndOverCurrent.Text = ">Drehmoment [%]:"
        CheckBoxCW2ndUnderCurrent.Text = "<Drehmoment [%]:"

        'Fw3rd
        LabelFwParameter3rd.Text = "Parameter"
        ' Third clockwise stage, with the same captions and header points as the first two.
        LabelFwParameter3rd.Location = New Point(280, 0)
        LabelCW3rdDirection.Text = "Drehrichtung:"
        LabelCW3rdSpeed.Text = "Drehzahl [min   ]:"
        LabelCW3rdIndicate.Text = "Standby Anzeige:"
        LabelCW3rdSlowstart.Text = "Langsamer Anlauf [s]:"
        LabelCW3rdMaskTime.Text = "Drehmoment ignorieren [s]:"

        LabelFwOKCondition3rd.Text = "Zielkriterium für Stufe"
        LabelFwOKCondition3rd.Location = New Point(74, 0)
        LabelCW3rdCondition.Text = "Zustand:"
        LabelFwNextPhase3rd.Text = "Nächste Stufe"
        ' The Nächste Stufe header again goes to X 100. The counter-clockwise tab uses that same
        ' value.
        LabelFwNextPhase3rd.Location = New Point(100, 0)
        LabelCW3rdLastPhase.Text = "Finale Stufe:"
        LabelCW3rdPhaseBrake.Text = "Stop vor nächster Stufe:"
        LabelCW3rdJudgement.Text = "Ok Bewertung:"
        LabelCW3rdWaitCondition.Text = "Unterbrechung:"

        LabelFwNOKCondition3rd.Text = "Kriterium für Fehlerbewertung"
        LabelFwNOKCondition3rd.Location = New Point(38, 0)
        LabelCW3rdNOKCondition.Text = "Zustand:"
        CheckBoxCW3rdClutch.Text = "Kupplung"
        CheckBoxCW3rdOverAngle.Text = ">Winkel [°]:"
        CheckBoxCW3rdUnderAngle.Text = "<Winkel [°]:"
        CheckBoxCW3rdOverTime.Text = ">Zeit [s]:"
        CheckBoxCW3rdUnderTime.Text = "<Zeit [s]:"
        CheckBoxCW3rdOverCurrent.Text = ">Drehmoment [%]:"
        CheckBoxCW3rdUnderCurrent.Text = "<Drehmoment [%]:"

        'Fw4th
        LabelFwParameter4th.Text = "Parameter"
        LabelFwParameter4th.Location = New Point(280, 0)
        LabelCW4thDirection.Text = "Drehrichtung:"
        ' This is the fourth-stage speed label. Its Radical label is positioned from this label's
        ' final width in the clockwise Radical block near the end.
        LabelCW4thSpeed.Text = "Drehzahl [min   ]:"
        LabelCW4thIndicate.Text = "Standby Anzeige:"
        LabelCW4thSlowstart.Text = "Langsamer Anlauf [s]:"
        LabelCW4thMaskTime.Text = "Drehmoment ignorieren [s]:"

        LabelFwOKCondition4th.Text = "Zielkriterium für Stufe"
        LabelFwOKCondition4th.Location = New Point(74, 0)
        LabelCW4thCondition.Text = "Zustand:"
        LabelFwNextPhase4th.Text = "Nächste Stufe"
        LabelFwNextPhase4th.Location = New Point(100, 0)
        LabelCW4thLastPhase.Text = "Finale Stufe:"
        LabelCW4thPhaseBrake.Text = "Stop vor nächster Stufe:"
        LabelCW4thJudgement.Text = "Ok Bewertung:"
        LabelCW4thWaitCondition.Text = "Unterbrechung:"

        LabelFwNOKCondition4th.Text = "Kriterium für Fehlerbewertung"
        LabelFwNOKCondition4th.Location = New Point(38, 0)
        LabelCW4thNOKCondition.Text = "Zustand:"
        ' The fourth-stage clutch caption also matches LIST_ITEM_CLUTCH.
        CheckBoxCW4thClutch.Text = "Kupplung"
        CheckBoxCW4thOverAngle.Text = ">Winkel [°]:"
        CheckBoxCW4thUnderAngle.Text = "<Winkel [°]:"
        CheckBoxCW4thOverTime.Text = ">Zeit [s]:"
        CheckBoxCW4thUnderTime.Text = "<Zeit [s]:"
        CheckBoxCW4thOverCurrent.Text = ">Drehmoment [%]:"
        CheckBoxCW4thUnderCurrent.Text = "<Drehmoment [%]:"

        'Fw5th
        LabelFwParameter5th.Text = "Parameter"
        ' Fifth clockwise stage.
        LabelFwParameter5th.Location = New Point(280, 0)
        LabelCW5thDirection.Text = "Drehrichtung:"
        LabelCW5thSpeed.Text = "Drehzahl [min   ]:"
        LabelCW5thIndicate.Text = "Standby Anzeige:"
        LabelCW5thSlowstart.Text = "Langsamer Anlauf [s]:"
        LabelCW5thMaskTime.Text = "Drehmoment ignorieren [s]:"

        LabelFwOKCondition5th.Text = "Zielkriterium für Stufe"
        LabelFwOKCondition5th.Location = New Point(74, 0)
        LabelCW5thCondition.Text = "Zustand:"
        LabelFwNextPhase5th.Text = "Nächste Stufe"
        LabelFwNextPhase5th.Location = New Point(100, 0)
        LabelCW5thLastPhase.Text = "Finale Stufe:"
        ' "Stop vor nächster Stufe" labels this stage's brake row, with the same text as in every
        ' other stage.
        LabelCW5thPhaseBrake.Text = "Stop vor nächster Stufe:"
        LabelCW5thJudgement.Text = "Ok Bewertung:"
        LabelCW5thWaitCondition.Text = "Unterbrechung:"

        LabelFwNOKCondition5th.Text = "Kriterium für Fehlerbewertung"
        LabelFwNOKCondition5th.Location = New Point(38, 0)
        LabelCW5thNOKCondition.Text = "Zustand:"
        CheckBoxCW5thClutch.Text = "Kupplung"
        CheckBoxCW5thOverAngle.Text = ">Winkel [°]:"
        CheckBoxCW5thUnderAngle.Text = "<Winkel [°]:"
        CheckBoxCW5thOverTime.Text = ">Zeit [s]:"
        CheckBoxCW5thUnderTime.Text = "<Zeit [s]:"
        CheckBoxCW5thOverCurrent.Text = ">Drehmoment [%]:"
        CheckBoxCW5thUnderCurrent.Text = "<Drehmoment [%]:"

        'Fw6th
        LabelFwParameter6th.Text = "Parameter"
        ' Sixth clockwise stage.
        LabelFwParameter6th.Location = New Point(280, 0)
        LabelCW6thDirection.Text = "Drehrichtung:"
        LabelCW6thSpeed.Text = "Drehzahl [min   ]:"
        LabelCW6thIndicate.Text = "Standby Anzeige:"
        LabelCW6thSlowstart.Text = "Langsamer Anlauf [s]:"
        LabelCW6thMaskTime.Text = "Drehmoment ignorieren [s]:"

        LabelFwOKCondition6th.Text = "Zielkriterium für Stufe"
        LabelFwOKCondition6th.Location = New Point(74, 0)
        LabelCW6thCondition.Text = "Zustand:"
        LabelFwNextPhase6th.Text = "Nächste Stufe"
        LabelFwNextPhase6th.Location = New Point(100, 0)
        LabelCW6thLastPhase.Text = "Finale Stufe:"
        LabelCW6thPhaseBrake.Text = "Stop vor nächster Stufe:"
        LabelCW6thJudgement.Text = "Ok Bewertung:"
        LabelCW6thWaitCondition.Text = "Unterbrechung:"

        LabelFwNOKCondition6th.Text = "Kriterium für Fehlerbewertung"
        LabelFwNOKCondition6th.Location = New Point(38, 0)
        LabelCW6thNOKCondition.Text = "Zustand:"
        CheckBoxCW6thClutch.Text = "Kupplung"
        CheckBoxCW6thOverAngle.Text = ">Winkel [°]:"
        CheckBoxCW6thUnderAngle.Text = "<Winkel [°]:"
        CheckBoxCW6thOverTime.Text = ">Zeit [s]:"
        CheckBoxCW6thUnderTime.Text = "<Zeit [s]:"
        CheckBoxCW6thOverCurrent.Text = ">Drehmoment [%]:"
        CheckBoxCW6thUnderCurrent.Text = "<Drehmoment [%]:"

        'Fw7th
        LabelFwParameter7th.Text = "Parameter"
        ' Seventh and last clockwise stage. The counter-clockwise blocks that follow repeat this
        ' layout.
        LabelFwParameter7th.Location = New Point(280, 0)
        LabelCW7thDirection.Text = "Drehrichtung:"
        LabelCW7thSpeed.Text = "Drehzahl [min   ]:"
        LabelCW7thIndicate.Text = "Standby Anzeige:"
        LabelCW7thSlowstart.Text = "Langsamer Anlauf [s]:"
        LabelCW7thMaskTime.Text = "Drehmoment ignorieren [s]:"

        LabelFwOKCondition7th.Text = "Zielkriterium für Stufe"
        LabelFwOKCondition7th.Location = New Point(74, 0)
        LabelCW7thCondition.Text = "Zustand:"
        LabelFwNextPhase7th.Text = "Nächste Stufe"
        LabelFwNextPhase7th.Location = New Point(100, 0)
        ' "Finale Stufe" is set on every stage, including this seventh one, not only on a single
        ' stage.
        LabelCW7thLastPhase.Text = "Finale Stufe:"
        LabelCW7thPhaseBrake.Text = "Stop vor nächster Stufe:"
        LabelCW7thJudgement.Text = "Ok Bewertung:"
        LabelCW7thWaitCondition.Text = "Unterbrechung:"

        LabelFwNOKCondition7th.Text = "Kriterium für Fehlerbewertung"
        LabelFwNOKCondition7th.Location = New Point(38, 0)
        LabelCW7thNOKCondition.Text = "Zustand:"
        CheckBoxCW7thClutch.Text = "Kupplung"
        CheckBoxCW7thOverAngle.Text = ">Winkel [°]:"
        CheckBoxCW7thUnderAngle.Text = "<Winkel [°]:"
        CheckBoxCW7thOverTime.Text = ">Zeit [s]:"
        CheckBoxCW7thUnderTime.Text = "<Zeit [s]:"
        CheckBoxCW7thOverCurrent.Text = ">Drehmoment [%]:"
        CheckBoxCW7thUnderCurrent.Text = "<Drehmoment [%]:"

        'Re1st
        LabelReParameter1st.Text = "Parameter"
        ' First counter-clockwise stage. The headers now use the LabelRe names and the rows use
        ' LabelCCW, the counterparts of Fw and CW on the other tab.
        LabelReParameter1st.Location = New Point(280, 0)
        LabelCCW1stDirection.Text = "Drehrichtung:"
        ' The counter-clockwise speed labels carry the same three-space gap. Their Radical labels
        ' are placed in the second Radical block near the end.
        LabelCCW1stSpeed.Text = "Drehzahl [min   ]:"
        LabelCCW1stIndicate.Text = "Standby Anzeige:"
        LabelCCW1stSlowstart.Text = "Langsamer Anlauf [s]:"
        LabelCCW1stMaskTime.Text = "Drehmoment ignorieren [s]:"

        LabelReOKCondition1st.Text = "Zielkriterium für Stufe"
        LabelReOKCondition1st.Location = New Point(74, 0)
        LabelCCW1stCondition.Text = "Zustand:"
        LabelReNextPhase1st.Text = "Nächste Stufe"
        LabelReNextPhase1st.Location = New Point(100, 0)
        LabelCCW1stLastPhase.Text = "Finale Stufe:"
        LabelCCW1stPhaseBrake.Text = "Stop vor nächster Stufe:"
        LabelCCW1stJudgement.Text = "Ok Bewertung:"
        LabelCCW1stWaitCondition.Text = "Unterbrechung:"

        LabelReNOKCondition1st.Text = "Kriterium für Fehlerbewertung"
        LabelReNOKCondition1st.Location = New Point(38, 0)
        LabelCCW1stNOKCondition.Text = "Zustand:"
        CheckBoxCCW1stClutch.Text = "Kupplung"
        CheckBoxCCW1stOverAngle.Text = ">Winkel [°]:"
        CheckBoxCCW1stUnderAngle.Text = "<Winkel [°]:"
        CheckBoxCCW1stOverTime.Text = ">Zeit [s]:"
        CheckBoxCCW1stUnderTime.Text = "<Zeit [s]:"
        CheckBoxCCW1stOverCurrent.Text = ">Drehmoment [%]:"
        CheckBoxCCW1stUnderCurrent.Text = "<Drehmoment [%]:"

        'Re2nd
        LabelReParameter2nd.Text = "Parameter"
        ' Second counter-clockwise stage.
        LabelReParameter2nd.Location = New Point(280, 0)
        LabelCCW2ndDirection.Text = "Drehrichtung:"
        LabelCCW2ndSpeed.Text = "Drehzahl [min   ]:"
        LabelCCW2ndIndicate.Text = "Standby Anzeige:"
        LabelCCW2ndSlowstart.Text = "Langsamer Anlauf [s]:"
        LabelCCW2ndMaskTime.Text = "Drehmoment ignorieren [s]:"

        LabelReOKCondition2nd.Text = "Zielkriterium für Stufe"
        LabelReOKCondition2nd.Location = New Point(74, 0)
        LabelCCW2ndCondition.Text = "Zustand:"
        LabelReNextPhase2nd.Text = "Nächste Stufe"
        LabelReNextPhase2nd.Location = New Point(100, 0)
        LabelCCW2ndLastPhase.Text = "Finale Stufe:"
        LabelCCW2ndPhaseBrake.Text = "Stop vor nächster Stufe:"
        LabelCCW2ndJudgement.Text = "Ok Bewertung:"
        LabelCCW2ndWaitCondition.Text = "Unterbrechung:"

        LabelReNOKCondition2nd.Text = "Kriterium für Fehlerbewertung"
        LabelReNOKCondition2nd.Location = New Point(38, 0)
        LabelCCW2ndNOKCondition.Text = "Zustand:"
        CheckBoxCCW2ndClutch.Text = "Kupplung"
        CheckBoxCCW2ndOverAngle.Text = ">Winkel [°]:"
        CheckBoxCCW2ndUnderAngle.Text = "<Winkel [°]:"
        CheckBoxCCW2ndOverTime.Text = ">Zeit [s]:"
        CheckBoxCCW2ndUnderTime.Text = "<Zeit [s]:"
        CheckBoxCCW2ndOverCurrent.Text = ">Drehmoment [%]:"
        CheckBoxCCW2ndUnderCurrent.Text = "<Drehmoment [%]:"

        'Re3rd
        LabelReParameter3rd.Text = "Parameter"
        ' Third counter-clockwise stage.
        LabelReParameter3rd.Location = New Point(280, 0)
        LabelCCW3rdDirection.Text = "Drehrichtung:"
        LabelCCW3rdSpeed.Text = "Drehzahl [min   ]:"
        LabelCCW3rdIndicate.Text = "Standby Anzeige:"
        LabelCCW3rdSlowstart.Text = "Langsamer Anlauf [s]:"
        LabelCCW3rdMaskTime.Text = "Drehmoment ignorieren [s]:"

        LabelReOKCondition3rd.Text = "Zielkriterium für Stufe"
        LabelReOKCondition3rd.Location = New Point(74, 0)
        LabelCCW3rdCondition.Text = "Zustand:"
        LabelReNextPhase3rd.Text = "Nächste Stufe"
        LabelReNextPhase3rd.Location = New Point(100, 0)
        LabelCCW3rdLastPhase.Text = "Finale Stufe:"
        LabelCCW3rdPhaseBrake.Text = "Stop vor nächster Stufe:"
        LabelCCW3rdJudgement.Text = "Ok Bewertung:"
        LabelCCW3rdWaitCondition.Text = "Unterbrechung:"

        LabelReNOKCondition3rd.Text = "Kriterium für Fehlerbewertung"
        LabelReNOKCondition3rd.Location = New Point(38, 0)
        LabelCCW3rdNOKCondition.Text = "Zustand:"
        CheckBoxCCW3rdClutch.Text = "Kupplung"
        CheckBoxCCW3rdOverAngle.Text = ">Winkel [°]:"
        CheckBoxCCW3rdUnderAngle.Text = "<Winkel [°]:"
        CheckBoxCCW3rdOverTime.Text = ">Zeit [s]:"
        CheckBoxCCW3rdUnderTime.Text = "<Zeit [s]:"
        CheckBoxCCW3rdOverCurrent.Text = ">Drehmoment [%]:"
        CheckBoxCCW3rdUnderCurrent.Text = "<Drehmoment [%]:"

        'Re4th
        LabelReParameter4th.Text = "Parameter"
        ' Fourth counter-clockwise stage.
        LabelReParameter4th.Location = New Point(280, 0)
        LabelCCW4thDirection.Text = "Drehrichtung:"
        LabelCCW4thSpeed.Text = "Drehzahl [min   ]:"
        LabelCCW4thIndicate.Text = "Standby Anzeige:"
        LabelCCW4thSlowstart.Text = "Langsamer Anlauf [s]:"
        LabelCCW4thMaskTime.Text = "Drehmoment ignorieren [s]:"

        LabelReOKCondition4th.Text = "Zielkriterium für Stufe"
        LabelReOKCondition4th.Location = New Point(74, 0)
        LabelCCW4thCondition.Text = "Zustand:"
        LabelReNextPhase4th.Text = "Nächste Stufe"
        LabelReNextPhase4th.Location = New Point(100, 0)
        LabelCCW4thLastPhase.Text = "Finale Stufe:"
        LabelCCW4thPhaseBrake.Text = "Stop vor nächster Stufe:"
        LabelCCW4thJudgement.Text = "Ok Bewertung:"
        LabelCCW4thWaitCondition.Text = "Unterbrechung:"

        LabelReNOKCondition4th.Text = "Kriterium für Fehlerbewertung"
        LabelReNOKCondition4th.Location = New Point(38, 0)
        LabelCCW4thNOKCondition.Text = "Zustand:"
        CheckBoxCCW4thClutch.Text = "Kupplung"
        CheckBoxCCW4thOverAngle.Text = ">Winkel [°]:"
        CheckBoxCCW4thUnderAngle.Text = "<Winkel [°]:"
        CheckBoxCCW4thOverTime.Text = ">Zeit [s]:"
        CheckBoxCCW4thUnderTime.Text = "<Zeit [s]:"
        CheckBoxCCW4thOverCurrent.Text = ">Drehmoment [%]:"
        CheckBoxCCW4thUnderCurrent.Text = "<Drehmoment [%]:"

        'Re5th
        LabelReParameter5th.Text = "Parameter"
        ' Fifth counter-clockwise stage.
        LabelReParameter5th.Location = New Point(280, 0)
        LabelCCW5thDirection.Text = "Drehrichtung:"
        LabelCCW5thSpeed.Text = "Drehzahl [min   ]:"
        LabelCCW5thIndicate.Text = "Standby Anzeige:"
        LabelCCW5thSlowstart.Text = "Langsamer Anlauf [s]:"
        LabelCCW5thMaskTime.Text = "Drehmoment ignorieren [s]:"

        LabelReOKCondition5th.Text = "Zielkriterium für Stufe"
        LabelReOKCondition5th.Location = New Point(74, 0)
        LabelCCW5thCondition.Text = "Zustand:"
        LabelReNextPhase5th.Text = "Nächste Stufe"
        LabelReNextPhase5th.Location = New Point(100, 0)
        LabelCCW5thLastPhase.Text = "Finale Stufe:"
        LabelCCW5thPhaseBrake.Text = "Stop vor nächster Stufe:"
        LabelCCW5thJudgement.Text = "Ok Bewertung:"
        LabelCCW5thWaitCondition.Text = "Unterbrechung:"

        LabelReNOKCondition5th.Text = "Kriterium für Fehlerbewertung"
        LabelReNOKCondition5th.Location = New Point(38, 0)
        LabelCCW5thNOKCondition.Text = "Zustand:"
        CheckBoxCCW5thClutch.Text = "Kupplung"
        CheckBoxCCW5thOverAngle.Text = ">Winkel [°]:"
        CheckBoxCCW5thUnderAngle.Text = "<Winkel [°]:"
        CheckBoxCCW5thOverTime.Text = ">Zeit [s]:"
        CheckBoxCCW5thUnderTime.Text = "<Zeit [s]:"
        CheckBoxCCW5thOverCurrent.Text = ">Drehmoment [%]:"
        CheckBoxCCW5thUnderCurrent.Text = "<Drehmoment [%]:"

        'Re6th
        LabelReParameter6th.Text = "Parameter"
        ' Sixth counter-clockwise stage.
        LabelReParameter6th.Location = New Point(280, 0)
        LabelCCW6thDirection.Text = "Drehrichtung:"
        LabelCCW6thSpeed.Text = "Drehzahl [min   ]:"
        LabelCCW6thIndicate.Text = "Standby Anzeige:"
        LabelCCW6thSlowstart.Text = "Langsamer Anlauf [s]:"
        LabelCCW6thMaskTime.Text = "Drehmoment ignorieren [s]:"

        LabelReOKCondition6th.Text = "Zielkriterium für Stufe"
        LabelReOKCondition6th.Location = New Point(74, 0)
        LabelCCW6thCondition.Text = "Zustand:"
        LabelReNextPhase6th.Text = "Nächste Stufe"
        LabelReNextPhase6th.Location = New Point(100, 0)
        LabelCCW6thLastPhase.Text = "Finale Stufe:"
        LabelCCW6thPhaseBrake.Text = "Stop vor nächster Stufe:"
        LabelCCW6thJudgement.Text = "Ok Bewertung:"
        LabelCCW6thWaitCondition.Text = "Unterbrechung:"

        LabelReNOKCondition6th.Text = "Kriterium für Fehlerbewertung"
        LabelReNOKCondition6th.Location = New Point(38, 0)
        LabelCCW6thNOKCondition.Text = "Zustand:"
        CheckBoxCCW6thClutch.Text = "Kupplung"
        CheckBoxCCW6thOverAngle.Text = ">Winkel [°]:"
        CheckBoxCCW6thUnderAngle.Text = "<Winkel [°]:"
        CheckBoxCCW6thOverTime.Text = ">Zeit [s]:"
        CheckBoxCCW6thUnderTime.Text = "<Zeit [s]:"
        CheckBoxCCW6thOverCurrent.Text = ">Drehmoment [%]:"
        CheckBoxCCW6thUnderCurrent.Text = "<Drehmoment [%]:"

        'Re7th
        LabelReParameter7th.Text = "Parameter"
        ' Seventh and last counter-clockwise stage. Once this block has run, all fourteen speed
        ' captions are set, so the Radical placement below can read their final widths.
        LabelReParameter7th.Location = New Point(280, 0)
        LabelCCW7thDirection.Text = "Drehrichtung:"
        LabelCCW7thSpeed.Text = "Drehzahl [min   ]:"
        LabelCCW7thIndicate.Text = "Standby Anzeige:"
        LabelCCW7thSlowstart.Text = "Langsamer Anlauf [s]:"
        LabelCCW7thMaskTime.Text = "Drehmoment ignorieren [s]:"

        LabelReOKCondition7th.Text = "Zielkriterium für Stufe"
        LabelReOKCondition7th.Location = New Point(74, 0)
        LabelCCW7thCondition.Text = "Zustand:"
        LabelReNextPhase7th.Text = "Nächste Stufe"
        LabelReNextPhase7th.Location = New Point(100, 0)
        LabelCCW7thLastPhase.Text = "Finale Stufe:"
        LabelCCW7thPhaseBrake.Text = "Stop vor nächster Stufe:"
        LabelCCW7thJudgement.Text = "Ok Bewertung:"
        LabelCCW7thWaitCondition.Text = "Unterbrechung:"

        LabelReNOKCondition7th.Text = "Kriterium für Fehlerbewertung"
        LabelReNOKCondition7th.Location = New Point(38, 0)
        LabelCCW7thNOKCondition.Text = "Zustand:"
        CheckBoxCCW7thClutch.Text = "Kupplung"
        CheckBoxCCW7thOverAngle.Text = ">Winkel [°]:"
        CheckBoxCCW7thUnderAngle.Text = "<Winkel [°]:"
        CheckBoxCCW7thOverTime.Text = ">Zeit [s]:"
        CheckBoxCCW7thUnderTime.Text = "<Zeit [s]:"
        CheckBoxCCW7thOverCurrent.Text = ">Drehmoment [%]:"
        CheckBoxCCW7thUnderCurrent.Text = "<Drehmoment [%]:"

        ' This must run after every speed caption is set, because it reads Size.Width of the speed
        ' label, and that width can follow the new text. The Radical label goes to the speed
        ' label's right edge minus 26 px and 2 px above its top. For example, a speed label at
        ' (12, 40) that is 130 wide puts it at (116, 38).
        LabelCW1stRadical.Location = New Point(LabelCW1stSpeed.Location.X + LabelCW1stSpeed.Size.Width - 26, LabelCW1stSpeed.Location.Y - 2)
        ' The second stage uses the identical formula. A speed label at (12, 70) that is 130 wide
        ' puts its Radical label at (116, 68).
        LabelCW2ndRadical.Location = New Point(LabelCW2ndSpeed.Location.X + LabelCW2ndSpeed.Size.Width - 26, LabelCW2ndSpeed.Location.Y - 2)
        LabelCW3rdRadical.Location = New Point(LabelCW3rdSpeed.Location.X + LabelCW3rdSpeed.Size.Width - 26, LabelCW3rdSpeed.Location.Y - 2)
        LabelCW4thRadical.Location = New Point(LabelCW4thSpeed.Location.X + LabelCW4thSpeed.Size.Width - 26, LabelCW4thSpeed.Location.Y - 2)
        LabelCW5thRadical.Location = New Point(LabelCW5thSpeed.Location.X + LabelCW5thSpeed.Size.Width - 26, LabelCW5thSpeed.Location.Y - 2)
        LabelCW6thRadical.Location = New Point(LabelCW6thSpeed.Location.X + LabelCW6thSpeed.Size.Width - 26, LabelCW6thSpeed.Location.Y - 2)
        ' Last clockwise placement. The counter-clockwise labels follow in the same order.
        LabelCW7thRadical.Location = New Point(LabelCW7thSpeed.Location.X + LabelCW7thSpeed.Size.Width - 26, LabelCW7thSpeed.Location.Y - 2)

        ' The counter-clockwise stages get the same placement, with the same 26 px and 2 px
        ' offsets as the clockwise block.
        LabelCCW1stRadical.Location = New Point(LabelCCW1stSpeed.Location.X + LabelCCW1stSpeed.Size.Width - 26, LabelCCW1stSpeed.Location.Y - 2)
        ' A counter-clockwise speed label at (12, 40) that is 150 wide gives (136, 38). A wider
        ' caption moves the Radical label right by the same amount.
        LabelCCW2ndRadical.Location = New Point(LabelCCW2ndSpeed.Location.X + LabelCCW2ndSpeed.Size.Width - 26, LabelCCW2ndSpeed.Location.Y - 2)
        LabelCCW3rdRadical.Location = New Point(LabelCCW3rdSpeed.Location.X + LabelCCW3rdSpeed.Size.Width - 26, LabelCCW3rdSpeed.Location.Y - 2)
        LabelCCW4thRadical.Location = New Point(LabelCCW4thSpeed.Location.X + LabelCCW4thSpeed.Size.Width - 26, LabelCCW4thSpeed.Location.Y - 2)
        LabelCCW5thRadical.Location = New Point(LabelCCW5thSpeed.Location.X + LabelCCW5thSpeed.Size.Width - 26, LabelCCW5thSpeed.Location.Y - 2)
        LabelCCW6thRadical.Location = New Point(LabelCCW6thSpeed.Location.X + LabelCCW6thSpeed.Size.Width - 26, LabelCCW6thSpeed.Location.Y - 2)
        ' After this line all fourteen Radical labels have been moved. None of them gets new text
        ' in this method.
        LabelCCW7thRadical.Location = New Point(LabelCCW7thSpeed.Location.X + LabelCCW7thSpeed.Size.Width - 26, LabelCCW7thSpeed.Location.Y - 2)

        ' Each button gets the shared font, MS UI Gothic at 11.25 pt, replacing the font it had
        ' before this call.
        ButtonViewdata.Font = languageButtonFont
        ' All seven buttons are given the same languageButtonFont value rather than a font of
        ' their own.
        ButtonSavesettings.Font = languageButtonFont
        ButtonRestrieve.Font = languageButtonFont
        ButtonWritesettings.Font = languageButtonFont
        ButtonSettingGraph.Font = languageButtonFont
        ButtonIniatialize.Font = languageButtonFont
        ButtonMaintenance.Font = languageButtonFont

        ' ButtonRestrieve and ButtonMaintenance both read "Lesen" below.
        ButtonViewdata.Text = "Laden"
        ButtonSavesettings.Text = "Speichern"
        ' ButtonRestrieve is given Lesen.
        ButtonRestrieve.Text = "Lesen"
        ButtonWritesettings.Text = "Schreiben"
        ' The graph button reads Aussicht, while the group label for the same area further down
        ' reads "Anzeige Einstellungen".
        ButtonSettingGraph.Text = "Aussicht"
        ' Zurücksetzen is a different word from the Initialisieren on the forward and reverse
        ' initialize buttons, so the two kinds of reset read differently.
        ButtonIniatialize.Text = "Zurücksetzen"
        ButtonMaintenance.Text = "Lesen"

        ' Unlike the four labels after it, LabelAccessPC is not hidden first. It also gets a fixed
        ' point instead of one computed from a group box's position.
        LabelAccessPC.Text = "Zugriff über PC"
        LabelAccessPC.Location = New Point(26, 0)
        ' The label is hidden while its text and position change and shown again afterwards, so it
        ' never appears with the German text at the old spot. Its position is relative to
        ' GroupBoxAccessToTool: 28 px right of the box's left edge and 12 px above its top. For
        ' example, a box at (300, 200) gives (328, 188).
        LabelAccessTool.Hide()
        ' vbCrLf splits the caption over two lines. The two-line labels here use a Y offset of
        ' -12, the one-line ones -1.
        LabelAccessTool.Text = "Zugriff auf das" & vbCrLf & "Werkzeug"
        LabelAccessTool.Location = New Point(GroupBoxAccessToTool.Location.X + 28, _
                                        GroupBoxAccessToTool.Location.Y - 12)
        ' Show sets Visible to True, so the label ends up visible even if it was hidden before
        ' this method ran.
        LabelAccessTool.Show()
        ' This one sits 3 px right of GroupBoxSettingGraph and 1 px above its top.
        LabelSettingGraph.Hide()
        ' The caption is one line, so the label is lifted only 1 px above the box, not 12.
        LabelSettingGraph.Text = "Anzeige Einstellungen"
        ' With GroupBoxSettingGraph at (300, 200), this gives (303, 199).
        LabelSettingGraph.Location = New Point(GroupBoxSettingGraph.Location.X + 3, _
                                        GroupBoxSettingGraph.Location.Y - 1)
        LabelSettingGraph.Show()
        ' This one sits 22 px right of GroupBoxFactoryInit and 12 px above its top, to fit its
        ' two-line caption.
        LabelFactory.Hide()
        ' vbCrLf breaks the caption after Werkseinstellung and puts Einstellung on a second line.
        LabelFactory.Text = "Werkseinstellung" & vbCrLf & "Einstellung"
        ' With GroupBoxFactoryInit at (300, 200), the label goes to (322, 188).
        LabelFactory.Location = New Point(GroupBoxFactoryInit.Location.X + 22, _
                                        GroupBoxFactoryInit.Location.Y - 12)
        LabelFactory.Show()

        ' This one sits 9 px right of GroupBoxMaintenance and 1 px above its top.
        LabelMaintenance.Hide()
        ' This caption is one line, so the offset above the box is 1 px, as for LabelSettingGraph.
        LabelMaintenance.Text = "Wartungsinformation"
        ' With GroupBoxMaintenance at (300, 200), this gives (309, 199).
        LabelMaintenance.Location = New Point(GroupBoxMaintenance.Location.X + 9, _
                                        GroupBoxMaintenance.Location.Y - 1)
        ' Like the other three repositioned labels, this one ends visible after Show.
        LabelMaintenance.Show()

        ' These fields hold the text for the list choices. This method only assigns them and
        ' refills no list with them.
        LIST_ITEM_BRIGHT = "Hell"
        ' LIST_ITEM_BRIGHT and LIST_ITEM_DIM hold the two brightness words.
        LIST_ITEM_DIM = "Gedimmt"
        ' LIST_ITEM_ON and LIST_ITEM_LIGHT both hold "Ein", and LIST_ITEM_OFF and
        ' LIST_ITEM_LIGHT_OFF both hold "Aus", so the same German word sits in two fields each.
        LIST_ITEM_ON = "Ein"
        ' Aus serves both the plain off choice and, on the next line, the light-off choice.
        LIST_ITEM_OFF = "Aus"
        LIST_ITEM_LIGHT_OFF = "Aus"
        ' Here "&" is plain text when shown as a list or combo box item. A Label with UseMnemonic
        ' on would instead hide the "&" and underline the character after it.
        LIST_ITEM_FWDREV = "Re & Li"
        ' These two items end in a colon, unlike the other list strings set in this block.
        LIST_ITEM_FWD = "Drehr. Re:"
        LIST_ITEM_REV = "Drehr. Li:"
        ' LABEL_CW and LABEL_CCW are read as they stand when this line runs. This method never
        ' sets them, so they must already hold the wanted text.
        LIST_ITEM_CW = LABEL_CW
        ' The value is assigned at this moment, so a later assignment to LABEL_CW or LABEL_CCW
        ' does not change LIST_ITEM_CW or LIST_ITEM_CCW.
        LIST_ITEM_CCW = LABEL_CCW
        LIST_ITEM_LIGHT = "Ein"
        ' Blinken sits beside LIST_ITEM_LIGHT and LIST_ITEM_LIGHT_OFF as one more of the light
        ' words.
        LIST_ITEM_FLASH = "Blinken"
        ' This is the same word as the Kupplung check-box captions, without any colon.
        LIST_ITEM_CLUTCH = "Kupplung"
        ' LIST_ITEM_ANGLE and LIST_ITEM_TIME hold the bare words, with no sign, unit or colon,
        ' unlike the Winkel and Zeit check-box captions.
        LIST_ITEM_ANGLE = "Winkel"
        LIST_ITEM_TIME = "Zeit"
        ' The torque items keep the > and < signs but drop the [%] unit that the check-box
        ' captions carry.
        LIST_ITEM_OVER_CURRENT = ">Drehmoment"
        LIST_ITEM_UNDER_CURRENT = "<Drehmoment"
        ' LIST_ITEM_SWITCH is the last field assigned. The method ends here without refreshing any
        ' control from these values.
        LIST_ITEM_SWITCH = "Schalter"

    End Sub

End Class
