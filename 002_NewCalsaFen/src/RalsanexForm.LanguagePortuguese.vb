' Applies the Portuguese UI language to RalsanexForm. It sets the text of the window title, menu
' items, labels, tab pages and buttons, including the matching pairs of controls on the forward
' (Fw) and reverse (Re) tabs. It also rearranges the layout for Portuguese wording. Some labels
' are moved to fixed per-language points. Unit labels are chained after their speed labels, and
' phase labels are placed after their check boxes. Several captions are switched to a fixed-size
' font. Each computed position reads another control's Location and Size at the moment the line
' runs, so reordering lines can change where controls end up. The method ends by storing
' Portuguese strings in the LIST_ITEM_* fields, which the pulldown lists take their item names
' from.
Partial Public Class RalsanexForm
    Inherits Form

#Region "Language - Portuguese"

    '''--------------------------------------------------
    ''' <summary>
    ''' セット文字列(Portuguese)
    ''' </summary>
    '''--------------------------------------------------
    Private Sub SetLanguage_Portuguese()

        'フォーム
        Me.Text = "Configurações de ferramenta industrial Ralsanex para a série TD/ TW"

        'メニューストリップ
        Me.LanguageLToolStripMenuItem.Text     = "Idioma(&L)"
        ' The "&" before a letter in parentheses makes that letter the menu item's keyboard access
        ' key, so "Senha(&P)" is opened with P and the version item with A.
        Me.PasswordToolStripMenuItem.Text      = "Senha(&P)"
        Me.HelpHToolStripMenuItem.Text         = "Versão(&A)"
        ' Every language item is labelled with that language's name in Portuguese, including
        ' "Português" for the language being applied here.
        Me.JToolStripMenuItem.Text             = "Japonês"
        Me.EToolStripMenuItem.Text             = "Inglês"
        Me.FToolStripMenuItem.Text             = "Francês"
        Me.GToolStripMenuItem.Text             = "Alemão"
        Me.IToolStripMenuItem.Text             = "Italiano"
        Me.DToolStripMenuItem.Text             = "Holandês"
        Me.SToolStripMenuItem.Text             = "Espanhol"
        Me.PorToolStripMenuItem.Text           = "Português"
        Me.ChiToolStripMenuItem.Text           = "Chinês"
        Me.ThaiToolStripMenuItem.Text          = "Tailandês"
        Me.IndonesiaToolStripMenuItem.Text     = "Indonésio"
        ' The ON/OFF item and its two sub-items are set separately from the LIST_ITEM_ON and
        ' LIST_ITEM_OFF fields at the end, though they hold the same words.
        Me.ONOFFToolStripMenuItem.Text         = "LIGADO/ DESLIGADO"
        Me.PassChangeToolStripMenuItem.Text    = "Alteração de senha"
        Me.ONToolStripMenuItem.Text            = "LIGADO"
        Me.OFFToolStripMenuItem.Text           = "DESLIGADO"
        '商品情報
        Me.LabelProduct.Location = New System.Drawing.Point(134, 1)
        ' LabelProduct was given a fixed point for this language just before its text is set, so
        ' its X of 134 is chosen here, not derived from the text width.
        Me.LabelProduct.Text       = "Informação de produto"
        Me.LabelModel.Text         = "Modelo:"
        Me.LabelID.Text            = "ID:"
        Me.LabelTool.Text          = "NOTA 1:"
        Me.LabelControl.Text       = "NOTA 2:"
        ' These two write buttons keep the "ID" and "NOTA" wording of the labels above them.
        Me.ButtonWritesereal.Text  = "ID de gravação"
        Me.ButtonWriteToolNo.Text  = "NOTA de gravação"
        '共通設定
        Me.LabelCommon.Location = New System.Drawing.Point(140, 0)
        ' LabelCommon sits at the fixed point (140, 0) for this language, as set just above.
        Me.LabelCommon.Text             = "Configurações padrão"
        Me.ButtonCommonInitialize.Text  = "Inicializar"
        Me.LabelLighting.Text           = "Iluminação:"
        Me.LabelBuzzer.Text             = "Alerta sonoro:"
        Me.LabelTVS.Text                = "Gatilho de velocidade variável:"
        Me.LabelEnableRotation.Text     = "Ativar ajuste da alavanca de F/ R:"
        Me.LabelIndication.Text         = "Indicação de OK/NOK:"
        Me.LabelTimming.Text            = "Horário de indicação OK:"
        Me.LabelImpactspeeddrop.Text    = "Detecção de queda de velocidade:"
        Me.LabelOnlineSetting.Text      = "Modo de configuração de campo:"
        ' The placeholder is set only while the box is empty, so any communication log already
        ' shown is kept by a language switch.
        If Me.RichTextBoxLog.TextLength = 0 Then Me.RichTextBoxLog.Text          = "Display (registro de comunicação)"
        '-----------------------------------------------
        '正転設定/逆転設定
        '-----------------------------------------------
        Me.TabPageForward.Text          = "Alavanca de F/ R: posição para frente"
        ' The two tab pages get matching captions that differ only in the lever position, forward
        ' or backward.
        Me.TabPageReverse.Text          = "Alavanca de F/ R: posição para trás"
        ' Both tabs use the same "Inicializar" caption as the common settings button.
        Me.ButtonCWInitialize.Text      = "Inicializar"
        Me.ButtonCCWInitialize.Text     = "Inicializar"
        '前フェーズ
        Me.LabelPreFw.Text = "Pré-fase"
        ' The forward and reverse pre-phase captions are identical, and each stays on its own tab.
        Me.LabelPreRe.Text = "Pré-fase"
        Me.LabelPrePhaseFw.Text          = "Direção rotacional:"
        Me.LabelPrePhaseRe.Text          = "Direção rotacional:"
        Me.LabelPrePhaseSpeedFw.Text     = "Velocidade:"
        Me.LabelPrePhaseSpeedRe.Text     = "Velocidade:"
        Me.LabelPrePhaseConditionFw.Text = "Condição:"
        Me.LabelPrePhaseConditionRe.Text = "Condição:"
        ' The check box is put at a fixed X of 278 and the caption starts at its right edge, at Y
        ' 0. For example, a check box 15 wide puts LabelPreFw at X 293.
        Me.CheckBoxPrePhaseFw.Location = New System.Drawing.Point(278, 2)
        ' This reads CheckBoxPrePhaseFw's Location as assigned on the line above, so the two lines
        ' must stay in this order.
        Me.LabelPreFw.Location = New System.Drawing.Point(Me.CheckBoxPrePhaseFw.Location.X + Me.CheckBoxPrePhaseFw.Size.Width, 0)
        Me.CheckBoxPrePhaseRe.Location = New System.Drawing.Point(278, 2)
        Me.LabelPreRe.Location = New System.Drawing.Point(Me.CheckBoxPrePhaseRe.Location.X + Me.CheckBoxPrePhaseRe.Size.Width, 0)
        'フォント変更
        Me.LabelPrePhaseFw.Font          = New System.Drawing.Font("MS UI Gothic", 11.25)
        ' Passing a single number to the Font constructor gives a size in points, so these labels
        ' use 11.25 pt MS UI Gothic regardless of the font they had before.
        Me.LabelPrePhaseRe.Font          = New System.Drawing.Font("MS UI Gothic", 11.25)
        '単位位置(正転)
        Me.LabelPrePhaseUnitFw.Location       = New System.Drawing.Point(Me.LabelPrePhaseSpeedFw.Location.X + Me.LabelPrePhaseSpeedFw.Size.Width - 4, Me.LabelPrePhaseSpeedFw.Location.Y)
        ' The unit labels form a chain after the speed label. Each one starts at the previous
        ' label's X plus its width, minus an overlap of 4, 4 and 6 pixels in turn. For example, a
        ' speed label at X 10 and 80 wide puts the unit label at 86. A unit label 30 wide then
        ' puts the radical label at 112, and a radical label 20 wide puts the Toji label at 126.
        Me.LabelPrePhaseUnitRadicalFw.Location   = New System.Drawing.Point(Me.LabelPrePhaseUnitFw.Location.X + Me.LabelPrePhaseUnitFw.Size.Width - 4, Me.LabelPrePhaseUnitFw.Location.Y - 2)
        ' The radical label sits 2 pixels higher than the unit label, while the Toji label goes
        ' back to the unit label's Y, not the radical label's.
        Me.LabelPrePhaseUnitTojiFw.Location      = New System.Drawing.Point(Me.LabelPrePhaseUnitRadicalFw.Location.X + Me.LabelPrePhaseUnitRadicalFw.Size.Width - 6, Me.LabelPrePhaseUnitFw.Location.Y)
        '単位位置(逆転)
        Me.LabelPrePhaseUnitRe.Location       = New System.Drawing.Point(Me.LabelPrePhaseSpeedRe.Location.X + Me.LabelPrePhaseSpeedRe.Size.Width - 4, Me.LabelPrePhaseSpeedRe.Location.Y)
        ' The reverse tab repeats the forward chain exactly, with the same overlaps and the same
        ' 2-pixel raise.
        Me.LabelPrePhaseUnitRadicalRe.Location   = New System.Drawing.Point(Me.LabelPrePhaseUnitRe.Location.X + Me.LabelPrePhaseUnitRe.Size.Width - 4, Me.LabelPrePhaseUnitRe.Location.Y - 2)
        Me.LabelPrePhaseUnitTojiRe.Location      = New System.Drawing.Point(Me.LabelPrePhaseUnitRadicalRe.Location.X + Me.LabelPrePhaseUnitRadicalRe.Size.Width - 6, Me.LabelPrePhaseUnitRe.Location.Y)

        ' The condition labels are switched to the same 11.25 pt font as the direction labels
        ' above.
        Me.LabelPrePhaseConditionFw.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        Me.LabelPrePhaseConditionRe.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        '主フェーズ
        Me.LabelMainFw.Location = New System.Drawing.Point(236, 0)
        ' The main-phase captions on both tabs use a fixed X of 236, not a position computed from
        ' a check box.
        Me.LabelMainRe.Location = New System.Drawing.Point(236, 0)
        Me.LabelMainFw.Text        = "Fase de controle principal"
        Me.LabelMainRe.Text        = "Fase de controle principal"
        Me.LabelModeFw.Text        = "Modo:"
        Me.LabelModeRe.Text        = "Modo:"
        ' The free and auto-stop tightening caption sits at the fixed point (24, 0) on both tabs.
        Me.LabelFLCW.Text          = "Livre/ Aperto com parada automática"
        Me.LabelFLCCW.Text         = "Livre/ Aperto com parada automática"
        Me.LabelTorqueFw.Text      = "Nível de torque:"
        Me.LabelTorqueRe.Text      = "Nível de torque:"
        Me.LabelDetectCancelFw.Text = "Tempo de detecção inválido:"
        Me.LabelDetectCancelRe.Text = "Tempo de detecção inválido:"
        Me.LabelRundownLevelFw.Text    = "Nível de redução:"
        Me.LabelRundownLevelRe.Text    = "Nível de redução:"
        Me.LabelBitLengthFw.Text       = "Força de impacto:"
        Me.LabelBitLengthRe.Text       = "Força de impacto:"
        Me.LabelFLCW.Location = New System.Drawing.Point(24, 0)
        Me.LabelFLCCW.Location = New System.Drawing.Point(24, 0)
        'フォント変更
        Me.LabelTorqueFw.Font       = New System.Drawing.Font("MS UI Gothic", 11.25)
        ' The torque, rundown and impact-force labels get the same 11.25 pt font on both tabs, so
        ' the two tabs look alike.
        Me.LabelTorqueRe.Font       = New System.Drawing.Font("MS UI Gothic", 11.25)

        Me.LabelRundownLevelFw.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        Me.LabelRundownLevelRe.Font = New System.Drawing.Font("MS UI Gothic", 11.25)

        Me.LabelBitLengthFw.Font    = New System.Drawing.Font("MS UI Gothic", 11.25)
        Me.LabelBitLengthRe.Font    = New System.Drawing.Font("MS UI Gothic", 11.25)
        '主フェーズ(リピート)
        Me.LabelLooseFw.Text          = "Desaperto com parada automática"
        Me.LabelLooseRe.Text          = "Desaperto com parada automática"
        Me.LabelLooseSpeedFw.Text     = "Velocidade:"
        Me.LabelLooseSpeedRe.Text     = "Velocidade:"
        Me.LabelLooseConditionFw.Text = "Condição:"
        Me.LabelLooseConditionRe.Text = "Condição:"
        Me.LabelBitLengthLooseFw.Text = "Força de impacto:"
        Me.LabelBitLengthLooseRe.Text = "Força de impacto:"
        ' The auto-stop loosening caption is placed at X 20, slightly left of the main-phase
        ' caption's 24.
        Me.LabelLooseFw.Location = New System.Drawing.Point(20, 0)
        Me.LabelLooseRe.Location = New System.Drawing.Point(20, 0)
        'フォント変更
        Me.LabelLooseConditionFw.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        Me.LabelLooseConditionRe.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        '単位位置(正転)
        Me.LabelLooseSpeedUnitFw.Location       = New System.Drawing.Point(Me.LabelLooseSpeedFw.Location.X + Me.LabelLooseSpeedFw.Size.Width - 4, Me.LabelLooseSpeedFw.Location.Y)
        ' The chain for the loosening speed units uses the same -4, -4, -6 overlaps and the
        ' 2-pixel raise as the pre-phase chain.
        Me.LabelLooseSpeedUnitRadicalFw.Location   = New System.Drawing.Point(Me.LabelLooseSpeedUnitFw.Location.X + Me.LabelLooseSpeedUnitFw.Size.Width - 4, Me.LabelLooseSpeedUnitFw.Location.Y - 2)
        Me.LabelLooseSpeedUnitTojiFw.Location      = New System.Drawing.Point(Me.LabelLooseSpeedUnitRadicalFw.Location.X + Me.LabelLooseSpeedUnitRadicalFw.Size.Width - 6, Me.LabelLooseSpeedUnitFw.Location.Y)
        '単位位置(逆転)
        Me.LabelLooseSpeedUnitRe.Location       = New System.Drawing.Point(Me.LabelLooseSpeedRe.Location.X + Me.LabelLooseSpeedRe.Size.Width - 4, Me.LabelLooseSpeedRe.Location.Y)
        ' The reverse loosening chain mirrors the forward one and depends only on reverse-tab
        ' controls.
        Me.LabelLooseSpeedUnitRadicalRe.Location   = New System.Drawing.Point(Me.LabelLooseSpeedUnitRe.Location.X + Me.LabelLooseSpeedUnitRe.Size.Width - 4, Me.LabelLooseSpeedUnitRe.Location.Y - 2)
        Me.LabelLooseSpeedUnitTojiRe.Location      = New System.Drawing.Point(Me.LabelLooseSpeedUnitRadicalRe.Location.X + Me.LabelLooseSpeedUnitRadicalRe.Size.Width - 6, Me.LabelLooseSpeedUnitRe.Location.Y)
        '後フェーズ
        Me.LabelPostFw.Text              = "Pós-fase"
        Me.LabelPostRe.Text              = "Pós-fase"
        Me.LabelPostPhaseFw.Text         = "Direção rotacional:"
        Me.LabelPostPhaseRe.Text         = "Direção rotacional:"
        Me.LabelPostPhaseSpeedFw.Text    = "Velocidade:"
        Me.LabelPostPhaseSpeedRe.Text    = "Velocidade:"
        Me.LabelPostPhaseConditionFw.Text    = "Condição:"
        Me.LabelPostPhaseConditionRe.Text    = "Condição:"
        ' The post-phase check boxes also sit at X 278, and their captions follow each box's right
        ' edge, as in the pre-phase section.
        Me.CheckBoxPostPhaseFw.Location = New System.Drawing.Point(278, 2)
        Me.LabelPostFw.Location = New System.Drawing.Point(Me.CheckBoxPostPhaseFw.Location.X + Me.CheckBoxPostPhaseFw.Size.Width, 0)
        Me.CheckBoxPostPhaseRe.Location = New System.Drawing.Point(278, 2)
        Me.LabelPostRe.Location = New System.Drawing.Point(Me.CheckBoxPostPhaseRe.Location.X + Me.CheckBoxPostPhaseRe.Size.Width, 0)
        'フォント変更
        Me.LabelPostPhaseFw.Font          = New System.Drawing.Font("MS UI Gothic", 11.25)
        Me.LabelPostPhaseRe.Font          = New System.Drawing.Font("MS UI Gothic", 11.25)
        Me.LabelPostPhaseConditionFw.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        Me.LabelPostPhaseConditionRe.Font = New System.Drawing.Font("MS UI Gothic", 11.25)
        '単位位置(正転)
        Me.LabelPostPhaseUnitFw.Location       = New System.Drawing.Point(Me.LabelPostPhaseSpeedFw.Location.X + Me.LabelPostPhaseSpeedFw.Size.Width - 4, Me.LabelPostPhaseSpeedFw.Location.Y)
        ' This is the post-phase copy of the unit chain, anchored on LabelPostPhaseSpeedFw.
        Me.LabelPostPhaseUnitRadicalFw.Location   = New System.Drawing.Point(Me.LabelPostPhaseUnitFw.Location.X + Me.LabelPostPhaseUnitFw.Size.Width - 4, Me.LabelPostPhaseUnitFw.Location.Y - 2)
        Me.LabelPostPhaseUnitTojiFw.Location      = New System.Drawing.Point(Me.LabelPostPhaseUnitRadicalFw.Location.X + Me.LabelPostPhaseUnitRadicalFw.Size.Width - 6, Me.LabelPostPhaseUnitFw.Location.Y)
        '単位位置(逆転)
        Me.LabelPostPhaseUnitRe.Location       = New System.Drawing.Point(Me.LabelPostPhaseSpeedRe.Location.X + Me.LabelPostPhaseSpeedRe.Size.Width - 4, Me.LabelPostPhaseSpeedRe.Location.Y)
        ' This is the reverse post-phase unit chain, with the same offsets as the forward one.
        Me.LabelPostPhaseUnitRadicalRe.Location   = New System.Drawing.Point(Me.LabelPostPhaseUnitRe.Location.X + Me.LabelPostPhaseUnitRe.Size.Width - 4, Me.LabelPostPhaseUnitRe.Location.Y - 2)
        Me.LabelPostPhaseUnitTojiRe.Location      = New System.Drawing.Point(Me.LabelPostPhaseUnitRadicalRe.Location.X + Me.LabelPostPhaseUnitRadicalRe.Size.Width - 6, Me.LabelPostPhaseUnitRe.Location.Y)
        'フォント変更
        Me.ComboBoxPostConditionFw.Font  = New System.Drawing.Font("MS UI Gothic", 11.25)
        ' Setting Font on a ComboBox changes both the text in its edit area and the text of its
        ' drop-down list.
        Me.ComboBoxPostConditionRe.Font  = New System.Drawing.Font("MS UI Gothic", 11.25)
        'すべてのフェーズ
        Me.LabelAllFw.Text         = "Todas as fases"
        Me.LabelAllRe.Text         = "Todas as fases"
        ' The workable time range gets its own caption, with separate "Baixo" and "Alto" labels
        ' for the two limits.
        Me.LabelWorkableFw.Text    = "Faixa de tempo viável"
        Me.LabelWorkableRe.Text    = "Faixa de tempo viável"
        Me.LabelWorkableLoFw.Text  = "Baixo:"
        Me.LabelWorkableLoRe.Text  = "Baixo:"
        Me.LabelWorkableHiFw.Text  = "Alto:"
        Me.LabelWorkableHiRe.Text  = "Alto:"
        ' The all-phases captions use a fixed X of 268 on both tabs.
        Me.LabelAllFw.Location = New System.Drawing.Point(268, 0)
        Me.LabelAllRe.Location = New System.Drawing.Point(268, 0)
        ' LabelWorkableFw is placed before the unit label below is positioned from it, so the unit
        ' label follows its new spot.
        Me.LabelWorkableFw.Location = New System.Drawing.Point(7, 30)
        Me.LabelWorkableRe.Location = New System.Drawing.Point(7, 30)
        '単位位置
        Me.LabelWorkableLoUnitFw.Location       = New System.Drawing.Point(Me.LabelWorkableFw.Location.X + Me.LabelWorkableFw.Size.Width - 4, Me.LabelWorkableFw.Location.Y)
        ' The unit label follows the workable caption with an overlap of 4 pixels, on the same
        ' row. For example, a caption at X 7 that is 150 wide puts the unit label at X 153, Y 30.
        Me.LabelWorkableLoUnitRe.Location       = New System.Drawing.Point(Me.LabelWorkableRe.Location.X + Me.LabelWorkableRe.Size.Width - 4, Me.LabelWorkableRe.Location.Y)

        '"PCへアクセス" 
        Me.LabelAccessPC.Location = New System.Drawing.Point(34, 0)
        ' The two PC buttons are given the 11.25 pt font before their Portuguese captions are set.
        Me.ButtonViewdata.Font         = New System.Drawing.Font("MS UI Gothic", 11.25)
        Me.ButtonSavesettings.Font     = New System.Drawing.Font("MS UI Gothic", 11.25)
        Me.LabelAccessPC.Text          = "Acesso no PC"
        Me.ButtonViewdata.Text         = "Carga"
        Me.ButtonSavesettings.Text     = "Salvo"
        '工具にアクセスする
        Me.LabelAccessTool.Visible = False 'フォント途中で表示するための簡易実装
        ' The caption is hidden, placed at the group box's own top-left corner, and given a 7.5 pt
        ' bold font before its text changes. The next lines move it, show it again and enlarge it.
        Me.LabelAccessTool.Location = New System.Drawing.Point(GroupBoxAccessToTool.Location.X, GroupBoxAccessToTool.Location.Y)
        Me.LabelAccessTool.Font           = New System.Drawing.Font("MS UI Gothic", 7.5, FontStyle.Bold)
        Me.LabelAccessTool.Text           = "Acesso à ferramenta"
        ' This is the final position: 8 pixels right of the group box and 1 pixel above it. It
        ' overwrites the corner position set a few lines earlier.
        Me.LabelAccessTool.Location = New System.Drawing.Point(Me.GroupBoxAccessToTool.Location.X + 8, Me.GroupBoxAccessToTool.Location.Y - 1)
        Me.LabelAccessTool.Visible = True 'フォント途中で表示するための簡易実装
        ' The caption ends in 11.25 pt bold, after it has been made visible again.
        Me.LabelAccessTool.Font           = New System.Drawing.Font("MS UI Gothic", 11.25, FontStyle.Bold)
        Me.ButtonRestrieve.Font           = New System.Drawing.Font("MS UI Gothic", 11.25)
        Me.ButtonWritesettings.Font       = New System.Drawing.Font("MS UI Gothic", 11.25)
        ' The read and write buttons for the tool use separate captions, "Leitura" for reading and
        ' "Gravação" for writing.
        Me.ButtonRestrieve.Text           = "Leitura"
        Me.ButtonWritesettings.Text       = "Gravação"
        '工場初期化(工具)
        Me.LabelFactory.Visible = False 'フォント途中で表示するための簡易実装
        Me.LabelFactory.Location = New System.Drawing.Point(GroupBoxFactoryInit.Location.X, GroupBoxFactoryInit.Location.Y)
        Me.LabelFactory.Font           = New System.Drawing.Font("MS UI Gothic", 7.5, FontStyle.Bold)
        ' vbCrLf splits the caption into two lines.
        Me.LabelFactory.Text           = "Inicialização de fábrica" & vbCrLf & "Configuração"
        ' The final spot is the group box's own X and 12 pixels above its top, a larger upward
        ' offset than the 1 pixel used for the single-line caption.
        Me.LabelFactory.Location = New System.Drawing.Point(Me.GroupBoxFactoryInit.Location.X + 0, Me.GroupBoxFactoryInit.Location.Y - 12)
        Me.LabelFactory.Visible = True 'フォント途中で表示するための簡易実装
        Me.LabelFactory.Font           = New System.Drawing.Font("MS UI Gothic", 11.25, FontStyle.Bold)
        Me.ButtonFactoryInit.Text      = "Reset"
        '補修部品情報(工具)
        Me.LabelMaintenance.Visible = False 'フォント途中で表示するための簡易実装
        ' The maintenance caption goes through the same sequence, except that its font is enlarged
        ' before it is shown again rather than after.
        Me.LabelMaintenance.Location = New System.Drawing.Point(GroupBoxMaintenance.Location.X, GroupBoxMaintenance.Location.Y)
        Me.LabelMaintenance.Font           = New System.Drawing.Font("MS UI Gothic", 7.5, FontStyle.Bold)
        Me.LabelMaintenance.Text           = "Informação" & vbCrLf & "de manutenção"
        ' The two-line maintenance caption ends 30 pixels right of the group box and 12 pixels
        ' above it.
        Me.LabelMaintenance.Location = New System.Drawing.Point(Me.GroupBoxMaintenance.Location.X + 30, Me.GroupBoxMaintenance.Location.Y - 12)
        Me.LabelMaintenance.Font           = New System.Drawing.Font("MS UI Gothic", 11.25, FontStyle.Bold)
        Me.LabelMaintenance.Visible = True 'フォント途中で表示するための簡易実装
        ' The maintenance button shares the "Leitura" caption with ButtonRestrieve.
        Me.ButtonMaintenance.Text      = "Leitura"

        'プルダウンメニュー名称
        LIST_ITEM_BRIGHT               = "Brilho"
        ' These fields only store strings. Nothing in this method refills a pulldown list, so a
        ' list shows the new words only when it is filled from these fields after this runs.
        LIST_ITEM_DIM                  = "Escuro"
        ' LIST_ITEM_LIGHT_OFF and LIST_ITEM_OFF are separate fields that hold the same word,
        ' "DESLIGADO".
        LIST_ITEM_LIGHT_OFF            = "DESLIGADO"
        LIST_ITEM_ON                   = "LIGADO"
        LIST_ITEM_OFF                  = "DESLIGADO"
        LIST_ITEM_FWDREV               = "Para frente e para trás"
        LIST_ITEM_FWD                  = "Para frente"
        LIST_ITEM_REV                  = "Para trás"
        LIST_ITEM_TORQUEUP             = "Fase de acabamento final"
        LIST_ITEM_WORKFIX              = "Finalizar todas as fases"
        ' The two ON variants differ only in the text in parentheses after "LIGADO", auto stop or
        ' warning alarm.
        LIST_ITEM_AUTOSTOP             = "LIGADO(parada automática)"
        LIST_ITEM_ALARM                = "LIGADO(alarme de aviso)"
        ' Each mode string ends in CW or CCW, so the two direction sets of modes stay distinct.
        LIST_ITEM_CW_MODE_FREE         = "Modo livre CW"
        LIST_ITEM_CW_MODE_IMPACT       = "Aperto com parada automática CW"
        LIST_ITEM_CW_MODE_LOOSE        = "Desaperto com parada automática CW"
        LIST_ITEM_CCW_MODE_FREE        = "Modo livre CCW"
        LIST_ITEM_CCW_MODE_IMPACT      = "Aperto com parada automática CCW"
        LIST_ITEM_CCW_MODE_LOOSE       = "Desaperto com parada automática CCW"
        LIST_ITEM_ANGLE                = "Ângulo"
        LIST_ITEM_TIME                 = "Tempo"
        ' These four strings are the choices of one group, and "Suave" is stored in the field
        ' named LONG.
        LIST_ITEM_TRIGGER              = "Gatilho OFF"
        LIST_ITEM_SHORT                = "Normal"
        LIST_ITEM_MIDDLE               = "Médio"
        LIST_ITEM_LONG                 = "Suave"
        ' CW and CCW are left as the same abbreviations that end the mode strings above.
        LIST_ITEM_CW                   = "CW"
        LIST_ITEM_CCW                  = "CCW"

    End Sub

#End Region

End Class
