' Applies one of five interface languages (Japanese, English, French, German, Italian) to the
' ShowSetting form. Each language writes the form caption, two tab titles and the labels of seven
' phases for each of two rotation sets, then stores per-language strings and two integers in class
' fields. The five Private methods assign the same 93 targets in the same order. Whichever method
' ran last therefore decides every value, because none of them clears, checks or reads anything
' first. Option Compare Text makes =, <, > and Like string comparisons in this file
' case-insensitive.
Option Compare Text

Partial Public Class ShowSetting
    Inherits Form

    ''' <summary>
    ''' Japanese variant. Calling it after any other language method replaces every
    ''' language-dependent string and both integers. Any target left out of one method would keep
    ''' the text of the previously applied language, so a new control needs an assignment in all
    ''' five methods.
    ''' </summary>
    Private Sub SetLanguage_Japanese()
        Me.Text = "グラフ表示"

        ' Titles of the two tab pages for the forward and reverse lever positions; these are the
        ' only lever-related strings each method sets.
        TabPageForward.Text = "正逆転切り替えレバー: 正転"
        TabPageReverse.Text = "正逆転切り替えレバー: 逆転"

        ' Seven phase headings for the CW set, numbered 1st to 7th. The CCW set below repeats the
        ' same seven strings, so a changed heading must be edited twice per language.
        LabelCWPhase1st.Text = "1st フェーズ"
        LabelCWPhase2nd.Text = "2nd フェーズ"
        LabelCWPhase3rd.Text = "3rd フェーズ"
        LabelCWPhase4th.Text = "4th フェーズ"
        LabelCWPhase5th.Text = "5th フェーズ"
        LabelCWPhase6th.Text = "6th フェーズ"
        LabelCWPhase7th.Text = "7th フェーズ"
        ' CCW headings, identical to the CW headings just above.
        LabelCCWPhase1st.Text = "1st フェーズ"
        LabelCCWPhase2nd.Text = "2nd フェーズ"
        LabelCCWPhase3rd.Text = "3rd フェーズ"
        LabelCCWPhase4th.Text = "4th フェーズ"
        LabelCCWPhase5th.Text = "5th フェーズ"
        LabelCCWPhase6th.Text = "6th フェーズ"
        LabelCCWPhase7th.Text = "7th フェーズ"

        ' Four labels per phase (speed, OK, NOK and wait condition) for phases 1st to 7th of the
        ' CW set. That makes 28 assignments where only the phase suffix of the control name
        ' changes and the same four strings repeat.
        LabelCWSpeed1st.Text = "回転数:"
        LabelCWOKCondition1st.Text = "[パス条件]"
        LabelCWNOKCondition1st.Text = "[エラー条件]"
        LabelCWWaitCondition1st.Text = "[待機条件]"
        LabelCWSpeed2nd.Text = "回転数:"
        LabelCWOKCondition2nd.Text = "[パス条件]"
        LabelCWNOKCondition2nd.Text = "[エラー条件]"
        LabelCWWaitCondition2nd.Text = "[待機条件]"
        LabelCWSpeed3rd.Text = "回転数:"
        LabelCWOKCondition3rd.Text = "[パス条件]"
        LabelCWNOKCondition3rd.Text = "[エラー条件]"
        LabelCWWaitCondition3rd.Text = "[待機条件]"
        LabelCWSpeed4th.Text = "回転数:"
        LabelCWOKCondition4th.Text = "[パス条件]"
        LabelCWNOKCondition4th.Text = "[エラー条件]"
        LabelCWWaitCondition4th.Text = "[待機条件]"
        LabelCWSpeed5th.Text = "回転数:"
        LabelCWOKCondition5th.Text = "[パス条件]"
        LabelCWNOKCondition5th.Text = "[エラー条件]"
        LabelCWWaitCondition5th.Text = "[待機条件]"
        LabelCWSpeed6th.Text = "回転数:"
        LabelCWOKCondition6th.Text = "[パス条件]"
        LabelCWNOKCondition6th.Text = "[エラー条件]"
        LabelCWWaitCondition6th.Text = "[待機条件]"
        LabelCWSpeed7th.Text = "回転数:"
        LabelCWOKCondition7th.Text = "[パス条件]"
        LabelCWNOKCondition7th.Text = "[エラー条件]"
        LabelCWWaitCondition7th.Text = "[待機条件]"

        ' The same 28 assignments for the CCW set, with strings identical to the CW block; both
        ' blocks must be kept in step or the two tabs show different wording.
        LabelCCWSpeed1st.Text = "回転数:"
        LabelCCWOKCondition1st.Text = "[パス条件]"
        LabelCCWNOKCondition1st.Text = "[エラー条件]"
        LabelCCWWaitCondition1st.Text = "[待機条件]"
        LabelCCWSpeed2nd.Text = "回転数:"
        LabelCCWOKCondition2nd.Text = "[パス条件]"
        LabelCCWNOKCondition2nd.Text = "[エラー条件]"
        LabelCCWWaitCondition2nd.Text = "[待機条件]"
        LabelCCWSpeed3rd.Text = "回転数:"
        LabelCCWOKCondition3rd.Text = "[パス条件]"
        LabelCCWNOKCondition3rd.Text = "[エラー条件]"
        LabelCCWWaitCondition3rd.Text = "[待機条件]"
        LabelCCWSpeed4th.Text = "回転数:"
        LabelCCWOKCondition4th.Text = "[パス条件]"
        LabelCCWNOKCondition4th.Text = "[エラー条件]"
        LabelCCWWaitCondition4th.Text = "[待機条件]"
        LabelCCWSpeed5th.Text = "回転数:"
        LabelCCWOKCondition5th.Text = "[パス条件]"
        LabelCCWNOKCondition5th.Text = "[エラー条件]"
        LabelCCWWaitCondition5th.Text = "[待機条件]"
        LabelCCWSpeed6th.Text = "回転数:"
        LabelCCWOKCondition6th.Text = "[パス条件]"
        LabelCCWNOKCondition6th.Text = "[エラー条件]"
        LabelCCWWaitCondition6th.Text = "[待機条件]"
        LabelCCWSpeed7th.Text = "回転数:"
        LabelCCWOKCondition7th.Text = "[パス条件]"
        LabelCCWNOKCondition7th.Text = "[エラー条件]"
        LabelCCWWaitCondition7th.Text = "[待機条件]"

        ' From here on the values go into class fields, not onto controls, so nothing visible
        ' changes at this point. Code that reads these fields before any SetLanguage_ method has
        ' run gets whatever they held initially.
        LABEL_CW = "右回り(正転)"
        LABEL_CCW = "左回り(逆転)"
        ' Short phase tags, kept apart from the phase heading texts above; in Japanese they are
        ' the same ordinal strings as in English.
        LABEL_1ST_PHASE_GRAPH = "1st"
        LABEL_2ND_PHASE_GRAPH = "2nd"
        LABEL_3RD_PHASE_GRAPH = "3rd"
        LABEL_4TH_PHASE_GRAPH = "4th"
        LABEL_5TH_PHASE_GRAPH = "5th"
        LABEL_6TH_PHASE_GRAPH = "6th"
        LABEL_7TH_PHASE_GRAPH = "7th"

        ' Seven list item strings; each over/under pair differs only by a leading > or <, written
        ' here with no space after the sign.
        LIST_ITEM_CLUTCH = "クラッチ"
        LIST_ITEM_OVER_ANGLE = ">回転角度"
        LIST_ITEM_UNDER_ANGLE = "<回転角度"
        LIST_ITEM_OVER_TIME = ">時間"
        LIST_ITEM_UNDER_TIME = "<時間"
        LIST_ITEM_OVER_CURRENT = ">トルク"
        LIST_ITEM_UNDER_CURRENT = "<トルク"

        ' Every language sets LABEL_LAST_PHASE_PLUS and then G_iTriLastSubPos as a pair. Across
        ' the five methods this integer is 0 here, 0 in English, -10 in French, -4 in German and 0
        ' in Italian.
        LABEL_LAST_PHASE_PLUS = "最終"
        G_iTriLastSubPos = 0

        ' LABEL_WORK_OK_JUDGEMENT_PLUS is paired the same way with G_iTriJudgeSubPos, which is 20
        ' here, 14 in Italian and 0 in the other three. These two integers are the only non-text
        ' values any of the methods assign.
        LABEL_WORK_OK_JUDGEMENT_PLUS = "OK判定"
        G_iTriJudgeSubPos = 20
    End Sub

    ''' <summary>
    ''' English variant, the same targets in the same order as the Japanese one; only the string
    ''' literals and the two integers differ.
    ''' </summary>
    Private Sub SetLanguage_English()
        Me.Text = "Graph Displayof Settings"

        ' These English tab titles use the full-width colon character, while the other four
        ' languages put an ASCII colon in their titles.
        TabPageForward.Text = "F/R lever：Forward position"
        TabPageReverse.Text = "F/R lever：Reverse position"

        ' Phase headings carry a period after the ordinal; the CW and CCW sets again share the
        ' seven strings.
        LabelCWPhase1st.Text = "1st. phase"
        LabelCWPhase2nd.Text = "2nd. phase"
        LabelCWPhase3rd.Text = "3rd. phase"
        LabelCWPhase4th.Text = "4th. phase"
        LabelCWPhase5th.Text = "5th. phase"
        LabelCWPhase6th.Text = "6th. phase"
        LabelCWPhase7th.Text = "7th. phase"
        LabelCCWPhase1st.Text = "1st. phase"
        LabelCCWPhase2nd.Text = "2nd. phase"
        LabelCCWPhase3rd.Text = "3rd. phase"
        LabelCCWPhase4th.Text = "4th. phase"
        LabelCCWPhase5th.Text = "5th. phase"
        LabelCCWPhase6th.Text = "6th. phase"
        LabelCCWPhase7th.Text = "7th. phase"

        ' English condition labels for both rotation sets: 56 writes using four distinct strings.
        LabelCWSpeed1st.Text = "Speed:"
        LabelCWOKCondition1st.Text = "[Pass Condition]"
        LabelCWNOKCondition1st.Text = "[Failure Condition]"
        LabelCWWaitCondition1st.Text = "[Waiting Condition]"
        LabelCWSpeed2nd.Text = "Speed:"
        LabelCWOKCondition2nd.Text = "[Pass Condition]"
        LabelCWNOKCondition2nd.Text = "[Failure Condition]"
        LabelCWWaitCondition2nd.Text = "[Waiting Condition]"
        LabelCWSpeed3rd.Text = "Speed:"
        LabelCWOKCondition3rd.Text = "[Pass Condition]"
        LabelCWNOKCondition3rd.Text = "[Failure Condition]"
        LabelCWWaitCondition3rd.Text = "[Waiting Condition]"
        LabelCWSpeed4th.Text = "Speed:"
        LabelCWOKCondition4th.Text = "[Pass Condition]"
        LabelCWNOKCondition4th.Text = "[Failure Condition]"
        LabelCWWaitCondition4th.Text = "[Waiting Condition]"
        LabelCWSpeed5th.Text = "Speed:"
        LabelCWOKCondition5th.Text = "[Pass Condition]"
        LabelCWNOKCondition5th.Text = "[Failure Condition]"
        LabelCWWaitCondition5th.Text = "[Waiting Condition]"
        LabelCWSpeed6th.Text = "Speed:"
        LabelCWOKCondition6th.Text = "[Pass Condition]"
        LabelCWNOKCondition6th.Text = "[Failure Condition]"
        LabelCWWaitCondition6th.Text = "[Waiting Condition]"
        LabelCWSpeed7th.Text = "Speed:"
        LabelCWOKCondition7th.Text = "[Pass Condition]"
        LabelCWNOKCondition7th.Text = "[Failure Condition]"
        LabelCWWaitCondition7th.Text = "[Waiting Condition]"

        LabelCCWSpeed1st.Text = "Speed:"
        LabelCCWOKCondition1st.Text = "[Pass Condition]"
        LabelCCWNOKCondition1st.Text = "[Failure Condition]"
        LabelCCWWaitCondition1st.Text = "[Waiting Condition]"
        LabelCCWSpeed2nd.Text = "Speed:"
        LabelCCWOKCondition2nd.Text = "[Pass Condition]"
        LabelCCWNOKCondition2nd.Text = "[Failure Condition]"
        LabelCCWWaitCondition2nd.Text = "[Waiting Condition]"
        LabelCCWSpeed3rd.Text = "Speed:"
        LabelCCWOKCondition3rd.Text = "[Pass Condition]"
        LabelCCWNOKCondition3rd.Text = "[Failure Condition]"
        LabelCCWWaitCondition3rd.Text = "[Waiting Condition]"
        LabelCCWSpeed4th.Text = "Speed:"
        LabelCCWOKCondition4th.Text = "[Pass Condition]"
        LabelCCWNOKCondition4th.Text = "[Failure Condition]"
        LabelCCWWaitCondition4th.Text = "[Waiting Condition]"
        LabelCCWSpeed5th.Text = "Speed:"
        LabelCCWOKCondition5th.Text = "[Pass Condition]"
        LabelCCWNOKCondition5th.Text = "[Failure Condition]"
        LabelCCWWaitCondition5th.Text = "[Waiting Condition]"
        LabelCCWSpeed6th.Text = "Speed:"
        LabelCCWOKCondition6th.Text = "[Pass Condition]"
        LabelCCWNOKCondition6th.Text = "[Failure Condition]"
        LabelCCWWaitCondition6th.Text = "[Waiting Condition]"
        LabelCCWSpeed7th.Text = "Speed:"
        LabelCCWOKCondition7th.Text = "[Pass Condition]"
        LabelCCWNOKCondition7th.Text = "[Failure Condition]"
        LabelCCWWaitCondition7th.Text = "[Waiting Condition]"

        ' The phase tags here match the Japanese ones exactly, so within this group only LABEL_CW
        ' and LABEL_CCW differ between the two languages.
        LABEL_CW = "CW"
        LABEL_CCW = "CCW"
        LABEL_1ST_PHASE_GRAPH = "1st"
        LABEL_2ND_PHASE_GRAPH = "2nd"
        LABEL_3RD_PHASE_GRAPH = "3rd"
        LABEL_4TH_PHASE_GRAPH = "4th"
        LABEL_5TH_PHASE_GRAPH = "5th"
        LABEL_6TH_PHASE_GRAPH = "6th"
        LABEL_7TH_PHASE_GRAPH = "7th"

        ' List item strings put a space between the sign and the word, as French does too.
        LIST_ITEM_CLUTCH = "Clutch"
        LIST_ITEM_OVER_ANGLE = "> Angle"
        LIST_ITEM_UNDER_ANGLE = "< Angle"
        LIST_ITEM_OVER_TIME = "> Time"
        LIST_ITEM_UNDER_TIME = "< Time"
        LIST_ITEM_OVER_CURRENT = "> Torque"
        LIST_ITEM_UNDER_CURRENT = "< Torque"

        ' Both integers are 0 in English. Switching from French to English, for example, moves
        ' G_iTriLastSubPos from -10 to 0, because each method overwrites it unconditionally.
        LABEL_LAST_PHASE_PLUS = "Fin"
        G_iTriLastSubPos = 0

        LABEL_WORK_OK_JUDGEMENT_PLUS = "OK Judgement"
        G_iTriJudgeSubPos = 0
    End Sub

    ''' <summary>
    ''' French variant; it assigns the same 93 targets in the same order as the other four.
    ''' </summary>
    Private Sub SetLanguage_French()
        Me.Text = "Réglage graphe"

        TabPageForward.Text = "Levier F / R: Position avant"
        TabPageReverse.Text = "Levier F / R: Position inversée"

        ' Phase headings use French ordinals, 1ère for the first phase and ème for the rest, in
        ' both the CW and CCW sets.
        LabelCWPhase1st.Text = "1ère. Phase"
        LabelCWPhase2nd.Text = "2ème. Phase"
        LabelCWPhase3rd.Text = "3ème. Phase"
        LabelCWPhase4th.Text = "4ème. Phase"
        LabelCWPhase5th.Text = "5ème. Phase"
        LabelCWPhase6th.Text = "6ème. Phase"
        LabelCWPhase7th.Text = "7ème. Phase"
        LabelCCWPhase1st.Text = "1ère. Phase"
        LabelCCWPhase2nd.Text = "2ème. Phase"
        LabelCCWPhase3rd.Text = "3ème. Phase"
        LabelCCWPhase4th.Text = "4ème. Phase"
        LabelCCWPhase5th.Text = "5ème. Phase"
        LabelCCWPhase6th.Text = "6ème. Phase"
        LabelCCWPhase7th.Text = "7ème. Phase"

        ' French condition labels for all seven phases of both sets; the speed label keeps the
        ' trailing colon that every language gives it.
        LabelCWSpeed1st.Text = "Vitesse:"
        LabelCWOKCondition1st.Text = "[Critère de la phase]"
        LabelCWNOKCondition1st.Text = "[condition d'erreur]"
        LabelCWWaitCondition1st.Text = "[attente de condition]"
        LabelCWSpeed2nd.Text = "Vitesse:"
        LabelCWOKCondition2nd.Text = "[Critère de la phase]"
        LabelCWNOKCondition2nd.Text = "[condition d'erreur]"
        LabelCWWaitCondition2nd.Text = "[attente de condition]"
        LabelCWSpeed3rd.Text = "Vitesse:"
        LabelCWOKCondition3rd.Text = "[Critère de la phase]"
        LabelCWNOKCondition3rd.Text = "[condition d'erreur]"
        LabelCWWaitCondition3rd.Text = "[attente de condition]"
        LabelCWSpeed4th.Text = "Vitesse:"
        LabelCWOKCondition4th.Text = "[Critère de la phase]"
        LabelCWNOKCondition4th.Text = "[condition d'erreur]"
        LabelCWWaitCondition4th.Text = "[attente de condition]"
        LabelCWSpeed5th.Text = "Vitesse:"
        LabelCWOKCondition5th.Text = "[Critère de la phase]"
        LabelCWNOKCondition5th.Text = "[condition d'erreur]"
        LabelCWWaitCondition5th.Text = "[attente de condition]"
        LabelCWSpeed6th.Text = "Vitesse:"
        LabelCWOKCondition6th.Text = "[Critère de la phase]"
        LabelCWNOKCondition6th.Text = "[condition d'erreur]"
        LabelCWWaitCondition6th.Text = "[attente de condition]"
        LabelCWSpeed7th.Text = "Vitesse:"
        LabelCWOKCondition7th.Text = "[Critère de la phase]"
        LabelCWNOKCondition7th.Text = "[condition d'erreur]"
        LabelCWWaitCondition7th.Text = "[attente de condition]"

        LabelCCWSpeed1st.Text = "Vitesse:"
        LabelCCWOKCondition1st.Text = "[Critère de la phase]"
        LabelCCWNOKCondition1st.Text = "[condition d'erreur]"
        LabelCCWWaitCondition1st.Text = "[attente de condition]"
        LabelCCWSpeed2nd.Text = "Vitesse:"
        LabelCCWOKCondition2nd.Text = "[Critère de la phase]"
        LabelCCWNOKCondition2nd.Text = "[condition d'erreur]"
        LabelCCWWaitCondition2nd.Text = "[attente de condition]"
        LabelCCWSpeed3rd.Text = "Vitesse:"
        LabelCCWOKCondition3rd.Text = "[Critère de la phase]"
        LabelCCWNOKCondition3rd.Text = "[condition d'erreur]"
        LabelCCWWaitCondition3rd.Text = "[attente de condition]"
        LabelCCWSpeed4th.Text = "Vitesse:"
        LabelCCWOKCondition4th.Text = "[Critère de la phase]"
        LabelCCWNOKCondition4th.Text = "[condition d'erreur]"
        LabelCCWWaitCondition4th.Text = "[attente de condition]"
        LabelCCWSpeed5th.Text = "Vitesse:"
        LabelCCWOKCondition5th.Text = "[Critère de la phase]"
        LabelCCWNOKCondition5th.Text = "[condition d'erreur]"
        LabelCCWWaitCondition5th.Text = "[attente de condition]"
        LabelCCWSpeed6th.Text = "Vitesse:"
        LabelCCWOKCondition6th.Text = "[Critère de la phase]"
        LabelCCWNOKCondition6th.Text = "[condition d'erreur]"
        LabelCCWWaitCondition6th.Text = "[attente de condition]"
        LabelCCWSpeed7th.Text = "Vitesse:"
        LabelCCWOKCondition7th.Text = "[Critère de la phase]"
        LabelCCWNOKCondition7th.Text = "[condition d'erreur]"
        LabelCCWWaitCondition7th.Text = "[attente de condition]"

        ' Direction tags are the same CW and CCW strings that English uses.
        LABEL_CW = "CW"
        LABEL_CCW = "CCW"
        ' Phase tags repeat the ordinals of the headings above, without the trailing period and
        ' the word Phase.
        LABEL_1ST_PHASE_GRAPH = "1ère"
        LABEL_2ND_PHASE_GRAPH = "2ème"
        LABEL_3RD_PHASE_GRAPH = "3ème"
        LABEL_4TH_PHASE_GRAPH = "4ème"
        LABEL_5TH_PHASE_GRAPH = "5ème"
        LABEL_6TH_PHASE_GRAPH = "6ème"
        LABEL_7TH_PHASE_GRAPH = "7ème"

        ' List items keep a space after each sign, as in English.
        LIST_ITEM_CLUTCH = "Embrayage"
        LIST_ITEM_OVER_ANGLE = "> Angle"
        LIST_ITEM_UNDER_ANGLE = "< Angle"
        LIST_ITEM_OVER_TIME = "> Temps"
        LIST_ITEM_UNDER_TIME = "< Temps"
        LIST_ITEM_OVER_CURRENT = "> Couple"
        LIST_ITEM_UNDER_CURRENT = "< Couple"

        ' French gives G_iTriLastSubPos its lowest value of the five languages, -10, set right
        ' after its paired label.
        LABEL_LAST_PHASE_PLUS = "validation"
        G_iTriLastSubPos = -10

        ' G_iTriJudgeSubPos stays 0 in French, as in English and German.
        LABEL_WORK_OK_JUDGEMENT_PLUS = "Validation phase"
        G_iTriJudgeSubPos = 0
    End Sub

    ''' <summary>
    ''' German variant; it assigns the same targets in the same order as the other four.
    ''' </summary>
    Private Sub SetLanguage_German()
        Me.Text = "Anzeige Einstellungen"

        ' The tab titles name the rotation direction (right and left) instead of the
        ' forward/reverse lever wording the other languages use.
        TabPageForward.Text = "Drehrichtungsumschalter: Rechts"
        TabPageReverse.Text = "Drehrichtungsumschalter: Links"

        ' Phase headings are a bare digit followed by the word Stufe, with no ordinal suffix,
        ' shared by the CW and CCW sets.
        LabelCWPhase1st.Text = "1 Stufe"
        LabelCWPhase2nd.Text = "2 Stufe"
        LabelCWPhase3rd.Text = "3 Stufe"
        LabelCWPhase4th.Text = "4 Stufe"
        LabelCWPhase5th.Text = "5 Stufe"
        LabelCWPhase6th.Text = "6 Stufe"
        LabelCWPhase7th.Text = "7 Stufe"
        LabelCCWPhase1st.Text = "1 Stufe"
        LabelCCWPhase2nd.Text = "2 Stufe"
        LabelCCWPhase3rd.Text = "3 Stufe"
        LabelCCWPhase4th.Text = "4 Stufe"
        LabelCCWPhase5th.Text = "5 Stufe"
        LabelCCWPhase6th.Text = "6 Stufe"
        LabelCCWPhase7th.Text = "7 Stufe"

        ' German condition labels, again identical across the CW and CCW blocks.
        LabelCWSpeed1st.Text = "Drehzahl:"
        LabelCWOKCondition1st.Text = "[Zielwert]"
        LabelCWNOKCondition1st.Text = "[Fehlerbewertung]"
        LabelCWWaitCondition1st.Text = "[Unterbrechung]"
        LabelCWSpeed2nd.Text = "Drehzahl:"
        LabelCWOKCondition2nd.Text = "[Zielwert]"
        LabelCWNOKCondition2nd.Text = "[Fehlerbewertung]"
        LabelCWWaitCondition2nd.Text = "[Unterbrechung]"
        LabelCWSpeed3rd.Text = "Drehzahl:"
        LabelCWOKCondition3rd.Text = "[Zielwert]"
        LabelCWNOKCondition3rd.Text = "[Fehlerbewertung]"
        LabelCWWaitCondition3rd.Text = "[Unterbrechung]"
        LabelCWSpeed4th.Text = "Drehzahl:"
        LabelCWOKCondition4th.Text = "[Zielwert]"
        LabelCWNOKCondition4th.Text = "[Fehlerbewertung]"
        LabelCWWaitCondition4th.Text = "[Unterbrechung]"
        LabelCWSpeed5th.Text = "Drehzahl:"
        LabelCWOKCondition5th.Text = "[Zielwert]"
        LabelCWNOKCondition5th.Text = "[Fehlerbewertung]"
        LabelCWWaitCondition5th.Text = "[Unterbrechung]"
        LabelCWSpeed6th.Text = "Drehzahl:"
        LabelCWOKCondition6th.Text = "[Zielwert]"
        LabelCWNOKCondition6th.Text = "[Fehlerbewertung]"
        LabelCWWaitCondition6th.Text = "[Unterbrechung]"
        LabelCWSpeed7th.Text = "Drehzahl:"
        LabelCWOKCondition7th.Text = "[Zielwert]"
        LabelCWNOKCondition7th.Text = "[Fehlerbewertung]"
        LabelCWWaitCondition7th.Text = "[Unterbrechung]"

        LabelCCWSpeed1st.Text = "Drehzahl:"
        LabelCCWOKCondition1st.Text = "[Zielwert]"
        LabelCCWNOKCondition1st.Text = "[Fehlerbewertung]"
        LabelCCWWaitCondition1st.Text = "[Unterbrechung]"
        LabelCCWSpeed2nd.Text = "Drehzahl:"
        LabelCCWOKCondition2nd.Text = "[Zielwert]"
        LabelCCWNOKCondition2nd.Text = "[Fehlerbewertung]"
        LabelCCWWaitCondition2nd.Text = "[Unterbrechung]"
        LabelCCWSpeed3rd.Text = "Drehzahl:"
        LabelCCWOKCondition3rd.Text = "[Zielwert]"
        LabelCCWNOKCondition3rd.Text = "[Fehlerbewertung]"
        LabelCCWWaitCondition3rd.Text = "[Unterbrechung]"
        LabelCCWSpeed4th.Text = "Drehzahl:"
        LabelCCWOKCondition4th.Text = "[Zielwert]"
        LabelCCWNOKCondition4th.Text = "[Fehlerbewertung]"
        LabelCCWWaitCondition4th.Text = "[Unterbrechung]"
        LabelCCWSpeed5th.Text = "Drehzahl:"
        LabelCCWOKCondition5th.Text = "[Zielwert]"
        LabelCCWNOKCondition5th.Text = "[Fehlerbewertung]"
        LabelCCWWaitCondition5th.Text = "[Unterbrechung]"
        LabelCCWSpeed6th.Text = "Drehzahl:"
        LabelCCWOKCondition6th.Text = "[Zielwert]"
        LabelCCWNOKCondition6th.Text = "[Fehlerbewertung]"
        LabelCCWWaitCondition6th.Text = "[Unterbrechung]"
        LabelCCWSpeed7th.Text = "Drehzahl:"
        LabelCCWOKCondition7th.Text = "[Zielwert]"
        LabelCCWNOKCondition7th.Text = "[Fehlerbewertung]"
        LabelCCWWaitCondition7th.Text = "[Unterbrechung]"

        ' Direction tags are two-letter abbreviations. The phase tags that follow are single
        ' digits, the shortest phase tags of the five languages.
        LABEL_CW = "Re"
        LABEL_CCW = "Li"
        LABEL_1ST_PHASE_GRAPH = "1"
        LABEL_2ND_PHASE_GRAPH = "2"
        LABEL_3RD_PHASE_GRAPH = "3"
        LABEL_4TH_PHASE_GRAPH = "4"
        LABEL_5TH_PHASE_GRAPH = "5"
        LABEL_6TH_PHASE_GRAPH = "6"
        LABEL_7TH_PHASE_GRAPH = "7"

        ' List items have no space after the sign, as in Japanese and Italian.
        LIST_ITEM_CLUTCH = "Kupplung"
        LIST_ITEM_OVER_ANGLE = ">Winkel"
        LIST_ITEM_UNDER_ANGLE = "<Winkel"
        LIST_ITEM_OVER_TIME = ">Zeit"
        LIST_ITEM_UNDER_TIME = "<Zeit"
        LIST_ITEM_OVER_CURRENT = ">Drehmoment"
        LIST_ITEM_UNDER_CURRENT = "<Drehmoment"

        ' German sets G_iTriLastSubPos to -4, between the French -10 and the 0 used by the other
        ' three languages.
        LABEL_LAST_PHASE_PLUS = "Fertig"
        G_iTriLastSubPos = -4

        ' G_iTriJudgeSubPos is 0 here.
        LABEL_WORK_OK_JUDGEMENT_PLUS = "Ok Bewertung"
        G_iTriJudgeSubPos = 0
    End Sub

    ''' <summary>
    ''' Italian variant, the last of the five; the same targets in the same order.
    ''' </summary>
    Private Sub SetLanguage_Italian()
        Me.Text = "Grafico Dispaly"

        ' Tab titles name screwing and unscrewing for the forward and reverse positions.
        TabPageForward.Text = "Leva reversibilità: avvitatura"
        TabPageReverse.Text = "Leva reversibilità: svitatura"

        ' Phase headings put the ° character after the digit; the same character appears in the
        ' phase tags further down.
        LabelCWPhase1st.Text = "1° Fase"
        LabelCWPhase2nd.Text = "2° Fase"
        LabelCWPhase3rd.Text = "3° Fase"
        LabelCWPhase4th.Text = "4° Fase"
        LabelCWPhase5th.Text = "5° Fase"
        LabelCWPhase6th.Text = "6° Fase"
        LabelCWPhase7th.Text = "7° Fase"
        LabelCCWPhase1st.Text = "1° Fase"
        LabelCCWPhase2nd.Text = "2° Fase"
        LabelCCWPhase3rd.Text = "3° Fase"
        LabelCCWPhase4th.Text = "4° Fase"
        LabelCCWPhase5th.Text = "5° Fase"
        LabelCCWPhase6th.Text = "6° Fase"
        LabelCCWPhase7th.Text = "7° Fase"

        ' Italian condition labels. This wait label is the only one across the five languages that
        ' has a colon inside its brackets.
        LabelCWSpeed1st.Text = "Velocita:"
        LabelCWOKCondition1st.Text = "[Condizioni passo]"
        LabelCWNOKCondition1st.Text = "[Condizione di errore]"
        LabelCWWaitCondition1st.Text = "[Condizione di attesa:]"
        LabelCWSpeed2nd.Text = "Velocita:"
        LabelCWOKCondition2nd.Text = "[Condizioni passo]"
        LabelCWNOKCondition2nd.Text = "[Condizione di errore]"
        LabelCWWaitCondition2nd.Text = "[Condizione di attesa:]"
        LabelCWSpeed3rd.Text = "Velocita:"
        LabelCWOKCondition3rd.Text = "[Condizioni passo]"
        LabelCWNOKCondition3rd.Text = "[Condizione di errore]"
        LabelCWWaitCondition3rd.Text = "[Condizione di attesa:]"
        LabelCWSpeed4th.Text = "Velocita:"
        LabelCWOKCondition4th.Text = "[Condizioni passo]"
        LabelCWNOKCondition4th.Text = "[Condizione di errore]"
        LabelCWWaitCondition4th.Text = "[Condizione di attesa:]"
        LabelCWSpeed5th.Text = "Velocita:"
        LabelCWOKCondition5th.Text = "[Condizioni passo]"
        LabelCWNOKCondition5th.Text = "[Condizione di errore]"
        LabelCWWaitCondition5th.Text = "[Condizione di attesa:]"
        LabelCWSpeed6th.Text = "Velocita:"
        LabelCWOKCondition6th.Text = "[Condizioni passo]"
        LabelCWNOKCondition6th.Text = "[Condizione di errore]"
        LabelCWWaitCondition6th.Text = "[Condizione di attesa:]"
        LabelCWSpeed7th.Text = "Velocita:"
        LabelCWOKCondition7th.Text = "[Condizioni passo]"
        LabelCWNOKCondition7th.Text = "[Condizione di errore]"
        LabelCWWaitCondition7th.Text = "[Condizione di attesa:]"

        LabelCCWSpeed1st.Text = "Velocita:"
        LabelCCWOKCondition1st.Text = "[Condizioni passo]"
        LabelCCWNOKCondition1st.Text = "[Condizione di errore]"
        LabelCCWWaitCondition1st.Text = "[Condizione di attesa:]"
        LabelCCWSpeed2nd.Text = "Velocita:"
        LabelCCWOKCondition2nd.Text = "[Condizioni passo]"
        LabelCCWNOKCondition2nd.Text = "[Condizione di errore]"
        LabelCCWWaitCondition2nd.Text = "[Condizione di attesa:]"
        LabelCCWSpeed3rd.Text = "Velocita:"
        LabelCCWOKCondition3rd.Text = "[Condizioni passo]"
        LabelCCWNOKCondition3rd.Text = "[Condizione di errore]"
        LabelCCWWaitCondition3rd.Text = "[Condizione di attesa:]"
        LabelCCWSpeed4th.Text = "Velocita:"
        LabelCCWOKCondition4th.Text = "[Condizioni passo]"
        LabelCCWNOKCondition4th.Text = "[Condizione di errore]"
        LabelCCWWaitCondition4th.Text = "[Condizione di attesa:]"
        LabelCCWSpeed5th.Text = "Velocita:"
        LabelCCWOKCondition5th.Text = "[Condizioni passo]"
        LabelCCWNOKCondition5th.Text = "[Condizione di errore]"
        LabelCCWWaitCondition5th.Text = "[Condizione di attesa:]"
        LabelCCWSpeed6th.Text = "Velocita:"
        LabelCCWOKCondition6th.Text = "[Condizioni passo]"
        LabelCCWNOKCondition6th.Text = "[Condizione di errore]"
        LabelCCWWaitCondition6th.Text = "[Condizione di attesa:]"
        LabelCCWSpeed7th.Text = "Velocita:"
        LabelCCWOKCondition7th.Text = "[Condizioni passo]"
        LabelCCWNOKCondition7th.Text = "[Condizione di errore]"
        LabelCCWWaitCondition7th.Text = "[Condizione di attesa:]"

        ' Direction tags are full words here, the longest direction tags of the five languages.
        LABEL_CW = "orario"
        LABEL_CCW = "antiorario"
        LABEL_1ST_PHASE_GRAPH = "1°"
        LABEL_2ND_PHASE_GRAPH = "2°"
        LABEL_3RD_PHASE_GRAPH = "3°"
        LABEL_4TH_PHASE_GRAPH = "4°"
        LABEL_5TH_PHASE_GRAPH = "5°"
        LABEL_6TH_PHASE_GRAPH = "6°"
        LABEL_7TH_PHASE_GRAPH = "7°"

        ' List items have no space after the sign.
        LIST_ITEM_CLUTCH = "Frizione"
        LIST_ITEM_OVER_ANGLE = ">Angolo"
        LIST_ITEM_UNDER_ANGLE = "<Angolo"
        LIST_ITEM_OVER_TIME = ">Tempo"
        LIST_ITEM_UNDER_TIME = "<Tempo"
        LIST_ITEM_OVER_CURRENT = ">Coppia"
        LIST_ITEM_UNDER_CURRENT = "<Coppia"

        ' G_iTriLastSubPos is 0 for Italian, matching Japanese and English.
        LABEL_LAST_PHASE_PLUS = "Fine"
        G_iTriLastSubPos = 0

        ' G_iTriJudgeSubPos becomes 14, the only non-zero value besides the Japanese 20. Because
        ' every method writes both integers, switching from Italian to French, English or German
        ' resets it to 0.
        LABEL_WORK_OK_JUDGEMENT_PLUS = "Giudizio OK"
        G_iTriJudgeSubPos = 14
    End Sub

End Class
