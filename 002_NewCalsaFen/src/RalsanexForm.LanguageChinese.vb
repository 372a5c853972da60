' Switches every user-facing string on the form to Chinese, and adjusts fonts and positions so the
' Chinese captions fit. It runs through the form from top to bottom: main and language menus,
' password menu, product data, common settings, the forward and reverse tabs, the PC, tool,
' factory and maintenance groups, and finally the LIST_ITEM_ string fields. Several unit labels
' are placed by reading the Location and Size of the control before them. Those assignments
' therefore depend on values set earlier in this same method, and must keep their order.
Option Explicit On
Imports System.Data.OleDb

Partial Public Class RalsanexForm
    Inherits Form


    ''' <summary>
    ''' 字符串-中文
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetLanguage_Chinese()


        '-------------------------------------------------------------------------------------------------------------------------------
        '[启动工具选择界面](MainMenuForm)
        '-------------------------------------------------------------------------------------------------------------------------------

        Me.Text = "ContosoTD/TW系列工业产品设置" 'frmMainMenu_StaticText_101


        '-------------------------------------------------------------------------------------------------------------------------------
        '[主菜单](RalsanexForm)
        '-------------------------------------------------------------------------------------------------------------------------------

        LanguageLToolStripMenuItem.Text = "语言(&L)" '        LanguageLToolStripMenuItem.Text  '[Language(&L)]
        ' The character after each ampersand becomes the Alt access key, so the Latin letter kept
        ' in parentheses gives the same shortcut as the English caption in the trailing comment.
        PasswordToolStripMenuItem.Text = "密码(&P)" '      PasswordToolStripMenuItem.Text  '[Password(&P)]
        HelpHToolStripMenuItem.Text = "版本(&A)" '          HelpHToolStripMenuItem.Text  '[Version(&A)]


        '-------------------------------------------------------------------------------------------------------------------------------
        '语言选择
        '-------------------------------------------------------------------------------------------------------------------------------

        JToolStripMenuItem.Text = "日语" '        JToolStripMenuItem.Text  '[Japanese]
        ' Each language name is written in Chinese, including the item for Chinese itself; only
        ' captions change here, not which item is checked or what clicking does.
        EToolStripMenuItem.Text = "英语" '        EToolStripMenuItem.Text  '[English]
        FToolStripMenuItem.Text = "法语" '        FToolStripMenuItem.Text  '[French]
        GToolStripMenuItem.Text = "德语" '        GToolStripMenuItem.Text  '[German]
        IToolStripMenuItem.Text = "意大利语" '        IToolStripMenuItem.Text  '[Italian]
        DToolStripMenuItem.Text = "荷兰语" '        DToolStripMenuItem.Text  '[Dutch]
        SToolStripMenuItem.Text = "西班牙语" '        SToolStripMenuItem.Text  '[Spanish]
        PorToolStripMenuItem.Text = "葡萄牙语" '      PorToolStripMenuItem.Text  '[Portuguese]
        ChiToolStripMenuItem.Text = "中文" '     ChiToolStripMenuItem.Text  '[Chinese]
        ThaiToolStripMenuItem.Text = "泰语" '      ThaiToolStripMenuItem.Text  '[Thai]
        IndonesiaToolStripMenuItem.Text = "印度尼西亚语" 'IndonesiaToolStripMenuItem.Text  '[Indonesia]


        '-------------------------------------------------------------------------------------------------------------------------------
        '密码
        '-------------------------------------------------------------------------------------------------------------------------------

        ONOFFToolStripMenuItem.Text = "开/关" '        ONOFFToolStripMenuItem.Text  '[ON/OFF]
        ' The ON and OFF items below use the same single characters as the LIST_ITEM_ON and
        ' LIST_ITEM_OFF strings assigned at the end of this method.
        PassChangeToolStripMenuItem.Text = "修改密码" 'PassChangeToolStripMenuItem.Text  '[Password]
        ONToolStripMenuItem.Text = "开" '        ONToolStripMenuItem.Text  '[ON]
        OFFToolStripMenuItem.Text = "关" '        OFFToolStripMenuItem.Text  '[OFF]


        '-------------------------------------------------------------------------------------------------------------------------------
        '[工具输入部分]
        '-------------------------------------------------------------------------------------------------------------------------------

        LabelProduct.Location = New Point(174, 1)
        ' Only the model label gets a new font in the product section; the other product labels
        ' keep the font they currently have.
        LabelModel.Font = New Font("MS UI Gothic", 11.25)

        LabelProduct.Text = "产品信息" '        LabelProduct.Text  '[Product data]
        LabelModel.Text = "型号名:" '        LabelModel.Text  '[Model]
        LabelID.Text = "ID:" '        LabelID.Text  '[ID]
        ' The tool and control number captions read as remark 1 and remark 2 in Chinese, while the
        ' fields behind them stay the same.
        LabelTool.Text = "备注1:" '        LabelTool.Text  '[Tool No]
        LabelControl.Text = "备注2:" '        LabelControl.Text  '[Control No]

        ' Only the captions change; the buttons are not resized, so the Chinese text has to fit
        ' their existing width.
        ButtonWritesereal.Text = "输入ID" '        ButtonWritesereal.Text  '[INPUT]
        ButtonWriteToolNo.Text = "输入备注" '        ButtonWriteToolNo.Text  '[INPUT]


        '-------------------------------------------------------------------------------------------------------------------------------
        '[通用设置]
        '-------------------------------------------------------------------------------------------------------------------------------
        LabelCommon.Location = New Point(174, 0)
        ' The common heading is at X 174, the same X as the product heading placed above, so the
        ' two section headings line up.
        LabelCommon.Text = "通用设置" '        LabelCommon.Text  '[Common settings]
        ButtonCommonInitialize.Text = "初始化" '        ButtonCommonInitialize.Text  '[Reset]

        LabelLighting.Text = "照明灯:" '        LabelLighting.Text  '[Lighting]
        LabelBuzzer.Text = "蜂鸣器:" '        LabelBuzzer.Text  '[Beep]
        LabelTVS.Text = "触发变速:" '        LabelTVS.Text  '[TVS]
        LabelEnableRotation.Text = "正反转换杆设置:" '        LabelEnableRotation.Text  '[Enable]
        LabelIndication.Text = "显示OK/NOK:" '        LabelIndication.Text  '[OK/NOK indication]
        LabelTimming.Text = "显示OK时间点:" '        LabelTimming.Text  '[Timming of OK indication]
        LabelImpactspeeddrop.Text = "速度下降检测:" '        LabelImpactspeeddrop.Text  '[Detection of speed]
        LabelOnlineSetting.Text = "现场设定模式:" '        LabelOnlineSetting.Text  '[Online Setting]

        ' Each label gets its own new Font object; the 11.25 size is in points, which is the
        ' default unit of this Font constructor.
        LabelLighting.Font = New Font("MS UI Gothic", 11.25)
        LabelBuzzer.Font = New Font("MS UI Gothic", 11.25)
        LabelTVS.Font = New Font("MS UI Gothic", 11.25)
        LabelEnableRotation.Font = New Font("MS UI Gothic", 11.25)
        LabelIndication.Font = New Font("MS UI Gothic", 11.25)
        LabelTimming.Font = New Font("MS UI Gothic", 11.25)
        LabelImpactspeeddrop.Font = New Font("MS UI Gothic", 11.25)
        LabelOnlineSetting.Font = New Font("MS UI Gothic", 11.25)

        ' The caption is set only while the log box is empty, so switching language keeps any
        ' communication log shown so far.
        If RichTextBoxLog.TextLength = 0 Then RichTextBoxLog.Text = "显示（通信记录）"  '        RichTextBoxLog.Text  '[LOG]


        '-------------------------------------------------------------------------------------------------------------------------------
        '[正转部分]
        '-------------------------------------------------------------------------------------------------------------------------------
        TabPageForward.Text = "正反转换杆:正转位置" '        TabPageForward.Text  '[Fw]
        ' From here on, nearly every forward-tab assignment (Fw or CW) has a reverse-tab twin (Re
        ' or CCW) with the same value.
        TabPageReverse.Text = "正反转换杆:反转位置 " '        TabPageReverse.Text  '[Rev]

        ' Both tab reset buttons carry the same caption as the common reset button.
        ButtonCWInitialize.Text = "初始化" '        ButtonCWInitialize.Text  '[Reset]
        ButtonCCWInitialize.Text = "初始化" '        ButtonCCWInitialize.Text  '[Reset]

        LabelPreFw.Text = "前期阶段" '        LabelPreFw.Text  '[PRE PHASE]
        LabelPreRe.Text = "前期阶段" '        LabelPreRe.Text  '[PRE PHASE]
        LabelPrePhaseFw.Text = "旋转方向:" '        LabelPrePhaseFw.Text  '[Direction]
        LabelPrePhaseRe.Text = "旋转方向:" '        LabelPrePhaseRe.Text  '[Direction]
        LabelPrePhaseSpeedFw.Text = "速度:" '        LabelPrePhaseSpeedFw.Text  '[Speed]
        LabelPrePhaseSpeedRe.Text = "速度:" '        LabelPrePhaseSpeedRe.Text  '[Speed]
        LabelPrePhaseConditionFw.Text = "条件:" '        LabelPrePhaseConditionFw.Text  '[Condition]
        LabelPrePhaseConditionRe.Text = "条件:" '        LabelPrePhaseConditionRe.Text  '[Condition]

        ' The phase check box goes to X 278, and the phase heading starts exactly at the box's
        ' right edge, 2 px higher. For example, a box 15 px wide puts the heading at X 293, Y 0.
        CheckBoxPrePhaseFw.Location = New Point(278, 2)
        LabelPreFw.Location = New Point(CheckBoxPrePhaseFw.Location.X + CheckBoxPrePhaseFw.Size.Width, 0)
        CheckBoxPrePhaseRe.Location = New Point(278, 2)
        LabelPreRe.Location = New Point(CheckBoxPrePhaseRe.Location.X + CheckBoxPrePhaseRe.Size.Width, 0)

        ' The direction labels get the same 11.25-point size as the common settings labels.
        LabelPrePhaseFw.Font = New Font("MS UI Gothic", 11.25)
        LabelPrePhaseRe.Font = New Font("MS UI Gothic", 11.25)

        ' Three labels form the speed unit. Each starts at the right edge of the one before it,
        ' pulled back a few pixels so they read as one unit: the first overlaps the caption by 4
        ' px; the second overlaps by 4 px and sits 2 px higher; the third overlaps by 6 px and
        ' returns to the first one's height. With the caption at X 10 and 60 px wide, the first
        ' unit label starts at X 66.
        LabelPrePhaseUnitFw.Location = New Point(LabelPrePhaseSpeedFw.Location.X + LabelPrePhaseSpeedFw.Size.Width - 4, LabelPrePhaseSpeedFw.Location.Y)
        LabelPrePhaseUnitRadicalFw.Location = New Point(LabelPrePhaseUnitFw.Location.X + LabelPrePhaseUnitFw.Size.Width - 4, LabelPrePhaseUnitFw.Location.Y - 2)
        ' This reads the radical label's Location set on the line above, so the three assignments
        ' cannot be reordered.
        LabelPrePhaseUnitTojiFw.Location = New Point(LabelPrePhaseUnitRadicalFw.Location.X + LabelPrePhaseUnitRadicalFw.Size.Width - 6, LabelPrePhaseUnitFw.Location.Y)

        ' This is the same chain for the reverse tab; it reads only reverse-tab controls, so it
        ' does not depend on the forward chain.
        LabelPrePhaseUnitRe.Location = New Point(LabelPrePhaseSpeedRe.Location.X + LabelPrePhaseSpeedRe.Size.Width - 4, LabelPrePhaseSpeedRe.Location.Y)
        LabelPrePhaseUnitRadicalRe.Location = New Point(LabelPrePhaseUnitRe.Location.X + LabelPrePhaseUnitRe.Size.Width - 4, LabelPrePhaseUnitRe.Location.Y - 2)
        LabelPrePhaseUnitTojiRe.Location = New Point(LabelPrePhaseUnitRadicalRe.Location.X + LabelPrePhaseUnitRadicalRe.Size.Width - 6, LabelPrePhaseUnitRe.Location.Y)


        ' The condition labels are given the larger size just like the direction labels, on both
        ' tabs.
        LabelPrePhaseConditionFw.Font = New Font("MS UI Gothic", 11.25)
        LabelPrePhaseConditionRe.Font = New Font("MS UI Gothic", 11.25)


        ' The main-phase headings are placed at a fixed X of 262 below, rather than chained to a
        ' check box like the pre- and post-phase headings.
        LabelMainFw.Text = "主要控制阶段" '        LabelMainFw.Text  '[MAIN PHASE]
        LabelMainRe.Text = "主要控制阶段" '        LabelMainRe.Text  '[MAIN PHASE]
        LabelModeFw.Text = "模式:" '        LabelModeFw.Text  '[Mode]
        LabelModeRe.Text = "模式:" '        LabelModeRe.Text  '[Mode]
        LabelMainFw.Location = New Point(262, 0)
        LabelMainRe.Location = New Point(262, 0)

        LabelFLCW.Text = "自由/紧固自动停止模式" '        LabelFLCW.Text  '[FREE & LOOSE & TIGHTEN]
        LabelFLCCW.Text = "自由/紧固自动停止模式" '        LabelFLCCW.Text  '[FREE & LOOSE & TIGHTEN]

        ' The caption texts change, but the controls that hold torque, start time, rundown and bit
        ' length values are not touched here.
        LabelTorqueFw.Text = "扭矩等级:" '        LabelTorqueFw.Text  '[Level of torque]
        LabelTorqueRe.Text = "扭矩等级:" '        LabelTorqueRe.Text  '[Level of torque]
        LabelDetectCancelFw.Text = "检测无效时间:" '        LabelDetectCancelFw.Text  '[Detection Start time]
        LabelDetectCancelRe.Text = "检测无效时间:" '        LabelDetectCancelRe.Text  '[Detection Start time]
        LabelRundownLevelFw.Text = "削减等级:" '        LabelRundownLevelFw.Text  '[Rundown level]
        LabelRundownLevelRe.Text = "削减等级:" '        LabelRundownLevelRe.Text  '[Rundown level]
        ' The bit length field is captioned as impact force; the loose section below uses the same
        ' wording.
        LabelBitLengthFw.Text = "冲击力:" '        LabelBitLengthFw.Text  '[Bit Length]
        LabelBitLengthRe.Text = "冲击力:" '        LabelBitLengthRe.Text  '[Bit Length]

        ' The mode headings move to fixed offsets that do not depend on caption width: X 75 here
        ' and X 55 for the loose headings below.
        LabelFLCW.Location = New Point(75, 0)
        LabelFLCCW.Location = New Point(75, 0)

        ' The font changes come after the text changes, so each label ends with the Chinese
        ' caption and the 11.25-point font together.
        LabelTorqueFw.Font = New Font("MS UI Gothic", 11.25)
        LabelTorqueRe.Font = New Font("MS UI Gothic", 11.25)
        LabelRundownLevelFw.Font = New Font("MS UI Gothic", 11.25)
        LabelRundownLevelRe.Font = New Font("MS UI Gothic", 11.25)
        LabelBitLengthFw.Font = New Font("MS UI Gothic", 11.25)
        LabelBitLengthRe.Font = New Font("MS UI Gothic", 11.25)

        ' The loose section mirrors the main one, with speed, condition and bit length captions
        ' for each direction.
        LabelLooseFw.Text = "松弛检测自动停止模式" '        LabelLooseFw.Text  '[LOOSE]
        LabelLooseRe.Text = "松弛检测自动停止模式" '        LabelLooseRe.Text  '[LOOSE]
        LabelLooseSpeedFw.Text = "速度:" '        LabelLooseSpeedFw.Text  '[Speed]
        LabelLooseSpeedRe.Text = "速度:" '        LabelLooseSpeedRe.Text  '[Speed]
        LabelLooseConditionFw.Text = "条件:" '        LabelLooseConditionFw.Text  '[Condition]
        LabelLooseConditionRe.Text = "条件:" '        LabelLooseConditionRe.Text  '[Condition]
        LabelBitLengthLooseFw.Text = "冲击力:" '        LabelBitLengthLooseFw.Text  '[Bit Length]
        LabelBitLengthLooseRe.Text = "冲击力:" '        LabelBitLengthLooseRe.Text  '[Bit Length]

        LabelLooseFw.Location = New Point(55, 0)
        LabelLooseRe.Location = New Point(55, 0)

        ' Only the condition captions get the larger font here; the loose speed captions keep
        ' their current font.
        LabelLooseConditionFw.Font = New Font("MS UI Gothic", 11.25)
        LabelLooseConditionRe.Font = New Font("MS UI Gothic", 11.25)

        ' This is the same three-label unit chain as the pre-phase speed, anchored on the loose
        ' speed caption. For example, a caption at X 20 that is 40 px wide puts the first unit
        ' label at X 56 and the next one 2 px higher.
        LabelLooseSpeedUnitFw.Location = New Point(LabelLooseSpeedFw.Location.X + LabelLooseSpeedFw.Size.Width - 4, LabelLooseSpeedFw.Location.Y)
        LabelLooseSpeedUnitRadicalFw.Location = New Point(LabelLooseSpeedUnitFw.Location.X + LabelLooseSpeedUnitFw.Size.Width - 4, LabelLooseSpeedUnitFw.Location.Y - 2)
        LabelLooseSpeedUnitTojiFw.Location = New Point(LabelLooseSpeedUnitRadicalFw.Location.X + LabelLooseSpeedUnitRadicalFw.Size.Width - 6, LabelLooseSpeedUnitFw.Location.Y)

        ' The reverse-tab loose chain reads only reverse controls, and must also stay in this
        ' order.
        LabelLooseSpeedUnitRe.Location = New Point(LabelLooseSpeedRe.Location.X + LabelLooseSpeedRe.Size.Width - 4, LabelLooseSpeedRe.Location.Y)
        LabelLooseSpeedUnitRadicalRe.Location = New Point(LabelLooseSpeedUnitRe.Location.X + LabelLooseSpeedUnitRe.Size.Width - 4, LabelLooseSpeedUnitRe.Location.Y - 2)
        LabelLooseSpeedUnitTojiRe.Location = New Point(LabelLooseSpeedUnitRadicalRe.Location.X + LabelLooseSpeedUnitRadicalRe.Size.Width - 6, LabelLooseSpeedUnitRe.Location.Y)

        ' The post-phase captions repeat the pre-phase wording for direction, speed and condition.
        LabelPostFw.Text = "后期阶段" '        LabelPostFw.Text  '[POST PHASE]
        LabelPostRe.Text = "后期阶段" '        LabelPostRe.Text  '[POST PHASE]
        LabelPostPhaseFw.Text = "旋转方向:" '        LabelPostPhaseFw.Text  '[Direction]
        LabelPostPhaseRe.Text = "旋转方向:" '        LabelPostPhaseRe.Text  '[Direction]
        LabelPostPhaseSpeedFw.Text = "速度:" '        LabelPostPhaseSpeedFw.Text  '[Speed]
        LabelPostPhaseSpeedRe.Text = "速度:" '        LabelPostPhaseSpeedRe.Text  '[Speed]
        LabelPostPhaseConditionFw.Text = "条件:" '        LabelPostPhaseConditionFw.Text  '[Condition]
        LabelPostPhaseConditionRe.Text = "条件:" '        LabelPostPhaseConditionRe.Text  '[Condition]

        ' The post-phase heading follows its check box exactly as the pre-phase heading does, with
        ' the box at the same X of 278.
        CheckBoxPostPhaseFw.Location = New Point(278, 2)
        LabelPostFw.Location = New Point(CheckBoxPostPhaseFw.Location.X + CheckBoxPostPhaseFw.Size.Width, 0)
        CheckBoxPostPhaseRe.Location = New Point(278, 2)
        LabelPostRe.Location = New Point(CheckBoxPostPhaseRe.Location.X + CheckBoxPostPhaseRe.Size.Width, 0)

        ' The direction and condition captions on both tabs share the 11.25-point font.
        LabelPostPhaseFw.Font = New Font("MS UI Gothic", 11.25)
        LabelPostPhaseRe.Font = New Font("MS UI Gothic", 11.25)
        LabelPostPhaseConditionFw.Font = New Font("MS UI Gothic", 11.25)
        LabelPostPhaseConditionRe.Font = New Font("MS UI Gothic", 11.25)


        ' These are the unit chains for the post-phase speed. The forward and reverse lines sit
        ' together here, but each line reads only its own side's controls.
        LabelPostPhaseUnitFw.Location = New Point(LabelPostPhaseSpeedFw.Location.X + LabelPostPhaseSpeedFw.Size.Width - 4, LabelPostPhaseSpeedFw.Location.Y)
        LabelPostPhaseUnitRadicalFw.Location = New Point(LabelPostPhaseUnitFw.Location.X + LabelPostPhaseUnitFw.Size.Width - 4, LabelPostPhaseUnitFw.Location.Y - 2)
        LabelPostPhaseUnitTojiFw.Location = New Point(LabelPostPhaseUnitRadicalFw.Location.X + LabelPostPhaseUnitRadicalFw.Size.Width - 6, LabelPostPhaseUnitFw.Location.Y)
        LabelPostPhaseUnitRe.Location = New Point(LabelPostPhaseSpeedRe.Location.X + LabelPostPhaseSpeedRe.Size.Width - 4, LabelPostPhaseSpeedRe.Location.Y)
        LabelPostPhaseUnitRadicalRe.Location = New Point(LabelPostPhaseUnitRe.Location.X + LabelPostPhaseUnitRe.Size.Width - 4, LabelPostPhaseUnitRe.Location.Y - 2)
        LabelPostPhaseUnitTojiRe.Location = New Point(LabelPostPhaseUnitRadicalRe.Location.X + LabelPostPhaseUnitRadicalRe.Size.Width - 6, LabelPostPhaseUnitRe.Location.Y)


        ' Here the condition combo box itself gets the font, not its caption, so the entries it
        ' shows render at that size.
        ComboBoxPostConditionFw.Font = New Font("MS UI Gothic", 11.25)
        ComboBoxPostConditionRe.Font = New Font("MS UI Gothic", 11.25)


        ' The all-phase headings share X 262 with the main-phase headings.
        LabelAllFw.Location = New Point(262, 0)
        LabelAllRe.Location = New Point(262, 0)

        LabelAllFw.Text = "所有阶段共通设置" '        LabelAllFw.Text  '[ALL PHASE]
        LabelAllRe.Text = "所有阶段共通设置" '        LabelAllRe.Text  '[ALL PHASE]

        ' The workable-range captions label a time window by minimum and maximum.
        LabelWorkableFw.Text = "有效作业时间范围" '        LabelWorkableFw.Text  '[Workable Range]
        LabelWorkableRe.Text = "有效作业时间范围" '        LabelWorkableRe.Text  '[Workable Range]
        LabelWorkableLoFw.Text = "最小:" '        LabelWorkableLoFw.Text  '[Lo]
        LabelWorkableLoRe.Text = "最小:" '        LabelWorkableLoRe.Text  '[Lo]
        LabelWorkableHiFw.Text = "最大:" '        LabelWorkableHiFw.Text  '[Hi]
        LabelWorkableHiRe.Text = "最大:" '        LabelWorkableHiRe.Text  '[Hi]

        ' The workable caption is placed first because the Lo unit label below is positioned from
        ' its final location and width.
        LabelWorkableFw.Location = New Point(7, 30)
        LabelWorkableRe.Location = New Point(7, 30)

        ' The Lo unit starts 4 px before the caption's right edge on the same row. For example,
        ' with the caption at X 7 and 120 px wide, it lands at X 123, Y 30.
        LabelWorkableLoUnitFw.Location = New Point(LabelWorkableFw.Location.X + LabelWorkableFw.Size.Width - 4, LabelWorkableFw.Location.Y)
        LabelWorkableLoUnitRe.Location = New Point(LabelWorkableRe.Location.X + LabelWorkableRe.Size.Width - 4, LabelWorkableRe.Location.Y)

        '-------------------------------------------------------------------------------------------------------------------------------
        '[连接部分按钮]
        '-------------------------------------------------------------------------------------------------------------------------------

        LabelAccessPC.Location = New Point(44, 0)
        ' The PC heading was moved to X 44 just before this, a fixed position, whereas the tool,
        ' factory and maintenance headings below are placed relative to their group boxes.
        LabelAccessPC.Text = "连接到PC" '        LabelAccessPC.Text  '[Access to PC]

        ' The PC group's buttons are captioned load and save, while the tool group below uses read
        ' and write, which keeps the two groups distinct in Chinese.
        ButtonViewdata.Text = "加载" '        ButtonViewdata.Text  '[LOAD]
        ButtonSavesettings.Text = "保存" '        ButtonSavesettings.Text  '[SAVE]

        ButtonViewdata.Font = New Font("MS UI Gothic", 11.25)
        ButtonSavesettings.Font = New Font("MS UI Gothic", 11.25)

        ' The tool heading is hidden while its font and position are changed, and shown again
        ' afterwards.
        LabelAccessTool.Visible = False
        LabelAccessTool.Location = New Point(GroupBoxAccessToTool.Location.X, GroupBoxAccessToTool.Location.Y)
        LabelAccessTool.Font = New Font("MS UI Gothic", 7.5, FontStyle.Bold)
        LabelAccessTool.Text = "连接到工具" '        LabelAccessTool.Text  '[Access to tool]
        ' The final position is 42 px right of and 1 px above the group box's top-left corner, so
        ' the heading sits over the box's top border. For example, a box at (300, 200) puts it at
        ' (342, 199).
        LabelAccessTool.Location = New Point(GroupBoxAccessToTool.Location.X + 42, GroupBoxAccessToTool.Location.Y - 1)
        LabelAccessTool.Visible = True
        ' The heading ends at 11.25-point bold.
        LabelAccessTool.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)


        ' These read from and write to the tool, and get the same 11.25-point font as the PC
        ' buttons.
        ButtonRestrieve.Text = "读取" '        ButtonRestrieve.Text  '[LOAD]
        ButtonWritesettings.Text = "写入" '        ButtonWritesettings.Text  '[SAVE]


        ButtonRestrieve.Font = New Font("MS UI Gothic", 11.25)
        ButtonWritesettings.Font = New Font("MS UI Gothic", 11.25)


        '-------------------------------------------------------------------------------------------------------------------------------
        ' [工具出厂设定组]
        '-------------------------------------------------------------------------------------------------------------------------------
        LabelFactory.Visible = False
        ' The factory heading goes through the same hide, place and show sequence, with a 34 px
        ' offset instead of 42.
        LabelFactory.Location = New Point(GroupBoxFactoryInit.Location.X, GroupBoxFactoryInit.Location.Y)
        LabelFactory.Font = New Font("MS UI Gothic", 7.5, FontStyle.Bold)
        LabelFactory.Text = "恢复出厂设置" '        LabelFactory.Text  '[Factory setting back]
        LabelFactory.Location = New Point(GroupBoxFactoryInit.Location.X + 34, GroupBoxFactoryInit.Location.Y - 1)
        LabelFactory.Visible = True
        LabelFactory.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)

        ' The reset button's caption changes; its size stays as it is.
        ButtonFactoryInit.Text = "重置" '        ButtonFactoryInit.Text  '[INITIALIZE]


        '-------------------------------------------------------------------------------------------------------------------------------
        ' [维修保养信息]
        '-------------------------------------------------------------------------------------------------------------------------------
        LabelMaintenance.Visible = False
        ' The maintenance heading repeats the pattern with the 34 px offset, but it is made
        ' visible only after the bold 11.25-point font has been applied.
        LabelMaintenance.Location = New Point(GroupBoxMaintenance.Location.X, GroupBoxMaintenance.Location.Y)
        LabelMaintenance.Font = New Font("MS UI Gothic", 7.5, FontStyle.Bold)
        LabelMaintenance.Text = "维修保养信息"
        LabelMaintenance.Location = New Point(GroupBoxMaintenance.Location.X + 34, GroupBoxMaintenance.Location.Y - 1)
        LabelMaintenance.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)


        LabelMaintenance.Visible = True
        ' The maintenance button shares the read caption with the tool group's read button.
        ButtonMaintenance.Text = "读取"

        '-------------------------------------------------------------------------------------------------------------------------------
        'ListBoxItem
        '-------------------------------------------------------------------------------------------------------------------------------
        LIST_ITEM_BRIGHT = "灯光亮"
        ' The LIST_ITEM_ values are string fields, not control captions. A string already added to
        ' a list keeps its old text, so only lists filled from these fields after this method runs
        ' show the Chinese wording.
        LIST_ITEM_DIM = "灯光暗"
        LIST_ITEM_LIGHT_OFF = "关灯"
        LIST_ITEM_ON = "开"
        LIST_ITEM_OFF = "关"
        LIST_ITEM_FWDREV = "正转&反转"
        ' Forward and reverse get the same text as LIST_ITEM_CW and LIST_ITEM_CCW at the end, so
        ' those pairs display the same.
        LIST_ITEM_FWD = "正转"
        LIST_ITEM_REV = "反转"
        ' These two timing choices read as when the main phase completes and when all phases
        ' complete.
        LIST_ITEM_TORQUEUP = "主要阶段完成时"
        LIST_ITEM_WORKFIX = "所有阶段完成时"
        ' Both variants begin with the same ON character as LIST_ITEM_ON, followed by auto stop or
        ' warning only in parentheses.
        LIST_ITEM_AUTOSTOP = "开（自动停止）"
        LIST_ITEM_ALARM = "开（只警告）"
        ' There are six mode strings, three per direction, and each starts with its direction word
        ' so forward and reverse entries stay distinct.
        LIST_ITEM_CW_MODE_FREE = "正转自由模式"
        LIST_ITEM_CW_MODE_IMPACT = "正转紧固自动停止模式"
        LIST_ITEM_CW_MODE_LOOSE = "正转松开自动停止模式"
        LIST_ITEM_CCW_MODE_FREE = "反转自由模式"
        LIST_ITEM_CCW_MODE_IMPACT = "反转紧固自动停止模式"
        LIST_ITEM_CCW_MODE_LOOSE = "反转松开自动停止模式"
        ' The condition choices read as rotation angle, time and trigger switch off.
        LIST_ITEM_ANGLE = "旋转角度"
        LIST_ITEM_TIME = "时间"
        LIST_ITEM_TRIGGER = "开关关"
        ' The short, middle and long fields carry the texts normal, medium and weak respectively.
        LIST_ITEM_SHORT = "普通"
        LIST_ITEM_MIDDLE = "中"
        LIST_ITEM_LONG = "弱"
        LIST_ITEM_CW = "正转"
        LIST_ITEM_CCW = "反转"
    End Sub

End Class
