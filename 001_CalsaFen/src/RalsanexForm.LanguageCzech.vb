' Rewrites every user-visible caption of the settings form in Czech: the title, the menus, the
' information and common-settings panels, the forward and reverse tabs with seven phase panels
' each, the action buttons with their group-box titles, and finally the class-level list-item
' strings. Several titles sit at fixed pixel positions that suit the caption length, so their
' positions are reset right after their text changes. The speed-unit labels are placed from the
' speed labels' sizes only after all captions are written. The communication log gets its Czech
' placeholder only while it is empty, so any text already there stays as it is, including a
' placeholder from an earlier call. Only control properties and fields are assigned, so repeating
' the call gives the same state again.
Option Compare Text

Imports System.Management

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    ' Button font for the captions from French on, created once and shared by the seven buttons.
    Private languageButtonFont As New Font("MS UI Gothic", 11.25)

    ''' <summary>
    ''' Needs the designer-created controls to exist and must run on the UI thread, since every
    ''' statement sets a control property directly and none is checked for Nothing. The forward (CW)
    ''' and reverse (CCW) halves are built from the same captions and the same pixel offsets, phase
    ''' by phase, so any wording or spacing change has to be repeated in all fourteen phase blocks
    ''' to keep the two tabs alike.
    ''' </summary>
    Private Sub SetLanguage_Czech()
        'Form1
        Me.Text = "Nastavení Ralsanex Industry Tool pro stroje řady DFT/DFL"

        '-------------------------------------------------------------------------------
        'メニュー
        '-------------------------------------------------------------------------------
        LanguageLToolStripMenuItem.Text = "Jazyk(&L)"           'ファイル
        ' The ampersand makes the next letter the item's keyboard access key, Alt+P here. "Heslo"
        ' has no P, so the key letter is added in parentheses after the word and the shortcut
        ' stays P instead of moving to a letter inside the Czech word.
        PasswordToolStripMenuItem.Text = "Heslo(&P)"             'パスワード
        ' The access key here is A, not the H in the control's name. Changing the letter after the
        ' ampersand changes the key users press to open this menu.
        HelpHToolStripMenuItem.Text = "Verze(&A)"           'ヘルプ
        ' The Czech phrase has no C of its own, so the parenthesised &C keeps Alt+C as the
        ' shortcut.
        ChangeAppToolStripMenuItem.Text = "Změna verze softwaru(&C)"          'アプケーション変更

        ' The language entries are written in their own languages rather than in Czech, so a user
        ' who cannot read Czech can still find their language. These are the only menu texts here
        ' that carry no Czech.
        JToolStripMenuItem.Text = "日本語"         '言語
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

        ' The ON and OFF words used here are the same words stored later in LIST_ITEM_ON and
        ' LIST_ITEM_OFF. Change both places together to keep the wording the same.
        ONOFFToolStripMenuItem.Text = "Zapnuto/Vypnuto"
        PassChangeToolStripMenuItem.Text = "Změna hesla"  'パスワード変更
        ONToolStripMenuItem.Text = "Zapnuto"            '有効
        OFFToolStripMenuItem.Text = "Vypnuto"           '無効

        '-------------------------------------------------------------------------------
        'ツール情報（パネル）
        '-------------------------------------------------------------------------------
        LabelProduct.Text = "Informace o produktu"
        ' Title of the product panel, moved to X=144 on the top edge (Y=0) of its container. The X
        ' is a fixed number chosen for this caption's length, not computed from the text, so a
        ' longer or shorter translation needs a new value here.
        LabelProduct.Location = New System.Drawing.Point(144, 0)
        LabelModel.Text = "Model číslo:"
        LabelID.Text = "ID:"
        LabelTool.Text = "POZNÁMKA1:"
        LabelControl.Text = "POZNÁMKA2:"                            'Note2
        ButtonWritesereal.Text = "Zapište ID"
        ButtonWriteToolNo.Text = "Zapište poznámku"

        '-------------------------------------------------------------------------------
        '共通設定（パネル）
        '-------------------------------------------------------------------------------
        LabelCommon.Text = "Obecné nastavení"
        ' Same method as the product title: a fixed X of 148 fitted to "Obecné nastavení", and Y=0
        ' to keep it on the panel's top edge.
        LabelCommon.Location = New System.Drawing.Point(148, 0)

        ' The five common-setting captions get no position change, so they keep their designer
        ' location whatever the length of the text.
        LabelLighting.Text = "Podsvícení:"
        LabelBuzzer.Text = "Bzučák:"
        LabelBrake.Text = "Brzda (vypínač vypnutý):"
        LabelEnableRotation.Text = "Nastavení Vpřed/Zpět:"
        LabelIndication.Text = "Indikace OK/není OK:"

        'ギア比
        LabelGearGroup.Text = "Převodový poměr"
        ' Gear-ratio group title at a fixed X=40, Y=0. The five ratio captions below keep their
        ' designer positions.
        LabelGearGroup.Location = New System.Drawing.Point(40, 0)
        LabelGearPlanetary.Text = "Převodovka:"
        LabelGearHead.Text = "Hlava:"
        LabelGearRation.Text = "Poměr převodů:"
        LabelGearUser.Text = "Uživatel:"
        LabelGearTotal.Text = "Celkový poměr:"

        'リスタートディレイ
        LabelRestartDelay.Text = "Odložení restartu"
        ' Restart-delay group title at a fixed X=36, Y=0. Only the title moves; the two delay
        ' captions keep their designer positions.
        LabelRestartDelay.Location = New System.Drawing.Point(36, 0)
        ' The unit in square brackets is part of the translated string, not a separate control, so
        ' "[s]" has to survive any rewording. In the NOK caption the Czech negation comes before
        ' "OK".
        LabelRetriggerDelayOK.Text = "OK [s]:"
        LabelRetriggerDelayNOK.Text = "není OK [s]:"

        'ログ
        If RichTextBoxLog.TextLength = 0 Then RichTextBoxLog.Text = "Displej (Log komunikace)"

        'イニシャライズ
        ButtonForwardIniatialize.Text = "Inicializace"      'イニシャライズ
        ' Both initialise buttons, one for each direction, share one Czech caption.
        ButtonReverseIniatialize.Text = "Inicializace"         'イニシャライズ

        '-------------------------------------------------------------------------------
        'タブ
        '-------------------------------------------------------------------------------
        TabPageForward.Text = "Přepínač F/R: Vpřed"         '前進
        ' The two tab captions differ only in their last word, Vpřed or Zpět. These are the same
        ' words later stored in LIST_ITEM_FWD and LIST_ITEM_REV.
        TabPageReverse.Text = "Přepínač F/R: Zpět"        '後進

        '正転
        CW1stPhase.Text = "1. fáze"                 '1段
        ' CW phase captions 1 to 7, each written as a number followed by a period, the Czech
        ' ordinal form, so "2. fáze" reads as the second phase.
        CW2ndPhase.Text = "2. fáze"                   '2段
        CW3rdPhase.Text = "3. fáze"                   '3段
        CW4thPhase.Text = "4. fáze"                   '4段
        CW5thPhase.Text = "5. fáze"                   '5段
        CW6thPhase.Text = "6. fáze"                   '6段
        CW7thPhase.Text = "7. fáze"                   '7段

        '逆転
        CCW1stPhase.Text = "1. fáze"             '1段
        ' The CCW phase captions repeat the CW ones exactly, so the phase headings alone do not
        ' show which direction is being edited.
        CCW2ndPhase.Text = "2. fáze"                '2段
        CCW3rdPhase.Text = "3. fáze"                '3段
        CCW4thPhase.Text = "4. fáze"                '4段
        CCW5thPhase.Text = "5. fáze"                '5段
        CCW6thPhase.Text = "6. fáze"                '6段
        CCW7thPhase.Text = "7. fáze"                '7段

        '-------------------------------------------------------------------------------
        '正転
        '-------------------------------------------------------------------------------
        'パラメータ
        LabelFwParameter1st.Text = "Parametry fáze"
        ' Start of the first forward phase block. Its four section titles use fixed X offsets of
        ' 260 (parameters), 70 (pass criteria), 86 (next phase) and 76 (fail criteria), all at
        ' Y=0. All seven CW blocks and all seven CCW blocks repeat exactly these four numbers, so
        ' moving one title means editing fourteen lines.
        LabelFwParameter1st.Location = New System.Drawing.Point(260, 0)
        LabelCW1stDirection.Text = "Směr :"
        ' The three spaces inside "[min   ]" leave room for LabelCW1stRadical, which is laid over
        ' the end of this caption later at a position taken from this label's width. Without the
        ' spaces the two labels would overlap the text.
        LabelCW1stSpeed.Text = "Rychlost [min   ]:"
        LabelCW1stIndicate.Text = "Indikace prodlevy:"
        LabelCW1stSlowstart.Text = "Pomalý start [s]:"
        ' Torque-ignore time, in seconds. As with the other captions in this block, the unit is
        ' part of the string.
        LabelCW1stMaskTime.Text = "Opomíjení momentu [s]:"

        '段からの判定条件
        LabelFwOKCondition1st.Text = "Kritéria schválení fáze"
        LabelFwOKCondition1st.Location = New System.Drawing.Point(70, 0)
        ' Both condition captions, pass and fail, use the same word "Podmínka:". Their section
        ' titles above and below are what set them apart.
        LabelCW1stCondition.Text = "Podmínka:"
        LabelFwNextPhase1st.Text = "Přejít na další fázi"
        LabelFwNextPhase1st.Location = New System.Drawing.Point(86, 0)
        LabelCW1stLastPhase.Text = "Konečná féze:"
        LabelCW1stPhaseBrake.Text = "Fáze brzdy:"
        LabelCW1stJudgement.Text = "Vyhodnocení OK:"
        LabelCW1stWaitCondition.Text = "Podmínka prodlevy:"

        '段からの判定条件
        LabelFwNOKCondition1st.Text = "Kritéria selhání fáze"
        LabelFwNOKCondition1st.Location = New System.Drawing.Point(76, 0)
        LabelCW1stNOKCondition.Text = "Podmínka:"
        ' Each fail-condition limit comes as an over and under pair: ">" starts the over checkbox
        ' and "<" starts the under checkbox for angle, time and current. The current pair is
        ' captioned as torque in percent. LIST_ITEM_OVER_CURRENT and LIST_ITEM_UNDER_CURRENT reuse
        ' the same prefixes without the unit.
        CheckBoxCW1stClutch.Text = "Spojka"                                                 'クラッチ
        CheckBoxCW1stOverAngle.Text = "> Úhel [°]:"                                      '角度以上
        CheckBoxCW1stUnderAngle.Text = "< Úhel [°]:"                                     '角度以下
        CheckBoxCW1stOverTime.Text = "> Čas [s]:"                                     '時間以上
        CheckBoxCW1stUnderTime.Text = "< Čas [s]:"                                      '時間以下
        CheckBoxCW1stOverCurrent.Text = "> Moment [%]:"                                   '電流以上
        CheckBoxCW1stUnderCurrent.Text = "< Moment [%]:"                                  '電流以下

        'パラメータ
        LabelFwParameter2nd.Text = "Parametry fáze"
        ' Second forward phase: same captions and the same 260/70/86/76 title offsets as the
        ' first; only the control names change.
        LabelFwParameter2nd.Location = New System.Drawing.Point(260, 0)
        LabelCW2ndDirection.Text = "Směr :"
        ' Same spaced speed caption as phase one. LabelCW2ndRadical is placed from this label's
        ' width further down.
        LabelCW2ndSpeed.Text = "Rychlost [min   ]:"
        LabelCW2ndIndicate.Text = "Indikace prodlevy:"
        LabelCW2ndSlowstart.Text = "Pomalý start [s]:"
        LabelCW2ndMaskTime.Text = "Opomíjení momentu [s]:"

        '段からの判定条件
        LabelFwOKCondition2nd.Text = "Kritéria schválení fáze"
        LabelFwOKCondition2nd.Location = New System.Drawing.Point(70, 0)
        LabelCW2ndCondition.Text = "Podmínka:"
        LabelFwNextPhase2nd.Text = "Přejít na další fázi"
        LabelFwNextPhase2nd.Location = New System.Drawing.Point(86, 0)
        LabelCW2ndLastPhase.Text = "Konečná féze:"
        LabelCW2ndPhaseBrake.Text = "Fáze brzdy:"
        LabelCW2ndJudgement.Text = "Vyhodnocení OK:"
        LabelCW2ndWaitCondition.Text = "Podmínka prodlevy:"

        '段からの判定条件
        LabelFwNOKCondition2nd.Text = "Kritéria selhání fáze"
        LabelFwNOKCondition2nd.Location = New System.Drawing.Point(76, 0)
        LabelCW2ndNOKCondition.Text = "Podmínka:"
        CheckBoxCW2ndClutch.Text = "Spojka"                                                 'クラッチ
        CheckBoxCW2ndOverAngle.Text = "> Úhel [°]:"                                      '角度以上
        CheckBoxCW2ndUnderAngle.Text = "< Úhel [°]:"                                     '角度以下
        CheckBoxCW2ndOverTime.Text = "> Čas [s]:"                                     '時間以上
        CheckBoxCW2ndUnderTime.Text = "< Čas [s]:"                                      '時間以下
        CheckBoxCW2ndOverCurrent.Text = "> Moment [%]:"                                   '電流以上
        CheckBoxCW2ndUnderCurrent.Text = "< Moment [%]:"                                  '電流以下

        'パラメータ
        LabelFwParameter3rd.Text = "Parametry fáze"
        ' Third forward phase, the same as the first in text and offsets.
        LabelFwParameter3rd.Location = New System.Drawing.Point(260, 0)
        LabelCW3rdDirection.Text = "Směr :"
        LabelCW3rdSpeed.Text = "Rychlost [min   ]:"
        LabelCW3rdIndicate.Text = "Indikace prodlevy:"
        LabelCW3rdSlowstart.Text = "Pomalý start [s]:"
        LabelCW3rdMaskTime.Text = "Opomíjení momentu [s]:"

        '段からの判定条件
        LabelFwOKCondition3rd.Text = "Kritéria schválení fáze"
        LabelFwOKCondition3rd.Location = New System.Drawing.Point(70, 0)
        LabelCW3rdCondition.Text = "Podmínka:"
        LabelFwNextPhase3rd.Text = "Přejít na další fázi"
        LabelFwNextPhase3rd.Location = New System.Drawing.Point(86, 0)
        LabelCW3rdLastPhase.Text = "Konečná féze:"
        LabelCW3rdPhaseBrake.Text = "Fáze brzdy:"
        LabelCW3rdJudgement.Text = "Vyhodnocení OK:"
        LabelCW3rdWaitCondition.Text = "Podmínka prodlevy:"

        '段からの判定条件
        LabelFwNOKCondition3rd.Text = "Kritéria selhání fáze"
        LabelFwNOKCondition3rd.Location = New System.Drawing.Point(76, 0)
        LabelCW3rdNOKCondition.Text = "Podmínka:"
        CheckBoxCW3rdClutch.Text = "Spojka"                                                 'クラッチ
        CheckBoxCW3rdOverAngle.Text = "> Úhel [°]:"                                      '角度以上
        CheckBoxCW3rdUnderAngle.Text = "< Úhel [°]:"                                     '角度以下
        CheckBoxCW3rdOverTime.Text = "> Čas [s]:"                                     '時間以上
        CheckBoxCW3rdUnderTime.Text = "< Čas [s]:"                                      '時間以下
        CheckBoxCW3rdOverCurrent.Text = "> Moment [%]:"                                   '電流以上
        CheckBoxCW3rdUnderCurrent.Text = "< Moment [%]:"                                  '電流以下

        'パラメータ
        LabelFwParameter4th.Text = "Parametry fáze"
        ' Fourth forward phase: the 260, 70, 86 and 76 title offsets again, all at Y=0.
        LabelFwParameter4th.Location = New System.Drawing.Point(260, 0)
        LabelCW4thDirection.Text = "Směr :"
        LabelCW4thSpeed.Text = "Rychlost [min   ]:"
        LabelCW4thIndicate.Text = "Indikace prodlevy:"
        LabelCW4thSlowstart.Text = "Pomalý start [s]:"
        LabelCW4thMaskTime.Text = "Opomíjení momentu [s]:"

        '段からの判定条件
        LabelFwOKCondition4th.Text = "Kritéria schválení fáze"
        LabelFwOKCondition4th.Location = New System.Drawing.Point(70, 0)
        LabelCW4thCondition.Text = "Podmínka:"
        LabelFwNextPhase4th.Text = "Přejít na další fázi"
        LabelFwNextPhase4th.Location = New System.Drawing.Point(86, 0)
        LabelCW4thLastPhase.Text = "Konečná féze:"
        LabelCW4thPhaseBrake.Text = "Fáze brzdy:"
        LabelCW4thJudgement.Text = "Vyhodnocení OK:"
        LabelCW4thWaitCondition.Text = "Podmínka prodlevy:"

        '段からの判定条件
        LabelFwNOKCondition4th.Text = "Kritéria selhání fáze"
        LabelFwNOKCondition4th.Location = New System.Drawing.Point(76, 0)
        LabelCW4thNOKCondition.Text = "Podmínka:"
        CheckBoxCW4thClutch.Text = "Spojka"                                                 'クラッチ
        CheckBoxCW4thOverAngle.Text = "> Úhel [°]:"                                      '角度以上
        CheckBoxCW4thUnderAngle.Text = "< Úhel [°]:"                                     '角度以下
        CheckBoxCW4thOverTime.Text = "> Čas [s]:"                                     '時間以上
        CheckBoxCW4thUnderTime.Text = "< Čas [s]:"                                      '時間以下
        CheckBoxCW4thOverCurrent.Text = "> Moment [%]:"                                   '電流以上
        CheckBoxCW4thUnderCurrent.Text = "< Moment [%]:"                                  '電流以下

        'パラメータ
        LabelFwParameter5th.Text = "Parametry fáze"
        ' Fifth forward phase, the same as the first in text and offsets.
        LabelFwParameter5th.Location = New System.Drawing.Point(260, 0)
        LabelCW5thDirection.Text = "Směr :"
        LabelCW5thSpeed.Text = "Rychlost [min   ]:"
        LabelCW5thIndicate.Text = "Indikace prodlevy:"
        LabelCW5thSlowstart.Text = "Pomalý start [s]:"
        LabelCW5thMaskTime.Text = "Opomíjení momentu [s]:"

        '段からの判定条件
        LabelFwOKCondition5th.Text = "Kritéria schválení fáze"
        LabelFwOKCondition5th.Location = New System.Drawing.Point(70, 0)
        LabelCW5thCondition.Text = "Podmínka:"
        LabelFwNextPhase5th.Text = "Přejít na další fázi"
        LabelFwNextPhase5th.Location = New System.Drawing.Point(86, 0)
        LabelCW5thLastPhase.Text = "Konečná féze:"
        LabelCW5thPhaseBrake.Text = "Fáze brzdy:"
        LabelCW5thJudgement.Text = "Vyhodnocení OK:"
        LabelCW5thWaitCondition.Text = "Podmínka prodlevy:"

        '段からの判定条件
        LabelFwNOKCondition5th.Text = "Kritéria selhání fáze"
        LabelFwNOKCondition5th.Location = New System.Drawing.Point(76, 0)
        LabelCW5thNOKCondition.Text = "Podmínka:"
        CheckBoxCW5thClutch.Text = "Spojka"                                                 'クラッチ
        CheckBoxCW5thOverAngle.Text = "> Úhel [°]:"                                      '角度以上
        CheckBoxCW5thUnderAngle.Text = "< Úhel [°]:"                                     '角度以下
        CheckBoxCW5thOverTime.Text = "> Čas [s]:"                                     '時間以上
        CheckBoxCW5thUnderTime.Text = "< Čas [s]:"                                      '時間以下
        CheckBoxCW5thOverCurrent.Text = "> Moment [%]:"                                   '電流以上
        CheckBoxCW5thUnderCurrent.Text = "< Moment [%]:"                                  '電流以下

        'パラメータ
        LabelFwParameter6th.Text = "Parametry fáze"
        ' Sixth forward phase, the same as the first in text and offsets.
        LabelFwParameter6th.Location = New System.Drawing.Point(260, 0)
        LabelCW6thDirection.Text = "Směr :"
        LabelCW6thSpeed.Text = "Rychlost [min   ]:"
        LabelCW6thIndicate.Text = "Indikace prodlevy:"
        LabelCW6thSlowstart.Text = "Pomalý start [s]:"
        LabelCW6thMaskTime.Text = "Opomíjení momentu [s]:"

        '段からの判定条件
        LabelFwOKCondition6th.Text = "Kritéria schválení fáze"
        LabelFwOKCondition6th.Location = New System.Drawing.Point(70, 0)
        LabelCW6thCondition.Text = "Podmínka:"
        LabelFwNextPhase6th.Text = "Přejít na další fázi"
        LabelFwNextPhase6th.Location = New System.Drawing.Point(86, 0)
        LabelCW6thLastPhase.Text = "Konečná féze:"
        LabelCW6thPhaseBrake.Text = "Fáze brzdy:"
        LabelCW6thJudgement.Text = "Vyhodnocení OK:"
        LabelCW6thWaitCondition.Text = "Podmínka prodlevy:"

        '段からの判定条件
        LabelFwNOKCondition6th.Text = "Kritéria selhání fáze"
        LabelFwNOKCondition6th.Location = New System.Drawing.Point(76, 0)
        LabelCW6thNOKCondition.Text = "Podmínka:"
        CheckBoxCW6thClutch.Text = "Spojka"                                                 'クラッチ
        CheckBoxCW6thOverAngle.Text = "> Úhel [°]:"                                      '角度以上
        CheckBoxCW6thUnderAngle.Text = "< Úhel [°]:"                                     '角度以下
        CheckBoxCW6thOverTime.Text = "> Čas [s]:"                                     '時間以上
        CheckBoxCW6thUnderTime.Text = "< Čas [s]:"                                      '時間以下
        CheckBoxCW6thOverCurrent.Text = "> Moment [%]:"                                   '電流以上
        CheckBoxCW6thUnderCurrent.Text = "< Moment [%]:"                                  '電流以下

        'パラメータ
        LabelFwParameter7th.Text = "Parametry fáze"
        ' Seventh and last forward phase. After this block every CW caption is set, and the CW
        ' Radical labels can be placed from the final speed-label widths.
        LabelFwParameter7th.Location = New System.Drawing.Point(260, 0)
        LabelCW7thDirection.Text = "Směr :"
        LabelCW7thSpeed.Text = "Rychlost [min   ]:"
        LabelCW7thIndicate.Text = "Indikace prodlevy:"
        LabelCW7thSlowstart.Text = "Pomalý start [s]:"
        LabelCW7thMaskTime.Text = "Opomíjení momentu [s]:"

        '段からの判定条件
        LabelFwOKCondition7th.Text = "Kritéria schválení fáze"
        LabelFwOKCondition7th.Location = New System.Drawing.Point(70, 0)
        LabelCW7thCondition.Text = "Podmínka:"
        LabelFwNextPhase7th.Text = "Přejít na další fázi"
        LabelFwNextPhase7th.Location = New System.Drawing.Point(86, 0)
        LabelCW7thLastPhase.Text = "Konečná féze:"
        LabelCW7thPhaseBrake.Text = "Fáze brzdy:"
        LabelCW7thJudgement.Text = "Vyhodnocení OK:"
        LabelCW7thWaitCondition.Text = "Podmínka prodlevy:"

        '段からの判定条件
        LabelFwNOKCondition7th.Text = "Kritéria selhání fáze"
        LabelFwNOKCondition7th.Location = New System.Drawing.Point(76, 0)
        LabelCW7thNOKCondition.Text = "Podmínka:"
        CheckBoxCW7thClutch.Text = "Spojka"                                                 'クラッチ
        CheckBoxCW7thOverAngle.Text = "> Úhel [°]:"                                      '角度以上
        CheckBoxCW7thUnderAngle.Text = "< Úhel [°]:"                                     '角度以下
        CheckBoxCW7thOverTime.Text = "> Čas [s]:"                                     '時間以上
        CheckBoxCW7thUnderTime.Text = "< Čas [s]:"                                      '時間以下
        CheckBoxCW7thOverCurrent.Text = "> Moment [%]:"                                   '電流以上
        CheckBoxCW7thUnderCurrent.Text = "< Moment [%]:"                                  '電流以下

        '--------------------------------------------------------------------------------
        '逆転
        '--------------------------------------------------------------------------------
        'パラメータ
        LabelReParameter1st.Text = "Parametry fáze"
        ' The reverse side begins here. The CCW blocks reuse the forward captions word for word,
        ' and their Re-prefixed titles use the same offsets of 260, 70, 86 and 76.
        LabelReParameter1st.Location = New System.Drawing.Point(260, 0)
        LabelCCW1stDirection.Text = "Směr :"
        ' This spaced caption is the anchor for LabelCCW1stRadical, just as on the forward side.
        LabelCCW1stSpeed.Text = "Rychlost [min   ]:"
        LabelCCW1stIndicate.Text = "Indikace prodlevy:"
        LabelCCW1stSlowstart.Text = "Pomalý start [s]:"
        LabelCCW1stMaskTime.Text = "Opomíjení momentu [s]:"

        '段からの判定条件
        LabelReOKCondition1st.Text = "Kritéria schválení fáze"
        LabelReOKCondition1st.Location = New System.Drawing.Point(70, 0)
        LabelCCW1stCondition.Text = "Podmínka:"
        LabelReNextPhase1st.Text = "Přejít na další fázi"
        LabelReNextPhase1st.Location = New System.Drawing.Point(86, 0)
        LabelCCW1stLastPhase.Text = "Konečná féze:"
        LabelCCW1stPhaseBrake.Text = "Fáze brzdy:"
        LabelCCW1stJudgement.Text = "Vyhodnocení OK:"
        LabelCCW1stWaitCondition.Text = "Podmínka prodlevy:"

        '段からの判定条件
        LabelReNOKCondition1st.Text = "Kritéria selhání fáze"
        LabelReNOKCondition1st.Location = New System.Drawing.Point(76, 0)
        LabelCCW1stNOKCondition.Text = "Podmínka:"
        ' Reverse fail-condition checkboxes use the same ">" and "<" prefixes and units as the
        ' forward ones.
        CheckBoxCCW1stClutch.Text = "Spojka"                                                 'クラッチ
        CheckBoxCCW1stOverAngle.Text = "> Úhel [°]:"                                      '角度以上
        CheckBoxCCW1stUnderAngle.Text = "< Úhel [°]:"                                     '角度以下
        CheckBoxCCW1stOverTime.Text = "> Čas [s]:"                                     '時間以上
        CheckBoxCCW1stUnderTime.Text = "< Čas [s]:"                                      '時間以下
        CheckBoxCCW1stOverCurrent.Text = "> Moment [%]:"                                   '電流以上
        CheckBoxCCW1stUnderCurrent.Text = "< Moment [%]:"                                  '電流以下

        'パラメータ
        LabelReParameter2nd.Text = "Parametry fáze"
        ' Second reverse phase, matching the second forward phase.
        LabelReParameter2nd.Location = New System.Drawing.Point(260, 0)
        LabelCCW2ndDirection.Text = "Směr :"
        LabelCCW2ndSpeed.Text = "Rychlost [min   ]:"
        LabelCCW2ndIndicate.Text = "Indikace prodlevy:"
        LabelCCW2ndSlowstart.Text = "Pomalý start [s]:"
        LabelCCW2ndMaskTime.Text = "Opomíjení momentu [s]:"

        '段からの判定条件
        LabelReOKCondition2nd.Text = "Kritéria schválení fáze"
        LabelReOKCondition2nd.Location = New System.Drawing.Point(70, 0)
        LabelCCW2ndCondition.Text = "Podmínka:"
        LabelReNextPhase2nd.Text = "Přejít na další fázi"
        LabelReNextPhase2nd.Location = New System.Drawing.Point(86, 0)
        LabelCCW2ndLastPhase.Text = "Konečná féze:"
        LabelCCW2ndPhaseBrake.Text = "Fáze brzdy:"
        LabelCCW2ndJudgement.Text = "Vyhodnocení OK:"
        LabelCCW2ndWaitCondition.Text = "Podmínka prodlevy:"

        '段からの判定条件
        LabelReNOKCondition2nd.Text = "Kritéria selhání fáze"
        LabelReNOKCondition2nd.Location = New System.Drawing.Point(76, 0)
        LabelCCW2ndNOKCondition.Text = "Podmínka:"
        CheckBoxCCW2ndClutch.Text = "Spojka"                                                 'クラッチ
        CheckBoxCCW2ndOverAngle.Text = "> Úhel [°]:"                                      '角度以上
        CheckBoxCCW2ndUnderAngle.Text = "< Úhel [°]:"                                     '角度以下
        CheckBoxCCW2ndOverTime.Text = "> Čas [s]:"                                     '時間以上
        CheckBoxCCW2ndUnderTime.Text = "< Čas [s]:"                                      '時間以下
        CheckBoxCCW2ndOverCurrent.Text = "> Moment [%]:"                                   '電流以上
        CheckBoxCCW2ndUnderCurrent.Text = "< Moment [%]:"                                  '電流以下

        'パラメータ
        LabelReParameter3rd.Text = "Parametry fáze"
        ' Third reverse phase, matching the third forward phase.
        LabelReParameter3rd.Location = New System.Drawing.Point(260, 0)
        LabelCCW3rdDirection.Text = "Směr :"
        LabelCCW3rdSpeed.Text = "Rychlost [min   ]:"
        LabelCCW3rdIndicate.Text = "Indikace prodlevy:"
        LabelCCW3rdSlowstart.Text = "Pomalý start [s]:"
        LabelCCW3rdMaskTime.Text = "Opomíjení momentu [s]:"

        '段からの判定条件
        LabelReOKCondition3rd.Text = "Kritéria schválení fáze"
        LabelReOKCondition3rd.Location = New System.Drawing.Point(70, 0)
        LabelCCW3rdCondition.Text = "Podmínka:"
        LabelReNextPhase3rd.Text = "Přejít na další fázi"
        LabelReNextPhase3rd.Location = New System.Drawing.Point(86, 0)
        LabelCCW3rdLastPhase.Text = "Konečná féze:"
        LabelCCW3rdPhaseBrake.Text = "Fáze brzdy:"
        LabelCCW3rdJudgement.Text = "Vyhodnocení OK:"
        LabelCCW3rdWaitCondition.Text = "Podmínka prodlevy:"

        '段からの判定条件
        LabelReNOKCondition3rd.Text = "Kritéria selhání fáze"
        LabelReNOKCondition3rd.Location = New System.Drawing.Point(76, 0)
        LabelCCW3rdNOKCondition.Text = "Podmínka:"
        CheckBoxCCW3rdClutch.Text = "Spojka"                                                 'クラッチ
        CheckBoxCCW3rdOverAngle.Text = "> Úhel [°]:"                                      '角度以上
        CheckBoxCCW3rdUnderAngle.Text = "< Úhel [°]:"                                     '角度以下
        CheckBoxCCW3rdOverTime.Text = "> Čas [s]:"                                     '時間以上
        CheckBoxCCW3rdUnderTime.Text = "< Čas [s]:"                                      '時間以下
        CheckBoxCCW3rdOverCurrent.Text = "> Moment [%]:"                                   '電流以上
        CheckBoxCCW3rdUnderCurrent.Text = "< Moment [%]:"                                  '電流以下

        'パラメータ
        LabelReParameter4th.Text = "Parametry fáze"
        ' Fourth reverse phase, matching the fourth forward phase.
        LabelReParameter4th.Location = New System.Drawing.Point(260, 0)
        LabelCCW4thDirection.Text = "Směr :"
        LabelCCW4thSpeed.Text = "Rychlost [min   ]:"
        LabelCCW4thIndicate.Text = "Indikace prodlevy:"
        LabelCCW4thSlowstart.Text = "Pomalý start [s]:"
        LabelCCW4thMaskTime.Text = "Opomíjení momentu [s]:"

        '段からの判定条件
        LabelReOKCondition4th.Text = "Kritéria schválení fáze"
        LabelReOKCondition4th.Location = New System.Drawing.Point(70, 0)
        LabelCCW4thCondition.Text = "Podmínka:"
        LabelReNextPhase4th.Text = "Přejít na další fázi"
        LabelReNextPhase4th.Location = New System.Drawing.Point(86, 0)
        LabelCCW4thLastPhase.Text = "Konečná féze:"
        LabelCCW4thPhaseBrake.Text = "Fáze brzdy:"
        LabelCCW4thJudgement.Text = "Vyhodnocení OK:"
        LabelCCW4thWaitCondition.Text = "Podmínka prodlevy:"
        '段からの判定条件

        LabelReNOKCondition4th.Text = "Kritéria selhání fáze"
        LabelReNOKCondition4th.Location = New System.Drawing.Point(76, 0)
        LabelCCW4thNOKCondition.Text = "Podmínka:"
        CheckBoxCCW4thClutch.Text = "Spojka"                                                 'クラッチ
        CheckBoxCCW4thOverAngle.Text = "> Úhel [°]:"                                      '角度以上
        CheckBoxCCW4thUnderAngle.Text = "< Úhel [°]:"                                     '角度以下
        CheckBoxCCW4thOverTime.Text = "> Čas [s]:"                                     '時間以上
        CheckBoxCCW4thUnderTime.Text = "< Čas [s]:"                                      '時間以下
        CheckBoxCCW4thOverCurrent.Text = "> Moment [%]:"                                   '電流以上
        CheckBoxCCW4thUnderCurrent.Text = "< Moment [%]:"                                  '電流以下

        'パラメータ
        LabelReParameter5th.Text = "Parametry fáze"
        ' Fifth reverse phase, matching the fifth forward phase.
        LabelReParameter5th.Location = New System.Drawing.Point(260, 0)
        LabelCCW5thDirection.Text = "Směr :"
        LabelCCW5thSpeed.Text = "Rychlost [min   ]:"
        LabelCCW5thIndicate.Text = "Indikace prodlevy:"
        LabelCCW5thSlowstart.Text = "Pomalý start [s]:"
        LabelCCW5thMaskTime.Text = "Opomíjení momentu [s]:"

        '段からの判定条件
        LabelReOKCondition5th.Text = "Kritéria schválení fáze"
        LabelReOKCondition5th.Location = New System.Drawing.Point(70, 0)
        LabelCCW5thCondition.Text = "Podmínka:"
        LabelReNextPhase5th.Text = "Přejít na další fázi"
        LabelReNextPhase5th.Location = New System.Drawing.Point(86, 0)
        LabelCCW5thLastPhase.Text = "Konečná féze:"
        LabelCCW5thPhaseBrake.Text = "Fáze brzdy:"
        LabelCCW5thJudgement.Text = "Vyhodnocení OK:"
        LabelCCW5thWaitCondition.Text = "Podmínka prodlevy:"

        '段からの判定条件
        LabelReNOKCondition5th.Text = "Kritéria selhání fáze"
        LabelReNOKCondition5th.Location = New System.Drawing.Point(76, 0)
        LabelCCW5thNOKCondition.Text = "Podmínka:"
        CheckBoxCCW5thClutch.Text = "Spojka"                                                 'クラッチ
        CheckBoxCCW5thOverAngle.Text = "> Úhel [°]:"                                      '角度以上
        CheckBoxCCW5thUnderAngle.Text = "< Úhel [°]:"                                     '角度以下
        CheckBoxCCW5thOverTime.Text = "> Čas [s]:"                                     '時間以上
        CheckBoxCCW5thUnderTime.Text = "< Čas [s]:"                                      '時間以下
        CheckBoxCCW5thOverCurrent.Text = "> Moment [%]:"                                   '電流以上
        CheckBoxCCW5thUnderCurrent.Text = "< Moment [%]:"                                  '電流以下

        'パラメータ
        LabelReParameter6th.Text = "Parametry fáze"
        ' Sixth reverse phase, matching the sixth forward phase.
        LabelReParameter6th.Location = New System.Drawing.Point(260, 0)
        LabelCCW6thDirection.Text = "Směr :"
        LabelCCW6thSpeed.Text = "Rychlost [min   ]:"
        LabelCCW6thIndicate.Text = "Indikace prodlevy:"
        LabelCCW6thSlowstart.Text = "Pomalý start [s]:"
        LabelCCW6thMaskTime.Text = "Opomíjení momentu [s]:"

        '段からの判定条件

        LabelReOKCondition6th.Text = "Kritéria schválení fáze"
        LabelReOKCondition6th.Location = New System.Drawing.Point(70, 0)
        LabelCCW6thCondition.Text = "Podmínka:"
        LabelReNextPhase6th.Text = "Přejít na další fázi"
        LabelReNextPhase6th.Location = New System.Drawing.Point(86, 0)
        LabelCCW6thLastPhase.Text = "Konečná féze:"
        LabelCCW6thPhaseBrake.Text = "Fáze brzdy:"
        LabelCCW6thJudgement.Text = "Vyhodnocení OK:"
        LabelCCW6thWaitCondition.Text = "Podmínka prodlevy:"
        '段からの判定条件

        LabelReNOKCondition6th.Text = "Kritéria selhání fáze"
        LabelReNOKCondition6th.Location = New System.Drawing.Point(76, 0)
        LabelCCW6thNOKCondition.Text = "Podmínka:"
        CheckBoxCCW6thClutch.Text = "Spojka"                                                 'クラッチ
        CheckBoxCCW6thOverAngle.Text = "> Úhel [°]:"                                      '角度以上
        CheckBoxCCW6thUnderAngle.Text = "< Úhel [°]:"                                     '角度以下
        CheckBoxCCW6thOverTime.Text = "> Čas [s]:"                                     '時間以上
        CheckBoxCCW6thUnderTime.Text = "< Čas [s]:"                                      '時間以下
        CheckBoxCCW6thOverCurrent.Text = "> Moment [%]:"                                   '電流以上
        CheckBoxCCW6thUnderCurrent.Text = "< Moment [%]:"                                  '電流以下

        'パラメータ
        LabelReParameter7th.Text = "Parametry fáze"
        ' Seventh and last reverse phase. Its speed caption anchors LabelCCW7thRadical below.
        LabelReParameter7th.Location = New System.Drawing.Point(260, 0)
        LabelCCW7thDirection.Text = "Směr :"
        LabelCCW7thSpeed.Text = "Rychlost [min   ]:"
        LabelCCW7thIndicate.Text = "Indikace prodlevy:"
        LabelCCW7thSlowstart.Text = "Pomalý start [s]:"
        LabelCCW7thMaskTime.Text = "Opomíjení momentu [s]:"

        '段からの判定条件

        LabelReOKCondition7th.Text = "Kritéria schválení fáze"
        LabelReOKCondition7th.Location = New System.Drawing.Point(70, 0)
        LabelCCW7thCondition.Text = "Podmínka:"
        LabelReNextPhase7th.Text = "Přejít na další fázi"
        LabelReNextPhase7th.Location = New System.Drawing.Point(86, 0)
        LabelCCW7thLastPhase.Text = "Konečná féze:"
        LabelCCW7thPhaseBrake.Text = "Fáze brzdy:"
        LabelCCW7thJudgement.Text = "Vyhodnocení OK:"
        LabelCCW7thWaitCondition.Text = "Podmínka prodlevy:"
        '段からの判定条件

        LabelReNOKCondition7th.Text = "Kritéria selhání fáze"
        LabelReNOKCondition7th.Location = New System.Drawing.Point(76, 0)
        LabelCCW7thNOKCondition.Text = "Podmínka:"
        CheckBoxCCW7thClutch.Text = "Spojka"                                                 'クラッチ
        CheckBoxCCW7thOverAngle.Text = "> Úhel [°]:"                                      '角度以上
        CheckBoxCCW7thUnderAngle.Text = "< Úhel [°]:"                                     '角度以下
        CheckBoxCCW7thOverTime.Text = "> Čas [s]:"                                     '時間以上
        CheckBoxCCW7thUnderTime.Text = "< Čas [s]:"                                      '時間以下
        CheckBoxCCW7thOverCurrent.Text = "> Moment [%]:"                                   '電流以上
        CheckBoxCCW7thUnderCurrent.Text = "< Moment [%]:"                                  '電流以下

        '-------------------------------------------------------------------------------
        'ラベルの位置設定
        '-------------------------------------------------------------------------------
        LabelCW1stRadical.Location = New System.Drawing.Point(LabelCW1stSpeed.Location.X + LabelCW1stSpeed.Size.Width - 26, LabelCW1stSpeed.Location.Y - 2)
        ' Each Radical label is placed relative to the speed label of its phase: X = speed X +
        ' speed width − 26, and Y = speed Y − 2. This puts it inside the blank of "[min   ]",
        ' slightly raised. For example, a speed label at (20, 60) with width 130 gives (124, 58).
        ' The width is read after the captions above were assigned, so these lines must stay after
        ' them; if the speed labels size to their text, a longer caption moves the Radical label
        ' right with it.
        LabelCW2ndRadical.Location = New System.Drawing.Point(LabelCW2ndSpeed.Location.X + LabelCW2ndSpeed.Size.Width - 26, LabelCW2ndSpeed.Location.Y - 2)
        LabelCW3rdRadical.Location = New System.Drawing.Point(LabelCW3rdSpeed.Location.X + LabelCW3rdSpeed.Size.Width - 26, LabelCW3rdSpeed.Location.Y - 2)
        LabelCW4thRadical.Location = New System.Drawing.Point(LabelCW4thSpeed.Location.X + LabelCW4thSpeed.Size.Width - 26, LabelCW4thSpeed.Location.Y - 2)
        LabelCW5thRadical.Location = New System.Drawing.Point(LabelCW5thSpeed.Location.X + LabelCW5thSpeed.Size.Width - 26, LabelCW5thSpeed.Location.Y - 2)
        LabelCW6thRadical.Location = New System.Drawing.Point(LabelCW6thSpeed.Location.X + LabelCW6thSpeed.Size.Width - 26, LabelCW6thSpeed.Location.Y - 2)
        LabelCW7thRadical.Location = New System.Drawing.Point(LabelCW7thSpeed.Location.X + LabelCW7thSpeed.Size.Width - 26, LabelCW7thSpeed.Location.Y - 2)

        ' Same formula on the reverse side, with each Radical label tied to the CCW speed label of
        ' the same phase. The 26 and 2 offsets match the forward ones, so the units line up the
        ' same way on both tabs.
        LabelCCW1stRadical.Location = New System.Drawing.Point(LabelCCW1stSpeed.Location.X + LabelCCW1stSpeed.Size.Width - 26, LabelCCW1stSpeed.Location.Y - 2)
        LabelCCW2ndRadical.Location = New System.Drawing.Point(LabelCCW2ndSpeed.Location.X + LabelCCW2ndSpeed.Size.Width - 26, LabelCCW2ndSpeed.Location.Y - 2)
        LabelCCW3rdRadical.Location = New System.Drawing.Point(LabelCCW3rdSpeed.Location.X + LabelCCW3rdSpeed.Size.Width - 26, LabelCCW3rdSpeed.Location.Y - 2)
        LabelCCW4thRadical.Location = New System.Drawing.Point(LabelCCW4thSpeed.Location.X + LabelCCW4thSpeed.Size.Width - 26, LabelCCW4thSpeed.Location.Y - 2)
        LabelCCW5thRadical.Location = New System.Drawing.Point(LabelCCW5thSpeed.Location.X + LabelCCW5thSpeed.Size.Width - 26, LabelCCW5thSpeed.Location.Y - 2)
        LabelCCW6thRadical.Location = New System.Drawing.Point(LabelCCW6thSpeed.Location.X + LabelCCW6thSpeed.Size.Width - 26, LabelCCW6thSpeed.Location.Y - 2)
        LabelCCW7thRadical.Location = New System.Drawing.Point(LabelCCW7thSpeed.Location.X + LabelCCW7thSpeed.Size.Width - 26, LabelCCW7thSpeed.Location.Y - 2)

        '-------------------------------------------------------------------------------
        '読込・保存・読出し・書込・設定・イニシャライズ・メンテ情報読出し
        '-------------------------------------------------------------------------------
        ButtonViewdata.Font = languageButtonFont
        ' All seven action buttons get the single shared languageButtonFont instance, not a new
        ' Font on each call. The buttons therefore keep the same font however often the routine
        ' runs.
        ButtonSavesettings.Font = languageButtonFont
        ButtonRestrieve.Font = languageButtonFont
        ButtonWritesettings.Font = languageButtonFont
        ButtonSettingGraph.Font = languageButtonFont
        ButtonIniatialize.Font = languageButtonFont
        ButtonMaintenance.Font = languageButtonFont

        ' This button and ButtonMaintenance below both get "Číst". The group-box titles set
        ' further down name what each one reads.
        ButtonViewdata.Text = "Načíst"                                         '読込
        ButtonSavesettings.Text = "Uložit"                                      '保存
        ButtonRestrieve.Text = "Číst"                                        '読出し
        ButtonWritesettings.Text = "Zapsat"                                     '書込
        ButtonSettingGraph.Text = "Náhled"                                      '設定値
        ' The initialise button is captioned "Reset". The group-box title LabelFactory below holds
        ' the full Czech wording.
        ButtonIniatialize.Text = "Reset"                                     'イニシャライズ
        ButtonMaintenance.Text = "Číst"                                    'メンテナンス読出し

        'アクセス権
        LabelAccessPC.Text = "Přístup do počítače"                                            'PCアクセス
        ' Unlike the other four box titles below, this one uses a fixed point (11, 0) and is not
        ' computed from a group box.
        LabelAccessPC.Location = New System.Drawing.Point(11, 0)
        ' The label is hidden while its text and position change, then shown again, so it ends up
        ' visible even if it was hidden before the call. Its position comes from
        ' GroupBoxAccessToTool: 21 px right of the box's left edge and 1 px above its top, which
        ' puts the title on the box border. With the box at (400, 120) the label goes to (421,
        ' 119). Both Location values are relative to the parent, so the label and the box must
        ' have the same parent for this to line up.
        LabelAccessTool.Hide()
        LabelAccessTool.Text = "Přístup ke stroji"
        LabelAccessTool.Location = New System.Drawing.Point(GroupBoxAccessToTool.Location.X + 21, GroupBoxAccessToTool.Location.Y - 1)
        LabelAccessTool.Show()

        '設定値
        LabelSettingGraph.Hide()
        ' Same hide, set and show pattern for the view-settings box, with an X offset of 17
        ' instead of 21 and the same 1 px lift.
        LabelSettingGraph.Text = "Zobrazit nastavení"
        LabelSettingGraph.Location = New System.Drawing.Point(GroupBoxSettingGraph.Location.X + 17, GroupBoxSettingGraph.Location.Y - 1)
        LabelSettingGraph.Show()

        'イニシャライズ
        LabelFactory.Hide()
        ' This title takes two lines through vbCrLf and is raised 12 px above the factory-reset
        ' box instead of 1 px. For example, a box at (400, 300) puts the label at (424, 288).
        LabelFactory.Text = "Spustit tovární" & vbCrLf & "nastavení"
        LabelFactory.Location = New System.Drawing.Point(GroupBoxFactoryInit.Location.X + 24, GroupBoxFactoryInit.Location.Y - 12)
        LabelFactory.Show()

        'メンテナンス読出し
        LabelMaintenance.Hide()
        ' Maintenance box title: offset X+8, Y−1, on one line like the access and view titles.
        LabelMaintenance.Text = "Informace pro údržbu"
        LabelMaintenance.Location = New System.Drawing.Point(GroupBoxMaintenance.Location.X + 8, GroupBoxMaintenance.Location.Y - 1)  'メンテナンス読出し
        LabelMaintenance.Show()

        '-------------------------------------------------------------------------------
        '共通事項
        '   その他 配列の値にて設定
        '-------------------------------------------------------------------------------
        'Common Item
        LIST_ITEM_BRIGHT = "Jasné"      '明るい
        ' The LIST_ITEM_ fields are plain class-level strings, not controls. Nothing on screen
        ' changes here; they only hold Czech wording for code that reads them later.
        ' LIST_ITEM_LIGHT_OFF has the same word as LIST_ITEM_OFF, and LIST_ITEM_LIGHT below has
        ' the same word as LIST_ITEM_ON, so in Czech each pair cannot be told apart by its text
        ' alone.
        LIST_ITEM_DIM = "Tlumené"         '暗い
        LIST_ITEM_ON = "Zapnuto"           '有効
        LIST_ITEM_OFF = "Vypnuto"          '無効
        LIST_ITEM_LIGHT_OFF = "Vypnuto"       '無効

        '前後
        LIST_ITEM_FWDREV = "Vpřed & Zpět"
        ' Forward and reverse reuse the last words of the two tab captions, and the combined entry
        ' joins both words.
        LIST_ITEM_FWD = "Vpřed"
        LIST_ITEM_REV = "Zpět"

        '正転逆転
        LIST_ITEM_CW = "→"           'CW
        LIST_ITEM_CCW = "←"          'CCW
        LIST_ITEM_LIGHT = "Zapnuto"            '有効
        LIST_ITEM_FLASH = "Bliká"

        ' Clutch, angle and time use the checkbox captions above without their units. The current
        ' items keep the ">" and "<" prefixes of the over and under checkboxes, so the list
        ' entries and the checkbox captions use the same Czech terms.
        LIST_ITEM_CLUTCH = "Spojka"          'クラッチ
        LIST_ITEM_ANGLE = "Úhel"           '角度
        LIST_ITEM_TIME = "Čas"             '時間
        LIST_ITEM_OVER_CURRENT = "> Moment"          '電流以上
        LIST_ITEM_UNDER_CURRENT = "< Moment"         '電流以下
        ' This is the last string set. When the routine returns, every caption and every list-item
        ' field assigned above holds its Czech value.
        LIST_ITEM_SWITCH = "Vypínač"                      'スイッチ

    End Sub
End Class
