' Five private setters switch the ShowSetting form's text to Dutch, Spanish, Czech, Slovak or
' Hungarian by overwriting control captions and a set of string and integer members in place. Each
' setter assigns the same members in the same order: the form caption, two tab titles, fourteen
' phase headings, four labels for each of seven phases on both the CW and CCW sides, then
' direction names, short phase tags, condition list entries, and two extra labels that are each
' followed by an integer. Nothing is read or returned, so the form's language is whatever the last
' setter called left behind. Calling another setter replaces every one of those members, so no
' text from the earlier language survives. The string and integer members change nothing on screen
' themselves; they matter only where they are read after the call.
Partial Class ShowSetting
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dutch setter. Its tab titles name the direction of rotation, while the other four setters
    ''' name the tabs as forward and reverse positions of a selector or lever.
    ''' </summary>
    Private Sub SetLanguage_Dutch()
        ' Me.Text is the caption in the title bar of this form's window.
        Me.Text = "Instelling grafiek"

        ' Among the control texts, only these two tab titles differ between directions. The CW and
        ' CCW label groups below receive identical strings.
        TabPageForward.Text = "Omkeerschakelaar: Rechtsom"
        TabPageReverse.Text = "Omkeerschakelaar: Linksom"

        ' Headings for phases one to seven on the CW side. Each control is assigned on its own
        ' line rather than in a loop, so the CCW copies below must be kept equal to these by hand.
        LabelCWPhase1st.Text    = "1e fase"
        LabelCWPhase2nd.Text    = "2e fase"
        LabelCWPhase3rd.Text    = "3e fase"
        LabelCWPhase4th.Text    = "4e fase"
        LabelCWPhase5th.Text    = "5e fase"
        LabelCWPhase6th.Text    = "6e fase"
        LabelCWPhase7th.Text    = "7e fase"
        ' CCW phase headings, with the same seven strings as the CW ones above.
        LabelCCWPhase1st.Text    = "1e fase"
        LabelCCWPhase2nd.Text    = "2e fase"
        LabelCCWPhase3rd.Text    = "3e fase"
        LabelCCWPhase4th.Text    = "4e fase"
        LabelCCWPhase5th.Text    = "5e fase"
        LabelCCWPhase6th.Text    = "6e fase"
        LabelCCWPhase7th.Text    = "7e fase"

        ' Each phase has four labels: speed, then three bracketed condition headings for pass,
        ' fail and standby. Seven phases in two directions gives 56 assignments per language. An
        ' added phase would need eight more lines in each of the five setters.
        LabelCWSpeed1st.Text = "Snelheid:"
        LabelCWOKCondition1st.Text = "[Passeer voorwaarde]"
        LabelCWNOKCondition1st.Text = "[Fout voorwaarde]"
        LabelCWWaitCondition1st.Text = "[Standby voorwaarde]"
        LabelCWSpeed2nd.Text = "Snelheid:"
        LabelCWOKCondition2nd.Text = "[Passeer voorwaarde]"
        LabelCWNOKCondition2nd.Text = "[Fout voorwaarde]"
        LabelCWWaitCondition2nd.Text = "[Standby voorwaarde]"
        LabelCWSpeed3rd.Text = "Snelheid:"
        LabelCWOKCondition3rd.Text = "[Passeer voorwaarde]"
        LabelCWNOKCondition3rd.Text = "[Fout voorwaarde]"
        LabelCWWaitCondition3rd.Text = "[Standby voorwaarde]"
        LabelCWSpeed4th.Text = "Snelheid:"
        LabelCWOKCondition4th.Text = "[Passeer voorwaarde]"
        LabelCWNOKCondition4th.Text = "[Fout voorwaarde]"
        LabelCWWaitCondition4th.Text = "[Standby voorwaarde]"
        LabelCWSpeed5th.Text = "Snelheid:"
        LabelCWOKCondition5th.Text = "[Passeer voorwaarde]"
        LabelCWNOKCondition5th.Text = "[Fout voorwaarde]"
        LabelCWWaitCondition5th.Text = "[Standby voorwaarde]"
        LabelCWSpeed6th.Text = "Snelheid:"
        LabelCWOKCondition6th.Text = "[Passeer voorwaarde]"
        LabelCWNOKCondition6th.Text = "[Fout voorwaarde]"
        LabelCWWaitCondition6th.Text = "[Standby voorwaarde]"
        LabelCWSpeed7th.Text = "Snelheid:"
        LabelCWOKCondition7th.Text = "[Passeer voorwaarde]"
        LabelCWNOKCondition7th.Text = "[Fout voorwaarde]"
        LabelCWWaitCondition7th.Text = "[Standby voorwaarde]"
        ' CCW copies of the same four labels, phase by phase, with the text unchanged from the CW
        ' block.
        LabelCCWSpeed1st.Text = "Snelheid:"
        LabelCCWOKCondition1st.Text = "[Passeer voorwaarde]"
        LabelCCWNOKCondition1st.Text = "[Fout voorwaarde]"
        LabelCCWWaitCondition1st.Text = "[Standby voorwaarde]"
        LabelCCWSpeed2nd.Text = "Snelheid:"
        LabelCCWOKCondition2nd.Text = "[Passeer voorwaarde]"
        LabelCCWNOKCondition2nd.Text = "[Fout voorwaarde]"
        LabelCCWWaitCondition2nd.Text = "[Standby voorwaarde]"
        LabelCCWSpeed3rd.Text = "Snelheid:"
        LabelCCWOKCondition3rd.Text = "[Passeer voorwaarde]"
        LabelCCWNOKCondition3rd.Text = "[Fout voorwaarde]"
        LabelCCWWaitCondition3rd.Text = "[Standby voorwaarde]"
        LabelCCWSpeed4th.Text = "Snelheid:"
        LabelCCWOKCondition4th.Text = "[Passeer voorwaarde]"
        LabelCCWNOKCondition4th.Text = "[Fout voorwaarde]"
        LabelCCWWaitCondition4th.Text = "[Standby voorwaarde]"
        LabelCCWSpeed5th.Text = "Snelheid:"
        LabelCCWOKCondition5th.Text = "[Passeer voorwaarde]"
        LabelCCWNOKCondition5th.Text = "[Fout voorwaarde]"
        LabelCCWWaitCondition5th.Text = "[Standby voorwaarde]"
        LabelCCWSpeed6th.Text = "Snelheid:"
        LabelCCWOKCondition6th.Text = "[Passeer voorwaarde]"
        LabelCCWNOKCondition6th.Text = "[Fout voorwaarde]"
        LabelCCWWaitCondition6th.Text = "[Standby voorwaarde]"
        LabelCCWSpeed7th.Text = "Snelheid:"
        LabelCCWOKCondition7th.Text = "[Passeer voorwaarde]"
        LabelCCWNOKCondition7th.Text = "[Fout voorwaarde]"
        LabelCCWWaitCondition7th.Text = "[Standby voorwaarde]"

        ' Direction names are assigned as strings rather than through a control's Text property.
        ' The new text therefore appears only where these members are read after this call.
        LABEL_CW = "Rechtsom"
        LABEL_CCW = "Linksom"

        ' Short phase tags keep only the ordinal and drop the word for phase. For example, the
        ' heading "1e fase" becomes the tag "1e", a compact form of the same numbering.
        LABEL_1ST_PHASE_GRAPH = "1e"
        LABEL_2ND_PHASE_GRAPH = "2e"
        LABEL_3RD_PHASE_GRAPH = "3e"
        LABEL_4TH_PHASE_GRAPH = "4e"
        LABEL_5TH_PHASE_GRAPH = "5e"
        LABEL_6TH_PHASE_GRAPH = "6e"
        LABEL_7TH_PHASE_GRAPH = "7e"

        ' Condition list entries: clutch, then over/under pairs for angle, time and current. The
        ' current pair is worded as torque. Within each pair the two entries differ only by the
        ' leading ">" or "<".
        LIST_ITEM_CLUTCH          = "Koppeling"
        LIST_ITEM_OVER_ANGLE      = ">Hoek"
        LIST_ITEM_UNDER_ANGLE     = "<Hoek"
        LIST_ITEM_OVER_TIME       = ">Tijd"
        LIST_ITEM_UNDER_TIME      = "<Tijd"
        LIST_ITEM_OVER_CURRENT    = ">Koppel"
        LIST_ITEM_UNDER_CURRENT   = "<Koppel"

        ' Label for the step after the last phase. It is followed by its own integer on the next
        ' line.
        LABEL_LAST_PHASE_PLUS = "Einde"
        ' Integer set together with the end label above. The value is a literal chosen per
        ' language: -2 here, 2 in Spanish and -18 in Slovak. When the label text is edited, this
        ' number should be checked at the same time.
        G_iTriLastSubPos = -2

        ' Label for an OK judgement, again followed by its own per-language integer.
        LABEL_WORK_OK_JUDGEMENT_PLUS = "Oordeel OK"
        ' Judgement counterpart of G_iTriLastSubPos. It is 12 here, -4 in Spanish and 8 in Slovak.
        ' The two integers are set independently in each setter, and neither is computed from the
        ' other or from the text.
        G_iTriJudgeSubPos = 12
    End Sub


    ''' <summary>
    ''' Spanish setter. It follows the Dutch member order line for line, so comparing the two shows
    ''' every string a new language must supply.
    ''' </summary>
    Private Sub SetLanguage_Spanish()
        Me.Text = "Ajuste de gráfico"

        ' Tab titles are worded as positions of an F/R selector instead of a rotation sense.
        TabPageForward.Text = "Selector F/R: posición adelante"
        TabPageReverse.Text = "Selector F/R: posición reversa"

        ' The ordinals use the character "ª" after the digit. The short tags further down reuse
        ' the same form with the word for phase removed.
        LabelCWPhase1st.Text    = "1ª fase"
        LabelCWPhase2nd.Text    = "2ª fase"
        LabelCWPhase3rd.Text    = "3ª fase"
        LabelCWPhase4th.Text    = "4ª fase"
        LabelCWPhase5th.Text    = "5ª fase"
        LabelCWPhase6th.Text    = "6ª fase"
        LabelCWPhase7th.Text    = "7ª fase"
        LabelCCWPhase1st.Text    = "1ª fase"
        LabelCCWPhase2nd.Text    = "2ª fase"
        LabelCCWPhase3rd.Text    = "3ª fase"
        LabelCCWPhase4th.Text    = "4ª fase"
        LabelCCWPhase5th.Text    = "5ª fase"
        LabelCCWPhase6th.Text    = "6ª fase"
        LabelCCWPhase7th.Text    = "7ª fase"

        ' Speed and condition labels for the CW side. The CCW block below repeats them without
        ' change.
        LabelCWSpeed1st.Text = "Velocidad:"
        LabelCWOKCondition1st.Text = "[Condición de aprobación]"
        LabelCWNOKCondition1st.Text = "[Condición de falla]"
        LabelCWWaitCondition1st.Text = "[Condición de espera]"
        LabelCWSpeed2nd.Text = "Velocidad:"
        LabelCWOKCondition2nd.Text = "[Condición de aprobación]"
        LabelCWNOKCondition2nd.Text = "[Condición de falla]"
        LabelCWWaitCondition2nd.Text = "[Condición de espera]"
        LabelCWSpeed3rd.Text = "Velocidad:"
        LabelCWOKCondition3rd.Text = "[Condición de aprobación]"
        LabelCWNOKCondition3rd.Text = "[Condición de falla]"
        LabelCWWaitCondition3rd.Text = "[Condición de espera]"
        LabelCWSpeed4th.Text = "Velocidad:"
        LabelCWOKCondition4th.Text = "[Condición de aprobación]"
        LabelCWNOKCondition4th.Text = "[Condición de falla]"
        LabelCWWaitCondition4th.Text = "[Condición de espera]"
        LabelCWSpeed5th.Text = "Velocidad:"
        LabelCWOKCondition5th.Text = "[Condición de aprobación]"
        LabelCWNOKCondition5th.Text = "[Condición de falla]"
        LabelCWWaitCondition5th.Text = "[Condición de espera]"
        LabelCWSpeed6th.Text = "Velocidad:"
        LabelCWOKCondition6th.Text = "[Condición de aprobación]"
        LabelCWNOKCondition6th.Text = "[Condición de falla]"
        LabelCWWaitCondition6th.Text = "[Condición de espera]"
        LabelCWSpeed7th.Text = "Velocidad:"
        LabelCWOKCondition7th.Text = "[Condición de aprobación]"
        LabelCWNOKCondition7th.Text = "[Condición de falla]"
        LabelCWWaitCondition7th.Text = "[Condición de espera]"
        ' CCW block, identical text to the CW block above.
        LabelCCWSpeed1st.Text = "Velocidad:"
        LabelCCWOKCondition1st.Text = "[Condición de aprobación]"
        LabelCCWNOKCondition1st.Text = "[Condición de falla]"
        LabelCCWWaitCondition1st.Text = "[Condición de espera]"
        LabelCCWSpeed2nd.Text = "Velocidad:"
        LabelCCWOKCondition2nd.Text = "[Condición de aprobación]"
        LabelCCWNOKCondition2nd.Text = "[Condición de falla]"
        LabelCCWWaitCondition2nd.Text = "[Condición de espera]"
        LabelCCWSpeed3rd.Text = "Velocidad:"
        LabelCCWOKCondition3rd.Text = "[Condición de aprobación]"
        LabelCCWNOKCondition3rd.Text = "[Condición de falla]"
        LabelCCWWaitCondition3rd.Text = "[Condición de espera]"
        LabelCCWSpeed4th.Text = "Velocidad:"
        LabelCCWOKCondition4th.Text = "[Condición de aprobación]"
        LabelCCWNOKCondition4th.Text = "[Condición de falla]"
        LabelCCWWaitCondition4th.Text = "[Condición de espera]"
        LabelCCWSpeed5th.Text = "Velocidad:"
        LabelCCWOKCondition5th.Text = "[Condición de aprobación]"
        LabelCCWNOKCondition5th.Text = "[Condición de falla]"
        LabelCCWWaitCondition5th.Text = "[Condición de espera]"
        LabelCCWSpeed6th.Text = "Velocidad:"
        LabelCCWOKCondition6th.Text = "[Condición de aprobación]"
        LabelCCWNOKCondition6th.Text = "[Condición de falla]"
        LabelCCWWaitCondition6th.Text = "[Condición de espera]"
        LabelCCWSpeed7th.Text = "Velocidad:"
        LabelCCWOKCondition7th.Text = "[Condición de aprobación]"
        LabelCCWNOKCondition7th.Text = "[Condición de falla]"
        LabelCCWWaitCondition7th.Text = "[Condición de espera]"

        ' Direction names here are the bare abbreviations CW and CCW, the same strings the
        ' Hungarian setter uses.
        LABEL_CW = "CW"
        LABEL_CCW = "CCW"

        LABEL_1ST_PHASE_GRAPH = "1ª"
        LABEL_2ND_PHASE_GRAPH = "2ª"
        LABEL_3RD_PHASE_GRAPH = "3ª"
        LABEL_4TH_PHASE_GRAPH = "4ª"
        LABEL_5TH_PHASE_GRAPH = "5ª"
        LABEL_6TH_PHASE_GRAPH = "6ª"
        LABEL_7TH_PHASE_GRAPH = "7ª"

        ' List entries put a space after ">" and "<", unlike the Dutch ones. The same entry
        ' therefore differs in length between languages.
        LIST_ITEM_CLUTCH          = "Embrague"
        LIST_ITEM_OVER_ANGLE      = "> Ángulo"
        LIST_ITEM_UNDER_ANGLE     = "< Ángulo"
        LIST_ITEM_OVER_TIME       = "> Tiempo"
        LIST_ITEM_UNDER_TIME      = "< Tiempo"
        LIST_ITEM_OVER_CURRENT    = "> Torque"
        LIST_ITEM_UNDER_CURRENT   = "< Torque"

        ' End label "Fin" is the shortest of the five end labels.
        LABEL_LAST_PHASE_PLUS = "Fin"
        ' This 2 is the only positive G_iTriLastSubPos value among the five setters. The others
        ' are -2, -6, -18 and -2.
        G_iTriLastSubPos = 2

        ' "Funcionamiento OK" is the longest of the five judgement labels.
        LABEL_WORK_OK_JUDGEMENT_PLUS = "Funcionamiento OK"
        ' Negative judgement integer. Only Spanish (-4) and Czech (-2) use negative values; the
        ' other three setters use positive ones.
        G_iTriJudgeSubPos = -4
    End Sub

    ''' <summary>
    ''' Czech setter. Its member order is the same as in the other setters, with blank lines
    ''' separating the CW and CCW condition blocks.
    ''' </summary>
    Private Sub SetLanguage_Czech()
        Me.Text = "Nastavení grafu"

        ' Tab titles name the forward and reverse positions of an F/R switch.
        TabPageForward.Text = "Přepínač F/R: Vpřed"
        TabPageReverse.Text = "Přepínač F/R: Zpět"

        ' Ordinals are a digit followed by a period. The same "1." form is reused on its own for
        ' the short phase tags.
        LabelCWPhase1st.Text        = "1. fáze"
        LabelCWPhase2nd.Text        = "2. fáze"
        LabelCWPhase3rd.Text        = "3. fáze"
        LabelCWPhase4th.Text        = "4. fáze"
        LabelCWPhase5th.Text        = "5. fáze"
        LabelCWPhase6th.Text        = "6. fáze"
        LabelCWPhase7th.Text        = "7. fáze"
        LabelCCWPhase1st.Text       = "1. fáze"
        LabelCCWPhase2nd.Text       = "2. fáze"
        LabelCCWPhase3rd.Text       = "3. fáze"
        LabelCCWPhase4th.Text       = "4. fáze"
        LabelCCWPhase5th.Text       = "5. fáze"
        LabelCCWPhase6th.Text       = "6. fáze"
        LabelCCWPhase7th.Text       = "7. fáze"

        LabelCWSpeed1st.Text        = "Speed:"
        LabelCWOKCondition1st.Text  = "[Podmínky schválení]"
        LabelCWNOKCondition1st.Text = "[Podmínka selhání]"
        LabelCWWaitCondition1st.Text = "[Podmínka prodlevy]"
        LabelCWSpeed2nd.Text        = "Speed:"
        LabelCWOKCondition2nd.Text  = "[Podmínky schválení]"
        LabelCWNOKCondition2nd.Text = "[Podmínka selhání]"
        LabelCWWaitCondition2nd.Text = "[Podmínka prodlevy]"
        LabelCWSpeed3rd.Text        = "Speed:"
        LabelCWOKCondition3rd.Text  = "[Podmínky schválení]"
        LabelCWNOKCondition3rd.Text  = "[Podmínka selhání]"
        LabelCWWaitCondition3rd.Text = "[Podmínka prodlevy]"
        LabelCWSpeed4th.Text        = "Speed:"
        LabelCWOKCondition4th.Text  = "[Podmínky schválení]"
        LabelCWNOKCondition4th.Text  = "[Podmínka selhání]"
        LabelCWWaitCondition4th.Text = "[Podmínka prodlevy]"
        LabelCWSpeed5th.Text        = "Speed:"
        LabelCWOKCondition5th.Text  = "[Podmínky schválení]"
        LabelCWNOKCondition5th.Text  = "[Podmínka selhání]"
        LabelCWWaitCondition5th.Text = "[Podmínka prodlevy]"
        LabelCWSpeed6th.Text        = "Speed:"
        LabelCWOKCondition6th.Text  = "[Podmínky schválení]"
        LabelCWNOKCondition6th.Text  = "[Podmínka selhání]"
        LabelCWWaitCondition6th.Text = "[Podmínka prodlevy]"
        LabelCWSpeed7th.Text        = "Speed:"
        LabelCWOKCondition7th.Text  = "[Podmínky schválení]"
        LabelCWNOKCondition7th.Text  = "[Podmínka selhání]"
        LabelCWWaitCondition7th.Text = "[Podmínka prodlevy]"

        ' CCW block. The blank line above only separates it visually; its strings match the CW
        ' block exactly.
        LabelCCWSpeed1st.Text        = "Speed:"
        LabelCCWOKCondition1st.Text  = "[Podmínky schválení]"
        LabelCCWNOKCondition1st.Text  = "[Podmínka selhání]"
        LabelCCWWaitCondition1st.Text = "[Podmínka prodlevy]"
        LabelCCWSpeed2nd.Text        = "Speed:"
        LabelCCWOKCondition2nd.Text  = "[Podmínky schválení]"
        LabelCCWNOKCondition2nd.Text  = "[Podmínka selhání]"
        LabelCCWWaitCondition2nd.Text = "[Podmínka prodlevy]"
        LabelCCWSpeed3rd.Text        = "Speed:"
        LabelCCWOKCondition3rd.Text  = "[Podmínky schválení]"
        LabelCCWNOKCondition3rd.Text  = "[Podmínka selhání]"
        LabelCCWWaitCondition3rd.Text = "[Podmínka prodlevy]"
        LabelCCWSpeed4th.Text        = "Speed:"
        LabelCCWOKCondition4th.Text  = "[Podmínky schválení]"
        LabelCCWNOKCondition4th.Text  = "[Podmínka selhání]"
        LabelCCWWaitCondition4th.Text = "[Podmínka prodlevy]"
        LabelCCWSpeed5th.Text        = "Speed:"
        LabelCCWOKCondition5th.Text  = "[Podmínky schválení]"
        LabelCCWNOKCondition5th.Text  = "[Podmínka selhání]"
        LabelCCWWaitCondition5th.Text = "[Podmínka prodlevy]"
        LabelCCWSpeed6th.Text        = "Speed:"
        LabelCCWOKCondition6th.Text  = "[Podmínky schválení]"
        LabelCCWNOKCondition6th.Text  = "[Podmínka selhání]"
        LabelCCWWaitCondition6th.Text = "[Podmínka prodlevy]"
        LabelCCWSpeed7th.Text        = "Speed:"
        LabelCCWOKCondition7th.Text  = "[Podmínky schválení]"
        LabelCCWNOKCondition7th.Text  = "[Podmínka selhání]"
        LabelCCWWaitCondition7th.Text = "[Podmínka prodlevy]"

        ' ChrW turns each hexadecimal code point into a single character. Czech and Slovak
        ' therefore get a one-character direction mark, where the other setters use a word or an
        ' abbreviation.
        LABEL_CW = ChrW(&H2192)
        LABEL_CCW = ChrW(&H2190)

        ' Short tags are the heading ordinals without the word for phase.
        LABEL_1ST_PHASE_GRAPH = "1."
        LABEL_2ND_PHASE_GRAPH = "2."
        LABEL_3RD_PHASE_GRAPH = "3."
        LABEL_4TH_PHASE_GRAPH = "4."
        LABEL_5TH_PHASE_GRAPH = "5."
        LABEL_6TH_PHASE_GRAPH = "6."
        LABEL_7TH_PHASE_GRAPH = "7."

        ' Condition list entries. Each over/under pair shares a word and differs only by the
        ' leading comparison sign followed by a space.
        LIST_ITEM_CLUTCH            = "Clutch"
        LIST_ITEM_OVER_ANGLE        = "> Úhel"
        LIST_ITEM_UNDER_ANGLE       = "< Úhel"
        LIST_ITEM_OVER_TIME         = "> Čas"
        LIST_ITEM_UNDER_TIME        = "< Čas"
        LIST_ITEM_OVER_CURRENT      = "> Moment"
        LIST_ITEM_UNDER_CURRENT     = "< Moment"

        ' End label for the step after the last phase.
        LABEL_LAST_PHASE_PLUS = "Konec"
        ' Czech value of the end-label integer. Like every such value in these setters it is a
        ' literal, so its pairing with the label text is kept by hand.
        G_iTriLastSubPos = -6

        ' Judgement label, set just before its integer.
        LABEL_WORK_OK_JUDGEMENT_PLUS = "Vyhodnocení OK"
        ' Czech judgement integer, -2, one of the two negative judgement values.
        G_iTriJudgeSubPos = -2
    End Sub

    ''' <summary>
    ''' Slovak setter. Its structure matches the Czech one, including the ChrW direction marks and
    ''' the period-style ordinals.
    ''' </summary>
    Private Sub SetLanguage_Slovak()
        ' Form caption for the Slovak text.
        Me.Text = "Grafické zobrazenie nastavení"

        ' Tab titles name the forward and reverse positions of the switch, with the switch itself
        ' named in full.
        TabPageForward.Text = "Prepínač Vpred/Vzad: Vpred"
        TabPageReverse.Text = "Prepínač Vpred/Vzad: Vzad"

        ' CW phase headings; the CCW group after the blank line repeats them.
        LabelCWPhase1st.Text        = "1. fáza"
        LabelCWPhase2nd.Text        = "2. fáza"
        LabelCWPhase3rd.Text        = "3. fáza"
        LabelCWPhase4th.Text        = "4. fáza"
        LabelCWPhase5th.Text        = "5. fáza"
        LabelCWPhase6th.Text        = "6. fáza"
        LabelCWPhase7th.Text        = "7. fáza"

        LabelCCWPhase1st.Text       = "1. fáza"
        LabelCCWPhase2nd.Text       = "2. fáza"
        LabelCCWPhase3rd.Text       = "3. fáza"
        LabelCCWPhase4th.Text       = "4. fáza"
        LabelCCWPhase5th.Text       = "5. fáza"
        LabelCCWPhase6th.Text       = "6. fáza"
        LabelCCWPhase7th.Text       = "7. fáza"

        ' Speed and condition labels for the CW phases; the CCW block below uses the same four
        ' strings for each phase.
        LabelCWSpeed1st.Text        = "Rýchlosť:"
        LabelCWOKCondition1st.Text  = "[Stav splnenia]"
        LabelCWNOKCondition1st.Text = "[Stav zlyhania]"
        LabelCWWaitCondition1st.Text = "[Stav čakania]"
        LabelCWSpeed2nd.Text        = "Rýchlosť:"
        LabelCWOKCondition2nd.Text  = "[Stav splnenia]"
        LabelCWNOKCondition2nd.Text = "[Stav zlyhania]"
        LabelCWWaitCondition2nd.Text = "[Stav čakania]"
        LabelCWSpeed3rd.Text        = "Rýchlosť:"
        LabelCWOKCondition3rd.Text  = "[Stav splnenia]"
        LabelCWNOKCondition3rd.Text  = "[Stav zlyhania]"
        LabelCWWaitCondition3rd.Text = "[Stav čakania]"
        LabelCWSpeed4th.Text        = "Rýchlosť:"
        LabelCWOKCondition4th.Text  = "[Stav splnenia]"
        LabelCWNOKCondition4th.Text  = "[Stav zlyhania]"
        LabelCWWaitCondition4th.Text = "[Stav čakania]"
        LabelCWSpeed5th.Text        = "Rýchlosť:"
        LabelCWOKCondition5th.Text  = "[Stav splnenia]"
        LabelCWNOKCondition5th.Text  = "[Stav zlyhania]"
        LabelCWWaitCondition5th.Text = "[Stav čakania]"
        LabelCWSpeed6th.Text        = "Rýchlosť:"
        LabelCWOKCondition6th.Text  = "[Stav splnenia]"
        LabelCWNOKCondition6th.Text  = "[Stav zlyhania]"
        LabelCWWaitCondition6th.Text = "[Stav čakania]"
        LabelCWSpeed7th.Text        = "Rýchlosť:"
        LabelCWOKCondition7th.Text  = "[Stav splnenia]"
        LabelCWNOKCondition7th.Text  = "[Stav zlyhania]"
        LabelCWWaitCondition7th.Text = "[Stav čakania]"

        ' CCW labels for all seven phases, identical to the CW ones.
        LabelCCWSpeed1st.Text        = "Rýchlosť:"
        LabelCCWOKCondition1st.Text  = "[Stav splnenia]"
        LabelCCWNOKCondition1st.Text  = "[Stav zlyhania]"
        LabelCCWWaitCondition1st.Text = "[Stav čakania]"
        LabelCCWSpeed2nd.Text        = "Rýchlosť:"
        LabelCCWOKCondition2nd.Text  = "[Stav splnenia]"
        LabelCCWNOKCondition2nd.Text  = "[Stav zlyhania]"
        LabelCCWWaitCondition2nd.Text = "[Stav čakania]"
        LabelCCWSpeed3rd.Text        = "Rýchlosť:"
        LabelCCWOKCondition3rd.Text  = "[Stav splnenia]"
        LabelCCWNOKCondition3rd.Text  = "[Stav zlyhania]"
        LabelCCWWaitCondition3rd.Text = "[Stav čakania]"
        LabelCCWSpeed4th.Text        = "Rýchlosť:"
        LabelCCWOKCondition4th.Text  = "[Stav splnenia]"
        LabelCCWNOKCondition4th.Text  = "[Stav zlyhania]"
        LabelCCWWaitCondition4th.Text = "[Stav čakania]"
        LabelCCWSpeed5th.Text        = "Rýchlosť:"
        LabelCCWOKCondition5th.Text  = "[Stav splnenia]"
        LabelCCWNOKCondition5th.Text  = "[Stav zlyhania]"
        LabelCCWWaitCondition5th.Text = "[Stav čakania]"
        LabelCCWSpeed6th.Text        = "Rýchlosť:"
        LabelCCWOKCondition6th.Text  = "[Stav splnenia]"
        LabelCCWNOKCondition6th.Text  = "[Stav zlyhania]"
        LabelCCWWaitCondition6th.Text = "[Stav čakania]"
        LabelCCWSpeed7th.Text        = "Rýchlosť:"
        LabelCCWOKCondition7th.Text  = "[Stav splnenia]"
        LabelCCWNOKCondition7th.Text = "[Stav zlyhania]"
        LabelCCWWaitCondition7th.Text = "[Stav čakania]"

        ' Same code points as the Czech setter. These two are the only setters whose direction
        ' names are built with ChrW rather than written as literal text.
        LABEL_CW = ChrW(&H2192)
        LABEL_CCW = ChrW(&H2190)

        ' Period-style short tags, the same as Czech and Hungarian.
        LABEL_1ST_PHASE_GRAPH = "1."
        LABEL_2ND_PHASE_GRAPH = "2."
        LABEL_3RD_PHASE_GRAPH = "3."
        LABEL_4TH_PHASE_GRAPH = "4."
        LABEL_5TH_PHASE_GRAPH = "5."
        LABEL_6TH_PHASE_GRAPH = "6."
        LABEL_7TH_PHASE_GRAPH = "7."

        ' Condition list entries, with a space after each comparison sign.
        LIST_ITEM_CLUTCH            = "Spojka"
        LIST_ITEM_OVER_ANGLE        = "> Uhol"
        LIST_ITEM_UNDER_ANGLE       = "< Uhol"
        LIST_ITEM_OVER_TIME         = "> Čas"
        LIST_ITEM_UNDER_TIME        = "< Čas"
        LIST_ITEM_OVER_CURRENT      = "> Moment"
        LIST_ITEM_UNDER_CURRENT     = "< Moment"

        ' "Finálna fáza" is a two-word end label of twelve characters. That is far longer than
        ' "Einde", "Fin", "Konec" or "Vége".
        LABEL_LAST_PHASE_PLUS = "Finálna fáza"
        ' -18 has the largest magnitude of any G_iTriLastSubPos value in the five setters. It is
        ' set alongside the longest end-label text.
        G_iTriLastSubPos = -18

        LABEL_WORK_OK_JUDGEMENT_PLUS = "Posúdenie OK"
        ' Slovak judgement integer, 8, second only to the Dutch 12.
        G_iTriJudgeSubPos = 8


    End Sub

    ''' <summary>
    ''' Hungarian setter, last of the five. It assigns the same members in the same order as the
    ''' others.
    ''' </summary>
    Private Sub SetLanguage_Hungarian()
        Me.Text = "Beállíási ábra"

        ' Tab titles name the forward and reverse positions of the F/R lever.
        TabPageForward.Text = "F / R kar: Előre"
        TabPageReverse.Text = "F / R kar: Vissza"

        ' CW phase headings with period-style ordinals; the CCW group after the blank line matches
        ' them.
        LabelCWPhase1st.Text        = "1. fázis"
        LabelCWPhase2nd.Text        = "2. fázis"
        LabelCWPhase3rd.Text        = "3. fázis"
        LabelCWPhase4th.Text        = "4. fázis"
        LabelCWPhase5th.Text        = "5. fázis"
        LabelCWPhase6th.Text        = "6. fázis"
        LabelCWPhase7th.Text        = "7. fázis"

        LabelCCWPhase1st.Text       = "1. fázis"
        LabelCCWPhase2nd.Text       = "2. fázis"
        LabelCCWPhase3rd.Text       = "3. fázis"
        LabelCCWPhase4th.Text       = "4. fázis"
        LabelCCWPhase5th.Text       = "5. fázis"
        LabelCCWPhase6th.Text       = "6. fázis"
        LabelCCWPhase7th.Text       = "7. fázis"

        ' CW speed and condition labels, four per phase.
        LabelCWSpeed1st.Text        = "Sebesség:"
        LabelCWOKCondition1st.Text  = "[Továbbítás feltétel]"
        LabelCWNOKCondition1st.Text = "[Hibás feltétel]"
        LabelCWWaitCondition1st.Text = "[Várakozási feltétel]"
        LabelCWSpeed2nd.Text        = "Sebesség:"
        LabelCWOKCondition2nd.Text  = "[Továbbítás feltétel]"
        LabelCWNOKCondition2nd.Text = "[Hibás feltétel]"
        LabelCWWaitCondition2nd.Text = "[Várakozási feltétel]"
        LabelCWSpeed3rd.Text        = "Sebesség:"
        LabelCWOKCondition3rd.Text  = "[Továbbítás feltétel]"
        LabelCWNOKCondition3rd.Text  = "[Hibás feltétel]"
        LabelCWWaitCondition3rd.Text = "[Várakozási feltétel]"
        LabelCWSpeed4th.Text        = "Sebesség:"
        LabelCWOKCondition4th.Text  = "[Továbbítás feltétel]"
        LabelCWNOKCondition4th.Text  = "[Hibás feltétel]"
        LabelCWWaitCondition4th.Text = "[Várakozási feltétel]"
        LabelCWSpeed5th.Text        = "Sebesség:"
        LabelCWOKCondition5th.Text  = "[Továbbítás feltétel]"
        LabelCWNOKCondition5th.Text  = "[Hibás feltétel]"
        LabelCWWaitCondition5th.Text = "[Várakozási feltétel]"
        LabelCWSpeed6th.Text        = "Sebesség:"
        LabelCWOKCondition6th.Text  = "[Továbbítás feltétel]"
        LabelCWNOKCondition6th.Text  = "[Hibás feltétel]"
        LabelCWWaitCondition6th.Text = "[Várakozási feltétel]"
        LabelCWSpeed7th.Text        = "Sebesség:"
        LabelCWOKCondition7th.Text  = "[Továbbítás feltétel]"
        LabelCWNOKCondition7th.Text  = "[Hibás feltétel]"
        LabelCWWaitCondition7th.Text = "[Várakozási feltétel]"

        ' CCW speed and condition labels, again identical to the CW block.
        LabelCCWSpeed1st.Text        = "Sebesség:"
        LabelCCWOKCondition1st.Text  = "[Továbbítás feltétel]"
        LabelCCWNOKCondition1st.Text  = "[Hibás feltétel]"
        LabelCCWWaitCondition1st.Text = "[Várakozási feltétel]"
        LabelCCWSpeed2nd.Text        = "Sebesség:"
        LabelCCWOKCondition2nd.Text  = "[Továbbítás feltétel]"
        LabelCCWNOKCondition2nd.Text  = "[Hibás feltétel]"
        LabelCCWWaitCondition2nd.Text = "[Várakozási feltétel]"
        LabelCCWSpeed3rd.Text        = "Sebesség:"
        LabelCCWOKCondition3rd.Text  = "[Továbbítás feltétel]"
        LabelCCWNOKCondition3rd.Text  = "[Hibás feltétel]"
        LabelCCWWaitCondition3rd.Text = "[Várakozási feltétel]"
        LabelCCWSpeed4th.Text        = "Sebesség:"
        LabelCCWOKCondition4th.Text  = "[Továbbítás feltétel]"
        LabelCCWNOKCondition4th.Text  = "[Hibás feltétel]"
        LabelCCWWaitCondition4th.Text = "[Várakozási feltétel]"
        LabelCCWSpeed5th.Text        = "Sebesség:"
        LabelCCWOKCondition5th.Text  = "[Továbbítás feltétel]"
        LabelCCWNOKCondition5th.Text  = "[Hibás feltétel]"
        LabelCCWWaitCondition5th.Text = "[Várakozási feltétel]"
        LabelCCWSpeed6th.Text        = "Sebesség:"
        LabelCCWOKCondition6th.Text  = "[Továbbítás feltétel]"
        LabelCCWNOKCondition6th.Text  = "[Hibás feltétel]"
        LabelCCWWaitCondition6th.Text = "[Várakozási feltétel]"
        LabelCCWSpeed7th.Text        = "Sebesség:"
        LabelCCWOKCondition7th.Text  = "[Továbbítás feltétel]"
        LabelCCWNOKCondition7th.Text  = "[Hibás feltétel]"
        LabelCCWWaitCondition7th.Text = "[Várakozási feltétel]"

        ' Abbreviated direction names, the same as in the Spanish setter.
        LABEL_CW = "CW"
        LABEL_CCW = "CCW"

        ' Short tags match the Czech and Slovak ones exactly, so three of the five setters share
        ' these seven strings.
        LABEL_1ST_PHASE_GRAPH = "1."
        LABEL_2ND_PHASE_GRAPH = "2."
        LABEL_3RD_PHASE_GRAPH = "3."
        LABEL_4TH_PHASE_GRAPH = "4."
        LABEL_5TH_PHASE_GRAPH = "5."
        LABEL_6TH_PHASE_GRAPH = "6."
        LABEL_7TH_PHASE_GRAPH = "7."

        ' Clutch entry first, then the over/under pairs for angle, time and current.
        LIST_ITEM_CLUTCH            = "Kuplung"
        LIST_ITEM_OVER_ANGLE        = ">Szög"
        LIST_ITEM_UNDER_ANGLE       = "<Szög"
        LIST_ITEM_OVER_TIME         = ">Idő"
        LIST_ITEM_UNDER_TIME        = "<Idő"
LIST_ITEM_OVER_CURRENT = "> Nyomaték"
LIST_ITEM_UNDER_CURRENT = "< Nyomaték"

        ' End label for the step after the last phase.
        LABEL_LAST_PHASE_PLUS = "Vége"
        ' -2, the same value as the Dutch setter, although the label text differs.
        G_iTriLastSubPos = -2

        ' Judgement label, which here puts "OK" before the noun.
        LABEL_WORK_OK_JUDGEMENT_PLUS = "OK eredmény"
        ' Last assignment of the setter. The form keeps all of this text until another setter
        ' runs.
        G_iTriJudgeSubPos = 4
    End Sub

End Class
