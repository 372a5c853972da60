Option Compare Text
Option Explicit On

Imports System
Imports System.Threading
Imports System.Threading.Timer
Imports System.Threading.Thread
Imports System.Net.Sockets
Imports System.Management
Imports Microsoft.Win32
Imports Microsoft.VisualBasic

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches every visible caption on the form to Polish and moves the labels whose width
    ''' changes with the text. It also resets the LIST_ITEM_* strings used for list entries. Each of
    ''' the fourteen phase blocks below repeats the same texts and offsets, so a wording or position
    ''' change must be made in all seven forward and all seven reverse blocks.
    ''' </summary>
    Private Sub SetLanguage_Polish()

        ' Sets the form's title bar caption.
        Text = "Ralsanex Industry - Utawienia narzędzia dla serii DFT./DFL"
        'TopLevel
        LanguageLToolStripMenuItem.Text = "Język(&L)"
        ' The "(&P)" suffix makes P this item's access key in Windows Forms, so Alt+P opens it.
        ' The letter sits in parentheses after the Polish word because the word itself does not
        ' contain the shortcut letter at its start, and this keeps the same key as the Japanese
        ' caption.
        PasswordToolStripMenuItem.Text = "Hasło(&P)"
        ' This item's access key becomes Alt+A here, not the H its control name suggests.
        HelpHToolStripMenuItem.Text = "Wersja(&A)"
        ' The access letter C is again kept in parentheses at the end, so this item answers to the
        ' same Alt key in both the Polish and the Japanese captions.
        ChangeAppToolStripMenuItem.Text = "Zmień wersję oprogramowania(&C)"
        'Language
        JToolStripMenuItem.Text = "日本語"
        ' These names are exactly the ones SetLanguage_Japanese assigns, so the language menu
        ' reads the same whichever language is active. A change to any one entry has to be copied
        ' into every language method that sets it.
        EToolStripMenuItem.Text = "ENGLISH"
        FToolStripMenuItem.Text = "FRANÇAIS"
        GToolStripMenuItem.Text = "DEUTSCH"
        IToolStripMenuItem.Text = "Italiano"
        DToolStripMenuItem.Text = "Nederlands"
        SToolStripMenuItem.Text = "ESPAÑOL"
        CheToolStripMenuItem.Text = "ČEŠTINA"
        SlovakToolStripMenuItem.Text = "SLOVENSKÝ"
        HungarianToolStripMenuItem.Text = "MAGYAR"
        ' POLSKI is the entry for the language this method applies. Nothing here sets a check mark
        ' on it or on any other language entry.
        PToolStripMenuItem.Text = "POLSKI"
        'Password
        ONOFFToolStripMenuItem.Text = "WŁ. / WYŁ."
        ' Unlike the top-level items above, the password change entry has no "&" marker, so it
        ' gets no access key.
        PassChangeToolStripMenuItem.Text = "Zmień hasło"
        ONToolStripMenuItem.Text = "WŁ."
        ' This literal has to stay equal to LIST_ITEM_OFF further down. SetLanguage_Japanese
        ' assigns OFF_STRING to both, but here they are two separate literals, so a change to one
        ' must be repeated in the other by hand.
        OFFToolStripMenuItem.Text = "WYŁ."

        'Product
        LabelProduct.Text = "Informacje o produkcie"
        ' Header labels sit on a group box border at a fixed X chosen for this text's width.
        ' Longer or shorter wording needs a new X to stay placed the same way.
        LabelProduct.Location = New Point(144, 0)
        ' Each field caption ends with a colon, as in the Japanese method, so reworded captions
        ' should keep it to match the other labels.
        LabelModel.Text = "Nr. modelu:"
        LabelID.Text = "ID:"
        ' LabelTool and LabelControl share one word and differ only in the trailing 1 or 2, so the
        ' number is all that tells the two note fields apart.
        LabelTool.Text = "NOTATKA 1:"
        LabelControl.Text = "NOTATKA 2:"
        ' The button keeps the Latin "ID" from LabelID, so the button and that label use the same
        ' term.
        ButtonWritesereal.Text = "Wpisz ID"
        ' NOTATKĘ is the form of NOTATKA that Polish needs after "Wpisz", so the button does not
        ' repeat the label text letter for letter.
        ButtonWriteToolNo.Text = "Wpisz NOTATKĘ"


        'Common
        LabelCommon.Text = "Podstawowe ustawienia"
        ' The Japanese method puts both this title and the product title at X 174. Here each gets
        ' its own X (144 and 128), because the two Polish titles are not the same width.
        LabelCommon.Location = New Point(128, 0)
        LabelLighting.Text = "Oświetlenie:"
        LabelBuzzer.Text = "Brzęczyk:"
        ' The "OFF" inside this caption is typed in English letters. It is not tied to OFF_STRING
        ' or to the "WYŁ." used for the menu and list items, so changing those leaves this caption
        ' as it is.
        LabelBrake.Text = "Hamulec (Przełącznik OFF):"
        LabelEnableRotation.Text = "Włącz ustawienia kierunku obrotu:"
        LabelIndication.Text = "Wskaźnik OK/NOK:"
        ' The gear title text and its X offset below go together. The Japanese title uses X 78,
        ' and the Polish word needs 60.
        LabelGearGroup.Text = "Przełożenie"
        LabelGearGroup.Location = New Point(60, 0)
        LabelGearPlanetary.Text = "Obiegowej:"
        LabelGearHead.Text = "Głowicy:"
        LabelGearRation.Text = "Narzędzia:"
        LabelGearUser.Text = "Użytkownika:"
        LabelGearTotal.Text = "Całkowite:"
        LabelRestartDelay.Text = "Opóźnienie restartu"
        ' Every other group title in this method sits at Y 0. This one is placed 2 pixels lower,
        ' so the two values should not be treated as interchangeable when titles are moved.
        LabelRestartDelay.Location = New Point(28, 2)
        ' The OK and NOK delay captions are the same in both languages shown. Only the title above
        ' them is translated.
        LabelRetriggerDelayOK.Text = "OK [s]:"
        LabelRetriggerDelayNOK.Text = "NOK [s]:"

        'Monitor
        If RichTextBoxLog.TextLength = 0 Then RichTextBoxLog.Text = "Wyświetlanie (Rejestr komunikacjii)"

        'Forward/Reverse
        ButtonForwardIniatialize.Text = "Zainicjuj"
        ' Both initialise buttons share one caption. Which direction they act on is shown only by
        ' the tab page they sit on.
        ButtonReverseIniatialize.Text = "Zainicjuj"
        ' The two tab captions differ only in their last word, Prawo or Lewo. The same two words
        ' are later stored in LIST_ITEM_FWD and LIST_ITEM_REV, so the tabs and the list entries
        ' use matching terms.
        TabPageForward.Text = "Dźwignia P/L: Prawo"
        TabPageReverse.Text = "Dźwignia P/L: Lewo"
        ' Forward and reverse tabs use identical phase captions. The direction is told apart only
        ' by the parent tab pages set just above.
        CW1stPhase.Text = "1. Faza"
        ' Polish writes ordinals as a number followed by a dot, so these captions drop the English
        ' "1st"/"2nd" suffixes that the Japanese captions keep.
        CW2ndPhase.Text = "2. Faza"
        CW3rdPhase.Text = "3. Faza"
        CW4thPhase.Text = "4. Faza"
        CW5thPhase.Text = "5. Faza"
        CW6thPhase.Text = "6. Faza"
        CW7thPhase.Text = "7. Faza"
        ' The reverse phase captions start here, with exactly the same strings as the forward
        ' ones.
        CCW1stPhase.Text = "1. Faza"
        CCW2ndPhase.Text = "2. Faza"
        CCW3rdPhase.Text = "3. Faza"
        CCW4thPhase.Text = "4. Faza"
        CCW5thPhase.Text = "5. Faza"
        CCW6thPhase.Text = "6. Faza"
        CCW7thPhase.Text = "7. Faza"

        'Forward
        LabelFwParameter1st.Text = "Ustawienia fazy"
        ' The same offsets (260, 60, 70 and 34) recur for every phase in both directions. They
        ' match the Polish header texts, not the controls' positions.
        LabelFwParameter1st.Location = New Point(260, 0)
        ' "Kierunek:" labels the per-phase direction setting. The direction choices themselves
        ' come from LIST_ITEM_CW and LIST_ITEM_CCW, which are set at the end of this method from
        ' LABEL_CW and LABEL_CCW.
        LabelCW1stDirection.Text = "Kierunek:"
        ' The run of spaces inside "[min   ]" leaves a gap that the radical label is moved into
        ' further down. Removing or resizing the gap makes the two overlap or drift apart.
        LabelCW1stSpeed.Text = "Prędkość [min   ]:"
        LabelCW1stIndicate.Text = "Wskaźnik oczekiwania:"
        ' The "[s]" unit uses the same bracket style as the OK/NOK delay labels and the time check
        ' boxes, so all time fields read alike.
        LabelCW1stSlowstart.Text = "Wolny rozruch [s]:"
        ' "mom. obr." is the short form for torque used across this method. It appears again,
        ' capitalised, in the Over/Under torque check boxes and in LIST_ITEM_OVER_CURRENT and
        ' LIST_ITEM_UNDER_CURRENT. A new wording should be applied to all of them together.
        LabelCW1stMaskTime.Text = "Pomijany czas mom. obr. [s]:"

        LabelFwOKCondition1st.Text = "Kryteria zaliczenia dla fazy"
        LabelFwOKCondition1st.Location = New Point(60, 0)
        ' The pass-condition label here and the fail-condition label below both read "Warunek:".
        ' Only their block titles tell them apart.
        LabelCW1stCondition.Text = "Warunek:"
        LabelFwNextPhase1st.Text = "Zmiana do następnej fazy"
        LabelFwNextPhase1st.Location = New Point(70, 0)
        ' The four labels from here to the wait condition belong under the "next phase" title set
        ' just above, at X 70.
        LabelCW1stLastPhase.Text = "Ostatnia faza:"
        LabelCW1stPhaseBrake.Text = "Hamulec fazy:"
        LabelCW1stJudgement.Text = "Ocena OK:"
        LabelCW1stWaitCondition.Text = "Warunki oczekiwania:"

        LabelFwNOKCondition1st.Text = "Kryteria niepowodzenia dla fazy"
        LabelFwNOKCondition1st.Location = New Point(34, 0)
        ' This is the same text as the pass-condition label. Its meaning comes from the "Kryteria
        ' niepowodzenia" title set two lines above.
        LabelCW1stNOKCondition.Text = "Warunek:"
        ' "Sprzęgło" is the same word stored in LIST_ITEM_CLUTCH further down, so the check box
        ' and the list entry name the clutch the same way.
        CheckBoxCW1stClutch.Text = "Sprzęgło"
        ' In these checkboxes ">" is paired with the Over* controls and "<" with the Under*
        ' controls. Swapping the symbols would mislabel which limit each checkbox enables.
        CheckBoxCW1stOverAngle.Text = "> Kąt [°]:"
        CheckBoxCW1stUnderAngle.Text = "< Kąt [°]:"
        CheckBoxCW1stOverTime.Text = "> Czas [s]:"
        CheckBoxCW1stUnderTime.Text = "< Czas [s]:"
        ' Here the torque abbreviation starts with a capital letter, while the mask-time label
        ' above writes it in lower case inside a longer phrase.
        CheckBoxCW1stOverCurrent.Text = "> Mom. obr. [%]:"
        CheckBoxCW1stUnderCurrent.Text = "< Mom. obr. [%]:"

        ' The second forward block starts here. Only the control names change from 1st to 2nd. The
        ' texts and the offsets 260, 60, 70 and 34 are exactly the same as in the first block.
        LabelFwParameter2nd.Text = "Ustawienia fazy"
        LabelFwParameter2nd.Location = New Point(260, 0)
        LabelCW2ndDirection.Text = "Kierunek:"
        LabelCW2ndSpeed.Text = "Prędkość [min   ]:"
        LabelCW2ndIndicate.Text = "Wskaźnik oczekiwania:"
        LabelCW2ndSlowstart.Text = "Wolny rozruch [s]:"
        LabelCW2ndMaskTime.Text = "Pomijany czas mom. obr. [s]:"

        LabelFwOKCondition2nd.Text = "Kryteria zaliczenia dla fazy"
        LabelFwOKCondition2nd.Location = New Point(60, 0)
        LabelCW2ndCondition.Text = "Warunek:"
        LabelFwNextPhase2nd.Text = "Zmiana do następnej fazy"
        LabelFwNextPhase2nd.Location = New Point(70, 0)
        LabelCW2ndLastPhase.Text = "Ostatnia faza:"
        LabelCW2ndPhaseBrake.Text = "Hamulec fazy:"
        LabelCW2ndJudgement.Text = "Ocena OK:"
        LabelCW2ndWaitCondition.Text = "Warunki oczekiwania:"

        LabelFwNOKCondition2nd.Text = "Kryteria niepowodzenia dla fazy"
        LabelFwNOKCondition2nd.Location = New Point(34, 0)
        LabelCW2ndNOKCondition.Text = "Warunek:"
        CheckBoxCW2ndClutch.Text = "Sprzęgło"
        CheckBoxCW2ndOverAngle.Text = "> Kąt [°]:"
        CheckBoxCW2ndUnderAngle.Text = "< Kąt [°]:"
        CheckBoxCW2ndOverTime.Text = "> Czas [s]:"
        CheckBoxCW2ndUnderTime.Text = "< Czas [s]:"
        CheckBoxCW2ndOverCurrent.Text = "> Mom. obr. [%]:"
        CheckBoxCW2ndUnderCurrent.Text = "< Mom. obr. [%]:"

        ' The third forward block repeats the first one exactly, with the 3rd controls.
        LabelFwParameter3rd.Text = "Ustawienia fazy"
        LabelFwParameter3rd.Location = New Point(260, 0)
        LabelCW3rdDirection.Text = "Kierunek:"
        LabelCW3rdSpeed.Text = "Prędkość [min   ]:"
        LabelCW3rdIndicate.Text = "Wskaźnik oczekiwania:"
        LabelCW3rdSlowstart.Text = "Wolny rozruch [s]:"
        LabelCW3rdMaskTime.Text = "Pomijany czas mom. obr. [s]:"

        LabelFwOKCondition3rd.Text = "Kryteria zaliczenia dla fazy"
        LabelFwOKCondition3rd.Location = New Point(60, 0)
        LabelCW3rdCondition.Text = "Warunek:"
        LabelFwNextPhase3rd.Text = "Zmiana do następnej fazy"
        LabelFwNextPhase3rd.Location = New Point(70, 0)
        LabelCW3rdLastPhase.Text = "Ostatnia faza:"
        LabelCW3rdPhaseBrake.Text = "Hamulec fazy:"
        LabelCW3rdJudgement.Text = "Ocena OK:"
        LabelCW3rdWaitCondition.Text = "Warunki oczekiwania:"

        LabelFwNOKCondition3rd.Text = "Kryteria niepowodzenia dla fazy"
        LabelFwNOKCondition3rd.Location = New Point(34, 0)
        LabelCW3rdNOKCondition.Text = "Warunek:"
        CheckBoxCW3rdClutch.Text = "Sprzęgło"
        CheckBoxCW3rdOverAngle.Text = "> Kąt [°]:"
        CheckBoxCW3rdUnderAngle.Text = "< Kąt [°]:"
        CheckBoxCW3rdOverTime.Text = "> Czas [s]:"
        CheckBoxCW3rdUnderTime.Text = "< Czas [s]:"
        CheckBoxCW3rdOverCurrent.Text = "> Mom. obr. [%]:"
        CheckBoxCW3rdUnderCurrent.Text = "< Mom. obr. [%]:"

        ' The fourth forward block. Its text and offsets are the same as in every other block.
        LabelFwParameter4th.Text = "Ustawienia fazy"
        LabelFwParameter4th.Location = New Point(260, 0)
        LabelCW4thDirection.Text = "Kierunek:"
        LabelCW4thSpeed.Text = "Prędkość [min   ]:"
        LabelCW4thIndicate.Text = "Wskaźnik oczekiwania:"
        LabelCW4thSlowstart.Text = "Wolny rozruch [s]:"
        LabelCW4thMaskTime.Text = "Pomijany czas mom. obr. [s]:"

        LabelFwOKCondition4th.Text = "Kryteria zaliczenia dla fazy"
        LabelFwOKCondition4th.Location = New Point(60, 0)
        LabelCW4thCondition.Text = "Warunek:"
        LabelFwNextPhase4th.Text = "Zmiana do następnej fazy"
        LabelFwNextPhase4th.Location = New Point(70, 0)
        LabelCW4thLastPhase.Text = "Ostatnia faza:"
        LabelCW4thPhaseBrake.Text = "Hamulec fazy:"
        LabelCW4thJudgement.Text = "Ocena OK:"
        LabelCW4thWaitCondition.Text = "Warunki oczekiwania:"

        LabelFwNOKCondition4th.Text = "Kryteria niepowodzenia dla fazy"
        LabelFwNOKCondition4th.Location = New Point(34, 0)
        LabelCW4thNOKCondition.Text = "Warunek:"
        CheckBoxCW4thClutch.Text = "Sprzęgło"
        CheckBoxCW4thOverAngle.Text = "> Kąt [°]:"
        CheckBoxCW4thUnderAngle.Text = "< Kąt [°]:"
        CheckBoxCW4thOverTime.Text = "> Czas [s]:"
        CheckBoxCW4thUnderTime.Text = "< Czas [s]:"
        CheckBoxCW4thOverCurrent.Text = "> Mom. obr. [%]:"
        CheckBoxCW4thUnderCurrent.Text = "< Mom. obr. [%]:"

        LabelFwParameter5th.Text = "Ustawienia fazy"
        LabelFwParameter5th.Location = New Point(260, 0)
        LabelCW5thDirection.Text = "Kierunek:"
        LabelCW5thSpeed.Text = "Prędkość [min   ]:"
        LabelCW5thIndicate.Text = "Wskaźnik oczekiwania:"
        LabelCW5thSlowstart.Text = "Wolny rozruch [s]:"
        LabelCW5thMaskTime.Text = "Pomijany czas mom. obr. [s]:"

        LabelFwOKCondition5th.Text = "Kryteria zaliczenia dla fazy"
        LabelFwOKCondition5th.Location = New Point(60, 0)
        LabelCW5thCondition.Text = "Warunek:"
        LabelFwNextPhase5th.Text = "Zmiana do następnej fazy"
        LabelFwNextPhase5th.Location = New Point(70, 0)
        LabelCW5thLastPhase.Text = "Ostatnia faza:"
        LabelCW5thPhaseBrake.Text = "Hamulec fazy:"
        LabelCW5thJudgement.Text = "Ocena OK:"
        LabelCW5thWaitCondition.Text = "Warunki oczekiwania:"

        LabelFwNOKCondition5th.Text = "Kryteria niepowodzenia dla fazy"
        LabelFwNOKCondition5th.Location = New Point(34, 0)
        LabelCW5thNOKCondition.Text = "Warunek:"
        CheckBoxCW5thClutch.Text = "Sprzęgło"
        CheckBoxCW5thOverAngle.Text = "> Kąt [°]:"
        CheckBoxCW5thUnderAngle.Text = "< Kąt [°]:"
        CheckBoxCW5thOverTime.Text = "> Czas [s]:"
        CheckBoxCW5thUnderTime.Text = "< Czas [s]:"
        CheckBoxCW5thOverCurrent.Text = "> Mom. obr. [%]:"
        CheckBoxCW5thUnderCurrent.Text = "< Mom. obr. [%]:"

        LabelFwParameter6th.Text = "Ustawienia fazy"
        LabelFwParameter6th.Location = New Point(260, 0)
        LabelCW6thDirection.Text = "Kierunek:"
        LabelCW6thSpeed.Text = "Prędkość [min   ]:"
        LabelCW6thIndicate.Text = "Wskaźnik oczekiwania:"
        LabelCW6thSlowstart.Text = "Wolny rozruch [s]:"
        LabelCW6thMaskTime.Text = "Pomijany czas mom. obr. [s]:"

        LabelFwOKCondition6th.Text = "Kryteria zaliczenia dla fazy"
        LabelFwOKCondition6th.Location = New Point(60, 0)
        LabelCW6thCondition.Text = "Warunek:"
        LabelFwNextPhase6th.Text = "Zmiana do następnej fazy"
        LabelFwNextPhase6th.Location = New Point(70, 0)
        LabelCW6thLastPhase.Text = "Ostatnia faza:"
        LabelCW6thPhaseBrake.Text = "Hamulec fazy:"
        LabelCW6thJudgement.Text = "Ocena OK:"
        LabelCW6thWaitCondition.Text = "Warunki oczekiwania:"

        LabelFwNOKCondition6th.Text = "Kryteria niepowodzenia dla fazy"
        LabelFwNOKCondition6th.Location = New Point(34, 0)
        LabelCW6thNOKCondition.Text = "Warunek:"
        CheckBoxCW6thClutch.Text = "Sprzęgło"
        CheckBoxCW6thOverAngle.Text = "> Kąt [°]:"
        CheckBoxCW6thUnderAngle.Text = "< Kąt [°]:"
        CheckBoxCW6thOverTime.Text = "> Czas [s]:"
        CheckBoxCW6thUnderTime.Text = "< Czas [s]:"
        CheckBoxCW6thOverCurrent.Text = "> Mom. obr. [%]:"
        CheckBoxCW6thUnderCurrent.Text = "< Mom. obr. [%]:"

        ' The seventh block is the last forward one. Its controls carry the CW and Fw names, while
        ' the reverse blocks below use CCW and Re.
        LabelFwParameter7th.Text = "Ustawienia fazy"
        LabelFwParameter7th.Location = New Point(260, 0)
        LabelCW7thDirection.Text = "Kierunek:"
        LabelCW7thSpeed.Text = "Prędkość [min   ]:"
        LabelCW7thIndicate.Text = "Wskaźnik oczekiwania:"
        LabelCW7thSlowstart.Text = "Wolny rozruch [s]:"
        LabelCW7thMaskTime.Text = "Pomijany czas mom. obr. [s]:"

        LabelFwOKCondition7th.Text = "Kryteria zaliczenia dla fazy"
        LabelFwOKCondition7th.Location = New Point(60, 0)
        LabelCW7thCondition.Text = "Warunek:"
        LabelFwNextPhase7th.Text = "Zmiana do następnej fazy"
        LabelFwNextPhase7th.Location = New Point(70, 0)
        LabelCW7thLastPhase.Text = "Ostatnia faza:"
        LabelCW7thPhaseBrake.Text = "Hamulec fazy:"
        LabelCW7thJudgement.Text = "Ocena OK:"
        LabelCW7thWaitCondition.Text = "Warunki oczekiwania:"

        LabelFwNOKCondition7th.Text = "Kryteria niepowodzenia dla fazy"
        LabelFwNOKCondition7th.Location = New Point(34, 0)
        LabelCW7thNOKCondition.Text = "Warunek:"
        CheckBoxCW7thClutch.Text = "Sprzęgło"
        CheckBoxCW7thOverAngle.Text = "> Kąt [°]:"
        CheckBoxCW7thUnderAngle.Text = "< Kąt [°]:"
        CheckBoxCW7thOverTime.Text = "> Czas [s]:"
        CheckBoxCW7thUnderTime.Text = "< Czas [s]:"
        CheckBoxCW7thOverCurrent.Text = "> Mom. obr. [%]:"
        ' After this line all seven forward speed labels hold their Polish text. The radical
        ' placement block further down reads their sizes.
        CheckBoxCW7thUnderCurrent.Text = "< Mom. obr. [%]:"

        'Reverse
        LabelReParameter1st.Text = "Ustawienia fazy"
        ' The first reverse block places its title at X 260, the same offset as the forward
        ' blocks, so both tabs line up the same way.
        LabelReParameter1st.Location = New Point(260, 0)
        LabelCCW1stDirection.Text = "Kierunek:"
        LabelCCW1stSpeed.Text = "Prędkość [min   ]:"
        LabelCCW1stIndicate.Text = "Wskaźnik oczekiwania:"
        LabelCCW1stSlowstart.Text = "Wolny rozruch [s]:"
        LabelCCW1stMaskTime.Text = "Pomijany czas mom. obr. [s]:"

        LabelReOKCondition1st.Text = "Kryteria zaliczenia dla fazy"
        LabelReOKCondition1st.Location = New Point(60, 0)
        LabelCCW1stCondition.Text = "Warunek:"
        LabelReNextPhase1st.Text = "Zmiana do następnej fazy"
        LabelReNextPhase1st.Location = New Point(70, 0)
        LabelCCW1stLastPhase.Text = "Ostatnia faza:"
        LabelCCW1stPhaseBrake.Text = "Hamulec fazy:"
        LabelCCW1stJudgement.Text = "Ocena OK:"
        LabelCCW1stWaitCondition.Text = "Warunki oczekiwania:"

        LabelReNOKCondition1st.Text = "Kryteria niepowodzenia dla fazy"
        LabelReNOKCondition1st.Location = New Point(34, 0)
        LabelCCW1stNOKCondition.Text = "Warunek:"
        CheckBoxCCW1stClutch.Text = "Sprzęgło"
        CheckBoxCCW1stOverAngle.Text = "> Kąt [°]:"
        CheckBoxCCW1stUnderAngle.Text = "< Kąt [°]:"
        CheckBoxCCW1stOverTime.Text = "> Czas [s]:"
        CheckBoxCCW1stUnderTime.Text = "< Czas [s]:"
        CheckBoxCCW1stOverCurrent.Text = "> Mom. obr. [%]:"
        CheckBoxCCW1stUnderCurrent.Text = "< Mom. obr. [%]:"

        ' The second reverse block repeats the first reverse block with the 2nd controls.
        LabelReParameter2nd.Text = "Ustawienia fazy"
        LabelReParameter2nd.Location = New Point(260, 0)
        LabelCCW2ndDirection.Text = "Kierunek:"
        LabelCCW2ndSpeed.Text = "Prędkość [min   ]:"
        LabelCCW2ndIndicate.Text = "Wskaźnik oczekiwania:"
        LabelCCW2ndSlowstart.Text = "Wolny rozruch [s]:"
        LabelCCW2ndMaskTime.Text = "Pomijany czas mom. obr. [s]:"

        LabelReOKCondition2nd.Text = "Kryteria zaliczenia dla fazy"
        LabelReOKCondition2nd.Location = New Point(60, 0)
        LabelCCW2ndCondition.Text = "Warunek:"
        LabelReNextPhase2nd.Text = "Zmiana do następnej fazy"
        LabelReNextPhase2nd.Location = New Point(70, 0)
        LabelCCW2ndLastPhase.Text = "Ostatnia faza:"
        LabelCCW2ndPhaseBrake.Text = "Hamulec fazy:"
        LabelCCW2ndJudgement.Text = "Ocena OK:"
        LabelCCW2ndWaitCondition.Text = "Warunki oczekiwania:"

        LabelReNOKCondition2nd.Text = "Kryteria niepowodzenia dla fazy"
        LabelReNOKCondition2nd.Location = New Point(34, 0)
        LabelCCW2ndNOKCondition.Text = "Warunek:"
        CheckBoxCCW2ndClutch.Text = "Sprzęgło"
        CheckBoxCCW2ndOverAngle.Text = "> Kąt [°]:"
        CheckBoxCCW2ndUnderAngle.Text = "< Kąt [°]:"
        CheckBoxCCW2ndOverTime.Text = "> Czas [s]:"
        CheckBoxCCW2ndUnderTime.Text = "< Czas [s]:"
        CheckBoxCCW2ndOverCurrent.Text = "> Mom. obr. [%]:"
        CheckBoxCCW2ndUnderCurrent.Text = "< Mom. obr. [%]:"

        LabelReParameter3rd.Text = "Ustawienia fazy"
        LabelReParameter3rd.Location = New Point(260, 0)
        LabelCCW3rdDirection.Text = "Kierunek:"
        LabelCCW3rdSpeed.Text = "Prędkość [min   ]:"
        LabelCCW3rdIndicate.Text = "Wskaźnik oczekiwania:"
        LabelCCW3rdSlowstart.Text = "Wolny rozruch [s]:"
        LabelCCW3rdMaskTime.Text = "Pomijany czas mom. obr. [s]:"

        LabelReOKCondition3rd.Text = "Kryteria zaliczenia dla fazy"
        LabelReOKCondition3rd.Location = New Point(60, 0)
        LabelCCW3rdCondition.Text = "Warunek:"
        LabelReNextPhase3rd.Text = "Zmiana do następnej fazy"
        LabelReNextPhase3rd.Location = New Point(70, 0)
        LabelCCW3rdLastPhase.Text = "Ostatnia faza:"
        LabelCCW3rdPhaseBrake.Text = "Hamulec fazy:"
        LabelCCW3rdJudgement.Text = "Ocena OK:"
        LabelCCW3rdWaitCondition.Text = "Warunki oczekiwania:"

        LabelReNOKCondition3rd.Text = "Kryteria niepowodzenia dla fazy"
        LabelReNOKCondition3rd.Location = New Point(34, 0)
        LabelCCW3rdNOKCondition.Text = "Warunek:"
        CheckBoxCCW3rdClutch.Text = "Sprzęgło"
        CheckBoxCCW3rdOverAngle.Text = "> Kąt [°]:"
        CheckBoxCCW3rdUnderAngle.Text = "< Kąt [°]:"
        CheckBoxCCW3rdOverTime.Text = "> Czas [s]:"
        CheckBoxCCW3rdUnderTime.Text = "< Czas [s]:"
        CheckBoxCCW3rdOverCurrent.Text = "> Mom. obr. [%]:"
        CheckBoxCCW3rdUnderCurrent.Text = "< Mom. obr. [%]:"

        LabelReParameter4th.Text = "Ustawienia fazy"
        LabelReParameter4th.Location = New Point(260, 0)
        LabelCCW4thDirection.Text = "Kierunek:"
        LabelCCW4thSpeed.Text = "Prędkość [min   ]:"
        LabelCCW4thIndicate.Text = "Wskaźnik oczekiwania:"
        LabelCCW4thSlowstart.Text = "Wolny rozruch [s]:"
        LabelCCW4thMaskTime.Text = "Pomijany czas mom. obr. [s]:"

        LabelReOKCondition4th.Text = "Kryteria zaliczenia dla fazy"
        LabelReOKCondition4th.Location = New Point(60, 0)
        LabelCCW4thCondition.Text = "Warunek:"
        LabelReNextPhase4th.Text = "Zmiana do następnej fazy"
        LabelReNextPhase4th.Location = New Point(70, 0)
        LabelCCW4thLastPhase.Text = "Ostatnia faza:"
        LabelCCW4thPhaseBrake.Text = "Hamulec fazy:"
        LabelCCW4thJudgement.Text = "Ocena OK:"
        LabelCCW4thWaitCondition.Text = "Warunki oczekiwania:"

        LabelReNOKCondition4th.Text = "Kryteria niepowodzenia dla fazy"
        LabelReNOKCondition4th.Location = New Point(34, 0)
        LabelCCW4thNOKCondition.Text = "Warunek:"
        CheckBoxCCW4thClutch.Text = "Sprzęgło"
        CheckBoxCCW4thOverAngle.Text = "> Kąt [°]:"
        CheckBoxCCW4thUnderAngle.Text = "< Kąt [°]:"
        CheckBoxCCW4thOverTime.Text = "> Czas [s]:"
        CheckBoxCCW4thUnderTime.Text = "< Czas [s]:"
        CheckBoxCCW4thOverCurrent.Text = "> Mom. obr. [%]:"
        CheckBoxCCW4thUnderCurrent.Text = "< Mom. obr. [%]:"

        LabelReParameter5th.Text = "Ustawienia fazy"
        LabelReParameter5th.Location = New Point(260, 0)
        LabelCCW5thDirection.Text = "Kierunek:"
        LabelCCW5thSpeed.Text = "Prędkość [min   ]:"
        LabelCCW5thIndicate.Text = "Wskaźnik oczekiwania:"
        LabelCCW5thSlowstart.Text = "Wolny rozruch [s]:"
        LabelCCW5thMaskTime.Text = "Pomijany czas mom. obr. [s]:"

        LabelReOKCondition5th.Text = "Kryteria zaliczenia dla fazy"
        LabelReOKCondition5th.Location = New Point(60, 0)
        LabelCCW5thCondition.Text = "Warunek:"
        LabelReNextPhase5th.Text = "Zmiana do następnej fazy"
        LabelReNextPhase5th.Location = New Point(70, 0)
        LabelCCW5thLastPhase.Text = "Ostatnia faza:"
        LabelCCW5thPhaseBrake.Text = "Hamulec fazy:"
        LabelCCW5thJudgement.Text = "Ocena OK:"
        LabelCCW5thWaitCondition.Text = "Warunki oczekiwania:"

        LabelReNOKCondition5th.Text = "Kryteria niepowodzenia dla fazy"
        LabelReNOKCondition5th.Location = New Point(34, 0)
        LabelCCW5thNOKCondition.Text = "Warunek:"
        CheckBoxCCW5thClutch.Text = "Sprzęgło"
        CheckBoxCCW5thOverAngle.Text = "> Kąt [°]:"
        CheckBoxCCW5thUnderAngle.Text = "< Kąt [°]:"
        CheckBoxCCW5thOverTime.Text = "> Czas [s]:"
        CheckBoxCCW5thUnderTime.Text = "< Czas [s]:"
        CheckBoxCCW5thOverCurrent.Text = "> Mom. obr. [%]:"
        CheckBoxCCW5thUnderCurrent.Text = "< Mom. obr. [%]:"

        LabelReParameter6th.Text = "Ustawienia fazy"
        LabelReParameter6th.Location = New Point(260, 0)
        LabelCCW6thDirection.Text = "Kierunek:"
        LabelCCW6thSpeed.Text = "Prędkość [min   ]:"
        LabelCCW6thIndicate.Text = "Wskaźnik oczekiwania:"
        LabelCCW6thSlowstart.Text = "Wolny rozruch [s]:"
        LabelCCW6thMaskTime.Text = "Pomijany czas mom. obr. [s]:"

        LabelReOKCondition6th.Text = "Kryteria zaliczenia dla fazy"
        LabelReOKCondition6th.Location = New Point(60, 0)
        LabelCCW6thCondition.Text = "Warunek:"
        LabelReNextPhase6th.Text = "Zmiana do następnej fazy"
        LabelReNextPhase6th.Location = New Point(70, 0)
        LabelCCW6thLastPhase.Text = "Ostatnia faza:"
        LabelCCW6thPhaseBrake.Text = "Hamulec fazy:"
        LabelCCW6thJudgement.Text = "Ocena OK:"
        LabelCCW6thWaitCondition.Text = "Warunki oczekiwania:"

        LabelReNOKCondition6th.Text = "Kryteria niepowodzenia dla fazy"
        LabelReNOKCondition6th.Location = New Point(34, 0)
        LabelCCW6thNOKCondition.Text = "Warunek:"
        CheckBoxCCW6thClutch.Text = "Sprzęgło"
        CheckBoxCCW6thOverAngle.Text = "> Kąt [°]:"
        CheckBoxCCW6thUnderAngle.Text = "< Kąt [°]:"
        CheckBoxCCW6thOverTime.Text = "> Czas [s]:"
        CheckBoxCCW6thUnderTime.Text = "< Czas [s]:"
        CheckBoxCCW6thOverCurrent.Text = "> Mom. obr. [%]:"
        CheckBoxCCW6thUnderCurrent.Text = "< Mom. obr. [%]:"

        ' The seventh block is the last reverse one. Its texts and offsets match every earlier
        ' block.
        LabelReParameter7th.Text = "Ustawienia fazy"
        LabelReParameter7th.Location = New Point(260, 0)
        LabelCCW7thDirection.Text = "Kierunek:"
        LabelCCW7thSpeed.Text = "Prędkość [min   ]:"
        LabelCCW7thIndicate.Text = "Wskaźnik oczekiwania:"
        LabelCCW7thSlowstart.Text = "Wolny rozruch [s]:"
        LabelCCW7thMaskTime.Text = "Pomijany czas mom. obr. [s]:"

        LabelReOKCondition7th.Text = "Kryteria zaliczenia dla fazy"
        LabelReOKCondition7th.Location = New Point(60, 0)
        LabelCCW7thCondition.Text = "Warunek:"
        LabelReNextPhase7th.Text = "Zmiana do następnej fazy"
        LabelReNextPhase7th.Location = New Point(70, 0)
        LabelCCW7thLastPhase.Text = "Ostatnia faza:"
        LabelCCW7thPhaseBrake.Text = "Hamulec fazy:"
        LabelCCW7thJudgement.Text = "Ocena OK:"
        LabelCCW7thWaitCondition.Text = "Warunki oczekiwania:"

        LabelReNOKCondition7th.Text = "Kryteria niepowodzenia dla fazy"
        LabelReNOKCondition7th.Location = New Point(34, 0)
        LabelCCW7thNOKCondition.Text = "Warunek:"
        CheckBoxCCW7thClutch.Text = "Sprzęgło"
        CheckBoxCCW7thOverAngle.Text = "> Kąt [°]:"
        CheckBoxCCW7thUnderAngle.Text = "< Kąt [°]:"
        CheckBoxCCW7thOverTime.Text = "> Czas [s]:"
        CheckBoxCCW7thUnderTime.Text = "< Czas [s]:"
        CheckBoxCCW7thOverCurrent.Text = "> Mom. obr. [%]:"
        ' From here on all fourteen speed labels hold their final Polish text, so the radical
        ' positions worked out next are based on those captions.
        CheckBoxCCW7thUnderCurrent.Text = "< Mom. obr. [%]:"

        'Radical(forward)
        LabelCW1stRadical.Location = New Point(LabelCW1stSpeed.Location.X + LabelCW1stSpeed.Size.Width - 26, LabelCW1stSpeed.Location.Y - 2)
        ' Each radical label is placed using its speed label's Location and Size as they are read
        ' at this moment. For example, a speed label at (20, 50) that is 150 wide puts its radical
        ' label at (20 + 150 - 26, 50 - 2) = (144, 48). Moving this block above the caption
        ' assignments would use the widths of the old captions.
        LabelCW2ndRadical.Location = New Point(LabelCW2ndSpeed.Location.X + LabelCW2ndSpeed.Size.Width - 26, LabelCW2ndSpeed.Location.Y - 2)
        LabelCW3rdRadical.Location = New Point(LabelCW3rdSpeed.Location.X + LabelCW3rdSpeed.Size.Width - 26, LabelCW3rdSpeed.Location.Y - 2)
        LabelCW4thRadical.Location = New Point(LabelCW4thSpeed.Location.X + LabelCW4thSpeed.Size.Width - 26, LabelCW4thSpeed.Location.Y - 2)
        LabelCW5thRadical.Location = New Point(LabelCW5thSpeed.Location.X + LabelCW5thSpeed.Size.Width - 26, LabelCW5thSpeed.Location.Y - 2)
        LabelCW6thRadical.Location = New Point(LabelCW6thSpeed.Location.X + LabelCW6thSpeed.Size.Width - 26, LabelCW6thSpeed.Location.Y - 2)
        LabelCW7thRadical.Location = New Point(LabelCW7thSpeed.Location.X + LabelCW7thSpeed.Size.Width - 26, LabelCW7thSpeed.Location.Y - 2)
        'Radical(Reverse)
        LabelCCW1stRadical.Location = New Point(LabelCCW1stSpeed.Location.X + LabelCCW1stSpeed.Size.Width - 26, LabelCCW1stSpeed.Location.Y - 2)
        ' The reverse radicals use the same -26 and -2 offsets as the forward ones, so a change to
        ' one formula must be made in all fourteen lines.
        LabelCCW2ndRadical.Location = New Point(LabelCCW2ndSpeed.Location.X + LabelCCW2ndSpeed.Size.Width - 26, LabelCCW2ndSpeed.Location.Y - 2)
        LabelCCW3rdRadical.Location = New Point(LabelCCW3rdSpeed.Location.X + LabelCCW3rdSpeed.Size.Width - 26, LabelCCW3rdSpeed.Location.Y - 2)
        LabelCCW4thRadical.Location = New Point(LabelCCW4thSpeed.Location.X + LabelCCW4thSpeed.Size.Width - 26, LabelCCW4thSpeed.Location.Y - 2)
        LabelCCW5thRadical.Location = New Point(LabelCCW5thSpeed.Location.X + LabelCCW5thSpeed.Size.Width - 26, LabelCCW5thSpeed.Location.Y - 2)
        LabelCCW6thRadical.Location = New Point(LabelCCW6thSpeed.Location.X + LabelCCW6thSpeed.Size.Width - 26, LabelCCW6thSpeed.Location.Y - 2)
        LabelCCW7thRadical.Location = New Point(LabelCCW7thSpeed.Location.X + LabelCCW7thSpeed.Size.Width - 26, LabelCCW7thSpeed.Location.Y - 2)

        'Menu
        ButtonViewdata.Font = languageButtonFont
        ' All seven buttons get the same languageButtonFont, so their captions share one text
        ' size. The method only reads that field and never assigns it, so it must already hold a
        ' font when this runs.
        ButtonSavesettings.Font = languageButtonFont
        ButtonRestrieve.Font = languageButtonFont
        ButtonWritesettings.Font = languageButtonFont
        ButtonSettingGraph.Font = languageButtonFont
        ButtonIniatialize.Font = languageButtonFont
        ' The font is set before any caption in this group, so each button already has its final
        ' font when its Polish text arrives.
        ButtonMaintenance.Font = languageButtonFont

        ' These captions are short single words so they fit the fixed button size at the font set
        ' just above.
        ButtonViewdata.Text = "Ładuj"
        ' "Ładuj" and "Zapisz" are the load and save captions. They take the place of the Japanese
        ' 読込 and 保存.
        ButtonSavesettings.Text = "Zapisz"
        ' This button and ButtonMaintenance both read "Czytaj". They are told apart only by the
        ' group captions placed below.
        ButtonRestrieve.Text = "Czytaj"
        ' "Pisz" is the write caption for the flash group. It pairs with "Czytaj" on the read
        ' button just above.
        ButtonWritesettings.Text = "Pisz"
        ButtonSettingGraph.Text = "Zobacz"
        ' ButtonIniatialize reads "Reset", which is a different word from the "Zainicjuj" on the
        ' forward and reverse initialise buttons.
        ButtonIniatialize.Text = "Reset"
        ButtonMaintenance.Text = "Czytaj"

        ' Unlike the group captions that follow, this one uses a fixed position instead of one
        ' derived from its group box.
        LabelAccessPC.Text = "Dostęp w PC"
        ' The Japanese method puts this label at X 43. The Polish caption uses 34.
        LabelAccessPC.Location = New Point(34, 0)
        ' The label is hidden while its text and position change, then shown again. It therefore
        ' always ends up visible, whatever its state was before this call.
        LabelAccessTool.Hide()
        ' The text is changed while the label is hidden, so the longer caption is never shown at
        ' the label's old position.
        LabelAccessTool.Text = "Dostęp do narzędzia"
        ' Positioned relative to its group box so it follows that box if the layout moves. For
        ' example, a box at (200, 300) puts the label at (214, 299), one pixel above the box's top
        ' edge.
        LabelAccessTool.Location = New Point(GroupBoxAccessToTool.Location.X + 14, GroupBoxAccessToTool.Location.Y - 1)
        ' Show comes after Location, so the label appears only once it is at its new spot next to
        ' GroupBoxAccessToTool.
        LabelAccessTool.Show()

        LabelSettingGraph.Hide()
        ' The same hide, set text, move, show order as the access label is used here for the graph
        ' group title.
        LabelSettingGraph.Text = "Pokaż grafikę ustawień"
        ' The +2 offset suits this caption's length. Other group captions use different X offsets
        ' for the same reason.
        LabelSettingGraph.Location = New Point(GroupBoxSettingGraph.Location.X + 2, GroupBoxSettingGraph.Location.Y - 1)
        ' LabelFactory follows the same hide, set, move, show sequence for the factory-reset
        ' group.
        LabelSettingGraph.Show()
        LabelFactory.Hide()
        LabelFactory.Text = "Ustawienia fabryczne"
        ' For example, a factory group box at (400, 120) puts the label at (412, 119), on the
        ' box's top border like the other single-line titles.
        LabelFactory.Location = New Point(GroupBoxFactoryInit.Location.X + 12, GroupBoxFactoryInit.Location.Y - 1)
        LabelFactory.Show()
        LabelMaintenance.Hide()
        ' vbCrLf splits the caption over two lines. That is why this label sits 12 pixels above
        ' its group box instead of the 1 pixel used for the single-line captions.
        LabelMaintenance.Text = "Informacje o" + vbCrLf + "konserwacji"
        ' For example, a maintenance group box at (300, 250) puts this two-line label at (336,
        ' 238), so the second line lands near the box border.
        LabelMaintenance.Location = New Point(GroupBoxMaintenance.Location.X + 36, GroupBoxMaintenance.Location.Y - 12)
        ' Show is called last here as well, so the maintenance title becomes visible only after it
        ' has both lines and its final position.
        LabelMaintenance.Show()
        'Common1
        LIST_ITEM_BRIGHT = "Jasne"
        ' LIST_ITEM_BRIGHT and LIST_ITEM_DIM are the two lit choices. LIST_ITEM_LIGHT_OFF below is
        ' the lighting choice for off.
        LIST_ITEM_DIM = "Ciemne"
        ' LIST_ITEM_OFF and LIST_ITEM_LIGHT_OFF hold the same text. Code that maps a chosen entry
        ' back by its text cannot tell them apart if both appear in one list.
        LIST_ITEM_ON = "WŁ."
        ' This must match the OFF menu caption set near the top, because the two are separate
        ' literals here rather than one shared OFF_STRING.
        LIST_ITEM_OFF = "WYŁ."
        LIST_ITEM_LIGHT_OFF = "WYŁ."
        ' LIST_ITEM_FWDREV joins the two words also used alone in LIST_ITEM_FWD and LIST_ITEM_REV
        ' and in the tab captions.
        LIST_ITEM_FWDREV = "Prawo i Lewo"
        LIST_ITEM_FWD = "Prawo"
        LIST_ITEM_REV = "Lewo"
        ' Copies LABEL_CW's value as it stands at this moment. LABEL_CW must already hold the
        ' wanted text before this method runs, because a later change to it does not reach
        ' LIST_ITEM_CW.
        LIST_ITEM_CW = LABEL_CW
        ' Same ordering rule as the line above, applied to LABEL_CCW.
        LIST_ITEM_CCW = LABEL_CCW
        ' LIST_ITEM_LIGHT holds "ON", which is not the same text as LIST_ITEM_ON ("WŁ."), so the
        ' two entries stay different by text. LIST_ITEM_FLASH is likewise kept in English.
        LIST_ITEM_LIGHT = "ON"
        LIST_ITEM_FLASH = "Flashing"

        'Common2
        LIST_ITEM_CLUTCH = "Sprzęgło"
        ' "Kąt" and "Czas" are the check box words without the "> "/"< " signs and the "[°]"/"[s]"
        ' units.
        LIST_ITEM_ANGLE = "Kąt"
        LIST_ITEM_TIME = "Czas"
        ' The ">" and "<" prefixes match the Over/Under checkbox captions, without their unit
        ' suffix.
        LIST_ITEM_OVER_CURRENT = "> Mom. obr."
        LIST_ITEM_UNDER_CURRENT = "< Mom. obr."
        ' "Przełącznik" is the same word used in the brake caption "Hamulec (Przełącznik OFF):"
        ' near the top of this method.
        LIST_ITEM_SWITCH = "Przełącznik"

    End Sub

End Class
