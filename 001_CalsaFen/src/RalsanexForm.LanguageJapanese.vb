' Switches the main form's visible wording to Japanese by assigning fixed strings to the window
' title, menu items, labels, check boxes, buttons and tab pages. Some labels are also
' repositioned, because their position is set here together with their caption. The single method
' reads no device, file or port state and returns nothing. It only writes properties of the form's
' own controls and a set of list-item text fields. The forward and reverse tab pages repeat one
' block of captions and heading offsets for each of seven phases, so an edit to one phase block
' usually needs the same edit in the other thirteen. The labels whose position is computed from
' another control's size or location are handled after the captions they depend on.
Option Strict Off
Option Explicit On

Imports System
Imports System.IO.Ports

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Overwrites every caption it names each time it runs, so calling it twice is harmless and
    ''' calling it after another language's method fully replaces that language's text for these
    ''' controls. Every control it touches must already exist; a control that has not been created
    ''' yet would make the first access to it throw a NullReferenceException. Controls not named
    ''' here keep whatever text they last had, so a control added to the form needs a line here and
    ''' in each other language method.
    ''' </summary>
    Private Sub SetLanguage_Japanese()
        ' The window title is assigned a Latin-script string rather than a Japanese one.
        Me.Text = "CalsaFen for FT/FL series"
        ''Menu
        LanguageLToolStripMenuItem.Text = "言語(&L)"
        PasswordToolStripMenuItem.Text = "パスワード(&P)"
        HelpHToolStripMenuItem.Text = "バージョン情報(&A)"
        ChangeAppToolStripMenuItem.Text = "アプリバージョン切替(&C)"
        ' The language entries are captioned in their own languages rather than in Japanese.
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
        ' OFF takes OFF_STRING, the same value later given to LIST_ITEM_OFF, so the menu entry and
        ' the list item always read alike. ON is a literal here and is repeated as a literal for
        ' LIST_ITEM_ON.
        ONOFFToolStripMenuItem.Text = "ON/OFF"
        PassChangeToolStripMenuItem.Text = "パスワード変更"
        ONToolStripMenuItem.Text = "ON"
        OFFToolStripMenuItem.Text = OFF_STRING

        ''Product
        LabelProduct.Text = "製品情報"
        ' Heading positions are reassigned on every language switch. A heading whose text changes
        ' but whose position is not set here stays wherever the previous language's method left
        ' it. The Y of 0 keeps the heading on the top edge of its container.
        LabelProduct.Location = New System.Drawing.Point(174, 0)
        LabelModel.Text = "モデル名:"
        LabelID.Text = "ID:"
        LabelTool.Text = "NOTE1:"
        LabelControl.Text = "NOTE2:"
        ' The two write buttons differ only in their caption prefix; both keep the same trailing
        ' wording.
        ButtonWritesereal.Text = "ID書込み"
        ButtonWriteToolNo.Text = "NOTE書込み"

        ''Common
        LabelCommon.Text = "共通設定"
        ' Uses the same X of 174 as the product heading above, so the two section headings line up
        ' when their containers share a layout.
        LabelCommon.Location = New System.Drawing.Point(174, 0)
        LabelLighting.Text = "照明ライト:"
        LabelBuzzer.Text = "ブザー音:"
        LabelBrake.Text = "ブレーキ(スイッチOFF時):"
        LabelEnableRotation.Text = "正逆転切り替えレバー設定:"
        LabelIndication.Text = "OK/NOK表示:"

        LabelGearGroup.Text = "ギヤ比"
        ' Each group heading gets its own X offset (78 here, 46 for the restart delay heading
        ' below), so changing a heading's text may call for a new offset as well.
        LabelGearGroup.Location = New System.Drawing.Point(78, 0)
        LabelGearPlanetary.Text = "プラネタリ:"
        LabelGearHead.Text = "ヘッド:"
        LabelGearRation.Text = "工具ギヤ比:"
        LabelGearUser.Text = "ユーザー:"
        LabelGearTotal.Text = "総ギヤ比:"

        LabelRestartDelay.Text = "再駆動許可時間"
        LabelRestartDelay.Location = New System.Drawing.Point(46, 0)
        ' The OK and NOK delay captions carry their unit in brackets, as the phase captions below
        ' do.
        LabelRetriggerDelayOK.Text = "OK [s]:"
        LabelRetriggerDelayNOK.Text = "NOK [s]:"

        ' The caption is set only while the box is empty, so changing the language keeps any log
        ' lines already shown.
        If RichTextBoxLog.TextLength = 0 Then RichTextBoxLog.Text = "Display(通信ログ)"
        ' Both direction initialize buttons share this caption with ButtonIniatialize further
        ' down. Changing one alone would make the three buttons read differently.
        ButtonForwardIniatialize.Text = "初期化"
        ButtonReverseIniatialize.Text = "初期化"

        ''Tightening Parameter
        TabPageForward.Text = "正逆転切り替えレバー: 正転"
        TabPageReverse.Text = "正逆転切り替えレバー: 逆転"
        ' The forward page uses the CW-prefixed phase controls and the reverse page the
        ' CCW-prefixed ones. Each page has seven phases numbered 1st to 7th, and both pages get
        ' identical phase captions.
        CW1stPhase.Text = "1st フェーズ"
        CW2ndPhase.Text = "2nd フェーズ"
        CW3rdPhase.Text = "3rd フェーズ"
        CW4thPhase.Text = "4th フェーズ"
        CW5thPhase.Text = "5th フェーズ"
        CW6thPhase.Text = "6th フェーズ"
        CW7thPhase.Text = "7th フェーズ"
        CCW1stPhase.Text = "1st フェーズ"
        CCW2ndPhase.Text = "2nd フェーズ"
        CCW3rdPhase.Text = "3rd フェーズ"
        CCW4thPhase.Text = "4th フェーズ"
        CCW5thPhase.Text = "5th フェーズ"
        CCW6thPhase.Text = "6th フェーズ"
        CCW7thPhase.Text = "7th フェーズ"

        ' Every phase block, forward and reverse, sets its four headings to the same offsets. The
        ' settings heading gets X 270, the pass condition heading 92, the next-phase heading 108
        ' and the error condition heading 74, all at Y 0. Keeping these numbers equal across
        ' blocks keeps the fourteen phase panels visually identical.
        LabelFwParameter1st.Text = "フェーズ設定"
        LabelFwParameter1st.Location = New System.Drawing.Point(270, 0)
        LabelCW1stDirection.Text = "回転方向:"
        ' The speed caption keeps several spaces inside its brackets. The matching Radical label
        ' is moved onto the end of this caption after all captions are set.
        LabelCW1stSpeed.Text = "回転数 [min   ]:"
        LabelCW1stIndicate.Text = "待機中表示:"
        LabelCW1stSlowstart.Text = "スロースタート [s]:"
        LabelCW1stMaskTime.Text = "トルク設定無効時間 [s]:"
        LabelFwOKCondition1st.Text = "フェーズパス判定条件"
        LabelFwOKCondition1st.Location = New System.Drawing.Point(92, 0)
        LabelCW1stCondition.Text = "条件:"
        LabelFwNextPhase1st.Text = "次フェーズに移行"
        LabelFwNextPhase1st.Location = New System.Drawing.Point(108, 0)
        LabelCW1stLastPhase.Text = "最終フェーズ:"
        LabelCW1stPhaseBrake.Text = "フェーズブレーキ:"
        LabelCW1stJudgement.Text = "OK判定:"
        LabelCW1stWaitCondition.Text = "待機条件:"
        LabelFwNOKCondition1st.Text = "フェーズエラー判定条件"
        LabelFwNOKCondition1st.Location = New System.Drawing.Point(74, 0)
        LabelCW1stNOKCondition.Text = "条件:"
        ' The error-condition check boxes use a leading ">" or "<" to mark upper and lower limits
        ' for angle, time and torque. The clutch box has no limit sign and no unit.
        CheckBoxCW1stClutch.Text = "クラッチ"
        CheckBoxCW1stOverAngle.Text = ">回転角度 [°]:"
        CheckBoxCW1stUnderAngle.Text = "<回転角度 [°]:"
        CheckBoxCW1stOverTime.Text = ">時間 [s]:"
        CheckBoxCW1stUnderTime.Text = "<時間 [s]:"
        CheckBoxCW1stOverCurrent.Text = ">トルク [%]:"
        CheckBoxCW1stUnderCurrent.Text = "<トルク [%]:"

        ' Second forward phase; same strings and offsets as the first, only the control names
        ' change.
        LabelFwParameter2nd.Text = "フェーズ設定"
        LabelFwParameter2nd.Location = New System.Drawing.Point(270, 0)
        LabelCW2ndDirection.Text = "回転方向:"
        LabelCW2ndSpeed.Text = "回転数 [min   ]:"
        LabelCW2ndIndicate.Text = "待機中表示:"
        LabelCW2ndSlowstart.Text = "スロースタート [s]:"
        LabelCW2ndMaskTime.Text = "トルク設定無効時間 [s]:"
        LabelFwOKCondition2nd.Text = "フェーズパス判定条件"
        LabelFwOKCondition2nd.Location = New System.Drawing.Point(92, 0)
        LabelCW2ndCondition.Text = "条件:"
        LabelFwNextPhase2nd.Text = "次フェーズに移行"
        LabelFwNextPhase2nd.Location = New System.Drawing.Point(108, 0)
        LabelCW2ndLastPhase.Text = "最終フェーズ:"
        LabelCW2ndPhaseBrake.Text = "フェーズブレーキ:"
        LabelCW2ndJudgement.Text = "OK判定:"
        LabelCW2ndWaitCondition.Text = "待機条件:"
        LabelFwNOKCondition2nd.Text = "フェーズエラー判定条件"
        LabelFwNOKCondition2nd.Location = New System.Drawing.Point(74, 0)
        LabelCW2ndNOKCondition.Text = "条件:"
        CheckBoxCW2ndClutch.Text = "クラッチ"
        CheckBoxCW2ndOverAngle.Text = ">回転角度 [°]:"
        CheckBoxCW2ndUnderAngle.Text = "<回転角度 [°]:"
        CheckBoxCW2ndOverTime.Text = ">時間 [s]:"
        CheckBoxCW2ndUnderTime.Text = "<時間 [s]:"
        CheckBoxCW2ndOverCurrent.Text = ">トルク [%]:"
        CheckBoxCW2ndUnderCurrent.Text = "<トルク [%]:"

        LabelFwParameter3rd.Text = "フェーズ設定"
        LabelFwParameter3rd.Location = New System.Drawing.Point(270, 0)
        LabelCW3rdDirection.Text = "回転方向:"
        LabelCW3rdSpeed.Text = "回転数 [min   ]:"
        LabelCW3rdIndicate.Text = "待機中表示:"
        LabelCW3rdSlowstart.Text = "スロースタート [s]:"
        LabelCW3rdMaskTime.Text = "トルク設定無効時間 [s]:"
        LabelFwOKCondition3rd.Text = "フェーズパス判定条件"
        LabelFwOKCondition3rd.Location = New System.Drawing.Point(92, 0)
        LabelCW3rdCondition.Text = "条件:"
        LabelFwNextPhase3rd.Text = "次フェーズに移行"
        LabelFwNextPhase3rd.Location = New System.Drawing.Point(108, 0)
        LabelCW3rdLastPhase.Text = "最終フェーズ:"
        LabelCW3rdPhaseBrake.Text = "フェーズブレーキ:"
        LabelCW3rdJudgement.Text = "OK判定:"
        LabelCW3rdWaitCondition.Text = "待機条件:"
        LabelFwNOKCondition3rd.Text = "フェーズエラー判定条件"
        LabelFwNOKCondition3rd.Location = New System.Drawing.Point(74, 0)
        LabelCW3rdNOKCondition.Text = "条件:"
        CheckBoxCW3rdClutch.Text = "クラッチ"
        CheckBoxCW3rdOverAngle.Text = ">回転角度 [°]:"
        CheckBoxCW3rdUnderAngle.Text = "<回転角度 [°]:"
        CheckBoxCW3rdOverTime.Text = ">時間 [s]:"
        CheckBoxCW3rdUnderTime.Text = "<時間 [s]:"
        CheckBoxCW3rdOverCurrent.Text = ">トルク [%]:"
        CheckBoxCW3rdUnderCurrent.Text = "<トルク [%]:"

        LabelFwParameter4th.Text = "フェーズ設定"
        LabelFwParameter4th.Location = New System.Drawing.Point(270, 0)
        LabelCW4thDirection.Text = "回転方向:"
        LabelCW4thSpeed.Text = "回転数 [min   ]:"
        LabelCW4thIndicate.Text = "待機中表示:"
        LabelCW4thSlowstart.Text = "スロースタート [s]:"
        LabelCW4thMaskTime.Text = "トルク設定無効時間 [s]:"
        LabelFwOKCondition4th.Text = "フェーズパス判定条件"
        LabelFwOKCondition4th.Location = New System.Drawing.Point(92, 0)
        LabelCW4thCondition.Text = "条件:"
        LabelFwNextPhase4th.Text = "次フェーズに移行"
        LabelFwNextPhase4th.Location = New System.Drawing.Point(108, 0)
        LabelCW4thLastPhase.Text = "最終フェーズ:"
        LabelCW4thPhaseBrake.Text = "フェーズブレーキ:"
        LabelCW4thJudgement.Text = "OK判定:"
        LabelCW4thWaitCondition.Text = "待機条件:"
        LabelFwNOKCondition4th.Text = "フェーズエラー判定条件"
        LabelFwNOKCondition4th.Location = New System.Drawing.Point(74, 0)
        LabelCW4thNOKCondition.Text = "条件:"
        CheckBoxCW4thClutch.Text = "クラッチ"
        CheckBoxCW4thOverAngle.Text = ">回転角度 [°]:"
        CheckBoxCW4thUnderAngle.Text = "<回転角度 [°]:"
        CheckBoxCW4thOverTime.Text = ">時間 [s]:"
        CheckBoxCW4thUnderTime.Text = "<時間 [s]:"
        CheckBoxCW4thOverCurrent.Text = ">トルク [%]:"
        CheckBoxCW4thUnderCurrent.Text = "<トルク [%]:"

        LabelFwParameter5th.Text = "フェーズ設定"
        LabelFwParameter5th.Location = New System.Drawing.Point(270, 0)
        LabelCW5thDirection.Text = "回転方向:"
        LabelCW5thSpeed.Text = "回転数 [min   ]:"
        LabelCW5thIndicate.Text = "待機中表示:"
        LabelCW5thSlowstart.Text = "スロースタート [s]:"
        LabelCW5thMaskTime.Text = "トルク設定無効時間 [s]:"
        LabelFwOKCondition5th.Text = "フェーズパス判定条件"
        LabelFwOKCondition5th.Location = New System.Drawing.Point(92, 0)
        LabelCW5thCondition.Text = "条件:"
        LabelFwNextPhase5th.Text = "次フェーズに移行"
        LabelFwNextPhase5th.Location = New System.Drawing.Point(108, 0)
        LabelCW5thLastPhase.Text = "最終フェーズ:"
        LabelCW5thPhaseBrake.Text = "フェーズブレーキ:"
        LabelCW5thJudgement.Text = "OK判定:"
        LabelCW5thWaitCondition.Text = "待機条件:"
        LabelFwNOKCondition5th.Text = "フェーズエラー判定条件"
        LabelFwNOKCondition5th.Location = New System.Drawing.Point(74, 0)
        LabelCW5thNOKCondition.Text = "条件:"
        CheckBoxCW5thClutch.Text = "クラッチ"
        CheckBoxCW5thOverAngle.Text = ">回転角度 [°]:"
        CheckBoxCW5thUnderAngle.Text = "<回転角度 [°]:"
        CheckBoxCW5thOverTime.Text = ">時間 [s]:"
        CheckBoxCW5thUnderTime.Text = "<時間 [s]:"
        CheckBoxCW5thOverCurrent.Text = ">トルク [%]:"
        CheckBoxCW5thUnderCurrent.Text = "<トルク [%]:"

        LabelFwParameter6th.Text = "フェーズ設定"
        LabelFwParameter6th.Location = New System.Drawing.Point(270, 0)
        LabelCW6thDirection.Text = "回転方向:"
        LabelCW6thSpeed.Text = "回転数 [min   ]:"
        LabelCW6thIndicate.Text = "待機中表示:"
        LabelCW6thSlowstart.Text = "スロースタート [s]:"
        LabelCW6thMaskTime.Text = "トルク設定無効時間 [s]:"
        LabelFwOKCondition6th.Text = "フェーズパス判定条件"
        LabelFwOKCondition6th.Location = New System.Drawing.Point(92, 0)
        LabelCW6thCondition.Text = "条件:"
        LabelFwNextPhase6th.Text = "次フェーズに移行"
        LabelFwNextPhase6th.Location = New System.Drawing.Point(108, 0)
        LabelCW6thLastPhase.Text = "最終フェーズ:"
        LabelCW6thPhaseBrake.Text = "フェーズブレーキ:"
        LabelCW6thJudgement.Text = "OK判定:"
        LabelCW6thWaitCondition.Text = "待機条件:"
        LabelFwNOKCondition6th.Text = "フェーズエラー判定条件"
        LabelFwNOKCondition6th.Location = New System.Drawing.Point(74, 0)
        LabelCW6thNOKCondition.Text = "条件:"
        CheckBoxCW6thClutch.Text = "クラッチ"
        CheckBoxCW6thOverAngle.Text = ">回転角度 [°]:"
        CheckBoxCW6thUnderAngle.Text = "<回転角度 [°]:"
        CheckBoxCW6thOverTime.Text = ">時間 [s]:"
        CheckBoxCW6thUnderTime.Text = "<時間 [s]:"
        CheckBoxCW6thOverCurrent.Text = ">トルク [%]:"
        CheckBoxCW6thUnderCurrent.Text = "<トルク [%]:"

        ' Last forward phase; after it the same block repeats for the reverse page with LabelRe
        ' and CCW names.
        LabelFwParameter7th.Text = "フェーズ設定"
        LabelFwParameter7th.Location = New System.Drawing.Point(270, 0)
        LabelCW7thDirection.Text = "回転方向:"
        LabelCW7thSpeed.Text = "回転数 [min   ]:"
        LabelCW7thIndicate.Text = "待機中表示:"
        LabelCW7thSlowstart.Text = "スロースタート [s]:"
        LabelCW7thMaskTime.Text = "トルク設定無効時間 [s]:"
        LabelFwOKCondition7th.Text = "フェーズパス判定条件"
        LabelFwOKCondition7th.Location = New System.Drawing.Point(92, 0)
        LabelCW7thCondition.Text = "条件:"
        LabelFwNextPhase7th.Text = "次フェーズに移行"
        LabelFwNextPhase7th.Location = New System.Drawing.Point(108, 0)
        LabelCW7thLastPhase.Text = "最終フェーズ:"
        LabelCW7thPhaseBrake.Text = "フェーズブレーキ:"
        LabelCW7thJudgement.Text = "OK判定:"
        LabelCW7thWaitCondition.Text = "待機条件:"
        LabelFwNOKCondition7th.Text = "フェーズエラー判定条件"
        LabelFwNOKCondition7th.Location = New System.Drawing.Point(74, 0)
        LabelCW7thNOKCondition.Text = "条件:"
        CheckBoxCW7thClutch.Text = "クラッチ"
        CheckBoxCW7thOverAngle.Text = ">回転角度 [°]:"
        CheckBoxCW7thUnderAngle.Text = "<回転角度 [°]:"
        CheckBoxCW7thOverTime.Text = ">時間 [s]:"
        CheckBoxCW7thUnderTime.Text = "<時間 [s]:"
        CheckBoxCW7thOverCurrent.Text = ">トルク [%]:"
        CheckBoxCW7thUnderCurrent.Text = "<トルク [%]:"

        ' Reverse-page blocks start here. Their captions and heading offsets match the forward
        ' page exactly, so the two pages differ only in which controls are filled.
        LabelReParameter1st.Text = "フェーズ設定"
        LabelReParameter1st.Location = New System.Drawing.Point(270, 0)
        LabelCCW1stDirection.Text = "回転方向:"
        LabelCCW1stSpeed.Text = "回転数 [min   ]:"
        LabelCCW1stIndicate.Text = "待機中表示:"
        LabelCCW1stSlowstart.Text = "スロースタート [s]:"
        LabelCCW1stMaskTime.Text = "トルク設定無効時間 [s]:"
        LabelReOKCondition1st.Text = "フェーズパス判定条件"
        LabelReOKCondition1st.Location = New System.Drawing.Point(92, 0)
        LabelCCW1stCondition.Text = "条件:"
        LabelReNextPhase1st.Text = "次フェーズに移行"
        LabelReNextPhase1st.Location = New System.Drawing.Point(108, 0)
        LabelCCW1stLastPhase.Text = "最終フェーズ:"
        LabelCCW1stPhaseBrake.Text = "フェーズブレーキ:"
        LabelCCW1stJudgement.Text = "OK判定:"
        LabelCCW1stWaitCondition.Text = "待機条件:"
        LabelReNOKCondition1st.Text = "フェーズエラー判定条件"
        LabelReNOKCondition1st.Location = New System.Drawing.Point(74, 0)
        LabelCCW1stNOKCondition.Text = "条件:"
        CheckBoxCCW1stClutch.Text = "クラッチ"
        CheckBoxCCW1stOverAngle.Text = ">回転角度 [°]:"
        CheckBoxCCW1stUnderAngle.Text = "<回転角度 [°]:"
        CheckBoxCCW1stOverTime.Text = ">時間 [s]:"
        CheckBoxCCW1stUnderTime.Text = "<時間 [s]:"
        CheckBoxCCW1stOverCurrent.Text = ">トルク [%]:"
        CheckBoxCCW1stUnderCurrent.Text = "<トルク [%]:"

        LabelReParameter2nd.Text = "フェーズ設定"
        LabelReParameter2nd.Location = New System.Drawing.Point(270, 0)
        LabelCCW2ndDirection.Text = "回転方向:"
        LabelCCW2ndSpeed.Text = "回転数 [min   ]:"
        LabelCCW2ndIndicate.Text = "待機中表示:"
        LabelCCW2ndSlowstart.Text = "スロースタート [s]:"
        LabelCCW2ndMaskTime.Text = "トルク設定無効時間 [s]:"
        LabelReOKCondition2nd.Text = "フェーズパス判定条件"
        LabelReOKCondition2nd.Location = New System.Drawing.Point(92, 0)
        LabelCCW2ndCondition.Text = "条件:"
        LabelReNextPhase2nd.Text = "次フェーズに移行"
        LabelReNextPhase2nd.Location = New System.Drawing.Point(108, 0)
        LabelCCW2ndLastPhase.Text = "最終フェーズ:"
        LabelCCW2ndPhaseBrake.Text = "フェーズブレーキ:"
        LabelCCW2ndJudgement.Text = "OK判定:"
        LabelCCW2ndWaitCondition.Text = "待機条件:"
        LabelReNOKCondition2nd.Text = "フェーズエラー判定条件"
        LabelReNOKCondition2nd.Location = New System.Drawing.Point(74, 0)
        LabelCCW2ndNOKCondition.Text = "条件:"
        CheckBoxCCW2ndClutch.Text = "クラッチ"
        CheckBoxCCW2ndOverAngle.Text = ">回転角度 [°]:"
        CheckBoxCCW2ndUnderAngle.Text = "<回転角度 [°]:"
        CheckBoxCCW2ndOverTime.Text = ">時間 [s]:"
        CheckBoxCCW2ndUnderTime.Text = "<時間 [s]:"
        CheckBoxCCW2ndOverCurrent.Text = ">トルク [%]:"
        CheckBoxCCW2ndUnderCurrent.Text = "<トルク [%]:"

        LabelReParameter3rd.Text = "フェーズ設定"
        LabelReParameter3rd.Location = New System.Drawing.Point(270, 0)
        LabelCCW3rdDirection.Text = "回転方向:"
        LabelCCW3rdSpeed.Text = "回転数 [min   ]:"
        LabelCCW3rdIndicate.Text = "待機中表示:"
        LabelCCW3rdSlowstart.Text = "スロースタート [s]:"
        LabelCCW3rdMaskTime.Text = "トルク設定無効時間 [s]:"
        LabelReOKCondition3rd.Text = "フェーズパス判定条件"
        LabelReOKCondition3rd.Location = New System.Drawing.Point(92, 0)
        LabelCCW3rdCondition.Text = "条件:"
        LabelReNextPhase3rd.Text = "次フェーズに移行"
        LabelReNextPhase3rd.Location = New System.Drawing.Point(108, 0)
        LabelCCW3rdLastPhase.Text = "最終フェーズ:"
        LabelCCW3rdPhaseBrake.Text = "フェーズブレーキ:"
        LabelCCW3rdJudgement.Text = "OK判定:"
        LabelCCW3rdWaitCondition.Text = "待機条件:"
        LabelReNOKCondition3rd.Text = "フェーズエラー判定条件"
        LabelReNOKCondition3rd.Location = New System.Drawing.Point(74, 0)
        LabelCCW3rdNOKCondition.Text = "条件:"
        CheckBoxCCW3rdClutch.Text = "クラッチ"
        CheckBoxCCW3rdOverAngle.Text = ">回転角度 [°]:"
        CheckBoxCCW3rdUnderAngle.Text = "<回転角度 [°]:"
        CheckBoxCCW3rdOverTime.Text = ">時間 [s]:"
        CheckBoxCCW3rdUnderTime.Text = "<時間 [s]:"
        CheckBoxCCW3rdOverCurrent.Text = ">トルク [%]:"
        CheckBoxCCW3rdUnderCurrent.Text = "<トルク [%]:"

        LabelReParameter4th.Text = "フェーズ設定"
        LabelReParameter4th.Location = New System.Drawing.Point(270, 0)
        LabelCCW4thDirection.Text = "回転方向:"
        LabelCCW4thSpeed.Text = "回転数 [min   ]:"
        LabelCCW4thIndicate.Text = "待機中表示:"
        LabelCCW4thSlowstart.Text = "スロースタート [s]:"
        LabelCCW4thMaskTime.Text = "トルク設定無効時間 [s]:"
        LabelReOKCondition4th.Text = "フェーズパス判定条件"
        LabelReOKCondition4th.Location = New System.Drawing.Point(92, 0)
        LabelCCW4thCondition.Text = "条件:"
        LabelReNextPhase4th.Text = "次フェーズに移行"
        LabelReNextPhase4th.Location = New System.Drawing.Point(108, 0)
        LabelCCW4thLastPhase.Text = "最終フェーズ:"
        LabelCCW4thPhaseBrake.Text = "フェーズブレーキ:"
        LabelCCW4thJudgement.Text = "OK判定:"
        LabelCCW4thWaitCondition.Text = "待機条件:"
        LabelReNOKCondition4th.Text = "フェーズエラー判定条件"
        LabelReNOKCondition4th.Location = New System.Drawing.Point(74, 0)
        LabelCCW4thNOKCondition.Text = "条件:"
        CheckBoxCCW4thClutch.Text = "クラッチ"
        CheckBoxCCW4thOverAngle.Text = ">回転角度 [°]:"
        CheckBoxCCW4thUnderAngle.Text = "<回転角度 [°]:"
        CheckBoxCCW4thOverTime.Text = ">時間 [s]:"
        CheckBoxCCW4thUnderTime.Text = "<時間 [s]:"
        CheckBoxCCW4thOverCurrent.Text = ">トルク [%]:"
        CheckBoxCCW4thUnderCurrent.Text = "<トルク [%]:"

        LabelReParameter5th.Text = "フェーズ設定"
        LabelReParameter5th.Location = New System.Drawing.Point(270, 0)
        LabelCCW5thDirection.Text = "回転方向:"
        LabelCCW5thSpeed.Text = "回転数 [min   ]:"
        LabelCCW5thIndicate.Text = "待機中表示:"
        LabelCCW5thSlowstart.Text = "スロースタート [s]:"
        LabelCCW5thMaskTime.Text = "トルク設定無効時間 [s]:"
        LabelReOKCondition5th.Text = "フェーズパス判定条件"
        LabelReOKCondition5th.Location = New System.Drawing.Point(92, 0)
        LabelCCW5thCondition.Text = "条件:"
        LabelReNextPhase5th.Text = "次フェーズに移行"
        LabelReNextPhase5th.Location = New System.Drawing.Point(108, 0)
        LabelCCW5thLastPhase.Text = "最終フェーズ:"
        LabelCCW5thPhaseBrake.Text = "フェーズブレーキ:"
        LabelCCW5thJudgement.Text = "OK判定:"
        LabelCCW5thWaitCondition.Text = "待機条件:"
        LabelReNOKCondition5th.Text = "フェーズエラー判定条件"
        LabelReNOKCondition5th.Location = New System.Drawing.Point(74, 0)
        LabelCCW5thNOKCondition.Text = "条件:"
        CheckBoxCCW5thClutch.Text = "クラッチ"
        CheckBoxCCW5thOverAngle.Text = ">回転角度 [°]:"
        CheckBoxCCW5thUnderAngle.Text = "<回転角度 [°]:"
        CheckBoxCCW5thOverTime.Text = ">時間 [s]:"
        CheckBoxCCW5thUnderTime.Text = "<時間 [s]:"
        CheckBoxCCW5thOverCurrent.Text = ">トルク [%]:"
        CheckBoxCCW5thUnderCurrent.Text = "<トルク [%]:"

        LabelReParameter6th.Text = "フェーズ設定"
        LabelReParameter6th.Location = New System.Drawing.Point(270, 0)
        LabelCCW6thDirection.Text = "回転方向:"
        LabelCCW6thSpeed.Text = "回転数 [min   ]:"
        LabelCCW6thIndicate.Text = "待機中表示:"
        LabelCCW6thSlowstart.Text = "スロースタート [s]:"
        LabelCCW6thMaskTime.Text = "トルク設定無効時間 [s]:"
        LabelReOKCondition6th.Text = "フェーズパス判定条件"
        LabelReOKCondition6th.Location = New System.Drawing.Point(92, 0)
        LabelCCW6thCondition.Text = "条件:"
        LabelReNextPhase6th.Text = "次フェーズに移行"
        LabelReNextPhase6th.Location = New System.Drawing.Point(108, 0)
        LabelCCW6thLastPhase.Text = "最終フェーズ:"
        LabelCCW6thPhaseBrake.Text = "フェーズブレーキ:"
        LabelCCW6thJudgement.Text = "OK判定:"
        LabelCCW6thWaitCondition.Text = "待機条件:"
        LabelReNOKCondition6th.Text = "フェーズエラー判定条件"
        LabelReNOKCondition6th.Location = New System.Drawing.Point(74, 0)
        LabelCCW6thNOKCondition.Text = "条件:"
        CheckBoxCCW6thClutch.Text = "クラッチ"
        CheckBoxCCW6thOverAngle.Text = ">回転角度 [°]:"
        CheckBoxCCW6thUnderAngle.Text = "<回転角度 [°]:"
        CheckBoxCCW6thOverTime.Text = ">時間 [s]:"
        CheckBoxCCW6thUnderTime.Text = "<時間 [s]:"
        CheckBoxCCW6thOverCurrent.Text = ">トルク [%]:"
        CheckBoxCCW6thUnderCurrent.Text = "<トルク [%]:"

        ' Seventh reverse phase, the last of the fourteen phase blocks.
        LabelReParameter7th.Text = "フェーズ設定"
        LabelReParameter7th.Location = New System.Drawing.Point(270, 0)
        LabelCCW7thDirection.Text = "回転方向:"
        LabelCCW7thSpeed.Text = "回転数 [min   ]:"
        LabelCCW7thIndicate.Text = "待機中表示:"
        LabelCCW7thSlowstart.Text = "スロースタート [s]:"
        LabelCCW7thMaskTime.Text = "トルク設定無効時間 [s]:"
        LabelReOKCondition7th.Text = "フェーズパス判定条件"
        LabelReOKCondition7th.Location = New System.Drawing.Point(92, 0)
        LabelCCW7thCondition.Text = "条件:"
        LabelReNextPhase7th.Text = "次フェーズに移行"
        LabelReNextPhase7th.Location = New System.Drawing.Point(108, 0)
        LabelCCW7thLastPhase.Text = "最終フェーズ:"
        LabelCCW7thPhaseBrake.Text = "フェーズブレーキ:"
        LabelCCW7thJudgement.Text = "OK判定:"
        LabelCCW7thWaitCondition.Text = "待機条件:"
        LabelReNOKCondition7th.Text = "フェーズエラー判定条件"
        LabelReNOKCondition7th.Location = New System.Drawing.Point(74, 0)
        LabelCCW7thNOKCondition.Text = "条件:"
        CheckBoxCCW7thClutch.Text = "クラッチ"
        CheckBoxCCW7thOverAngle.Text = ">回転角度 [°]:"
        CheckBoxCCW7thUnderAngle.Text = "<回転角度 [°]:"
        CheckBoxCCW7thOverTime.Text = ">時間 [s]:"
        CheckBoxCCW7thUnderTime.Text = "<時間 [s]:"
        CheckBoxCCW7thOverCurrent.Text = ">トルク [%]:"
        CheckBoxCCW7thUnderCurrent.Text = "<トルク [%]:"

        ' Places the Radical label 26 pixels left of the speed caption's right edge and 2 pixels
        ' higher, so it sits over the end of that caption. Size.Width is read after the caption
        ' text was assigned above. If the label sizes itself to its text, the new width is the one
        ' used here, and moving these lines above the caption assignments would position against
        ' the old width. Example: a caption at (10, 50) that is 120 wide puts the Radical label at
        ' (10 + 120 - 26, 48) = (104, 48).
        LabelCW1stRadical.Location = New System.Drawing.Point(LabelCW1stSpeed.Location.X + LabelCW1stSpeed.Size.Width - 26, LabelCW1stSpeed.Location.Y - 2)
        LabelCW2ndRadical.Location = New System.Drawing.Point(LabelCW2ndSpeed.Location.X + LabelCW2ndSpeed.Size.Width - 26, LabelCW2ndSpeed.Location.Y - 2)
        LabelCW3rdRadical.Location = New System.Drawing.Point(LabelCW3rdSpeed.Location.X + LabelCW3rdSpeed.Size.Width - 26, LabelCW3rdSpeed.Location.Y - 2)
        LabelCW4thRadical.Location = New System.Drawing.Point(LabelCW4thSpeed.Location.X + LabelCW4thSpeed.Size.Width - 26, LabelCW4thSpeed.Location.Y - 2)
        LabelCW5thRadical.Location = New System.Drawing.Point(LabelCW5thSpeed.Location.X + LabelCW5thSpeed.Size.Width - 26, LabelCW5thSpeed.Location.Y - 2)
        LabelCW6thRadical.Location = New System.Drawing.Point(LabelCW6thSpeed.Location.X + LabelCW6thSpeed.Size.Width - 26, LabelCW6thSpeed.Location.Y - 2)
        LabelCW7thRadical.Location = New System.Drawing.Point(LabelCW7thSpeed.Location.X + LabelCW7thSpeed.Size.Width - 26, LabelCW7thSpeed.Location.Y - 2)
        ' The reverse page repeats the same offsets against each CCW speed caption, one line per
        ' phase.
        LabelCCW1stRadical.Location = New System.Drawing.Point(LabelCCW1stSpeed.Location.X + LabelCCW1stSpeed.Size.Width - 26, LabelCCW1stSpeed.Location.Y - 2)
        LabelCCW2ndRadical.Location = New System.Drawing.Point(LabelCCW2ndSpeed.Location.X + LabelCCW2ndSpeed.Size.Width - 26, LabelCCW2ndSpeed.Location.Y - 2)
        LabelCCW3rdRadical.Location = New System.Drawing.Point(LabelCCW3rdSpeed.Location.X + LabelCCW3rdSpeed.Size.Width - 26, LabelCCW3rdSpeed.Location.Y - 2)
        LabelCCW4thRadical.Location = New System.Drawing.Point(LabelCCW4thSpeed.Location.X + LabelCCW4thSpeed.Size.Width - 26, LabelCCW4thSpeed.Location.Y - 2)
        LabelCCW5thRadical.Location = New System.Drawing.Point(LabelCCW5thSpeed.Location.X + LabelCCW5thSpeed.Size.Width - 26, LabelCCW5thSpeed.Location.Y - 2)
        LabelCCW6thRadical.Location = New System.Drawing.Point(LabelCCW6thSpeed.Location.X + LabelCCW6thSpeed.Size.Width - 26, LabelCCW6thSpeed.Location.Y - 2)
        LabelCCW7thRadical.Location = New System.Drawing.Point(LabelCCW7thSpeed.Location.X + LabelCCW7thSpeed.Size.Width - 26, LabelCCW7thSpeed.Location.Y - 2)

        ''File
        Me.ButtonViewdata.Text = "読込"
        ' The file buttons are reached through Me while most other controls are named directly;
        ' both forms address the same form members.
        Me.ButtonSavesettings.Text = "保存"

        ''Flash
        ButtonRestrieve.Text = "読出し"
        ' Read and write on the flash group, plus the graph display and factory initialize
        ' buttons, each get one caption here.
        ButtonWritesettings.Text = "書込み"
        ButtonSettingGraph.Text = "表示"
        ButtonIniatialize.Text = "初期化"

        ' Gets the same caption as ButtonRestrieve, so the two read buttons are told apart only by
        ' the group they sit in.
        ButtonMaintenance.Text = "読出し"

        LabelAccessPC.Text = "PCにアクセス"
        ' This heading gets a fixed position inside its container. The three labels below are
        ' instead placed from a group box's location, which means they follow that group box if it
        ' is moved in the layout.
        LabelAccessPC.Location = New System.Drawing.Point(43, 0)
        ' Each of these four labels is hidden, re-captioned, moved and then shown. This way it
        ' never appears with its new text at its old place. Show also sets it visible, so after
        ' this method all four labels are visible even if they were hidden before it ran.
        LabelAccessTool.Hide()
        LabelAccessTool.Text = "工具にアクセス"
        ' The label is placed in the same coordinate space as the group box, 38 pixels right of
        ' its left edge and 1 pixel above its top, so it overlaps the box's top border. Example: a
        ' group box at (300, 200) puts the label at (338, 199).
        LabelAccessTool.Location = New System.Drawing.Point(Me.GroupBoxAccessToTool.Location.X + 38, Me.GroupBoxAccessToTool.Location.Y - 1)
        LabelAccessTool.Show()

        LabelSettingGraph.Hide()
        LabelSettingGraph.Text = "グラフ表示"
        ' Same pattern with a 50-pixel offset; the graph box at (300, 200) would put the label at
        ' (350, 199).
        LabelSettingGraph.Location = New System.Drawing.Point(Me.GroupBoxSettingGraph.Location.X + 50, Me.GroupBoxSettingGraph.Location.Y - 1)
        LabelSettingGraph.Show()

        LabelFactory.Hide()
        LabelFactory.Text = "工場出荷状態に戻す"
        ' Offset 14 for the factory initialize label, again 1 pixel above the box top.
        LabelFactory.Location = New System.Drawing.Point(Me.GroupBoxFactoryInit.Location.X + 14, Me.GroupBoxFactoryInit.Location.Y - 1)
        LabelFactory.Show()

        LabelMaintenance.Hide()
        LabelMaintenance.Text = "メンテナンス情報"
        ' Offset 32 for the maintenance label; the four offsets (38, 50, 14, 32) are each tied to
        ' this language's captions.
        LabelMaintenance.Location = New System.Drawing.Point(Me.GroupBoxMaintenance.Location.X + 32, Me.GroupBoxMaintenance.Location.Y - 1)
        LabelMaintenance.Show()

        ''Combobox Item
        LIST_ITEM_BRIGHT = "点灯(明)"
        ' These list-item fields are reassigned, not the combo boxes themselves. An item already
        ' added to a list keeps the string it was given, so a list shows the new wording only once
        ' it is filled again from these fields.
        LIST_ITEM_DIM = "点灯(暗)"
        LIST_ITEM_ON = "ON"
        ' Shares OFF_STRING with the OFF menu entry above, keeping the two texts in step.
        LIST_ITEM_OFF = OFF_STRING
        ' The light-off item is a separate field from LIST_ITEM_OFF, so the lighting list and the
        ' plain on/off lists can carry different wording for "off".
        LIST_ITEM_LIGHT_OFF = "消灯"
        LIST_ITEM_FWDREV = "正逆転設定有効"
        LIST_ITEM_FWD = "正転設定のみ有効"
        LIST_ITEM_REV = "逆転設定のみ有効"
        ' The rotation direction items pair a turning direction with forward or reverse in one
        ' caption.
        LIST_ITEM_CW = "右回り(正転)"
        LIST_ITEM_CCW = "左回り(逆転)"
        ' Light and flash are the two display items; they share the field prefix with the other
        ' items but are assigned separately.
        LIST_ITEM_LIGHT = "点灯"
        LIST_ITEM_FLASH = "点滅"
        LIST_ITEM_CLUTCH = "クラッチ"
        LIST_ITEM_ANGLE = "回転角度"
        LIST_ITEM_TIME = "時間"
        ' The torque items reuse the ">" and "<" limit signs from the check-box captions. The list
        ' wording and the check-box wording therefore match, though the list items omit the [%]
        ' unit.
        LIST_ITEM_OVER_CURRENT = ">トルク"
        LIST_ITEM_UNDER_CURRENT = "<トルク"
        ' Switch operation is the last item set, and it is the final assignment in the method.
        LIST_ITEM_SWITCH = "スイッチ操作"

    End Sub

End Class
