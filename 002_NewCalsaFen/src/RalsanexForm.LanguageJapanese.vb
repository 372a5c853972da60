' Localises the form into Japanese. It sets window and menu captions, label, button and tab texts,
' fonts and some control positions, and assigns Japanese strings to the LIST_ITEM_ fields. Most
' controls come in forward/reverse pairs (Fw/Re, CW/CCW) that get the same text. Several positions
' are computed from the current Location and Size of neighbouring controls. The unit labels are
' chained, each placed from the one before it, so these assignments depend on their order.
Imports System.IO.Ports
Imports System.Net.Sockets

Imports System.Management
Imports Microsoft.Win32


Partial Public Class RalsanexForm
    Inherits Form

    ''' <summary>
    ''' Sets Japanese text, fonts and layout on the controls of this form and on the LIST_ITEM_
    ''' fields. It reads no input and returns nothing, and calling it again gives the same result
    ''' except for the log box (see below). Each Font assignment creates a new MS UI Gothic Font
    ''' object at 11.25 points, or 7.5 points for the intermediate group-box captions.
    ''' </summary>
    Private Sub SetLanguage_Japanese()
        ' The window title is assigned an English string even in the Japanese layout.
        Text = "Ralsanex Industry Tool Settings for TD/TW series"

        LanguageLToolStripMenuItem.Text = "言語(&L)"
        PasswordToolStripMenuItem.Text = "パスワード(&P)"
        HelpHToolStripMenuItem.Text = "バージョン情報(&A)"

        JToolStripMenuItem.Text = "日本語"
        EToolStripMenuItem.Text = "英語"
        FToolStripMenuItem.Text = "フランス語"
        GToolStripMenuItem.Text = "ドイツ語"
        IToolStripMenuItem.Text = "イタリア語"
        DToolStripMenuItem.Text = "オランダ語"
        SToolStripMenuItem.Text = "スペイン語"
        PorToolStripMenuItem.Text = "ポルトガル語"
        ChiToolStripMenuItem.Text = "中国語"
        ThaiToolStripMenuItem.Text = "タイ語"
        IndonesiaToolStripMenuItem.Text = "インドネシア語"

        ONOFFToolStripMenuItem.Text = "ON/OFF"
        PassChangeToolStripMenuItem.Text = "パスワード変更"

        ONToolStripMenuItem.Text = "ON"
        ' Uses OFF_STRING rather than a literal, so this menu item and LIST_ITEM_OFF below get the
        ' same text.
        OFFToolStripMenuItem.Text = OFF_STRING

        ' Header labels get fixed coordinates per language, presumably so a caption of a different
        ' length still sits where this layout wants it.
        LabelProduct.Location = New Point(174, 1)
        LabelModel.Font = New Font("MS UI Gothic", 11.25)
        LabelProduct.Text = "製品情報"
        LabelModel.Text = "モデル名:"
        LabelID.Text = "ID:"
        LabelTool.Text = "NOTE1:"
        LabelControl.Text = "NOTE2:"
        ButtonWritesereal.Text = "ID書込み"
        ButtonWriteToolNo.Text = "NOTE書込み"

        LabelCommon.Location = New Point(174, 0)
        LabelCommon.Text = "共通設定"
        ButtonCommonInitialize.Text = "初期化"

        LabelLighting.Text = "照明ライト:"
        LabelBuzzer.Text = "ブザー音:"
        LabelTVS.Text = "トリガ変速:"
        LabelEnableRotation.Text = "正逆転切り替えレバー設定:"
        LabelIndication.Text = "OK/NOK表示:"
        LabelTimming.Text = "OK表示タイミング:"
        LabelImpactspeeddrop.Text = "打撃力低下検出:"
        LabelOnlineSetting.Text = "現場設定モード:"

        LabelLighting.Font = New Font("MS UI Gothic", 11.25)
        LabelBuzzer.Font = New Font("MS UI Gothic", 11.25)
        LabelTVS.Font = New Font("MS UI Gothic", 11.25)
        LabelEnableRotation.Font = New Font("MS UI Gothic", 11.25)
        LabelIndication.Font = New Font("MS UI Gothic", 11.25)
        LabelTimming.Font = New Font("MS UI Gothic", 11.25)
        LabelImpactspeeddrop.Font = New Font("MS UI Gothic", 11.25)
        LabelOnlineSetting.Font = New Font("MS UI Gothic", 11.25)

        ' The placeholder is written only when the log is empty, so switching language after
        ' messages were logged keeps the existing log text.
        If RichTextBoxLog.TextLength = 0 Then RichTextBoxLog.Text = "Display(通信ログ)"

        TabPageForward.Text = "正逆転切り替えレバー: 正転"
        TabPageReverse.Text = "正逆転切り替えレバー: 逆転 "

        ButtonCWInitialize.Text = "初期化"
        ButtonCCWInitialize.Text = "初期化"

        LabelPreFw.Text = "プレフェーズ"
        LabelPreRe.Text = "プレフェーズ"
        LabelPrePhaseFw.Text = "回転方向:"
        LabelPrePhaseRe.Text = "回転方向:"
        LabelPrePhaseSpeedFw.Text = "回転数:"
        LabelPrePhaseSpeedRe.Text = "回転数:"
        LabelPrePhaseConditionFw.Text = "条件:"
        LabelPrePhaseConditionRe.Text = "条件:"

        ' The check box is placed first because the "pre-phase" caption is positioned directly
        ' after its right edge. For example, a check box at X=270 that is 15 px wide puts the
        ' caption at X=285, Y=0.
        CheckBoxPrePhaseFw.Location = New Point(270, 2)
        LabelPreFw.Location = New Point(CheckBoxPrePhaseFw.Location.X + CheckBoxPrePhaseFw.Size.Width, 0)

        CheckBoxPrePhaseRe.Location = New Point(270, 2)
        LabelPreRe.Location = New Point(CheckBoxPrePhaseRe.Location.X + CheckBoxPrePhaseRe.Size.Width, 0)

        LabelPrePhaseFw.Font = New Font("MS UI Gothic", 11.25)
        LabelPrePhaseRe.Font = New Font("MS UI Gothic", 11.25)
        ' Chain of unit labels after the pre-phase speed caption. Each starts a few pixels left of
        ' the previous label's right edge, overlapping it: 4 px for the unit, 4 px for the Radical
        ' part (also raised 2 px), 6 px for the Toji part. Example: a speed label at X=10 and 60
        ' wide puts the unit at 66. A unit 30 wide puts Radical at 92. A Radical 20 wide puts Toji
        ' at 106. Each step reads the width the previous label has at that moment, so these lines
        ' must stay after that label's text and font changes and in this order.
        LabelPrePhaseUnitFw.Location = New Point(LabelPrePhaseSpeedFw.Location.X + LabelPrePhaseSpeedFw.Size.Width - 4, LabelPrePhaseSpeedFw.Location.Y)
        LabelPrePhaseUnitRadicalFw.Location = New Point(LabelPrePhaseUnitFw.Location.X + LabelPrePhaseUnitFw.Size.Width - 4, LabelPrePhaseUnitFw.Location.Y - 2)
        LabelPrePhaseUnitTojiFw.Location = New Point(LabelPrePhaseUnitRadicalFw.Location.X + LabelPrePhaseUnitRadicalFw.Size.Width - 6, LabelPrePhaseUnitFw.Location.Y)
        ' Same chain for the reverse tab, anchored on the reverse speed caption.
        LabelPrePhaseUnitRe.Location = New Point(LabelPrePhaseSpeedRe.Location.X + LabelPrePhaseSpeedRe.Size.Width - 4, LabelPrePhaseSpeedRe.Location.Y)
        LabelPrePhaseUnitRadicalRe.Location = New Point(LabelPrePhaseUnitRe.Location.X + LabelPrePhaseUnitRe.Size.Width - 4, LabelPrePhaseUnitRe.Location.Y - 2)
        LabelPrePhaseUnitTojiRe.Location = New Point(LabelPrePhaseUnitRadicalRe.Location.X + LabelPrePhaseUnitRadicalRe.Size.Width - 6, LabelPrePhaseUnitRe.Location.Y)
        LabelPrePhaseConditionFw.Font = New Font("MS UI Gothic", 11.25)
        LabelPrePhaseConditionRe.Font = New Font("MS UI Gothic", 11.25)

        LabelMainFw.Text = "メインフェーズ"
        LabelMainRe.Text = "メインフェーズ"
        LabelModeFw.Text = "動作モード:"
        LabelModeRe.Text = "動作モード:"
        ' Main-phase headings have no check box, so they get a fixed X of 276 instead of a
        ' computed one.
        LabelMainFw.Location = New Point(276, 0)
        LabelMainRe.Location = New Point(276, 0)

        LabelFLCW.Text = "フリー/打撃オートストップモード"
        LabelFLCCW.Text = "フリー/打撃オートストップモード"
        LabelTorqueFw.Text = "トルクレベル設定:"
        LabelTorqueRe.Text = "トルクレベル設定:"
        LabelDetectCancelFw.Text = "着座判定無効時間:"
        LabelDetectCancelRe.Text = "着座判定無効時間:"
        LabelRundownLevelFw.Text = "着座レベル設定:"
        LabelRundownLevelRe.Text = "着座レベル設定:"
        LabelBitLengthFw.Text = "打撃力設定:"
        LabelBitLengthRe.Text = "打撃力設定:"

        ' Fixed offsets centre nothing automatically. If the caption text changes length, these X
        ' values (66, then 62 for the loose-detection heading) may need adjusting by hand.
        LabelFLCW.Location = New Point(66, 0)
        LabelFLCCW.Location = New Point(66, 0)
        LabelTorqueFw.Font = New Font("MS UI Gothic", 11.25)
        LabelTorqueRe.Font = New Font("MS UI Gothic", 11.25)
        LabelRundownLevelFw.Font = New Font("MS UI Gothic", 11.25)
        LabelRundownLevelRe.Font = New Font("MS UI Gothic", 11.25)
        LabelBitLengthFw.Font = New Font("MS UI Gothic", 11.25)
        LabelBitLengthRe.Font = New Font("MS UI Gothic", 11.25)
        LabelLooseFw.Text = "緩み検出オートストップモード"
        LabelLooseRe.Text = "緩み検出オートストップモード"
        LabelLooseSpeedFw.Text = "回転数:"
        LabelLooseSpeedRe.Text = "回転数:"
        LabelLooseConditionFw.Text = "条件:"
        LabelLooseConditionRe.Text = "条件:"
        LabelBitLengthLooseFw.Text = "打撃力設定:"
        LabelBitLengthLooseRe.Text = "打撃力設定:"

        LabelLooseFw.Location = New Point(62, 0)
        LabelLooseRe.Location = New Point(62, 0)
        LabelLooseConditionFw.Font = New Font("MS UI Gothic", 11.25)
        LabelLooseConditionRe.Font = New Font("MS UI Gothic", 11.25)
        ' The loose-detection speed unit labels use the same chained offsets as the pre-phase
        ' ones: -4, then -4 with Y-2, then -6.
        LabelLooseSpeedUnitFw.Location = New Point(LabelLooseSpeedFw.Location.X + LabelLooseSpeedFw.Size.Width - 4, LabelLooseSpeedFw.Location.Y)
        LabelLooseSpeedUnitRadicalFw.Location = New Point(LabelLooseSpeedUnitFw.Location.X + LabelLooseSpeedUnitFw.Size.Width - 4, LabelLooseSpeedUnitFw.Location.Y - 2)
        LabelLooseSpeedUnitTojiFw.Location = New Point(LabelLooseSpeedUnitRadicalFw.Location.X + LabelLooseSpeedUnitRadicalFw.Size.Width - 6, LabelLooseSpeedUnitFw.Location.Y)
        LabelLooseSpeedUnitRe.Location = New Point(LabelLooseSpeedRe.Location.X + LabelLooseSpeedRe.Size.Width - 4, LabelLooseSpeedRe.Location.Y)
        LabelLooseSpeedUnitRadicalRe.Location = New Point(LabelLooseSpeedUnitRe.Location.X + LabelLooseSpeedUnitRe.Size.Width - 4, LabelLooseSpeedUnitRe.Location.Y - 2)
        LabelLooseSpeedUnitTojiRe.Location = New Point(LabelLooseSpeedUnitRadicalRe.Location.X + LabelLooseSpeedUnitRadicalRe.Size.Width - 6, LabelLooseSpeedUnitRe.Location.Y)

        LabelPostFw.Text = "ポストフェーズ"
        LabelPostRe.Text = "ポストフェーズ"
        LabelPostPhaseFw.Text = "回転方向:"
        LabelPostPhaseRe.Text = "回転方向:"
        LabelPostPhaseSpeedFw.Text = "回転数:"
        LabelPostPhaseSpeedRe.Text = "回転数:"
        LabelPostPhaseConditionFw.Text = "条件:"
        LabelPostPhaseConditionRe.Text = "条件:"

        ' The post-phase check boxes sit at X=261, not 270 as for the pre-phase ones. The caption
        ' again follows the box's right edge.
        CheckBoxPostPhaseFw.Location = New Point(261, 2)
        LabelPostFw.Location = New Point(CheckBoxPostPhaseFw.Location.X + CheckBoxPostPhaseFw.Size.Width, 0)
        CheckBoxPostPhaseRe.Location = New Point(261, 2)
        LabelPostRe.Location = New Point(CheckBoxPostPhaseRe.Location.X + CheckBoxPostPhaseRe.Size.Width, 0)
        LabelPostPhaseFw.Font = New Font("MS UI Gothic", 11.25)
        LabelPostPhaseRe.Font = New Font("MS UI Gothic", 11.25)
        LabelPostPhaseConditionFw.Font = New Font("MS UI Gothic", 11.25)
        LabelPostPhaseConditionRe.Font = New Font("MS UI Gothic", 11.25)
        ' Post-phase unit chain, computed the same way as the pre-phase and loose-speed chains.
        LabelPostPhaseUnitFw.Location = New Point(LabelPostPhaseSpeedFw.Location.X + LabelPostPhaseSpeedFw.Size.Width - 4, LabelPostPhaseSpeedFw.Location.Y)
        LabelPostPhaseUnitRadicalFw.Location = New Point(LabelPostPhaseUnitFw.Location.X + LabelPostPhaseUnitFw.Size.Width - 4, LabelPostPhaseUnitFw.Location.Y - 2)
        LabelPostPhaseUnitTojiFw.Location = New Point(LabelPostPhaseUnitRadicalFw.Location.X + LabelPostPhaseUnitRadicalFw.Size.Width - 6, LabelPostPhaseUnitFw.Location.Y)
        LabelPostPhaseUnitRe.Location = New Point(LabelPostPhaseSpeedRe.Location.X + LabelPostPhaseSpeedRe.Size.Width - 4, LabelPostPhaseSpeedRe.Location.Y)
        LabelPostPhaseUnitRadicalRe.Location = New Point(LabelPostPhaseUnitRe.Location.X + LabelPostPhaseUnitRe.Size.Width - 4, LabelPostPhaseUnitRe.Location.Y - 2)
        LabelPostPhaseUnitTojiRe.Location = New Point(LabelPostPhaseUnitRadicalRe.Location.X + LabelPostPhaseUnitRadicalRe.Size.Width - 6, LabelPostPhaseUnitRe.Location.Y)

        ' Only the post-phase condition combo boxes get a font here. The pre-phase ones keep
        ' whatever font they already have.
        ComboBoxPostConditionFw.Font = New Font("MS UI Gothic", 11.25)
        ComboBoxPostConditionRe.Font = New Font("MS UI Gothic", 11.25)

        LabelAllFw.Location = New Point(254, 0)
        LabelAllRe.Location = New Point(254, 0)
        LabelAllFw.Text = "全フェーズ共通設定"
        LabelAllRe.Text = "全フェーズ共通設定"
        LabelWorkableFw.Text = "有効作業時間範囲"
        LabelWorkableRe.Text = "有効作業時間範囲"
        LabelWorkableLoFw.Text = "最小:"
        LabelWorkableLoRe.Text = "最小:"
        LabelWorkableHiFw.Text = "最大:"
        LabelWorkableHiRe.Text = "最大:"

        ' LabelWorkable is moved to (7, 30) before its width is read. The minimum-time unit label
        ' is then placed 4 px left of its right edge on the same row. For example, a width of 120
        ' puts the unit at X=123, Y=30.
        LabelWorkableFw.Location = New Point(7, 30)
        LabelWorkableRe.Location = New Point(7, 30)
        LabelWorkableLoUnitFw.Location = New Point(LabelWorkableFw.Location.X + LabelWorkableFw.Size.Width - 4, LabelWorkableFw.Location.Y)
        LabelWorkableLoUnitRe.Location = New Point(LabelWorkableRe.Location.X + LabelWorkableRe.Size.Width - 4, LabelWorkableRe.Location.Y)

        ' The PC-access caption gets a fixed position of (44, 0). The tool, factory and
        ' maintenance captions below are instead placed relative to their group boxes.
        LabelAccessPC.Location = New Point(44, 0)
        LabelAccessPC.Text = "PCにアクセス"
        ButtonViewdata.Text = "読込"
        ButtonSavesettings.Text = "保存"
        ButtonViewdata.Font = New Font("MS UI Gothic", 11.25)
        ButtonSavesettings.Font = New Font("MS UI Gothic", 11.25)

        ' The caption is hidden while its position, font and text change, then shown again. It is
        ' first placed at the group box's origin with a 7.5 pt bold font. The lasting result comes
        ' from the later assignments: 38 px right of and 1 px above the group box origin, in 11.25
        ' pt bold. For example, a group box at (10, 200) leaves the label at (48, 199), over the
        ' group box's top border.
        LabelAccessTool.Visible = False
        LabelAccessTool.Location = New Point(GroupBoxAccessToTool.Location.X, GroupBoxAccessToTool.Location.Y)
        LabelAccessTool.Font = New Font("MS UI Gothic", 7.5, FontStyle.Regular Or FontStyle.Bold)
        LabelAccessTool.Text = "工具にアクセス"
        LabelAccessTool.Location = New Point(GroupBoxAccessToTool.Location.X + 38, GroupBoxAccessToTool.Location.Y - 1)
        LabelAccessTool.Visible = True
        LabelAccessTool.Font = New Font("MS UI Gothic", 11.25, FontStyle.Regular Or FontStyle.Bold)
        ButtonRestrieve.Text = "読出し"
        ButtonWritesettings.Text = "書込み"
        ButtonRestrieve.Font = New Font("MS UI Gothic", 11.25)
        ButtonWritesettings.Font = New Font("MS UI Gothic", 11.25)

        ' Same hide, move, reformat and show sequence as the tool-access caption, with a final
        ' offset of 14 px right and 1 px up from the factory-init group box.
        LabelFactory.Visible = False
        LabelFactory.Location = New Point(GroupBoxFactoryInit.Location.X, GroupBoxFactoryInit.Location.Y)
        LabelFactory.Font = New Font("MS UI Gothic", 7.5, FontStyle.Regular Or FontStyle.Bold)
        LabelFactory.Text = "工場出荷状態に戻す"
        LabelFactory.Location = New Point(GroupBoxFactoryInit.Location.X + 14, GroupBoxFactoryInit.Location.Y - 1)
        LabelFactory.Visible = True
        LabelFactory.Font = New Font("MS UI Gothic", 11.25, FontStyle.Regular Or FontStyle.Bold)
        ButtonFactoryInit.Text = "初期化"

        ' Same sequence for the maintenance caption, offset 32 px right and 1 px up. Here the
        ' final font is set before the label is made visible again, whereas for the other two
        ' captions the font comes after Visible = True.
        LabelMaintenance.Visible = False
        LabelMaintenance.Location = New Point(GroupBoxMaintenance.Location.X, GroupBoxMaintenance.Location.Y)
        LabelMaintenance.Font = New Font("MS UI Gothic", 7.5, FontStyle.Regular Or FontStyle.Bold)
        LabelMaintenance.Text = "メンテナンス情報"
        LabelMaintenance.Location = New Point(GroupBoxMaintenance.Location.X + 32, GroupBoxMaintenance.Location.Y - 1)
        LabelMaintenance.Font = New Font("MS UI Gothic", 11.25, FontStyle.Regular Or FontStyle.Bold)
        LabelMaintenance.Visible = True
        ButtonMaintenance.Text = "読出し"

        ' The LIST_ITEM_ values are assignable fields, not constants. After this call they hold
        ' the Japanese strings until they are assigned again. List contents already built from the
        ' old values do not change just because these fields change.
        LIST_ITEM_BRIGHT = "点灯(明)"
        LIST_ITEM_DIM = "点灯(暗)"
        LIST_ITEM_LIGHT_OFF = "消灯"

        ' LIST_ITEM_ON keeps the plain "ON" text in this language, and LIST_ITEM_OFF reuses
        ' OFF_STRING, matching the ON/OFF menu items above.
        LIST_ITEM_ON = "ON"
        LIST_ITEM_OFF = OFF_STRING
        LIST_ITEM_FWDREV = "正逆転設定有効"
        LIST_ITEM_FWD = "正転設定のみ有効"
        LIST_ITEM_REV = "逆転設定のみ有効"
        LIST_ITEM_TORQUEUP = "メインフェーズ完了時"
        LIST_ITEM_WORKFIX = "全フェーズ完了時"
        LIST_ITEM_AUTOSTOP = "ON(オートストップ)"
        LIST_ITEM_ALARM = "ON(警告のみ)"
        ' Mode names differ between the CW and CCW variants (free, impact auto-stop,
        ' loose-detection auto-stop), so each direction's list has its own text.
        LIST_ITEM_CW_MODE_FREE = "正転フリーモード"
        LIST_ITEM_CW_MODE_IMPACT = "正転打撃オートストップモード"
        LIST_ITEM_CW_MODE_LOOSE = "正転緩み検出オートストップモード"
        LIST_ITEM_CCW_MODE_FREE = "逆転フリーモード"
        LIST_ITEM_CCW_MODE_IMPACT = "逆転打撃オートストップモード"
        LIST_ITEM_CCW_MODE_LOOSE = "逆転緩み検出オートストップモード"
        LIST_ITEM_ANGLE = "回転角度"
        LIST_ITEM_TIME = "時間"
        LIST_ITEM_TRIGGER = "スイッチOFF"
        ' The SHORT, MIDDLE and LONG fields receive strength-level words ("normal (strong)",
        ' "medium", "low") rather than length words. Code that compares against these fields must
        ' use the field, not the Japanese text.
        LIST_ITEM_SHORT = "通常(強)"
        LIST_ITEM_MIDDLE = "中"
        LIST_ITEM_LONG = "低"
        ' The CW and CCW entries name the rotation direction together with the forward/reverse
        ' wording used on the tab pages.
        LIST_ITEM_CW = "右回り(正転)"
        LIST_ITEM_CCW = "左回り(逆転)"

    End Sub
End Class
