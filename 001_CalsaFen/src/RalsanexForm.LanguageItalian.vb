' Switches the form's visible language to Italian by overwriting captions in place. One private
' routine covers, in order: the window title and menu, the tool-information and
' general-configuration panels, both direction tabs with seven phase panels each, the bottom
' buttons and the group headings. It ends with the shared LIST_ITEM_ strings that name choices.
' Where a position depends on a caption, the caption is set first; the Radical labels are placed
' from the speed captions only after those captions change. Captions and coordinates are literals
' here, apart from the shared OFF_STRING and the points computed from other controls' locations
' and sizes.
Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

#Region "Private Function"

	''' <summary>
	''' Runs straight through with no branch except the log-box check, so a second call rewrites the
	''' same values. It neither reads nor checks which language is active. It sets the LIST_ITEM_
	''' fields but fills no list from them.
	''' </summary>
	Private Sub SetLanguage_Italian()
		' Form Text
		Me.Text = "Impostazione utensili Ralsanex industria serie DFT/DFL"

		' MenuStrip Text
		LanguageLToolStripMenuItem.Text = "Lingua(&L)"
		' The (&P) and similar suffixes make the following letter the item's mnemonic. Alt plus
		' that letter keeps working whatever word precedes it, and the language item above keeps
		' L.
		PasswordToolStripMenuItem.Text = "Password(&P)"
		' HelpHToolStripMenuItem is captioned as the version item with mnemonic A, so its shortcut
		' letter differs from the H in its name.
		HelpHToolStripMenuItem.Text = "Versione(&A)"
		ChangeAppToolStripMenuItem.Text = "Modifica versione software(&C)"

		' The language entries are not translated: each shows the language's own name in its own
		' script, so a user can find their language whichever one is active.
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
		ONOFFToolStripMenuItem.Text = "ON/OFF"
		PassChangeToolStripMenuItem.Text = "Cambio password"
		ONToolStripMenuItem.Text = "ON"
		' OFF takes the shared OFF_STRING rather than a literal. LIST_ITEM_OFF and
		' LIST_ITEM_LIGHT_OFF use the same constant below, so the menu and the option words show
		' the same text for off.
		OFFToolStripMenuItem.Text = OFF_STRING

		' Common
		LabelProduct.Text = "Informazioni Utensile"
		' Headings get a fixed X with Y 0 right after their text is set. Each X here is paired
		' with this Italian caption, so changing a heading's wording may also need its X changed
		' to keep the layout.
		LabelProduct.Location = New Point(144, 0)
		LabelModel.Text = "Modello:"
		LabelID.Text = "ID:"
		LabelTool.Text = "Nota1:"
		LabelControl.Text = "Nota2:"
		ButtonWritesereal.Text = "Scrivi ID"
		ButtonWriteToolNo.Text = "Scrivi Note"

		' Field labels end in a colon; headings such as LabelProduct, LabelCommon, LabelGearGroup
		' and LabelRestartDelay do not, and only the headings are given a Location here.
		LabelCommon.Text = "Configurazione Generale"
		LabelCommon.Location = New Point(126, 0)
		LabelLighting.Text = "Luminosità:"
		LabelBuzzer.Text = "Segnalatore Acustico:"
		LabelBrake.Text = "Freno (Interruttore OFF):"
		LabelEnableRotation.Text = "Abilita impostazione leva F/R:"
		LabelIndication.Text = "Indicazione Led OK/NOK:"
		' The gear panel names planetary, head, ratio and user values and then a total. These
		' lines only set names; no ratio is computed in this routine.
		LabelGearGroup.Text = "Rapporto riduzione ingranaggi"
		LabelGearGroup.Location = New Point(1, 0)
		LabelGearPlanetary.Text = "Planetario:"
		LabelGearHead.Text = "Testa:"
		LabelGearRation.Text = "Rapporto ingr.:"
		LabelGearUser.Text = "Utilizzatore:"
		LabelGearTotal.Text = "Rapp. ingr. tot.:"
		LabelRestartDelay.Text = "Tempo anti riavvio"
		LabelRestartDelay.Location = New Point(36, 0)
		' Both delay captions give seconds in brackets, the same [s] unit the phase panels use for
		' slow start, mask time and time limits.
		LabelRetriggerDelayOK.Text = "OK [s]:"
		LabelRetriggerDelayNOK.Text = "NOK [s]:"

		' The caption is set only while the log box is empty. Any communication log shown so far
		' is kept whenever the language is set.
		If RichTextBoxLog.TextLength = 0 Then RichTextBoxLog.Text = "Display (log di comunicazione)"
		' Both direction tabs' initialise buttons get the same word, so the caption alone does not
		' say which direction a button belongs to.
		ButtonForwardIniatialize.Text = "Inizializzazione"
		ButtonReverseIniatialize.Text = "Inizializzazione"


		' The tab captions pair the reversing lever with tightening (avvitatura) for the forward
		' tab and loosening (svitatura) for the reverse tab.
		TabPageForward.Text = "Leva reversibilità: avvitatura"
		TabPageReverse.Text = "Leva reversibilità: svitatura"
		' The seven phase captions, 1° to 7°, are the same for CW and CCW. Each phase control in
		' both runs gets its caption here.
		CW1stPhase.Text = "1° Fase"
		CW2ndPhase.Text = "2° Fase"
		CW3rdPhase.Text = "3° Fase"
		CW4thPhase.Text = "4° Fase"
		CW5thPhase.Text = "5° Fase"
		CW6thPhase.Text = "6° Fase"
		CW7thPhase.Text = "7° Fase"
		CCW1stPhase.Text = "1° Fase"
		CCW2ndPhase.Text = "2° Fase"
		CCW3rdPhase.Text = "3° Fase"
		CCW4thPhase.Text = "4° Fase"
		CCW5thPhase.Text = "5° Fase"
		CCW6thPhase.Text = "6° Fase"
		CCW7thPhase.Text = "7° Fase"

		' Fourteen phase panels follow, seven CW then seven CCW, each given the same block. The
		' parameter heading goes to X 260, pass criteria to X 64, next phase to X 74 and error
		' criteria to X 52, all at Y 0. The field labels and check-box texts are also the same in
		' every block. A change to any caption or offset must be repeated in all fourteen blocks
		' to keep the panels alike.
		LabelFwParameter1st.Text = "Parametro di fase"
		LabelFwParameter1st.Location = New Point(260, 0)
		LabelCW1stDirection.Text = "Direzione:"
		' The speed caption keeps its run of spaces inside the brackets as written. This phase's
		' Radical label is placed from this label's right edge further down, so the caption's size
		' affects where that label lands.
		LabelCW1stSpeed.Text = "Velocita [min   ]:"
		LabelCW1stIndicate.Text = "Indicazione di attesa:"
		LabelCW1stSlowstart.Text = "Avviamento lento [s]:"
		LabelCW1stMaskTime.Text = "Tempo coppia ignor. [s]:"

		LabelFwOKCondition1st.Text = "Criteri passo per la fase"
		LabelFwOKCondition1st.Location = New Point(64, 0)
		LabelCW1stCondition.Text = "Condizione:"
		LabelFwNextPhase1st.Text = "Passa alla fase succes."
		LabelFwNextPhase1st.Location = New Point(74, 0)
		LabelCW1stLastPhase.Text = "Fase finale:"
		LabelCW1stPhaseBrake.Text = "Fase freno:"
		LabelCW1stJudgement.Text = "Giudizio OK:"
		LabelCW1stWaitCondition.Text = "Condizione di attesa:"

		LabelFwNOKCondition1st.Text = "Criteri di errore per la fase"
		LabelFwNOKCondition1st.Location = New Point(52, 0)
		LabelCW1stNOKCondition.Text = "Condizione:"
		' Clutch, angle, time and torque limits are check boxes rather than labels, so each
		' caption sits beside a box the user ticks. The Over and Under pairs put > or < before the
		' quantity and its unit.
		CheckBoxCW1stClutch.Text = "Frizione"
		CheckBoxCW1stOverAngle.Text = ">Angolo [°]:"
		CheckBoxCW1stUnderAngle.Text = "<Angolo [°]:"
		CheckBoxCW1stOverTime.Text = ">Tempo [s]:"
		CheckBoxCW1stUnderTime.Text = "<Tempo [s]:"
		' The OverCurrent and UnderCurrent boxes are captioned as torque in percent. This matches
		' the > Coppia and < Coppia words given to LIST_ITEM_OVER_CURRENT and
		' LIST_ITEM_UNDER_CURRENT at the end.
		CheckBoxCW1stOverCurrent.Text = ">Coppia [%]:"
		CheckBoxCW1stUnderCurrent.Text = "<Coppia [%]:"

		LabelFwParameter2nd.Text = "Parametro di fase"
		LabelFwParameter2nd.Location = New Point(260, 0)
		LabelCW2ndDirection.Text = "Direzione:"
		LabelCW2ndSpeed.Text = "Velocita [min   ]:"
		LabelCW2ndIndicate.Text = "Indicazione di attesa:"
		LabelCW2ndSlowstart.Text = "Avviamento lento [s]:"
		LabelCW2ndMaskTime.Text = "Tempo coppia ignor. [s]:"

		LabelFwOKCondition2nd.Text = "Criteri passo per la fase"
		LabelFwOKCondition2nd.Location = New Point(64, 0)
		LabelCW2ndCondition.Text = "Condizione:"
		LabelFwNextPhase2nd.Text = "Passa alla fase succes."
		LabelFwNextPhase2nd.Location = New Point(74, 0)
		LabelCW2ndLastPhase.Text = "Fase finale:"
		LabelCW2ndPhaseBrake.Text = "Fase freno:"
		LabelCW2ndJudgement.Text = "Giudizio OK:"
		LabelCW2ndWaitCondition.Text = "Condizione di attesa:"

		LabelFwNOKCondition2nd.Text = "Criteri di errore per la fase"
		LabelFwNOKCondition2nd.Location = New Point(52, 0)
		LabelCW2ndNOKCondition.Text = "Condizione:"
		CheckBoxCW2ndClutch.Text = "Frizione"
		CheckBoxCW2ndOverAngle.Text = ">Angolo [°]:"
		CheckBoxCW2ndUnderAngle.Text = "<Angolo [°]:"
		CheckBoxCW2ndOverTime.Text = ">Tempo [s]:"
		CheckBoxCW2ndUnderTime.Text = "<Tempo [s]:"
		CheckBoxCW2ndOverCurrent.Text = ">Coppia [%]:"
		CheckBoxCW2ndUnderCurrent.Text = "<Coppia [%]:"

		LabelFwParameter3rd.Text = "Parametro di fase"
		LabelFwParameter3rd.Location = New Point(260, 0)
		LabelCW3rdDirection.Text = "Direzione:"
		LabelCW3rdSpeed.Text = "Velocita [min   ]:"
		LabelCW3rdIndicate.Text = "Indicazione di attesa:"
		LabelCW3rdSlowstart.Text = "Avviamento lento [s]:"
		LabelCW3rdMaskTime.Text = "Tempo coppia ignor. [s]:"

		LabelFwOKCondition3rd.Text = "Criteri passo per la fase"
		LabelFwOKCondition3rd.Location = New Point(64, 0)
		LabelCW3rdCondition.Text = "Condizione:"
		LabelFwNextPhase3rd.Text = "Passa alla fase succes."
		LabelFwNextPhase3rd.Location = New Point(74, 0)
		LabelCW3rdLastPhase.Text = "Fase finale:"
		LabelCW3rdPhaseBrake.Text = "Fase freno:"
		LabelCW3rdJudgement.Text = "Giudizio OK:"
		LabelCW3rdWaitCondition.Text = "Condizione di attesa:"

		LabelFwNOKCondition3rd.Text = "Criteri di errore per la fase"
		LabelFwNOKCondition3rd.Location = New Point(52, 0)
		LabelCW3rdNOKCondition.Text = "Condizione:"
		CheckBoxCW3rdClutch.Text = "Frizione"
		CheckBoxCW3rdOverAngle.Text = ">Angolo [°]:"
		CheckBoxCW3rdUnderAngle.Text = "<Angolo [°]:"
		CheckBoxCW3rdOverTime.Text = ">Tempo [s]:"
		CheckBoxCW3rdUnderTime.Text = "<Tempo [s]:"
		CheckBoxCW3rdOverCurrent.Text = ">Coppia [%]:"
		CheckBoxCW3rdUnderCurrent.Text = "<Coppia [%]:"

		LabelFwParameter4th.Text = "Parametro di fase"
		LabelFwParameter4th.Location = New Point(260, 0)
		LabelCW4thDirection.Text = "Direzione:"
		LabelCW4thSpeed.Text = "Velocita [min   ]:"
		LabelCW4thIndicate.Text = "Indicazione di attesa:"
		LabelCW4thSlowstart.Text = "Avviamento lento [s]:"
		LabelCW4thMaskTime.Text = "Tempo coppia ignor. [s]:"

		LabelFwOKCondition4th.Text = "Criteri passo per la fase"
		LabelFwOKCondition4th.Location = New Point(64, 0)
		LabelCW4thCondition.Text = "Condizione:"
		LabelFwNextPhase4th.Text = "Passa alla fase succes."
		LabelFwNextPhase4th.Location = New Point(74, 0)
		LabelCW4thLastPhase.Text = "Fase finale:"
		LabelCW4thPhaseBrake.Text = "Fase freno:"
		LabelCW4thJudgement.Text = "Giudizio OK:"
		LabelCW4thWaitCondition.Text = "Condizione di attesa:"

		LabelFwNOKCondition4th.Text = "Criteri di errore per la fase"
		LabelFwNOKCondition4th.Location = New Point(52, 0)
		LabelCW4thNOKCondition.Text = "Condizione:"
		CheckBoxCW4thClutch.Text = "Frizione"
		CheckBoxCW4thOverAngle.Text = ">Angolo [°]:"
		CheckBoxCW4thUnderAngle.Text = "<Angolo [°]:"
		CheckBoxCW4thOverTime.Text = ">Tempo [s]:"
		CheckBoxCW4thUnderTime.Text = "<Tempo [s]:"
		CheckBoxCW4thOverCurrent.Text = ">Coppia [%]:"
		CheckBoxCW4thUnderCurrent.Text = "<Coppia [%]:"

		LabelFwParameter5th.Text = "Parametro di fase"
		LabelFwParameter5th.Location = New Point(260, 0)
		LabelCW5thDirection.Text = "Direzione:"
		LabelCW5thSpeed.Text = "Velocita [min   ]:"
		LabelCW5thIndicate.Text = "Indicazione di attesa:"
		LabelCW5thSlowstart.Text = "Avviamento lento [s]:"
		LabelCW5thMaskTime.Text = "Tempo coppia ignor. [s]:"

		LabelFwOKCondition5th.Text = "Criteri passo per la fase"
		LabelFwOKCondition5th.Location = New Point(64, 0)
		LabelCW5thCondition.Text = "Condizione:"
		LabelFwNextPhase5th.Text = "Passa alla fase succes."
		LabelFwNextPhase5th.Location = New Point(74, 0)
		LabelCW5thLastPhase.Text = "Fase finale:"
		LabelCW5thPhaseBrake.Text = "Fase freno:"
		LabelCW5thJudgement.Text = "Giudizio OK:"
		LabelCW5thWaitCondition.Text = "Condizione di attesa:"

		LabelFwNOKCondition5th.Text = "Criteri di errore per la fase"
		LabelFwNOKCondition5th.Location = New Point(52, 0)
		LabelCW5thNOKCondition.Text = "Condizione:"
		CheckBoxCW5thClutch.Text = "Frizione"
		CheckBoxCW5thOverAngle.Text = ">Angolo [°]:"
		CheckBoxCW5thUnderAngle.Text = "<Angolo [°]:"
		CheckBoxCW5thOverTime.Text = ">Tempo [s]:"
		CheckBoxCW5thUnderTime.Text = "<Tempo [s]:"
		CheckBoxCW5thOverCurrent.Text = ">Coppia [%]:"
		CheckBoxCW5thUnderCurrent.Text = "<Coppia [%]:"

		LabelFwParameter6th.Text = "Parametro di fase"
		LabelFwParameter6th.Location = New Point(260, 0)
		LabelCW6thDirection.Text = "Direzione:"
		LabelCW6thSpeed.Text = "Velocita [min   ]:"
		LabelCW6thIndicate.Text = "Indicazione di attesa:"
		LabelCW6thSlowstart.Text = "Avviamento lento [s]:"
		LabelCW6thMaskTime.Text = "Tempo coppia ignor. [s]:"

		LabelFwOKCondition6th.Text = "Criteri passo per la fase"
		LabelFwOKCondition6th.Location = New Point(64, 0)
		LabelCW6thCondition.Text = "Condizione:"
		LabelFwNextPhase6th.Text = "Passa alla fase succes."
		LabelFwNextPhase6th.Location = New Point(74, 0)
		LabelCW6thLastPhase.Text = "Fase finale:"
		LabelCW6thPhaseBrake.Text = "Fase freno:"
		LabelCW6thJudgement.Text = "Giudizio OK:"
		LabelCW6thWaitCondition.Text = "Condizione di attesa:"

		LabelFwNOKCondition6th.Text = "Criteri di errore per la fase"
		LabelFwNOKCondition6th.Location = New Point(52, 0)
		LabelCW6thNOKCondition.Text = "Condizione:"
		CheckBoxCW6thClutch.Text = "Frizione"
		CheckBoxCW6thOverAngle.Text = ">Angolo [°]:"
		CheckBoxCW6thUnderAngle.Text = "<Angolo [°]:"
		CheckBoxCW6thOverTime.Text = ">Tempo [s]:"
		CheckBoxCW6thUnderTime.Text = "<Tempo [s]:"
		CheckBoxCW6thOverCurrent.Text = ">Coppia [%]:"
		CheckBoxCW6thUnderCurrent.Text = "<Coppia [%]:"

		LabelFwParameter7th.Text = "Parametro di fase"
		LabelFwParameter7th.Location = New Point(260, 0)
		LabelCW7thDirection.Text = "Direzione:"
		LabelCW7thSpeed.Text = "Velocita [min   ]:"
		LabelCW7thIndicate.Text = "Indicazione di attesa:"
		LabelCW7thSlowstart.Text = "Avviamento lento [s]:"
		LabelCW7thMaskTime.Text = "Tempo coppia ignor. [s]:"

		LabelFwOKCondition7th.Text = "Criteri passo per la fase"
		LabelFwOKCondition7th.Location = New Point(64, 0)
		LabelCW7thCondition.Text = "Condizione:"
		LabelFwNextPhase7th.Text = "Passa alla fase succes."
		LabelFwNextPhase7th.Location = New Point(74, 0)
		LabelCW7thLastPhase.Text = "Fase finale:"
		LabelCW7thPhaseBrake.Text = "Fase freno:"
		LabelCW7thJudgement.Text = "Giudizio OK:"
		LabelCW7thWaitCondition.Text = "Condizione di attesa:"

		LabelFwNOKCondition7th.Text = "Criteri di errore per la fase"
		LabelFwNOKCondition7th.Location = New Point(52, 0)
		LabelCW7thNOKCondition.Text = "Condizione:"
		CheckBoxCW7thClutch.Text = "Frizione"
		CheckBoxCW7thOverAngle.Text = ">Angolo [°]:"
		CheckBoxCW7thUnderAngle.Text = "<Angolo [°]:"
		CheckBoxCW7thOverTime.Text = ">Tempo [s]:"
		CheckBoxCW7thUnderTime.Text = "<Tempo [s]:"
		CheckBoxCW7thOverCurrent.Text = ">Coppia [%]:"
		CheckBoxCW7thUnderCurrent.Text = "<Coppia [%]:"

		' The CCW run starts here with the same texts and offsets as the CW run. Headings use the
		' Re prefix instead of Fw, and fields use CCW instead of CW.
		LabelReParameter1st.Text = "Parametro di fase"
		LabelReParameter1st.Location = New Point(260, 0)
		LabelCCW1stDirection.Text = "Direzione:"
		LabelCCW1stSpeed.Text = "Velocita [min   ]:"
		LabelCCW1stIndicate.Text = "Indicazione di attesa:"
		LabelCCW1stSlowstart.Text = "Avviamento lento [s]:"
		LabelCCW1stMaskTime.Text = "Tempo coppia ignor. [s]:"


		LabelReOKCondition1st.Text = "Criteri passo per la fase"
		LabelReOKCondition1st.Location = New Point(64, 0)
		LabelCCW1stCondition.Text = "Condizione:"
		LabelReNextPhase1st.Text = "Passa alla fase succes."
		LabelReNextPhase1st.Location = New Point(74, 0)
		LabelCCW1stLastPhase.Text = "Fase finale:"
		LabelCCW1stPhaseBrake.Text = "Fase freno:"
		LabelCCW1stJudgement.Text = "Giudizio OK:"
		LabelCCW1stWaitCondition.Text = "Condizione di attesa:"

		LabelReNOKCondition1st.Text = "Criteri di errore per la fase"
		LabelReNOKCondition1st.Location = New Point(52, 0)
		LabelCCW1stNOKCondition.Text = "Condizione:"
		CheckBoxCCW1stClutch.Text = "Frizione"
		CheckBoxCCW1stOverAngle.Text = ">Angolo [°]:"
		CheckBoxCCW1stUnderAngle.Text = "<Angolo [°]:"
		CheckBoxCCW1stOverTime.Text = ">Tempo [s]:"
		CheckBoxCCW1stUnderTime.Text = "<Tempo [s]:"
		CheckBoxCCW1stOverCurrent.Text = ">Coppia [%]:"
		CheckBoxCCW1stUnderCurrent.Text = "<Coppia [%]:"

		LabelReParameter2nd.Text = "Parametro di fase"
		LabelReParameter2nd.Location = New Point(260, 0)
		LabelCCW2ndDirection.Text = "Direzione:"
		LabelCCW2ndSpeed.Text = "Velocita [min   ]:"
		LabelCCW2ndIndicate.Text = "Indicazione di attesa:"
		LabelCCW2ndSlowstart.Text = "Avviamento lento [s]:"
		LabelCCW2ndMaskTime.Text = "Tempo coppia ignor. [s]:"


		LabelReOKCondition2nd.Text = "Criteri passo per la fase"
		LabelReOKCondition2nd.Location = New Point(64, 0)
		LabelCCW2ndCondition.Text = "Condizione:"
		LabelReNextPhase2nd.Text = "Passa alla fase succes."
		LabelReNextPhase2nd.Location = New Point(74, 0)
		LabelCCW2ndLastPhase.Text = "Fase finale:"
		LabelCCW2ndPhaseBrake.Text = "Fase freno:"
		LabelCCW2ndJudgement.Text = "Giudizio OK:"
		LabelCCW2ndWaitCondition.Text = "Condizione di attesa:"

		LabelReNOKCondition2nd.Text = "Criteri di errore per la fase"
		LabelReNOKCondition2nd.Location = New Point(52, 0)
		LabelCCW2ndNOKCondition.Text = "Condizione:"
		CheckBoxCCW2ndClutch.Text = "Frizione"
		CheckBoxCCW2ndOverAngle.Text = ">Angolo [°]:"
		CheckBoxCCW2ndUnderAngle.Text = "<Angolo [°]:"
		CheckBoxCCW2ndOverTime.Text = ">Tempo [s]:"
		CheckBoxCCW2ndUnderTime.Text = "<Tempo [s]:"
		CheckBoxCCW2ndOverCurrent.Text = ">Coppia [%]:"
		CheckBoxCCW2ndUnderCurrent.Text = "<Coppia [%]:"

		LabelReParameter3rd.Text = "Parametro di fase"
		LabelReParameter3rd.Location = New Point(260, 0)
		LabelCCW3rdDirection.Text = "Direzione:"
		LabelCCW3rdSpeed.Text = "Velocita [min   ]:"
		LabelCCW3rdIndicate.Text = "Indicazione di attesa:"
		LabelCCW3rdSlowstart.Text = "Avviamento lento [s]:"
		LabelCCW3rdMaskTime.Text = "Tempo coppia ignor. [s]:"


		LabelReOKCondition3rd.Text = "Criteri passo per la fase"
		LabelReOKCondition3rd.Location = New Point(64, 0)
		LabelCCW3rdCondition.Text = "Condizione:"
		LabelReNextPhase3rd.Text = "Passa alla fase succes."
		LabelReNextPhase3rd.Location = New Point(74, 0)
		LabelCCW3rdLastPhase.Text = "Fase finale:"
		LabelCCW3rdPhaseBrake.Text = "Fase freno:"
		LabelCCW3rdJudgement.Text = "Giudizio OK:"
		LabelCCW3rdWaitCondition.Text = "Condizione di attesa:"

		LabelReNOKCondition3rd.Text = "Criteri di errore per la fase"
		LabelReNOKCondition3rd.Location = New Point(52, 0)
		LabelCCW3rdNOKCondition.Text = "Condizione:"
		CheckBoxCCW3rdClutch.Text = "Frizione"
		CheckBoxCCW3rdOverAngle.Text = ">Angolo [°]:"
		CheckBoxCCW3rdUnderAngle.Text = "<Angolo [°]:"
		CheckBoxCCW3rdOverTime.Text = ">Tempo [s]:"
		CheckBoxCCW3rdUnderTime.Text = "<Tempo [s]:"
		CheckBoxCCW3rdOverCurrent.Text = ">Coppia [%]:"
		CheckBoxCCW3rdUnderCurrent.Text = "<Coppia [%]:"

		LabelReParameter4th.Text = "Parametro di fase"
		LabelReParameter4th.Location = New Point(260, 0)
		LabelCCW4thDirection.Text = "Direzione:"
		LabelCCW4thSpeed.Text = "Velocita [min   ]:"
		LabelCCW4thIndicate.Text = "Indicazione di attesa:"
		LabelCCW4thSlowstart.Text = "Avviamento lento [s]:"
		LabelCCW4thMaskTime.Text = "Tempo coppia ignor. [s]:"


		LabelReOKCondition4th.Text = "Criteri passo per la fase"
		LabelReOKCondition4th.Location = New Point(64, 0)
		LabelCCW4thCondition.Text = "Condizione:"
		LabelReNextPhase4th.Text = "Passa alla fase succes."
		LabelReNextPhase4th.Location = New Point(74, 0)
		LabelCCW4thLastPhase.Text = "Fase finale:"
		LabelCCW4thPhaseBrake.Text = "Fase freno:"
		LabelCCW4thJudgement.Text = "Giudizio OK:"
		LabelCCW4thWaitCondition.Text = "Condizione di attesa:"

		LabelReNOKCondition4th.Text = "Criteri di errore per la fase"
		LabelReNOKCondition4th.Location = New Point(52, 0)
		LabelCCW4thNOKCondition.Text = "Condizione:"
		CheckBoxCCW4thClutch.Text = "Frizione"
		CheckBoxCCW4thOverAngle.Text = ">Angolo [°]:"
		CheckBoxCCW4thUnderAngle.Text = "<Angolo [°]:"
		CheckBoxCCW4thOverTime.Text = ">Tempo [s]:"
		CheckBoxCCW4thUnderTime.Text = "<Tempo [s]:"
		CheckBoxCCW4thOverCurrent.Text = ">Coppia [%]:"
		CheckBoxCCW4thUnderCurrent.Text = "<Coppia [%]:"

		LabelReParameter5th.Text = "Parametro di fase"
		LabelReParameter5th.Location = New Point(260, 0)
		LabelCCW5thDirection.Text = "Direzione:"
		LabelCCW5thSpeed.Text = "Velocita [min   ]:"
		LabelCCW5thIndicate.Text = "Indicazione di attesa:"
		LabelCCW5thSlowstart.Text = "Avviamento lento [s]:"
		LabelCCW5thMaskTime.Text = "Tempo coppia ignor. [s]:"


		LabelReOKCondition5th.Text = "Criteri passo per la fase"
		LabelReOKCondition5th.Location = New Point(64, 0)
		LabelCCW5thCondition.Text = "Condizione:"
		LabelReNextPhase5th.Text = "Passa alla fase succes."
		LabelReNextPhase5th.Location = New Point(74, 0)
		LabelCCW5thLastPhase.Text = "Fase finale:"
		LabelCCW5thPhaseBrake.Text = "Fase freno:"
		LabelCCW5thJudgement.Text = "Giudizio OK:"
		LabelCCW5thWaitCondition.Text = "Condizione di attesa:"

		LabelReNOKCondition5th.Text = "Criteri di errore per la fase"
		LabelReNOKCondition5th.Location = New Point(52, 0)
		LabelCCW5thNOKCondition.Text = "Condizione:"
		CheckBoxCCW5thClutch.Text = "Frizione"
		CheckBoxCCW5thOverAngle.Text = ">Angolo [°]:"
		CheckBoxCCW5thUnderAngle.Text = "<Angolo [°]:"
		CheckBoxCCW5thOverTime.Text = ">Tempo [s]:"
		CheckBoxCCW5thUnderTime.Text = "<Tempo [s]:"
		CheckBoxCCW5thOverCurrent.Text = ">Coppia [%]:"
		CheckBoxCCW5thUnderCurrent.Text = "<Coppia [%]:"

		LabelReParameter6th.Text = "Parametro di fase"
		LabelReParameter6th.Location = New Point(260, 0)
		LabelCCW6thDirection.Text = "Direzione:"
		LabelCCW6thSpeed.Text = "Velocita [min   ]:"
		LabelCCW6thIndicate.Text = "Indicazione di attesa:"
		LabelCCW6thSlowstart.Text = "Avviamento lento [s]:"
		LabelCCW6thMaskTime.Text = "Tempo coppia ignor. [s]:"


		LabelReOKCondition6th.Text = "Criteri passo per la fase"
		LabelReOKCondition6th.Location = New Point(64, 0)
		LabelCCW6thCondition.Text = "Condizione:"
		LabelReNextPhase6th.Text = "Passa alla fase succes."
		LabelReNextPhase6th.Location = New Point(74, 0)
		LabelCCW6thLastPhase.Text = "Fase finale:"
		LabelCCW6thPhaseBrake.Text = "Fase freno:"
		LabelCCW6thJudgement.Text = "Giudizio OK:"
		LabelCCW6thWaitCondition.Text = "Condizione di attesa:"

		LabelReNOKCondition6th.Text = "Criteri di errore per la fase"
		LabelReNOKCondition6th.Location = New Point(52, 0)
		LabelCCW6thNOKCondition.Text = "Condizione:"
		CheckBoxCCW6thClutch.Text = "Frizione"
		CheckBoxCCW6thOverAngle.Text = ">Angolo [°]:"
		CheckBoxCCW6thUnderAngle.Text = "<Angolo [°]:"
		CheckBoxCCW6thOverTime.Text = ">Tempo [s]:"
		CheckBoxCCW6thUnderTime.Text = "<Tempo [s]:"
		CheckBoxCCW6thOverCurrent.Text = ">Coppia [%]:"
		CheckBoxCCW6thUnderCurrent.Text = "<Coppia [%]:"

		LabelReParameter7th.Text = "Parametro di fase"
		LabelReParameter7th.Location = New Point(260, 0)
		LabelCCW7thDirection.Text = "Direzione:"
		LabelCCW7thSpeed.Text = "Velocita [min   ]:"
		LabelCCW7thIndicate.Text = "Indicazione di attesa:"
		LabelCCW7thSlowstart.Text = "Avviamento lento [s]:"
		LabelCCW7thMaskTime.Text = "Tempo coppia ignor. [s]:"


		LabelReOKCondition7th.Text = "Criteri passo per la fase"
		LabelReOKCondition7th.Location = New Point(64, 0)
		LabelCCW7thCondition.Text = "Condizione:"
		LabelReNextPhase7th.Text = "Passa alla fase succes."
		LabelReNextPhase7th.Location = New Point(74, 0)
		LabelCCW7thLastPhase.Text = "Fase finale:"
		LabelCCW7thPhaseBrake.Text = "Fase freno:"
		LabelCCW7thJudgement.Text = "Giudizio OK:"
		LabelCCW7thWaitCondition.Text = "Condizione di attesa:"

		LabelReNOKCondition7th.Text = "Criteri di errore per la fase"
		LabelReNOKCondition7th.Location = New Point(52, 0)
		LabelCCW7thNOKCondition.Text = "Condizione:"
		CheckBoxCCW7thClutch.Text = "Frizione"
		CheckBoxCCW7thOverAngle.Text = ">Angolo [°]:"
		CheckBoxCCW7thUnderAngle.Text = "<Angolo [°]:"
		CheckBoxCCW7thOverTime.Text = ">Tempo [s]:"
		CheckBoxCCW7thUnderTime.Text = "<Tempo [s]:"
		CheckBoxCCW7thOverCurrent.Text = ">Coppia [%]:"
		CheckBoxCCW7thUnderCurrent.Text = "<Coppia [%]:"

		' Each Radical label is placed from its speed label after that label's Italian text is in
		' place. X is the speed label's left edge plus its width minus 26, and Y is 2 above its
		' top. A speed label at (10, 40) with width 150 puts the Radical label at (134, 38).
		' Running these lines before the speed captions would use the width the label had before
		' its text changed.
		LabelCW1stRadical.Location = New Point(LabelCW1stSpeed.Location.X + LabelCW1stSpeed.Size.Width - 26, LabelCW1stSpeed.Location.Y - 2)
		LabelCW2ndRadical.Location = New Point(LabelCW2ndSpeed.Location.X + LabelCW2ndSpeed.Size.Width - 26, LabelCW2ndSpeed.Location.Y - 2)
		LabelCW3rdRadical.Location = New Point(LabelCW3rdSpeed.Location.X + LabelCW3rdSpeed.Size.Width - 26, LabelCW3rdSpeed.Location.Y - 2)
		LabelCW4thRadical.Location = New Point(LabelCW4thSpeed.Location.X + LabelCW4thSpeed.Size.Width - 26, LabelCW4thSpeed.Location.Y - 2)
		LabelCW5thRadical.Location = New Point(LabelCW5thSpeed.Location.X + LabelCW5thSpeed.Size.Width - 26, LabelCW5thSpeed.Location.Y - 2)
		LabelCW6thRadical.Location = New Point(LabelCW6thSpeed.Location.X + LabelCW6thSpeed.Size.Width - 26, LabelCW6thSpeed.Location.Y - 2)
		LabelCW7thRadical.Location = New Point(LabelCW7thSpeed.Location.X + LabelCW7thSpeed.Size.Width - 26, LabelCW7thSpeed.Location.Y - 2)

		' The CCW Radical labels use the same formula; each reads only its own phase's speed
		' label, so a moved speed label carries its Radical label with it on the next call.
		LabelCCW1stRadical.Location = New Point(LabelCCW1stSpeed.Location.X + LabelCCW1stSpeed.Size.Width - 26, LabelCCW1stSpeed.Location.Y - 2)
		LabelCCW2ndRadical.Location = New Point(LabelCCW2ndSpeed.Location.X + LabelCCW2ndSpeed.Size.Width - 26, LabelCCW2ndSpeed.Location.Y - 2)
		LabelCCW3rdRadical.Location = New Point(LabelCCW3rdSpeed.Location.X + LabelCCW3rdSpeed.Size.Width - 26, LabelCCW3rdSpeed.Location.Y - 2)
		LabelCCW4thRadical.Location = New Point(LabelCCW4thSpeed.Location.X + LabelCCW4thSpeed.Size.Width - 26, LabelCCW4thSpeed.Location.Y - 2)
		LabelCCW5thRadical.Location = New Point(LabelCCW5thSpeed.Location.X + LabelCCW5thSpeed.Size.Width - 26, LabelCCW5thSpeed.Location.Y - 2)
		LabelCCW6thRadical.Location = New Point(LabelCCW6thSpeed.Location.X + LabelCCW6thSpeed.Size.Width - 26, LabelCCW6thSpeed.Location.Y - 2)
		LabelCCW7thRadical.Location = New Point(LabelCCW7thSpeed.Location.X + LabelCCW7thSpeed.Size.Width - 26, LabelCCW7thSpeed.Location.Y - 2)

		'Bottom Button Text
		ButtonViewdata.Font = languageButtonFont
		' Like the line above, each bottom button gets the shared 11.25-point MS UI Gothic font on
		' every call. A font set elsewhere does not survive a switch to Italian.
		ButtonSavesettings.Font = languageButtonFont
		ButtonRestrieve.Font = languageButtonFont
		ButtonWritesettings.Font = languageButtonFont
		ButtonSettingGraph.Font = languageButtonFont
		ButtonIniatialize.Font = languageButtonFont
		ButtonMaintenance.Font = languageButtonFont

		' The bottom captions are short single words after the shared font is applied. The routine
		' sets no size or position for these buttons, so their existing layout must fit the
		' Italian words.
		ButtonViewdata.Text = "Carico"
		ButtonSavesettings.Text = "Salvare"
		ButtonRestrieve.Text = "Lettura"
		ButtonWritesettings.Text = "Scrittura"
		ButtonSettingGraph.Text = "Vista"
		ButtonIniatialize.Text = "Reimpostare"
		' ButtonRestrieve and ButtonMaintenance both read Lettura, so code or users telling them
		' apart cannot rely on the caption text.
		ButtonMaintenance.Text = "Lettura"

		LabelAccessPC.Text = "Accesso al PC"
		' LabelAccessPC uses a fixed point like the panel headings. The four labels below are
		' placed from their group boxes' locations instead, so on the next call they follow a box
		' that has moved.
		LabelAccessPC.Location = New Point(34, 0)
		' Each of the four labels is hidden, retitled, moved and shown again. The final Show
		' leaves it visible after every call, even if it was hidden before the call.
		LabelAccessTool.Hide()
		LabelAccessTool.Text = "Accesso all'utensile"
		' The point is the group box's location shifted 10 right and 1 up; a box at (300, 200)
		' puts the label at (310, 199).
		LabelAccessTool.Location = New Point(GroupBoxAccessToTool.Location.X + 10, GroupBoxAccessToTool.Location.Y - 1)
		LabelAccessTool.Show()
		LabelSettingGraph.Hide()
		' The graph heading goes 32 right of its box and 12 above it; a box at (300, 200) gives
		' (332, 188).
		LabelSettingGraph.Text = "Grafico Dispaly"
		LabelSettingGraph.Location = New Point(GroupBoxSettingGraph.Location.X + 32, GroupBoxSettingGraph.Location.Y - 12)
		LabelSettingGraph.Show()
		LabelFactory.Hide()
		' vbNewLine splits this heading over two lines. Like the graph and maintenance headings,
		' it sits 12 above its box, but only 4 to the right.
		LabelFactory.Text = "Inizializzazione" & vbNewLine & "fabbrica Impostazione"
		LabelFactory.Location = New Point(GroupBoxFactoryInit.Location.X + 4, GroupBoxFactoryInit.Location.Y - 12)
		LabelFactory.Show()
		LabelMaintenance.Hide()
		' The maintenance heading is also two lines and sits 30 right of its box, so a box at
		' (500, 200) places it at (530, 188).
		LabelMaintenance.Text = "Informazioni" & vbNewLine & "manutenzione"
		LabelMaintenance.Location = New Point(GroupBoxMaintenance.Location.X + 30, GroupBoxMaintenance.Location.Y - 12)
		LabelMaintenance.Show()

		' From here the shared LIST_ITEM_ fields get Italian words. Assigning them changes no
		' control in this routine, so only code that reads them afterwards sees the new text.
		LIST_ITEM_BRIGHT = "Max"
		LIST_ITEM_DIM = "Min"
		' In Italian, LIST_ITEM_ON and LIST_ITEM_LIGHT both hold ON, and LIST_ITEM_OFF and
		' LIST_ITEM_LIGHT_OFF both hold OFF_STRING. Comparing text alone cannot tell either pair
		' apart.
		LIST_ITEM_ON = "ON"
		LIST_ITEM_OFF = OFF_STRING

		LIST_ITEM_LIGHT_OFF = OFF_STRING
		' The direction words come in two sets. Avv. and Svit. cover forward, reverse and both,
		' while O and AO, with orario or antior in brackets, cover CW and CCW.
		LIST_ITEM_FWDREV = "Avv. & Svit."
		LIST_ITEM_FWD = "Avv."

		LIST_ITEM_REV = "Svit."
		LIST_ITEM_CW = "O (orario)"
		LIST_ITEM_CCW = "AO (antior)"

		LIST_ITEM_LIGHT = "ON"
		LIST_ITEM_FLASH = "Lampeggio"
		' The condition words Frizione, Angolo and Tempo match the check-box captions above
		' without their units or signs. The torque pair keeps its > and < signs.
		LIST_ITEM_CLUTCH = "Frizione"
		LIST_ITEM_ANGLE = "Angolo"
		LIST_ITEM_TIME = "Tempo"
		LIST_ITEM_OVER_CURRENT = "> Coppia"
		LIST_ITEM_UNDER_CURRENT = "< Coppia"
		LIST_ITEM_SWITCH = "Interruttore"
	End Sub

#End Region

End Class
