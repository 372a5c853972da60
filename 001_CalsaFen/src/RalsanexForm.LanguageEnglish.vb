Option Strict Off
Option Explicit On

Partial Public Class RalsanexForm
	Inherits System.Windows.Forms.Form


#Region "Setup_Language"
    '    '==========================================================
    '    ' English
    '    '==========================================================
    Private Sub SetLanguage_English()

        ' Form
        Me.Text = "CalsaFen for DFT/DFL series"
        ' Menu
        LanguageLToolStripMenuItem.Text = "Language(&L)"
        ' The letter after "&" inside the parentheses is the Alt access key and is shown
        ' underlined. It does not follow the control's name: "Version(&A)" on
        ' HelpHToolStripMenuItem answers to Alt+A.
        PasswordToolStripMenuItem.Text = "Password(&P)"
        HelpHToolStripMenuItem.Text = "Version(&A)"
        ' The Alt letters used on this menu, L, P, A and C, are all different, so no two of these
        ' captions share an access key. A new or reworded caption needs a letter that is not
        ' already taken.
        ChangeAppToolStripMenuItem.Text = "Change Software Version(&C)"
        ' Language
        JToolStripMenuItem.Text = "日本語"
        ' Each language entry is spelled in that language's own script and spelling rather than in
        ' English, so the English setup leaves these names untranslated. Capitals vary from entry
        ' to entry and are shown exactly as written.
        EToolStripMenuItem.Text = "ENGLISH"
        FToolStripMenuItem.Text = "FRANÇAIS"
        GToolStripMenuItem.Text = "DEUTSCH"
        IToolStripMenuItem.Text = "Italiano"
        DToolStripMenuItem.Text = "Nederlands"
        SToolStripMenuItem.Text = "ESPAÑOL"
        ' This entry and the ones around it contain non-ASCII letters, as does the Japanese entry
        ' above. The source file must keep an encoding that preserves them, or the menu text
        ' changes when the file is saved.
        CheToolStripMenuItem.Text = "ČEŠTINA"
        SlovakToolStripMenuItem.Text = "SLOVENSKÝ"
        HungarianToolStripMenuItem.Text = "MAGYAR"
        PToolStripMenuItem.Text = "POLSKI"
        ' Password
        ONOFFToolStripMenuItem.Text = "ON/OFF"
        ' Change Password has no '&' in its text, so unlike the captions above it gets no Alt
        ' letter of its own.
        PassChangeToolStripMenuItem.Text = "Change Password"
        ' The ON entry takes the literal "ON", while OFF on the next line comes from OFF_STRING.
        ' LIST_ITEM_ON and LIST_ITEM_LIGHT at the end also use the literal "ON", so these three
        ' texts match only because the literals are written alike. Rewording ON means editing each
        ' of them by hand.
        ONToolStripMenuItem.Text = "ON"
        ' OFF_STRING is also used for the OFF list items set at the end of this method, so this
        ' entry and those items always match.
        OFFToolStripMenuItem.Text = OFF_STRING      ' A300
        ' TabPageB
        LabelProduct.Text = "Product Information"
        ' Each section heading sits at Y = 0, on the top edge of its area, and its X is set for
        ' this English text. The position is set together with the text, so a heading written in
        ' another language is not left at an offset meant for a different width.
        LabelProduct.Location = New System.Drawing.Point(144, 0)
        ' Across this method, only section headings, the radical labels and the four group
        ' captions below are given a Location. Every field label such as this one keeps its
        ' existing position, so a longer translation has to fit the space it already has.
        LabelModel.Text = "Model No.:"
        LabelID.Text = "ID:"
        ' LabelTool carries NOTE1 and LabelControl carries NOTE2. When tracing a field on screen
        ' to its control, go by these captions and not by the control names.
        LabelTool.Text = "NOTE1:"         ' A300
        LabelControl.Text = "NOTE2:"
        ButtonWritesereal.Text = "Write ID"
        ButtonWriteToolNo.Text = "Write NOTE" ' A300
        ' TabPageC
        ' 一般設定
        LabelCommon.Text = "Common Settings"
        ' X 150 is the offset for "Common Settings", six pixels right of the 144 used for "Product
        ' Information". Each heading has its own offset, tied to its own text.
        LabelCommon.Location = New System.Drawing.Point(150, 0)
        LabelLighting.Text = "Lighting:"
        LabelBuzzer.Text = "Buzzer:"
        ' The word OFF in this caption is a literal and not OFF_STRING, so changing that constant
        ' leaves this caption as it is.
        LabelBrake.Text = "Brake (Switch OFF):"
        ' The lever is called "F/R lever" here and again in the two tab texts below. Keep the
        ' three wordings the same when rewording any one of them.
        LabelEnableRotation.Text = "Enable F/R lever Setting:"  ' A300
        ' The OK/NOK pairing also appears in "OK Judgement" in every phase block and in the two
        ' retrigger delay labels below.
        LabelIndication.Text = "OK/NOK Indication:"
        ' ギヤレシオ
        LabelGearGroup.Text = "Gear Ratio"
        ' The Gear Ratio heading sits at X 68 and the shorter Restart Delay heading below sits at
        ' 48. Both offsets belong to these exact English wordings.
        LabelGearGroup.Location = New System.Drawing.Point(68, 0)
        LabelGearPlanetary.Text = "Planetary:"
        LabelGearHead.Text = "Head:"
        LabelGearRation.Text = "Tool Gear Ratio:"
        LabelGearUser.Text = "User:"
        ' Total Gear Ratio is only a caption here. This method assigns texts and positions, and it
        ' never reads or writes any ratio value.
        LabelGearTotal.Text = "Total Gear Ratio:"
        ' Retriga
        LabelRestartDelay.Text = "Restart Delay"
        LabelRestartDelay.Location = New System.Drawing.Point(48, 0)
        ' Both retrigger delays show their unit as "[s]" in square brackets, the same form the
        ' phase labels use for Slowstart and Ignored Torque Time.
        LabelRetriggerDelayOK.Text = "OK [s]:"      ' A300
        LabelRetriggerDelayNOK.Text = "NOK [s]:"    '  A300
        ' Log
        If RichTextBoxLog.TextLength = 0 Then RichTextBoxLog.Text = "Display(Communication Log)"
        ' TabPageD
        ButtonForwardIniatialize.Text = "Initialize"
        ' Both lever tabs use the same "Initialize" caption. The button on the settings tab
        ' further down is captioned "Reset" instead, although its group caption says "Factory
        ' initialize".
        ButtonReverseIniatialize.Text = "Initialize"
        ' The separator in both lever tab texts is a full-width colon, not ASCII ":".
        TabPageForward.Text = "F/R lever：Forward position"
        ' Headings named Fw are set together with the CW controls, and headings named Re together
        ' with the CCW controls. In this method, Forward therefore goes with CW and Reverse with
        ' CCW.
        TabPageReverse.Text = "F/R lever：Reverse position"
        ' The CW and CCW phase texts are identical. Only the control names distinguish the two
        ' lever directions.
        CW1stPhase.Text = "1st. phase"
        ' The period after each ordinal is part of the shown text, and all fourteen phase captions
        ' carry it.
        CW2ndPhase.Text = "2nd. phase"
        CW3rdPhase.Text = "3rd. phase"
        CW4thPhase.Text = "4th. phase"
        CW5thPhase.Text = "5th. phase"
        CW6thPhase.Text = "6th. phase"
        CW7thPhase.Text = "7th. phase"
        ' The CCW run repeats the seven CW texts in the same order, so any rewording has to be
        ' made in both runs of seven.
        CCW1stPhase.Text = "1st. phase"
        CCW2ndPhase.Text = "2nd. phase"
        CCW3rdPhase.Text = "3rd. phase"
        CCW4thPhase.Text = "4th. phase"
        CCW5thPhase.Text = "5th. phase"
        CCW6thPhase.Text = "6th. phase"
        CCW7thPhase.Text = "7th. phase"

        ' パラメータ（CW 1st - 7th)
        LabelFwParameter1st.Text = "Phase Parameter"
        ' The heading offsets 238, 76, 74 and 60 repeat unchanged for all seven phases in both
        ' directions. A layout change has to be applied to all fourteen phase blocks alike.
        LabelFwParameter1st.Location = New System.Drawing.Point(238, 0)
        ' Every phase block sets the same sequence of texts: a heading, five parameter labels, the
        ' pass section with its next-phase heading, the failure section, and seven check boxes.
        ' Only the CW/CCW prefix and the ordinal in the control names change from block to block.
        LabelCW1stDirection.Text = "Direction:"
        ' The blanks inside "[min   ]" are kept as they are. The radical label at the end of this
        ' method is positioned from this label's width, so trimming or padding them moves it.
        LabelCW1stSpeed.Text = "Speed [min   ]:"
        LabelCW1stIndicate.Text = "Waiting Indication:"
        ' Slowstart and Ignored Torque Time carry a seconds unit in brackets. Direction and
        ' Waiting Indication carry no unit.
        LabelCW1stSlowstart.Text = "Slowstart [s]:"
        LabelCW1stMaskTime.Text = "Ignored Torque Time [s]:"
        ' OK判定 (CW 1st - 7th)
        LabelFwOKCondition1st.Text = "Pass Criteria for Phase"
        ' Pass and failure headings use different X values (76 and 60) because their English texts
        ' differ in length. They are paired with this wording.
        LabelFwOKCondition1st.Location = New System.Drawing.Point(76, 0)
        ' "Condition:" appears twice in each block: once here under the pass heading and once
        ' further down under the failure heading. They are separate labels with identical text,
        ' told apart on screen only by the heading above each one.
        LabelCW1stCondition.Text = "Condition:"
        LabelFwNextPhase1st.Text = "Shift to the next Phase"
        ' The next-phase heading uses X 74, which lies between the pass heading's 76 and the
        ' failure heading's 60. Like those two, the offset goes with its English wording.
        LabelFwNextPhase1st.Location = New System.Drawing.Point(74, 0)
        LabelCW1stLastPhase.Text = "Final Phase:"
        LabelCW1stPhaseBrake.Text = "Phase Brake:"
        ' This caption says "OK" while the section heading above says "Pass". Both texts belong to
        ' the same section.
        LabelCW1stJudgement.Text = "OK Judgement:"
        LabelCW1stWaitCondition.Text = "Waiting Condition:"
        LabelFwNOKCondition1st.Text = "Failure Criteria for Phase"
        LabelFwNOKCondition1st.Location = New System.Drawing.Point(60, 0)
        LabelCW1stNOKCondition.Text = "Condition:"
        CheckBoxCW1stClutch.Text = "Clutch"
        ' The leading '>' goes on the Over check boxes and '<' on the Under check boxes, in step
        ' with the control names. The operator is part of the caption text.
        CheckBoxCW1stOverAngle.Text = "> Angle [°]:"
        CheckBoxCW1stUnderAngle.Text = "< Angle [°]:"
        CheckBoxCW1stOverTime.Text = "> Time [s]:"
        CheckBoxCW1stUnderTime.Text = "< Time [s]:"
        ' Torque limits on the check boxes show a percent unit. The list items at the end read ">
        ' Torque" and "< Torque" with no unit and no colon, and they are separate literals that
        ' are not linked to these captions.
        CheckBoxCW1stOverCurrent.Text = "> Torque [%]:"
        CheckBoxCW1stUnderCurrent.Text = "< Torque [%]:"
        ' パラメータ（CW 2nd - 7th)
        LabelFwParameter2nd.Text = "Phase Parameter"
        ' This second CW block copies the texts and heading offsets of the first one. Only the
        ' ordinal in each control name differs.
        LabelFwParameter2nd.Location = New System.Drawing.Point(238, 0)
        LabelCW2ndDirection.Text = "Direction:"
        ' These are the same bracket blanks as in the first block. Each Speed label sets the
        ' position of its own radical label, so the fourteen Speed texts need to stay identical
        ' for the marks to sit alike in every block.
        LabelCW2ndSpeed.Text = "Speed [min   ]:"
        LabelCW2ndIndicate.Text = "Waiting Indication:"
        LabelCW2ndSlowstart.Text = "Slowstart [s]:"
        LabelCW2ndMaskTime.Text = "Ignored Torque Time [s]:"
        ' OK判定 (CW 2nd - 7th)
        LabelFwOKCondition2nd.Text = "Pass Criteria for Phase"
        LabelFwOKCondition2nd.Location = New System.Drawing.Point(76, 0)
        LabelCW2ndCondition.Text = "Condition:"
        LabelFwNextPhase2nd.Text = "Shift to the next Phase"
        LabelFwNextPhase2nd.Location = New System.Drawing.Point(74, 0)
        LabelCW2ndLastPhase.Text = "Final Phase:"
        LabelCW2ndPhaseBrake.Text = "Phase Brake:"
        LabelCW2ndJudgement.Text = "OK Judgement:"
        LabelCW2ndWaitCondition.Text = "Waiting Condition:"
        LabelFwNOKCondition2nd.Text = "Failure Criteria for Phase"
        LabelFwNOKCondition2nd.Location = New System.Drawing.Point(60, 0)
        LabelCW2ndNOKCondition.Text = "Condition:"
        CheckBoxCW2ndClutch.Text = "Clutch"
        CheckBoxCW2ndOverAngle.Text = "> Angle [°]:"
        CheckBoxCW2ndUnderAngle.Text = "< Angle [°]:"
        CheckBoxCW2ndOverTime.Text = "> Time [s]:"
        CheckBoxCW2ndUnderTime.Text = "< Time [s]:"
        CheckBoxCW2ndOverCurrent.Text = "> Torque [%]:"
        CheckBoxCW2ndUnderCurrent.Text = "< Torque [%]:"
        ' パラメータ（CW 3rd - 7th)
        LabelFwParameter3rd.Text = "Phase Parameter"
        LabelFwParameter3rd.Location = New System.Drawing.Point(238, 0)
        LabelCW3rdDirection.Text = "Direction:"
        LabelCW3rdSpeed.Text = "Speed [min   ]:"
        LabelCW3rdIndicate.Text = "Waiting Indication:"
        LabelCW3rdSlowstart.Text = "Slowstart [s]:"
        LabelCW3rdMaskTime.Text = "Ignored Torque Time [s]:"
        ' OK判定 (CW 3rd - 7th)
        LabelFwOKCondition3rd.Text = "Pass Criteria for Phase"
        LabelFwOKCondition3rd.Location = New System.Drawing.Point(76, 0)
        LabelCW3rdCondition.Text = "Condition:"
        LabelFwNextPhase3rd.Text = "Shift to the next Phase"
        LabelFwNextPhase3rd.Location = New System.Drawing.Point(74, 0)
        LabelCW3rdLastPhase.Text = "Final Phase:"
        LabelCW3rdPhaseBrake.Text = "Phase Brake:"
        LabelCW3rdJudgement.Text = "OK Judgement:"
        LabelCW3rdWaitCondition.Text = "Waiting Condition:"
        LabelFwNOKCondition3rd.Text = "Failure Criteria for Phase"
        LabelFwNOKCondition3rd.Location = New System.Drawing.Point(60, 0)
        LabelCW3rdNOKCondition.Text = "Condition:"
        CheckBoxCW3rdClutch.Text = "Clutch"
        CheckBoxCW3rdOverAngle.Text = "> Angle [°]:"
        CheckBoxCW3rdUnderAngle.Text = "< Angle [°]:"
        CheckBoxCW3rdOverTime.Text = "> Time [s]:"
        CheckBoxCW3rdUnderTime.Text = "< Time [s]:"
        CheckBoxCW3rdOverCurrent.Text = "> Torque [%]:"
        CheckBoxCW3rdUnderCurrent.Text = "< Torque [%]:"
        ' パラメータ（CW 4th - 7th)
        LabelFwParameter4th.Text = "Phase Parameter"
        LabelFwParameter4th.Location = New System.Drawing.Point(238, 0)
        LabelCW4thDirection.Text = "Direction:"
        LabelCW4thSpeed.Text = "Speed [min   ]:"
        LabelCW4thIndicate.Text = "Waiting Indication:"
        LabelCW4thSlowstart.Text = "Slowstart [s]:"
        LabelCW4thMaskTime.Text = "Ignored Torque Time [s]:"
        ' OK判定 (CW 4th - 7th)
        LabelFwOKCondition4th.Text = "Pass Criteria for Phase"
        LabelFwOKCondition4th.Location = New System.Drawing.Point(76, 0)
        LabelCW4thCondition.Text = "Condition:"
        LabelFwNextPhase4th.Text = "Shift to the next Phase"
        LabelFwNextPhase4th.Location = New System.Drawing.Point(74, 0)
        LabelCW4thLastPhase.Text = "Final Phase:"
        LabelCW4thPhaseBrake.Text = "Phase Brake:"
        LabelCW4thJudgement.Text = "OK Judgement:"
        LabelCW4thWaitCondition.Text = "Waiting Condition:"
        LabelFwNOKCondition4th.Text = "Failure Criteria for Phase"
        LabelFwNOKCondition4th.Location = New System.Drawing.Point(60, 0)
        LabelCW4thNOKCondition.Text = "Condition:"
        CheckBoxCW4thClutch.Text = "Clutch"
        CheckBoxCW4thOverAngle.Text = "> Angle [°]:"
        CheckBoxCW4thUnderAngle.Text = "< Angle [°]:"
        CheckBoxCW4thOverTime.Text = "> Time [s]:"
        CheckBoxCW4thUnderTime.Text = "< Time [s]:"
        CheckBoxCW4thOverCurrent.Text = "> Torque [%]:"
        CheckBoxCW4thUnderCurrent.Text = "< Torque [%]:"
        ' パラメータ（CW 5th - 7th)
        LabelFwParameter5th.Text = "Phase Parameter"
        LabelFwParameter5th.Location = New System.Drawing.Point(238, 0)
        LabelCW5thDirection.Text = "Direction:"
        LabelCW5thSpeed.Text = "Speed [min   ]:"
        LabelCW5thIndicate.Text = "Waiting Indication:"
        LabelCW5thSlowstart.Text = "Slowstart [s]:"
        LabelCW5thMaskTime.Text = "Ignored Torque Time [s]:"
        ' OK判定 (CW 5th - 7th)
        LabelFwOKCondition5th.Text = "Pass Criteria for Phase"
        LabelFwOKCondition5th.Location = New System.Drawing.Point(76, 0)
        LabelCW5thCondition.Text = "Condition:"
        LabelFwNextPhase5th.Text = "Shift to the next Phase"
        LabelFwNextPhase5th.Location = New System.Drawing.Point(74, 0)
        LabelCW5thLastPhase.Text = "Final Phase:"
        LabelCW5thPhaseBrake.Text = "Phase Brake:"
        LabelCW5thJudgement.Text = "OK Judgement:"
        LabelCW5thWaitCondition.Text = "Waiting Condition:"
        LabelFwNOKCondition5th.Text = "Failure Criteria for Phase"
        LabelFwNOKCondition5th.Location = New System.Drawing.Point(60, 0)
        LabelCW5thNOKCondition.Text = "Condition:"
        CheckBoxCW5thClutch.Text = "Clutch"
        CheckBoxCW5thOverAngle.Text = "> Angle [°]:"
        CheckBoxCW5thUnderAngle.Text = "< Angle [°]:"
        CheckBoxCW5thOverTime.Text = "> Time [s]:"
        CheckBoxCW5thUnderTime.Text = "< Time [s]:"
        CheckBoxCW5thOverCurrent.Text = "> Torque [%]:"
        CheckBoxCW5thUnderCurrent.Text = "< Torque [%]:"
        ' パラメータ（CW 6th - 7th)
        LabelFwParameter6th.Text = "Phase Parameter"
        LabelFwParameter6th.Location = New System.Drawing.Point(238, 0)
        LabelCW6thDirection.Text = "Direction:"
        LabelCW6thSpeed.Text = "Speed [min   ]:"
        LabelCW6thIndicate.Text = "Waiting Indication:"
        LabelCW6thSlowstart.Text = "Slowstart [s]:"
        LabelCW6thMaskTime.Text = "Ignored Torque Time [s]:"
        ' OK判定 (CW 6th - 7th)
        LabelFwOKCondition6th.Text = "Pass Criteria for Phase"
        LabelFwOKCondition6th.Location = New System.Drawing.Point(76, 0)
        LabelCW6thCondition.Text = "Condition:"
        LabelFwNextPhase6th.Text = "Shift to the next Phase"
        LabelFwNextPhase6th.Location = New System.Drawing.Point(74, 0)
        LabelCW6thLastPhase.Text = "Final Phase:"
        LabelCW6thPhaseBrake.Text = "Phase Brake:"
        LabelCW6thJudgement.Text = "OK Judgement:"
        LabelCW6thWaitCondition.Text = "Waiting Condition:"
        LabelFwNOKCondition6th.Text = "Failure Criteria for Phase"
        LabelFwNOKCondition6th.Location = New System.Drawing.Point(60, 0)
        LabelCW6thNOKCondition.Text = "Condition:"
        CheckBoxCW6thClutch.Text = "Clutch"
        CheckBoxCW6thOverAngle.Text = "> Angle [°]:"
        CheckBoxCW6thUnderAngle.Text = "< Angle [°]:"
        CheckBoxCW6thOverTime.Text = "> Time [s]:"
        CheckBoxCW6thUnderTime.Text = "< Time [s]:"
        CheckBoxCW6thOverCurrent.Text = "> Torque [%]:"
        CheckBoxCW6thUnderCurrent.Text = "< Torque [%]:"
        ' パラメータ（CW 7th)
        LabelFwParameter7th.Text = "Phase Parameter"
        LabelFwParameter7th.Location = New System.Drawing.Point(238, 0)
        LabelCW7thDirection.Text = "Direction:"
        LabelCW7thSpeed.Text = "Speed [min   ]:"
        LabelCW7thIndicate.Text = "Waiting Indication:"      ' A300
        LabelCW7thSlowstart.Text = "Slowstart [s]:"     ' A300
        LabelCW7thMaskTime.Text = "Ignored Torque Time [s]:"
        ' OK判定 (CW 7th)
        LabelFwOKCondition7th.Text = "Pass Criteria for Phase"
        LabelFwOKCondition7th.Location = New System.Drawing.Point(76, 0)
        LabelCW7thCondition.Text = "Condition:"          ' A300
        ' The seventh block still sets a next-phase heading and a Final Phase label, exactly like
        ' the earlier blocks.
        LabelFwNextPhase7th.Text = "Shift to the next Phase"     ' A300
        LabelFwNextPhase7th.Location = New System.Drawing.Point(74, 0)
        LabelCW7thLastPhase.Text = "Final Phase:"
        LabelCW7thPhaseBrake.Text = "Phase Brake:"
        LabelCW7thJudgement.Text = "OK Judgement:"
        LabelCW7thWaitCondition.Text = "Waiting Condition:"     '  A300
        LabelFwNOKCondition7th.Text = "Failure Criteria for Phase"   ' A300
        LabelFwNOKCondition7th.Location = New System.Drawing.Point(60, 0)
        LabelCW7thNOKCondition.Text = "Condition:"  ' A300
        CheckBoxCW7thClutch.Text = "Clutch"
        CheckBoxCW7thOverAngle.Text = "> Angle [°]:"
        CheckBoxCW7thUnderAngle.Text = "< Angle [°]:"
        CheckBoxCW7thOverTime.Text = "> Time [s]:"
        CheckBoxCW7thUnderTime.Text = "< Time [s]:"
        CheckBoxCW7thOverCurrent.Text = "> Torque [%]:"
        CheckBoxCW7thUnderCurrent.Text = "< Torque [%]:"
        ' パラメータ（CCW 1st - 7th)
        LabelReParameter1st.Text = "Phase Parameter"
        ' The CCW run starts here with the Re headings. It mirrors the seven CW blocks above
        ' caption for caption and offset for offset.
        LabelReParameter1st.Location = New System.Drawing.Point(238, 0)
        LabelCCW1stDirection.Text = "Direction:"
        ' The CCW Speed labels keep the same bracket blanks as the CW ones, and the CCW radical
        ' labels are placed from them in the same way.
        LabelCCW1stSpeed.Text = "Speed [min   ]:"
        LabelCCW1stIndicate.Text = "Waiting Indication:"     ' A300
        LabelCCW1stSlowstart.Text = "Slowstart [s]:"    ' A300
        LabelCCW1stMaskTime.Text = "Ignored Torque Time [s]:"
        ' OK判定 (CCW 1st - 7th)
        LabelReOKCondition1st.Text = "Pass Criteria for Phase"
        LabelReOKCondition1st.Location = New System.Drawing.Point(76, 0)
        LabelCCW1stCondition.Text = "Condition:"          ' A300
        LabelReNextPhase1st.Text = "Shift to the next Phase"     ' A300
        LabelReNextPhase1st.Location = New System.Drawing.Point(74, 0)
        LabelCCW1stLastPhase.Text = "Final Phase:"
        LabelCCW1stPhaseBrake.Text = "Phase Brake:"
        LabelCCW1stJudgement.Text = "OK Judgement:"
        LabelCCW1stWaitCondition.Text = "Waiting Condition:"     ' A300
        LabelReNOKCondition1st.Text = "Failure Criteria for Phase"   ' A300
        LabelReNOKCondition1st.Location = New System.Drawing.Point(60, 0)
        LabelCCW1stNOKCondition.Text = "Condition:"  ' A300
        CheckBoxCCW1stClutch.Text = "Clutch"
        CheckBoxCCW1stOverAngle.Text = "> Angle [°]:"
        CheckBoxCCW1stUnderAngle.Text = "< Angle [°]:"
        CheckBoxCCW1stOverTime.Text = "> Time [s]:"
        CheckBoxCCW1stUnderTime.Text = "< Time [s]:"
        CheckBoxCCW1stOverCurrent.Text = "> Torque [%]:"
        CheckBoxCCW1stUnderCurrent.Text = "< Torque [%]:"
        ' パラメータ（CCW 2nd - 7th)
        LabelReParameter2nd.Text = "Phase Parameter"
        LabelReParameter2nd.Location = New System.Drawing.Point(238, 0)
        LabelCCW2ndDirection.Text = "Direction:"
        LabelCCW2ndSpeed.Text = "Speed [min   ]:"
        LabelCCW2ndIndicate.Text = "Waiting Indication:"     ' A300
        LabelCCW2ndSlowstart.Text = "Slowstart [s]:"    ' A300
        LabelCCW2ndMaskTime.Text = "Ignored Torque Time [s]:"
        ' OK判定 (CCW 2nd - 7th)
        LabelReOKCondition2nd.Text = "Pass Criteria for Phase"
        LabelReOKCondition2nd.Location = New System.Drawing.Point(76, 0)
        LabelCCW2ndCondition.Text = "Condition:"          ' A300
        LabelReNextPhase2nd.Text = "Shift to the next Phase"     ' A300
        LabelReNextPhase2nd.Location = New System.Drawing.Point(74, 0)
        LabelCCW2ndLastPhase.Text = "Final Phase:"
        LabelCCW2ndPhaseBrake.Text = "Phase Brake:"
        LabelCCW2ndJudgement.Text = "OK Judgement:"
        LabelCCW2ndWaitCondition.Text = "Waiting Condition:"     ' A300
        LabelReNOKCondition2nd.Text = "Failure Criteria for Phase"   ' A300
        LabelReNOKCondition2nd.Location = New System.Drawing.Point(60, 0)
        LabelCCW2ndNOKCondition.Text = "Condition:"  ' A300
        CheckBoxCCW2ndClutch.Text = "Clutch"
        CheckBoxCCW2ndOverAngle.Text = "> Angle [°]:"
        CheckBoxCCW2ndUnderAngle.Text = "< Angle [°]:"
        CheckBoxCCW2ndOverTime.Text = "> Time [s]:"
        CheckBoxCCW2ndUnderTime.Text = "< Time [s]:"
        CheckBoxCCW2ndOverCurrent.Text = "> Torque [%]:"
        CheckBoxCCW2ndUnderCurrent.Text = "< Torque [%]:"
        ' パラメータ（CCW 3rd - 7th)
        LabelReParameter3rd.Text = "Phase Parameter"
        LabelReParameter3rd.Location = New System.Drawing.Point(238, 0)
        LabelCCW3rdDirection.Text = "Direction:"
        LabelCCW3rdSpeed.Text = "Speed [min   ]:"
        LabelCCW3rdIndicate.Text = "Waiting Indication:"     ' A300
        LabelCCW3rdSlowstart.Text = "Slowstart [s]:"    ' A300
        LabelCCW3rdMaskTime.Text = "Ignored Torque Time [s]:"
        ' OK判定 (CCW 3rd - 7th)
        LabelReOKCondition3rd.Text = "Pass Criteria for Phase"
        LabelReOKCondition3rd.Location = New System.Drawing.Point(76, 0)
        LabelCCW3rdCondition.Text = "Condition:"          ' A300
        LabelReNextPhase3rd.Text = "Shift to the next Phase"     ' A300
        LabelReNextPhase3rd.Location = New System.Drawing.Point(74, 0)
        LabelCCW3rdLastPhase.Text = "Final Phase:"
        LabelCCW3rdPhaseBrake.Text = "Phase Brake:"
        LabelCCW3rdJudgement.Text = "OK Judgement:"
        LabelCCW3rdWaitCondition.Text = "Waiting Condition:"     ' A300
        LabelReNOKCondition3rd.Text = "Failure Criteria for Phase"   ' A300
        LabelReNOKCondition3rd.Location = New System.Drawing.Point(60, 0)
        LabelCCW3rdNOKCondition.Text = "Condition:"  ' A300
        CheckBoxCCW3rdClutch.Text = "Clutch"
        CheckBoxCCW3rdOverAngle.Text = "> Angle [°]:"
        CheckBoxCCW3rdUnderAngle.Text = "< Angle [°]:"
        CheckBoxCCW3rdOverTime.Text = "> Time [s]:"
        CheckBoxCCW3rdUnderTime.Text = "< Time [s]:"
        CheckBoxCCW3rdOverCurrent.Text = "> Torque [%]:"
        CheckBoxCCW3rdUnderCurrent.Text = "< Torque [%]:"
        ' パラメータ（CCW 4th - 7th)
        LabelReParameter4th.Text = "Phase Parameter"
        LabelReParameter4th.Location = New System.Drawing.Point(238, 0)
        LabelCCW4thDirection.Text = "Direction:"
        LabelCCW4thSpeed.Text = "Speed [min   ]:"
        LabelCCW4thIndicate.Text = "Waiting Indication:"     ' A300
        LabelCCW4thSlowstart.Text = "Slowstart [s]:"    ' A300
        LabelCCW4thMaskTime.Text = "Ignored Torque Time [s]:"
        ' OK判定 (CCW 4th - 7th)
        LabelReOKCondition4th.Text = "Pass Criteria for Phase"
        LabelReOKCondition4th.Location = New System.Drawing.Point(76, 0)
        LabelCCW4thCondition.Text = "Condition:"          ' A300
        LabelReNextPhase4th.Text = "Shift to the next Phase"     ' A300
        LabelReNextPhase4th.Location = New System.Drawing.Point(74, 0)
        LabelCCW4thLastPhase.Text = "Final Phase:"
        LabelCCW4thPhaseBrake.Text = "Phase Brake:"
        LabelCCW4thJudgement.Text = "OK Judgement:"
        LabelCCW4thWaitCondition.Text = "Waiting Condition:"     ' A300
        LabelReNOKCondition4th.Text = "Failure Criteria for Phase"   ' A300
        LabelReNOKCondition4th.Location = New System.Drawing.Point(60, 0)
        LabelCCW4thNOKCondition.Text = "Condition:"  ' A300
        CheckBoxCCW4thClutch.Text = "Clutch"
        CheckBoxCCW4thOverAngle.Text = "> Angle [°]:"
        CheckBoxCCW4thUnderAngle.Text = "< Angle [°]:"
        CheckBoxCCW4thOverTime.Text = "> Time [s]:"
        CheckBoxCCW4thUnderTime.Text = "< Time [s]:"
        CheckBoxCCW4thOverCurrent.Text = "> Torque [%]:"
        CheckBoxCCW4thUnderCurrent.Text = "< Torque [%]:"
        ' パラメータ（CCW 5th - 7th)
        LabelReParameter5th.Text = "Phase Parameter"
        LabelReParameter5th.Location = New System.Drawing.Point(238, 0)
        LabelCCW5thDirection.Text = "Direction:"
        LabelCCW5thSpeed.Text = "Speed [min   ]:"
        LabelCCW5thIndicate.Text = "Waiting Indication:"     ' A300
        LabelCCW5thSlowstart.Text = "Slowstart [s]:"    ' A300
        LabelCCW5thMaskTime.Text = "Ignored Torque Time [s]:"
        ' OK判定 (CCW 5th - 7th)
        LabelReOKCondition5th.Text = "Pass Criteria for Phase"
        LabelReOKCondition5th.Location = New System.Drawing.Point(76, 0)
        LabelCCW5thCondition.Text = "Condition:"          ' A300
        LabelReNextPhase5th.Text = "Shift to the next Phase"     ' A300
        LabelReNextPhase5th.Location = New System.Drawing.Point(74, 0)
        LabelCCW5thLastPhase.Text = "Final Phase:"
        LabelCCW5thPhaseBrake.Text = "Phase Brake:"
        LabelCCW5thJudgement.Text = "OK Judgement:"
        LabelCCW5thWaitCondition.Text = "Waiting Condition:"     ' A300
        LabelReNOKCondition5th.Text = "Failure Criteria for Phase"   ' A300
        LabelReNOKCondition5th.Location = New System.Drawing.Point(60, 0)
        LabelCCW5thNOKCondition.Text = "Condition:"  ' A300
        CheckBoxCCW5thClutch.Text = "Clutch"
        CheckBoxCCW5thOverAngle.Text = "> Angle [°]:"
        CheckBoxCCW5thUnderAngle.Text = "< Angle [°]:"
        CheckBoxCCW5thOverTime.Text = "> Time [s]:"
        CheckBoxCCW5thUnderTime.Text = "< Time [s]:"
        CheckBoxCCW5thOverCurrent.Text = "> Torque [%]:"
        CheckBoxCCW5thUnderCurrent.Text = "< Torque [%]:"
        ' パラメータ（CCW 6th - 7th)
        LabelReParameter6th.Text = "Phase Parameter"
        LabelReParameter6th.Location = New System.Drawing.Point(238, 0)
        LabelCCW6thDirection.Text = "Direction:"
        LabelCCW6thSpeed.Text = "Speed [min   ]:"
        LabelCCW6thIndicate.Text = "Waiting Indication:"     ' A300
        LabelCCW6thSlowstart.Text = "Slowstart [s]:"    ' A300
        LabelCCW6thMaskTime.Text = "Ignored Torque Time [s]:"
        ' OK判定 (CCW 6th - 7th)
        LabelReOKCondition6th.Text = "Pass Criteria for Phase"
        LabelReOKCondition6th.Location = New System.Drawing.Point(76, 0)
        LabelCCW6thCondition.Text = "Condition:"          ' A300
        LabelReNextPhase6th.Text = "Shift to the next Phase"     ' A300
        LabelReNextPhase6th.Location = New System.Drawing.Point(74, 0)
        LabelCCW6thLastPhase.Text = "Final Phase:"
        LabelCCW6thPhaseBrake.Text = "Phase Brake:"
        LabelCCW6thJudgement.Text = "OK Judgement:"
        LabelCCW6thWaitCondition.Text = "Waiting Condition:"     ' A300
        LabelReNOKCondition6th.Text = "Failure Criteria for Phase"   ' A300
        LabelReNOKCondition6th.Location = New System.Drawing.Point(60, 0)
        LabelCCW6thNOKCondition.Text = "Condition:"  ' A300
        CheckBoxCCW6thClutch.Text = "Clutch"
        CheckBoxCCW6thOverAngle.Text = "> Angle [°]:"
        CheckBoxCCW6thUnderAngle.Text = "< Angle [°]:"
        CheckBoxCCW6thOverTime.Text = "> Time [s]:"
        CheckBoxCCW6thUnderTime.Text = "< Time [s]:"
        CheckBoxCCW6thOverCurrent.Text = "> Torque [%]:"
        CheckBoxCCW6thUnderCurrent.Text = "< Torque [%]:"
        ' パラメータ（CCW 7th)
        LabelReParameter7th.Text = "Phase Parameter"
        ' This is the last of the fourteen phase blocks. The radical placement that follows relies
        ' on every Speed label above already holding its final text.
        LabelReParameter7th.Location = New System.Drawing.Point(238, 0)
        LabelCCW7thDirection.Text = "Direction:"
        LabelCCW7thSpeed.Text = "Speed [min   ]:"
        LabelCCW7thIndicate.Text = "Waiting Indication:"     ' A300
        LabelCCW7thSlowstart.Text = "Slowstart [s]:"    ' A300
        LabelCCW7thMaskTime.Text = "Ignored Torque Time [s]:"
        ' OK判定 (CCW 7th)
        LabelReOKCondition7th.Text = "Pass Criteria for Phase"
        LabelReOKCondition7th.Location = New System.Drawing.Point(76, 0)
        LabelCCW7thCondition.Text = "Condition:"          ' A300
        LabelReNextPhase7th.Text = "Shift to the next Phase"     ' A300
        LabelReNextPhase7th.Location = New System.Drawing.Point(74, 0)
        LabelCCW7thLastPhase.Text = "Final Phase:"
        LabelCCW7thPhaseBrake.Text = "Phase Brake:"
        LabelCCW7thJudgement.Text = "OK Judgement:"
        LabelCCW7thWaitCondition.Text = "Waiting Condition:"
        LabelReNOKCondition7th.Text = "Failure Criteria for Phase"
        LabelReNOKCondition7th.Location = New System.Drawing.Point(60, 0)
        LabelCCW7thNOKCondition.Text = "Condition:"
        CheckBoxCCW7thClutch.Text = "Clutch"
        CheckBoxCCW7thOverAngle.Text = "> Angle [°]:"
        CheckBoxCCW7thUnderAngle.Text = "< Angle [°]:"
        CheckBoxCCW7thOverTime.Text = "> Time [s]:"
        CheckBoxCCW7thUnderTime.Text = "< Time [s]:"
        CheckBoxCCW7thOverCurrent.Text = "> Torque [%]:"
        CheckBoxCCW7thUnderCurrent.Text = "< Torque [%]:"

        '=========================================
        ' Speed Radical
        LabelCW1stRadical.Location = New System.Drawing.Point(LabelCW1stSpeed.Location.X + LabelCW1stSpeed.Size.Width - 26, LabelCW1stSpeed.Location.Y - 2)
        ' Each radical label's X is its Speed label's X plus that label's current width minus 26,
        ' and its Y is 2 pixels above the Speed label. For example, a Speed label at (10, 50) that
        ' is 110 wide puts the radical at (94, 48). When the labels size to their text, these
        ' lines must come after the Speed texts are set, or they use the old widths.
        LabelCW2ndRadical.Location = New System.Drawing.Point(LabelCW2ndSpeed.Location.X + LabelCW2ndSpeed.Size.Width - 26, LabelCW2ndSpeed.Location.Y - 2)
        LabelCW3rdRadical.Location = New System.Drawing.Point(LabelCW3rdSpeed.Location.X + LabelCW3rdSpeed.Size.Width - 26, LabelCW3rdSpeed.Location.Y - 2)
        LabelCW4thRadical.Location = New System.Drawing.Point(LabelCW4thSpeed.Location.X + LabelCW4thSpeed.Size.Width - 26, LabelCW4thSpeed.Location.Y - 2)
        LabelCW5thRadical.Location = New System.Drawing.Point(LabelCW5thSpeed.Location.X + LabelCW5thSpeed.Size.Width - 26, LabelCW5thSpeed.Location.Y - 2)
        LabelCW6thRadical.Location = New System.Drawing.Point(LabelCW6thSpeed.Location.X + LabelCW6thSpeed.Size.Width - 26, LabelCW6thSpeed.Location.Y - 2)
        LabelCW7thRadical.Location = New System.Drawing.Point(LabelCW7thSpeed.Location.X + LabelCW7thSpeed.Size.Width - 26, LabelCW7thSpeed.Location.Y - 2)
        ' --------------------
        LabelCCW1stRadical.Location = New System.Drawing.Point(LabelCCW1stSpeed.Location.X + LabelCCW1stSpeed.Size.Width - 26, LabelCCW1stSpeed.Location.Y - 2)
        ' The CCW radical labels use the same -26 and -2 offsets as the CW ones, so both
        ' directions place the mark the same way relative to their Speed labels.
        LabelCCW2ndRadical.Location = New System.Drawing.Point(LabelCCW2ndSpeed.Location.X + LabelCCW2ndSpeed.Size.Width - 26, LabelCCW2ndSpeed.Location.Y - 2)
        LabelCCW3rdRadical.Location = New System.Drawing.Point(LabelCCW3rdSpeed.Location.X + LabelCCW3rdSpeed.Size.Width - 26, LabelCCW3rdSpeed.Location.Y - 2)
        LabelCCW4thRadical.Location = New System.Drawing.Point(LabelCCW4thSpeed.Location.X + LabelCCW4thSpeed.Size.Width - 26, LabelCCW4thSpeed.Location.Y - 2)
        LabelCCW5thRadical.Location = New System.Drawing.Point(LabelCCW5thSpeed.Location.X + LabelCCW5thSpeed.Size.Width - 26, LabelCCW5thSpeed.Location.Y - 2)
        LabelCCW6thRadical.Location = New System.Drawing.Point(LabelCCW6thSpeed.Location.X + LabelCCW6thSpeed.Size.Width - 26, LabelCCW6thSpeed.Location.Y - 2)
        LabelCCW7thRadical.Location = New System.Drawing.Point(LabelCCW7thSpeed.Location.X + LabelCCW7thSpeed.Size.Width - 26, LabelCCW7thSpeed.Location.Y - 2)

        ' TabPageF
        ButtonViewdata.Text = "Load"
        ' On this tab, only the Access in PC heading and the four group captions get a position.
        ' The buttons keep the positions they already have, so longer button texts must fit their
        ' current size.
        ButtonSavesettings.Text = "Save"       ' A300
        ' ButtonMaintenance below also reads "Read". The two buttons share a caption and are
        ' distinguished only by the caption placed over each one's group box.
        ButtonRestrieve.Text = "Read"
        ButtonWritesettings.Text = "Write"
        ButtonSettingGraph.Text = "View"
        ' "Reset" here differs from the "Initialize" on the two lever tabs, while this button's
        ' group caption reads "Factory initialize".
        ButtonIniatialize.Text = "Reset"
        ButtonMaintenance.Text = "Read"
        LabelAccessPC.Text = "Access in PC"
        ' This heading is placed at a fixed (34, 0), unlike the four captions that follow, which
        ' are computed from their group boxes. Moving its box does not move it.
        LabelAccessPC.Location = New System.Drawing.Point(34, 0)

        ' These four captions are placed relative to their group box rather than at fixed
        ' coordinates, so they follow the box wherever it sits. Each one is hidden while its text
        ' and position change, then shown again. For example, a box at (400, 20) puts this
        ' one-line caption at (428, 19), one pixel above the box's top.
        LabelAccessTool.Hide()
        LabelAccessTool.Text = "Access to Tool"
        LabelAccessTool.Location = New System.Drawing.Point(GroupBoxAccessToTool.Location.X + 28, GroupBoxAccessToTool.Location.Y - 1)
        LabelAccessTool.Show()

        ' This text is split in two lines by vbCrLf, so it is lifted 12 pixels above the box
        ' instead of 1. For example, a box at (400, 20) gives (432, 8).
        LabelSettingGraph.Hide()
        LabelSettingGraph.Text = "Graph Display" & vbCrLf & "of Settings"
        LabelSettingGraph.Location = New System.Drawing.Point(GroupBoxSettingGraph.Location.X + 32, GroupBoxSettingGraph.Location.Y - 12)
        LabelSettingGraph.Show()

        ' The X offsets of the four captions (28, 32, 21, 38) differ because the English wordings
        ' differ in width. Rewording a caption needs a matching offset.
        LabelFactory.Hide()
        LabelFactory.Text = "Factory initialize" & vbCrLf & "setting"
        ' With the same 12-pixel lift and an X offset of 21, a box at (400, 20) puts this caption
        ' at (421, 8).
        LabelFactory.Location = New System.Drawing.Point(GroupBoxFactoryInit.Location.X + 21, GroupBoxFactoryInit.Location.Y - 12)
        LabelFactory.Show()

        LabelMaintenance.Hide()
        LabelMaintenance.Text = "Maintenance" & vbCrLf & "information"
        ' With an X offset of 38 and the 12-pixel lift, a box at (400, 20) puts this caption at
        ' (438, 8).
        LabelMaintenance.Location = New System.Drawing.Point(GroupBoxMaintenance.Location.X + 38, GroupBoxMaintenance.Location.Y - 12)
        LabelMaintenance.Show()
        ' ListBox
        LIST_ITEM_BRIGHT = "Bright"
        ' These LIST_ITEM values are fields assigned at run time, not constants. Any list item
        ' already built from an earlier value keeps that earlier text, so a list picks up English
        ' only if it is filled after this method runs.
        LIST_ITEM_DIM = "Dim"
        LIST_ITEM_ON = "ON"
        ' LIST_ITEM_OFF and LIST_ITEM_LIGHT_OFF both take OFF_STRING, the same value the OFF menu
        ' item uses. A change to that constant changes all three at once.
        LIST_ITEM_OFF = OFF_STRING
        LIST_ITEM_LIGHT_OFF = OFF_STRING     ' A300
        ' "Fwd & Rev" sits beside the single "Fwd" and "Rev" items, and all three are separate
        ' literals. None of them is built from the others.
        LIST_ITEM_FWDREV = "Fwd & Rev"
        LIST_ITEM_FWD = "Fwd"
        LIST_ITEM_REV = "Rev"
        ' CW and CCW reuse LABEL_CW and LABEL_CCW instead of literals, so the list items always
        ' read the same as those labels.
        LIST_ITEM_CW = LABEL_CW
        LIST_ITEM_CCW = LABEL_CCW
        ' In English this holds the same text as LIST_ITEM_ON, just as the two OFF items above
        ' hold the same text. Code that goes by the shown text alone can't tell these pairs apart.
        LIST_ITEM_LIGHT = "ON"
        LIST_ITEM_FLASH = "Flashing"
        ' This matches the text of the Clutch check boxes in every phase block, but it is its own
        ' literal. Each one has to be changed separately.
        LIST_ITEM_CLUTCH = "Clutch"
        ' Angle and Time appear here without '>' or '<' and without units, unlike the check box
        ' captions. The two torque items below keep the '>' and '<'.
        LIST_ITEM_ANGLE = "Angle"
        LIST_ITEM_TIME = "Time"
        LIST_ITEM_OVER_CURRENT = "> Torque"
        LIST_ITEM_UNDER_CURRENT = "< Torque"
        ' "Switch" also appears inside the Brake caption on the common settings tab as a separate
        ' literal. Changing one does not change the other.
        LIST_ITEM_SWITCH = "Switch"
    End Sub
#End Region

End Class
