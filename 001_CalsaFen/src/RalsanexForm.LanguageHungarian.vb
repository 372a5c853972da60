' Switches every visible caption of the settings form to Hungarian in one pass: the title bar,
' menus, product and common-setting labels, the seven forward and seven reverse phase panels, the
' maintenance buttons and the captions above their group boxes. Captions that other placements
' depend on are assigned before those placements are computed, because the radical labels and
' group-box captions take their positions from other controls' current location and size. Header
' labels get fixed pixel offsets chosen for these Hungarian captions. The shared LIST_ITEM_*
' fields are rewritten last, from literals and from LABEL_CW and LABEL_CCW as they stand when the
' method runs.
Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

#Region "設定画面の言語設定(ハンガリー：Hungarian)"

    ''' <summary>
    ''' 設定画面の言語設定(ハンガリー：Hungarian)
    ''' </summary>
    Private Sub SetLanguage_Hungarian()

        ' タイトルバー
        Me.Text = "Ralsanex ipari beállítások DFT/DFL gépekhez"

        ' メニューバー
        LanguageLToolStripMenuItem.Text = "Nyelv(&L)"
        ' The character after each ampersand becomes the menu item's Windows Forms access key. The
        ' version entry uses A here, not the H in its control name, so its key letter follows the
        ' Hungarian word rather than the name.
        PasswordToolStripMenuItem.Text = "Jelszó(&P)"
        HelpHToolStripMenuItem.Text = "Verzió(&A)"
        ChangeAppToolStripMenuItem.Text = "Szoftver verzió csere(&C)"

        '言語メニュー
        JToolStripMenuItem.Text = "日本語"
        ' Each language entry, including MAGYAR for Hungarian, shows the language's own name
        ' rather than a Hungarian translation of it.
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

        'パスワードメニュー
        ONOFFToolStripMenuItem.Text = "KI/BE"
        ' The password menu uses BE for on and KI for off. These are the same words assigned to
        ' LIST_ITEM_ON and LIST_ITEM_OFF at the end of this method, so the menu and the lists read
        ' alike.
        PassChangeToolStripMenuItem.Text = "Jelszó megváltoztatása"
        ONToolStripMenuItem.Text = "BE"
        OFFToolStripMenuItem.Text = "KI"

        ' 上部：基本項目
        LabelProduct.Text = "Termék információ"
        ' The product header sits on the top edge of its container at a fixed X of 144 pixels
        ' chosen for this caption. Nothing here re-centres it, so a different caption length needs
        ' a new X value.
        LabelProduct.Location = New Point(144, 0)
        LabelModel.Text = "Model szám:"
        LabelID.Text = "ID:"
        LabelTool.Text = "Megjegyzés1:"
        LabelControl.Text = "Megjegyzés2:"
        ' The two write buttons get different captions even though both start with the same
        ' Hungarian verb, so the user can tell the ID write from the remark write.
        ButtonWritesereal.Text = "Rögzítés ID"
        ButtonWriteToolNo.Text = "Rögzítés megjegyzés"
        LabelCommon.Text = "általános beállítások"
        ' This header follows the same top-edge rule as LabelProduct, at 136 pixels for this
        ' caption's length.
        LabelCommon.Location = New Point(136, 0)
        LabelLighting.Text = "Világítás:"
        LabelBuzzer.Text = "Berregő:"
        LabelBrake.Text = "Fék (kikapcsolás):"
        LabelEnableRotation.Text = "Előre/hátra beállítás eng:"
        LabelIndication.Text = "OK / NOK jelzése:"
        LabelGearGroup.Text = "Áttétel"
        ' The short gear header gets a larger X (82) than the long restart-delay header below it
        ' (18). Each offset is tied to its own caption's width.
        LabelGearGroup.Location = New Point(82, 0)
        LabelGearPlanetary.Text = "Bolygó:"
        LabelGearHead.Text = "Fej:"
        ' The gear-ratio captions are abbreviated Hungarian words ending in a colon, like the
        ' other field labels in this group.
        LabelGearRation.Text = "Szersz.hajt. Ar.:"
        LabelGearUser.Text = "Felhasználó:"
        LabelGearTotal.Text = "Telj hajtóm ar.:"
        LabelRestartDelay.Text = "Újraindítás késleltetés"
        ' The restart-delay header is the longest of the top headers and so has the smallest fixed
        ' offset, 18 pixels.
        LabelRestartDelay.Location = New Point(18, 0)
        ' The OK and NOK delay labels keep the unit in square brackets, matching the [s]
        ' convention used by the phase time fields below.
        LabelRetriggerDelayOK.Text = "OK [s]:"
        LabelRetriggerDelayNOK.Text = "NOK [s]:"
        ' The caption is set only while the box is empty. Switching to this language keeps any
        ' communication log lines already shown.
        If RichTextBoxLog.TextLength = 0 Then RichTextBoxLog.Text = "Kijelző (Kommunikációs napló)"

        ' 下部左：F/R共通
        ButtonForwardIniatialize.Text = "inicializálása"
        ' The forward and reverse initialize buttons receive identical captions; only their
        ' control names distinguish them in code.
        ButtonReverseIniatialize.Text = "inicializálása"

        ' 下部右：F/R個別項目
        TabPageForward.Text = "F / R kar: Előre"
        ' The two tab pages share the F / R prefix and differ only in the direction word after the
        ' colon.
        TabPageReverse.Text = "F / R kar: Vissza"

        ' 前進
        CW1stPhase.Text = "1. fázis"
        ' The seven forward phase containers are numbered with the Hungarian ordinal style, digit
        ' plus full stop. The reverse containers below receive exactly the same seven captions.
        CW2ndPhase.Text = "2. fázis"
        CW3rdPhase.Text = "3. fázis"
        CW4thPhase.Text = "4. fázis"
        CW5thPhase.Text = "5. fázis"
        CW6thPhase.Text = "6. fázis"
        CW7thPhase.Text = "7. fázis"

        ' 後退
        CCW1stPhase.Text = "1. fázis"
        CCW2ndPhase.Text = "2. fázis"
        CCW3rdPhase.Text = "3. fázis"
        CCW4thPhase.Text = "4. fázis"
        CCW5thPhase.Text = "5. fázis"
        CCW6thPhase.Text = "6. fázis"
        CCW7thPhase.Text = "7. fázis"

        '全ての Text プロパティを変更後に位置を調整する
        'Parameter ラベル
        LabelFwParameter1st.Text = "Fázis jellemzők"
        ' The parameter header is pinned at X 260 on the top edge. Every one of the fourteen phase
        ' panels in this method uses this same 260 for its parameter header.
        LabelFwParameter1st.Location = New Point(260, 0)
        LabelCW1stDirection.Text = "Irány:"
        ' The run of blanks inside the brackets is left open on purpose. LabelCW1stRadical is
        ' moved over it near the end of the method, once this label's width reflects the new
        ' caption.
        LabelCW1stSpeed.Text = "Sebesség [min   ]:"
        LabelCW1stIndicate.Text = "Várakozási feltétel:"
        LabelCW1stSlowstart.Text = "Lassú indítás [s]:"
        ' This caption is abbreviated with full stops; the same abbreviation is repeated in every
        ' phase panel.
        LabelCW1stMaskTime.Text = "Nem.nyomat.idő [s]:"

        'OKfeed ラベル
        LabelFwOKCondition1st.Text = "Fázis továbbítás feltétel"
        ' The OK-feed header is pinned at X 66. Every phase panel uses 66 for this header, 60 for
        ' the next-phase header and 78 for the NOK header.
        LabelFwOKCondition1st.Location = New Point(66, 0)
        LabelCW1stCondition.Text = "Feltétel:"

        'Next phase ラベル
        LabelFwNextPhase1st.Text = "Váltás a következő fázisra"
        LabelFwNextPhase1st.Location = New Point(60, 0)
        LabelCW1stLastPhase.Text = "Végső fázis:"
        LabelCW1stPhaseBrake.Text = "Fázis fék:"
        ' The judgement label and the wait-condition label in this block are separate controls
        ' from the Indicate label above, even though Indicate and WaitCondition show the same
        ' text.
        LabelCW1stJudgement.Text = "OK eredmény:"
        LabelCW1stWaitCondition.Text = "Várakozási feltétel:"


        'NOKfeed ラベル
        LabelFwNOKCondition1st.Text = "Fázis hibás feltétel"
        LabelFwNOKCondition1st.Location = New Point(78, 0)
        LabelCW1stNOKCondition.Text = "Feltétel:"
        ' The NOK checkboxes mark limits with a leading greater-than or less-than sign and put the
        ' unit in brackets. The same seven captions are set in all fourteen phase panels.
        CheckBoxCW1stClutch.Text = "Kuplung"
        CheckBoxCW1stOverAngle.Text = "> Szög [°]:"
        CheckBoxCW1stUnderAngle.Text = "< Szög [°]:"
        CheckBoxCW1stOverTime.Text = "> Idő [s]:"
        CheckBoxCW1stUnderTime.Text = "< Idő [s]:"
        CheckBoxCW1stOverCurrent.Text = "> Nyomaték [%]:"
        CheckBoxCW1stUnderCurrent.Text = "< Nyomaték [%]:"

        ' Phase 2 repeats the phase 1 block with only the control names changed, including the
        ' same header offsets 260, 66, 60 and 78. A caption edit here should be made in all
        ' fourteen blocks to keep the panels alike.
        LabelFwParameter2nd.Text = "Fázis jellemzők"
        LabelFwParameter2nd.Location = New Point(260, 0)
        LabelCW2ndDirection.Text = "Irány:"
        LabelCW2ndSpeed.Text = "Sebesség [min   ]:"
        LabelCW2ndIndicate.Text = "Várakozási feltétel:"
        LabelCW2ndSlowstart.Text = "Lassú indítás [s]:"
        LabelCW2ndMaskTime.Text = "Nem.nyomat.idő [s]:"

        'OKfeed ラベル
        LabelFwOKCondition2nd.Text = "Fázis továbbítás feltétel"
        LabelFwOKCondition2nd.Location = New Point(66, 0)
        LabelCW2ndCondition.Text = "Feltétel:"

        'Next phase ラベル
        LabelFwNextPhase2nd.Text = "Váltás a következő fázisra"
        LabelFwNextPhase2nd.Location = New Point(60, 0)
        LabelCW2ndLastPhase.Text = "Végső fázis:"
        LabelCW2ndPhaseBrake.Text = "Fázis fék:"
        LabelCW2ndJudgement.Text = "OK eredmény:"
        LabelCW2ndWaitCondition.Text = "Várakozási feltétel:"

        'NOKfeed ラベル
        LabelFwNOKCondition2nd.Text = "Fázis hibás feltétel"
        LabelFwNOKCondition2nd.Location = New Point(78, 0)
        LabelCW2ndNOKCondition.Text = "Feltétel:"
        CheckBoxCW2ndClutch.Text = "Kuplung"
        CheckBoxCW2ndOverAngle.Text = "> Szög [°]:"
        CheckBoxCW2ndUnderAngle.Text = "< Szög [°]:"
        CheckBoxCW2ndOverTime.Text = "> Idő [s]:"
        CheckBoxCW2ndUnderTime.Text = "< Idő [s]:"
        CheckBoxCW2ndOverCurrent.Text = "> Nyomaték [%]:"
        CheckBoxCW2ndUnderCurrent.Text = "< Nyomaték [%]:"

        ' Forward phase 3 block; it has the same captions and header offsets as phases 1 and 2.
        LabelFwParameter3rd.Text = "Fázis jellemzők"
        LabelFwParameter3rd.Location = New Point(260, 0)
        LabelCW3rdDirection.Text = "Irány:"
        LabelCW3rdSpeed.Text = "Sebesség [min   ]:"
        LabelCW3rdIndicate.Text = "Várakozási feltétel:"
        LabelCW3rdSlowstart.Text = "Lassú indítás [s]:"
        LabelCW3rdMaskTime.Text = "Nem.nyomat.idő [s]:"

        'OKfeed ラベル
        LabelFwOKCondition3rd.Text = "Fázis továbbítás feltétel"
        LabelFwOKCondition3rd.Location = New Point(66, 0)
        LabelCW3rdCondition.Text = "Feltétel:"

        'Next phase ラベル
        LabelFwNextPhase3rd.Text = "Váltás a következő fázisra"
        LabelFwNextPhase3rd.Location = New Point(60, 0)
        LabelCW3rdLastPhase.Text = "Végső fázis:"
        LabelCW3rdPhaseBrake.Text = "Fázis fék:"
        LabelCW3rdJudgement.Text = "OK eredmény:"
        LabelCW3rdWaitCondition.Text = "Várakozási feltétel:"

        'NOKfeed ラベル
        LabelFwNOKCondition3rd.Text = "Fázis hibás feltétel"
        LabelFwNOKCondition3rd.Location = New Point(78, 0)
        LabelCW3rdNOKCondition.Text = "Feltétel:"
        CheckBoxCW3rdClutch.Text = "Kuplung"
        CheckBoxCW3rdOverAngle.Text = "> Szög [°]:"
        CheckBoxCW3rdUnderAngle.Text = "< Szög [°]:"
        CheckBoxCW3rdOverTime.Text = "> Idő [s]:"
        CheckBoxCW3rdUnderTime.Text = "< Idő [s]:"
        CheckBoxCW3rdOverCurrent.Text = "> Nyomaték [%]:"
        CheckBoxCW3rdUnderCurrent.Text = "< Nyomaték [%]:"

        ' Forward phase 4 block; only the ordinal in the control names differs from the other
        ' forward phases.
        LabelFwParameter4th.Text = "Fázis jellemzők"
        LabelFwParameter4th.Location = New Point(260, 0)
        LabelCW4thDirection.Text = "Irány:"
        LabelCW4thSpeed.Text = "Sebesség [min   ]:"
        LabelCW4thIndicate.Text = "Várakozási feltétel:"
        LabelCW4thSlowstart.Text = "Lassú indítás [s]:"
        LabelCW4thMaskTime.Text = "Nem.nyomat.idő [s]:"

        'OKfeed ラベル
        LabelFwOKCondition4th.Text = "Fázis továbbítás feltétel"
        LabelFwOKCondition4th.Location = New Point(66, 0)
        LabelCW4thCondition.Text = "Feltétel:"

        'Next phase ラベル
        LabelFwNextPhase4th.Text = "Váltás a következő fázisra"
        LabelFwNextPhase4th.Location = New Point(60, 0)
        LabelCW4thLastPhase.Text = "Végső fázis:"
        LabelCW4thPhaseBrake.Text = "Fázis fék:"
        LabelCW4thJudgement.Text = "OK eredmény:"
        LabelCW4thWaitCondition.Text = "Várakozási feltétel:"


        'NOKfeed ラベル
        LabelFwNOKCondition4th.Text = "Fázis hibás feltétel"
        LabelFwNOKCondition4th.Location = New Point(78, 0)
        LabelCW4thNOKCondition.Text = "Feltétel:"
        CheckBoxCW4thClutch.Text = "Kuplung"
        CheckBoxCW4thOverAngle.Text = "> Szög [°]:"
        CheckBoxCW4thUnderAngle.Text = "< Szög [°]:"
        CheckBoxCW4thOverTime.Text = "> Idő [s]:"
        CheckBoxCW4thUnderTime.Text = "< Idő [s]:"
        CheckBoxCW4thOverCurrent.Text = "> Nyomaték [%]:"
        CheckBoxCW4thUnderCurrent.Text = "< Nyomaték [%]:"

        ' Forward phase 5 block, identical in text and placement to the other forward phases.
        LabelFwParameter5th.Text = "Fázis jellemzők"
        LabelFwParameter5th.Location = New Point(260, 0)
        LabelCW5thDirection.Text = "Irány:"
        LabelCW5thSpeed.Text = "Sebesség [min   ]:"
        LabelCW5thIndicate.Text = "Várakozási feltétel:"
        LabelCW5thSlowstart.Text = "Lassú indítás [s]:"
        LabelCW5thMaskTime.Text = "Nem.nyomat.idő [s]:"

        'OKfeed ラベル
        LabelFwOKCondition5th.Text = "Fázis továbbítás feltétel"
        LabelFwOKCondition5th.Location = New Point(66, 0)
        LabelCW5thCondition.Text = "Feltétel:"

        'Next phase ラベル
        LabelFwNextPhase5th.Text = "Váltás a következő fázisra"
        LabelFwNextPhase5th.Location = New Point(60, 0)
        LabelCW5thLastPhase.Text = "Végső fázis:"
        LabelCW5thPhaseBrake.Text = "Fázis fék:"
        LabelCW5thJudgement.Text = "OK eredmény:"
        LabelCW5thWaitCondition.Text = "Várakozási feltétel:"

        'NOKfeed ラベル
        LabelFwNOKCondition5th.Text = "Fázis hibás feltétel"
        LabelFwNOKCondition5th.Location = New Point(78, 0)
        LabelCW5thNOKCondition.Text = "Feltétel:"
        CheckBoxCW5thClutch.Text = "Kuplung"
        CheckBoxCW5thOverAngle.Text = "> Szög [°]:"
        CheckBoxCW5thUnderAngle.Text = "< Szög [°]:"
        CheckBoxCW5thOverTime.Text = "> Idő [s]:"
        CheckBoxCW5thUnderTime.Text = "< Idő [s]:"
        CheckBoxCW5thOverCurrent.Text = "> Nyomaték [%]:"
        CheckBoxCW5thUnderCurrent.Text = "< Nyomaték [%]:"

        ' Forward phase 6 block, identical in text and placement to the other forward phases.
        LabelFwParameter6th.Text = "Fázis jellemzők"
        LabelFwParameter6th.Location = New Point(260, 0)
        LabelCW6thDirection.Text = "Irány:"
        LabelCW6thSpeed.Text = "Sebesség [min   ]:"
        LabelCW6thIndicate.Text = "Várakozási feltétel:"
        LabelCW6thSlowstart.Text = "Lassú indítás [s]:"
        LabelCW6thMaskTime.Text = "Nem.nyomat.idő [s]:"

        'OKfeed ラベル
        LabelFwOKCondition6th.Text = "Fázis továbbítás feltétel"
        LabelFwOKCondition6th.Location = New Point(66, 0)
        LabelCW6thCondition.Text = "Feltétel:"

        'Next phase ラベル
        LabelFwNextPhase6th.Text = "Váltás a következő fázisra"
        LabelFwNextPhase6th.Location = New Point(60, 0)
        LabelCW6thLastPhase.Text = "Végső fázis:"
        LabelCW6thPhaseBrake.Text = "Fázis fék:"
        LabelCW6thJudgement.Text = "OK eredmény:"
        LabelCW6thWaitCondition.Text = "Várakozási feltétel:"


        'NOKfeed ラベル
        LabelFwNOKCondition6th.Text = "Fázis hibás feltétel"
        LabelFwNOKCondition6th.Location = New Point(78, 0)
        LabelCW6thNOKCondition.Text = "Feltétel:"
        CheckBoxCW6thClutch.Text = "Kuplung"
        CheckBoxCW6thOverAngle.Text = "> Szög [°]:"
        CheckBoxCW6thUnderAngle.Text = "< Szög [°]:"
        CheckBoxCW6thOverTime.Text = "> Idő [s]:"
        CheckBoxCW6thUnderTime.Text = "< Idő [s]:"
        CheckBoxCW6thOverCurrent.Text = "> Nyomaték [%]:"
        CheckBoxCW6thUnderCurrent.Text = "< Nyomaték [%]:"

        ' Forward phase 7 is the last forward block. After it, the reverse tab starts with the
        ' LabelRe headers and the CCW controls.
        LabelFwParameter7th.Text = "Fázis jellemzők"
        LabelFwParameter7th.Location = New Point(260, 0)
        LabelCW7thDirection.Text = "Irány:"
        LabelCW7thSpeed.Text = "Sebesség [min   ]:"
        LabelCW7thIndicate.Text = "Várakozási feltétel:"
        LabelCW7thSlowstart.Text = "Lassú indítás [s]:"
        LabelCW7thMaskTime.Text = "Nem.nyomat.idő [s]:"

        'OKfeed ラベル
        LabelFwOKCondition7th.Text = "Fázis továbbítás feltétel"
        LabelFwOKCondition7th.Location = New Point(66, 0)
        LabelCW7thCondition.Text = "Feltétel:"

        'Next phase ラベル
        LabelFwNextPhase7th.Text = "Váltás a következő fázisra"
        LabelFwNextPhase7th.Location = New Point(60, 0)
        LabelCW7thLastPhase.Text = "Végső fázis:"
        LabelCW7thPhaseBrake.Text = "Fázis fék:"
        LabelCW7thJudgement.Text = "OK eredmény:"
        LabelCW7thWaitCondition.Text = "Várakozási feltétel:"


        'NOKfeed ラベル
        LabelFwNOKCondition7th.Text = "Fázis hibás feltétel"
        LabelFwNOKCondition7th.Location = New Point(78, 0)
        LabelCW7thNOKCondition.Text = "Feltétel:"
        CheckBoxCW7thClutch.Text = "Kuplung"
        CheckBoxCW7thOverAngle.Text = "> Szög [°]:"
        CheckBoxCW7thUnderAngle.Text = "< Szög [°]:"
        CheckBoxCW7thOverTime.Text = "> Idő [s]:"
        CheckBoxCW7thUnderTime.Text = "< Idő [s]:"
        CheckBoxCW7thOverCurrent.Text = "> Nyomaték [%]:"
        CheckBoxCW7thUnderCurrent.Text = "< Nyomaték [%]:"

        ' The reverse tab mirrors the forward tab. LabelRe headers take the place of LabelFw
        ' headers, and CCW controls take the place of CW ones, with unchanged captions and the
        ' same 260, 66, 60 and 78 offsets.
        LabelReParameter1st.Text = "Fázis jellemzők"
        LabelReParameter1st.Location = New Point(260, 0)
        LabelCCW1stDirection.Text = "Irány:"
        LabelCCW1stSpeed.Text = "Sebesség [min   ]:"
        LabelCCW1stIndicate.Text = "Várakozási feltétel:"
        LabelCCW1stSlowstart.Text = "Lassú indítás [s]:"
        LabelCCW1stMaskTime.Text = "Nem.nyomat.idő [s]:"

        'OKfeed ラベル
        LabelReOKCondition1st.Text = "Fázis továbbítás feltétel"
        LabelReOKCondition1st.Location = New Point(66, 0)
        LabelCCW1stCondition.Text = "Feltétel:"

        'Next phase ラベル
        LabelReNextPhase1st.Text = "Váltás a következő fázisra"
        LabelReNextPhase1st.Location = New Point(60, 0)
        LabelCCW1stLastPhase.Text = "Végső fázis:"
        LabelCCW1stPhaseBrake.Text = "Fázis fék:"
        LabelCCW1stJudgement.Text = "OK eredmény:"
        LabelCCW1stWaitCondition.Text = "Várakozási feltétel:"

        'NOKfeed ラベル
        LabelReNOKCondition1st.Text = "Fázis hibás feltétel"
        LabelReNOKCondition1st.Location = New Point(78, 0)
        LabelCCW1stNOKCondition.Text = "Feltétel:"
        CheckBoxCCW1stClutch.Text = "Kuplung"
        CheckBoxCCW1stOverAngle.Text = "> Szög [°]:"
        CheckBoxCCW1stUnderAngle.Text = "< Szög [°]:"
        CheckBoxCCW1stOverTime.Text = "> Idő [s]:"
        CheckBoxCCW1stUnderTime.Text = "< Idő [s]:"
        CheckBoxCCW1stOverCurrent.Text = "> Nyomaték [%]:"
        CheckBoxCCW1stUnderCurrent.Text = "< Nyomaték [%]:"


        ' Reverse phase 2 block, matching forward phase 2 caption for caption.
        LabelReParameter2nd.Text = "Fázis jellemzők"
        LabelReParameter2nd.Location = New Point(260, 0)
        LabelCCW2ndDirection.Text = "Irány:"
        LabelCCW2ndSpeed.Text = "Sebesség [min   ]:"
        LabelCCW2ndIndicate.Text = "Várakozási feltétel:"
        LabelCCW2ndSlowstart.Text = "Lassú indítás [s]:"
        LabelCCW2ndMaskTime.Text = "Nem.nyomat.idő [s]:"

        'OKfeed ラベル
        LabelReOKCondition2nd.Text = "Fázis továbbítás feltétel"
        LabelReOKCondition2nd.Location = New Point(66, 0)
        LabelCCW2ndCondition.Text = "Feltétel:"

        'Next phase ラベル
        LabelReNextPhase2nd.Text = "Váltás a következő fázisra"
        LabelReNextPhase2nd.Location = New Point(60, 0)
        LabelCCW2ndLastPhase.Text = "Végső fázis:"
        LabelCCW2ndPhaseBrake.Text = "Fázis fék:"
        LabelCCW2ndJudgement.Text = "OK eredmény:"
        LabelCCW2ndWaitCondition.Text = "Várakozási feltétel:"

        'NOKfeed ラベル
        LabelReNOKCondition2nd.Text = "Fázis hibás feltétel"
        LabelReNOKCondition2nd.Location = New Point(78, 0)
        LabelCCW2ndNOKCondition.Text = "Feltétel:"
        CheckBoxCCW2ndClutch.Text = "Kuplung"
        CheckBoxCCW2ndOverAngle.Text = "> Szög [°]:"
        CheckBoxCCW2ndUnderAngle.Text = "< Szög [°]:"
        CheckBoxCCW2ndOverTime.Text = "> Idő [s]:"
        CheckBoxCCW2ndUnderTime.Text = "< Idő [s]:"
        CheckBoxCCW2ndOverCurrent.Text = "> Nyomaték [%]:"
        CheckBoxCCW2ndUnderCurrent.Text = "< Nyomaték [%]:"


        ' Reverse phase 3 block, matching forward phase 3.
        LabelReParameter3rd.Text = "Fázis jellemzők"
        LabelReParameter3rd.Location = New Point(260, 0)
        LabelCCW3rdDirection.Text = "Irány:"
        LabelCCW3rdSpeed.Text = "Sebesség [min   ]:"
        LabelCCW3rdIndicate.Text = "Várakozási feltétel:"
        LabelCCW3rdSlowstart.Text = "Lassú indítás [s]:"
        LabelCCW3rdMaskTime.Text = "Nem.nyomat.idő [s]:"

        'OKfeed ラベル
        LabelReOKCondition3rd.Text = "Fázis továbbítás feltétel"
        LabelReOKCondition3rd.Location = New Point(66, 0)
        LabelCCW3rdCondition.Text = "Feltétel:"

        'Next phase ラベル
        LabelReNextPhase3rd.Text = "Váltás a következő fázisra"
        LabelReNextPhase3rd.Location = New Point(60, 0)
        LabelCCW3rdLastPhase.Text = "Végső fázis:"
        LabelCCW3rdPhaseBrake.Text = "Fázis fék:"
        LabelCCW3rdJudgement.Text = "OK eredmény:"
        LabelCCW3rdWaitCondition.Text = "Várakozási feltétel:"

        'NOKfeed ラベル
        LabelReNOKCondition3rd.Text = "Fázis hibás feltétel"
        LabelReNOKCondition3rd.Location = New Point(78, 0)
        LabelCCW3rdNOKCondition.Text = "Feltétel:"
        CheckBoxCCW3rdClutch.Text = "Kuplung"
        CheckBoxCCW3rdOverAngle.Text = "> Szög [°]:"
        CheckBoxCCW3rdUnderAngle.Text = "< Szög [°]:"
        CheckBoxCCW3rdOverTime.Text = "> Idő [s]:"
        CheckBoxCCW3rdUnderTime.Text = "< Idő [s]:"
        CheckBoxCCW3rdOverCurrent.Text = "> Nyomaték [%]:"
        CheckBoxCCW3rdUnderCurrent.Text = "< Nyomaték [%]:"


        ' Reverse phase 4 block, matching forward phase 4.
        LabelReParameter4th.Text = "Fázis jellemzők"
        LabelReParameter4th.Location = New Point(260, 0)
        LabelCCW4thDirection.Text = "Irány:"
        LabelCCW4thSpeed.Text = "Sebesség [min   ]:"
        LabelCCW4thIndicate.Text = "Várakozási feltétel:"
        LabelCCW4thSlowstart.Text = "Lassú indítás [s]:"
        LabelCCW4thMaskTime.Text = "Nem.nyomat.idő [s]:"

        'OKfeed ラベル
        LabelReOKCondition4th.Text = "Fázis továbbítás feltétel"
        LabelReOKCondition4th.Location = New Point(66, 0)
        LabelCCW4thCondition.Text = "Feltétel:"

        'Next phase ラベル
        LabelReNextPhase4th.Text = "Váltás a következő fázisra"
        LabelReNextPhase4th.Location = New Point(60, 0)
        LabelCCW4thLastPhase.Text = "Végső fázis:"
        LabelCCW4thPhaseBrake.Text = "Fázis fék:"
        LabelCCW4thJudgement.Text = "OK eredmény:"
        LabelCCW4thWaitCondition.Text = "Várakozási feltétel:"

        'NOKfeed ラベル
        LabelReNOKCondition4th.Text = "Fázis hibás feltétel"
        LabelReNOKCondition4th.Location = New Point(78, 0)
        LabelCCW4thNOKCondition.Text = "Feltétel:"
        CheckBoxCCW4thClutch.Text = "Kuplung"
        CheckBoxCCW4thOverAngle.Text = "> Szög [°]:"
        CheckBoxCCW4thUnderAngle.Text = "< Szög [°]:"
        CheckBoxCCW4thOverTime.Text = "> Idő [s]:"
        CheckBoxCCW4thUnderTime.Text = "< Idő [s]:"
        CheckBoxCCW4thOverCurrent.Text = "> Nyomaték [%]:"
        CheckBoxCCW4thUnderCurrent.Text = "< Nyomaték [%]:"


        ' Reverse phase 5 block, matching forward phase 5.
        LabelReParameter5th.Text = "Fázis jellemzők"
        LabelReParameter5th.Location = New Point(260, 0)
        LabelCCW5thDirection.Text = "Irány:"
        LabelCCW5thSpeed.Text = "Sebesség [min   ]:"
        LabelCCW5thIndicate.Text = "Várakozási feltétel:"
        LabelCCW5thSlowstart.Text = "Lassú indítás [s]:"
        LabelCCW5thMaskTime.Text = "Nem.nyomat.idő [s]:"

        'OKfeed ラベル
        LabelReOKCondition5th.Text = "Fázis továbbítás feltétel"
        LabelReOKCondition5th.Location = New Point(66, 0)
        LabelCCW5thCondition.Text = "Feltétel:"

        'Next phase ラベル
        LabelReNextPhase5th.Text = "Váltás a következő fázisra"
        LabelReNextPhase5th.Location = New Point(60, 0)
        LabelCCW5thLastPhase.Text = "Végső fázis:"
        LabelCCW5thPhaseBrake.Text = "Fázis fék:"
        LabelCCW5thJudgement.Text = "OK eredmény:"
        LabelCCW5thWaitCondition.Text = "Várakozási feltétel:"

        'NOKfeed ラベル
        LabelReNOKCondition5th.Text = "Fázis hibás feltétel"
        LabelReNOKCondition5th.Location = New Point(78, 0)
        LabelCCW5thNOKCondition.Text = "Feltétel:"
        CheckBoxCCW5thClutch.Text = "Kuplung"
        CheckBoxCCW5thOverAngle.Text = "> Szög [°]:"
        CheckBoxCCW5thUnderAngle.Text = "< Szög [°]:"
        CheckBoxCCW5thOverTime.Text = "> Idő [s]:"
        CheckBoxCCW5thUnderTime.Text = "< Idő [s]:"
        CheckBoxCCW5thOverCurrent.Text = "> Nyomaték [%]:"
        CheckBoxCCW5thUnderCurrent.Text = "< Nyomaték [%]:"


        ' Reverse phase 6 block, matching forward phase 6.
        LabelReParameter6th.Text = "Fázis jellemzők"
        LabelReParameter6th.Location = New Point(260, 0)
        LabelCCW6thDirection.Text = "Irány:"
        LabelCCW6thSpeed.Text = "Sebesség [min   ]:"
        LabelCCW6thIndicate.Text = "Várakozási feltétel:"
        LabelCCW6thSlowstart.Text = "Lassú indítás [s]:"
        LabelCCW6thMaskTime.Text = "Nem.nyomat.idő [s]:"

        'OKfeed ラベル
        LabelReOKCondition6th.Text = "Fázis továbbítás feltétel"
        LabelReOKCondition6th.Location = New Point(66, 0)
        LabelCCW6thCondition.Text = "Feltétel:"

        'Next phase ラベル
        LabelReNextPhase6th.Text = "Váltás a következő fázisra"
        LabelReNextPhase6th.Location = New Point(60, 0)
        LabelCCW6thLastPhase.Text = "Végső fázis:"
        LabelCCW6thPhaseBrake.Text = "Fázis fék:"
        LabelCCW6thJudgement.Text = "OK eredmény:"
        LabelCCW6thWaitCondition.Text = "Várakozási feltétel:"


        'NOKfeed ラベル
        LabelReNOKCondition6th.Text = "Fázis hibás feltétel"
        LabelReNOKCondition6th.Location = New Point(78, 0)
        LabelCCW6thNOKCondition.Text = "Feltétel:"
        CheckBoxCCW6thClutch.Text = "Kuplung"
        CheckBoxCCW6thOverAngle.Text = "> Szög [°]:"
        CheckBoxCCW6thUnderAngle.Text = "< Szög [°]:"
        CheckBoxCCW6thOverTime.Text = "> Idő [s]:"
        CheckBoxCCW6thUnderTime.Text = "< Idő [s]:"
        CheckBoxCCW6thOverCurrent.Text = "> Nyomaték [%]:"
        CheckBoxCCW6thUnderCurrent.Text = "< Nyomaték [%]:"


        ' Reverse phase 7 is the last phase block. The radical placement that follows relies on
        ' every speed caption having been set by this point.
        LabelReParameter7th.Text = "Fázis jellemzők"
        LabelReParameter7th.Location = New Point(260, 0)
        LabelCCW7thDirection.Text = "Irány:"
        LabelCCW7thSpeed.Text = "Sebesség [min   ]:"
        LabelCCW7thIndicate.Text = "Várakozási feltétel:"
        LabelCCW7thSlowstart.Text = "Lassú indítás [s]:"
        LabelCCW7thMaskTime.Text = "Nem.nyomat.idő [s]:"

        'OKfeed ラベル
        LabelReOKCondition7th.Text = "Fázis továbbítás feltétel"
        LabelReOKCondition7th.Location = New Point(66, 0)
        LabelCCW7thCondition.Text = "Feltétel:"

        'Next phase ラベル
        LabelReNextPhase7th.Text = "Váltás a következő fázisra"
        LabelReNextPhase7th.Location = New Point(60, 0)
        LabelCCW7thLastPhase.Text = "Végső fázis:"
        LabelCCW7thPhaseBrake.Text = "Fázis fék:"
        LabelCCW7thJudgement.Text = "OK eredmény:"
        LabelCCW7thWaitCondition.Text = "Várakozási feltétel:"


        'NOKfeed ラベル
        LabelReNOKCondition7th.Text = "Fázis hibás feltétel"
        LabelReNOKCondition7th.Location = New Point(78, 0)
        LabelCCW7thNOKCondition.Text = "Feltétel:"
        CheckBoxCCW7thClutch.Text = "Kuplung"
        CheckBoxCCW7thOverAngle.Text = "> Szög [°]:"
        CheckBoxCCW7thUnderAngle.Text = "< Szög [°]:"
        CheckBoxCCW7thOverTime.Text = "> Idő [s]:"
        CheckBoxCCW7thUnderTime.Text = "< Idő [s]:"
        CheckBoxCCW7thOverCurrent.Text = "> Nyomaték [%]:"
        CheckBoxCCW7thUnderCurrent.Text = "< Nyomaték [%]:"


        ' Each radical label goes 26 pixels left of its speed label's right edge and 2 pixels
        ' above it. For a speed label at (20, 40) that is 110 pixels wide, X = 20 + 110 - 26 = 104
        ' and Y = 38. Width is read after the caption was set above, so if the label sizes itself
        ' to its text, the radical follows the Hungarian caption's length.
        LabelCW1stRadical.Location = New Point(LabelCW1stSpeed.Location.X + LabelCW1stSpeed.Size.Width - 26, LabelCW1stSpeed.Location.Y - 2)
        LabelCW2ndRadical.Location = New Point(LabelCW2ndSpeed.Location.X + LabelCW2ndSpeed.Size.Width - 26, LabelCW2ndSpeed.Location.Y - 2)
        LabelCW3rdRadical.Location = New Point(LabelCW3rdSpeed.Location.X + LabelCW3rdSpeed.Size.Width - 26, LabelCW3rdSpeed.Location.Y - 2)
        LabelCW4thRadical.Location = New Point(LabelCW4thSpeed.Location.X + LabelCW4thSpeed.Size.Width - 26, LabelCW4thSpeed.Location.Y - 2)
        LabelCW5thRadical.Location = New Point(LabelCW5thSpeed.Location.X + LabelCW5thSpeed.Size.Width - 26, LabelCW5thSpeed.Location.Y - 2)
        LabelCW6thRadical.Location = New Point(LabelCW6thSpeed.Location.X + LabelCW6thSpeed.Size.Width - 26, LabelCW6thSpeed.Location.Y - 2)
        LabelCW7thRadical.Location = New Point(LabelCW7thSpeed.Location.X + LabelCW7thSpeed.Size.Width - 26, LabelCW7thSpeed.Location.Y - 2)

        ' The reverse-tab radical labels use the same 26-pixel and 2-pixel offsets, each measured
        ' from its own CCW speed label.
        LabelCCW1stRadical.Location = New Point(LabelCCW1stSpeed.Location.X + LabelCCW1stSpeed.Size.Width - 26, LabelCCW1stSpeed.Location.Y - 2)
        LabelCCW2ndRadical.Location = New Point(LabelCCW2ndSpeed.Location.X + LabelCCW2ndSpeed.Size.Width - 26, LabelCCW2ndSpeed.Location.Y - 2)
        LabelCCW3rdRadical.Location = New Point(LabelCCW3rdSpeed.Location.X + LabelCCW3rdSpeed.Size.Width - 26, LabelCCW3rdSpeed.Location.Y - 2)
        LabelCCW4thRadical.Location = New Point(LabelCCW4thSpeed.Location.X + LabelCCW4thSpeed.Size.Width - 26, LabelCCW4thSpeed.Location.Y - 2)
        LabelCCW5thRadical.Location = New Point(LabelCCW5thSpeed.Location.X + LabelCCW5thSpeed.Size.Width - 26, LabelCCW5thSpeed.Location.Y - 2)
        LabelCCW6thRadical.Location = New Point(LabelCCW6thSpeed.Location.X + LabelCCW6thSpeed.Size.Width - 26, LabelCCW6thSpeed.Location.Y - 2)
        LabelCCW7thRadical.Location = New Point(LabelCCW7thSpeed.Location.X + LabelCCW7thSpeed.Size.Width - 26, LabelCCW7thSpeed.Location.Y - 2)

        ' メンテナンス系ボタン
        ButtonViewdata.Font = languageButtonFont
        ButtonSavesettings.Font = languageButtonFont
        ButtonRestrieve.Font = languageButtonFont
        ButtonWritesettings.Font = languageButtonFont
        ButtonSettingGraph.Font = languageButtonFont
        ButtonIniatialize.Font = languageButtonFont
        ButtonMaintenance.Font = languageButtonFont
        ' The retrieve button and the maintenance button both read Olvasás; only their group-box
        ' captions below tell them apart on screen.
        ButtonViewdata.Text = "Betöltés"
        ButtonSavesettings.Text = "Mentés"
        ButtonRestrieve.Text = "Olvasás"
        ButtonWritesettings.Text = "Írás"
        ButtonSettingGraph.Text = "Megtekintés"
        ButtonIniatialize.Text = "inicializálás"
        ButtonMaintenance.Text = "Olvasás"

        ' PC、工具 アクセスのラベル
        LabelAccessPC.Text = "PC elérés"
        ' Unlike the three group-box captions that follow, the PC-access label uses a fixed
        ' position on its container's top edge and is not computed from another control.
        LabelAccessPC.Location = New Point(34, 0)
        ' The label is hidden while its text and position change, so it is never drawn with the
        ' new text at the old place. Show leaves it visible afterwards even if it was hidden
        ' before this method ran.
        LabelAccessTool.Hide()
        LabelAccessTool.Text = "Gép elérése"
        ' The position is derived from GroupBoxAccessToTool rather than fixed. With the box at
        ' (300, 200), the label lands at (328, 199), which keeps the caption tied to the box if
        ' the box moves.
        LabelAccessTool.Location = New Point(GroupBoxAccessToTool.Location.X + 28, GroupBoxAccessToTool.Location.Y - 1)
        LabelAccessTool.Show()

        LabelSettingGraph.Hide()
        ' The vbCrLf splits this caption over two lines, and the Y offset of minus 12 lifts it
        ' further than the one-line tool caption's minus 1. With the group box at (400, 250), the
        ' label goes to (432, 238).
        LabelSettingGraph.Text = "A beállítások" & vbCrLf & "mutatása"
        LabelSettingGraph.Location = New Point(GroupBoxSettingGraph.Location.X + 32, GroupBoxSettingGraph.Location.Y - 12)
        LabelSettingGraph.Show()

        LabelFactory.Hide()
        ' The factory-reset caption has the longest lines of the three two-line captions, so it
        ' gets the smallest X offset, 8 pixels from the box's left.
        LabelFactory.Text = "Visszaállítás a gyári" & vbCrLf & "alapértékre beállítás"
        LabelFactory.Location = New Point(GroupBoxFactoryInit.Location.X + 8, GroupBoxFactoryInit.Location.Y - 12)
        LabelFactory.Show()

        LabelMaintenance.Hide()
        ' The maintenance caption uses the same hide, set, place and show order, at 36 pixels
        ' right of and 12 above GroupBoxMaintenance's location.
        LabelMaintenance.Text = "karbantartási" & vbCrLf & "információk"
        LabelMaintenance.Location = New Point(GroupBoxMaintenance.Location.X + 36, GroupBoxMaintenance.Location.Y - 12)
        LabelMaintenance.Show()

        '互換用の言語の定数設定
        LIST_ITEM_BRIGHT = "Fényes"
        LIST_ITEM_DIM = "Homályos"
        ' LIST_ITEM_ON and LIST_ITEM_LIGHT both hold BE, and LIST_ITEM_OFF and LIST_ITEM_LIGHT_OFF
        ' both hold KI. Code that compares displayed text against these fields cannot tell the
        ' members of each pair apart in this language.
        LIST_ITEM_ON = "BE"
        LIST_ITEM_OFF = "KI"
        LIST_ITEM_LIGHT_OFF = "KI"
        LIST_ITEM_FWDREV = "Előre & Hátra"
        LIST_ITEM_FWD = "Előre"
        LIST_ITEM_REV = "Hátra"
        ' The direction items are not Hungarian literals. They take LABEL_CW and LABEL_CCW as they
        ' are at this moment, and a later change to those fields does not carry over.
        LIST_ITEM_CW = LABEL_CW
        LIST_ITEM_CCW = LABEL_CCW
        LIST_ITEM_LIGHT = "BE"
        LIST_ITEM_FLASH = "Villanás"
        LIST_ITEM_CLUTCH = "Kuplung"
        LIST_ITEM_ANGLE = "Szög"
        LIST_ITEM_TIME = "Idő"
        ' The current items reuse the greater-than and less-than prefixes of the NOK checkboxes
        ' but omit the bracketed percent unit and the trailing colon.
        LIST_ITEM_OVER_CURRENT = "> Nyomaték"
        LIST_ITEM_UNDER_CURRENT = "< Nyomaték"
        LIST_ITEM_SWITCH = "Kapcsoló"

    End Sub

#End Region

End Class
