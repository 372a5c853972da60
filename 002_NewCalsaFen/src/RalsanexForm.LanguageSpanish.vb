' Switches the form's visible text to Spanish: the window title, menus, product and
' common-settings labels, the forward and reverse tab pages, and the PC/tool access groups. It
' also re-lays out labels whose position depends on the translated text. Several unit labels are
' placed in a chain, each taking the Location and Size.Width of the control set just before it, so
' those assignments must keep their order. At the end it fills the LIST_ITEM_ fields with the
' Spanish display strings for list choices.
Partial Public Class RalsanexForm
    Inherits Form

    ''' <summary>
    ''' Works in screen order: menus, product box, common settings, then each phase of the forward
    ''' and reverse tabs, then the access groups, and finally the list strings. Each Fw control has
    ''' an Re twin that receives identical text, font and position, so a change to one should be
    ''' mirrored on the other.
    ''' </summary>
    Private Sub SetLanguage_Spanish()

        Me.Text = "Configuración de Herramientas Industriales Ralsanex Series TD/TW"
        ' The ampersand marks the next letter as the menu access key: Alt+L opens this menu, and
        ' the letter is drawn underlined rather than showing the ampersand.
        Me.LanguageLToolStripMenuItem.Text = "Idioma(&L)"
        Me.PasswordToolStripMenuItem.Text = "Contraseña(&P)"
        Me.HelpHToolStripMenuItem.Text = "Versión(&A)"

        ' Every language entry is renamed in Spanish, so the whole language menu reads in the
        ' current language and not in each language's own name.
        Me.JToolStripMenuItem.Text = "JAPONÉS"
        Me.EToolStripMenuItem.Text = "INGLÉS"
        Me.FToolStripMenuItem.Text = "FRANCÉS"
        Me.GToolStripMenuItem.Text = "ALEMÁN"
        Me.IToolStripMenuItem.Text = "ITALIANO"
        Me.DToolStripMenuItem.Text = "HOLANDÉS"
        Me.SToolStripMenuItem.Text = "ESPAÑOL"
        Me.PorToolStripMenuItem.Text = "PORTUGUÉS"
        Me.ChiToolStripMenuItem.Text = "CHINO"
        Me.ThaiToolStripMenuItem.Text = "THAILANDÉS"
        Me.IndonesiaToolStripMenuItem.Text = "INDONESIO"

        Me.ONOFFToolStripMenuItem.Text = "Encendido/Apagado"
        Me.PassChangeToolStripMenuItem.Text = "Cambio de contraseña"
        Me.ONToolStripMenuItem.Text = "Encendido"
        Me.OFFToolStripMenuItem.Text = "Apagado"

        ' A fixed coordinate inside the label's container; it is set here because the Spanish
        ' title has its own length.
        Me.LabelProduct.Location = New Point(134, 1)
        Me.LabelProduct.Text = "Información del producto"
        Me.LabelModel.Text = "Modelo:"
        Me.LabelID.Text = "ID:"
        Me.LabelTool.Text = "NOTA1:"
        Me.LabelControl.Text = "NOTA2:"
        Me.ButtonWritesereal.Text = "ID de grabación"
        Me.ButtonWriteToolNo.Text = "NOTA de grabación"

        Me.LabelCommon.Text = "Ajustes habituales"
        Me.ButtonCommonInitialize.Text = "Inicializar"

        ' Moves the common-settings heading to x 158; the text and button assignments around it
        ' repeat those just above and leave the result unchanged.
        Me.LabelCommon.Location = New Point(158, 0)
        Me.LabelCommon.Text = "Ajustes habituales"
        Me.ButtonCommonInitialize.Text = "Inicializar"
        Me.LabelLighting.Text = "Iluminación:"
        Me.LabelBuzzer.Text = "Señal sonoro:"
        Me.LabelTVS.Text = "Gatillo de velocidad variable:"
        Me.LabelEnableRotation.Text = "Activar la ajuste de selector F/R:"
        Me.LabelIndication.Text = "Indicación OK/NOK:"
        Me.LabelTimming.Text = "Tiempo de indicación OK:"
        Me.LabelImpactspeeddrop.Text = "Detección de caída de velocidad:"
        Me.LabelOnlineSetting.Text = "Modo de configuración de campo:"
        ' The placeholder is set only while the log is empty, so any communication log already
        ' shown is kept.
        If Me.RichTextBoxLog.TextLength = 0 Then Me.RichTextBoxLog.Text = "Pantalla (registro de comunicación)"

        ' Tab captions say which F/R selector position each page configures; the controls on both
        ' pages mirror each other.
        Me.TabPageForward.Text = "Selector F/R: posición adelante"
        Me.TabPageReverse.Text = "Selector F/R: posición reversa"
        Me.ButtonCWInitialize.Text = "Inicializar"
        Me.ButtonCCWInitialize.Text = "Inicializar"

        Me.LabelPreFw.Text = "Pre fase"
        Me.LabelPreRe.Text = "Pre fase"
        Me.LabelPrePhaseFw.Text = "Dirección de rotación:"
        Me.LabelPrePhaseRe.Text = "Dirección de rotación:"
        Me.LabelPrePhaseSpeedFw.Text = "Velocidad:"
        Me.LabelPrePhaseSpeedRe.Text = "Velocidad:"
        Me.LabelPrePhaseConditionFw.Text = "Condición:"
        Me.LabelPrePhaseConditionRe.Text = "Condición:"

        ' The checkbox is placed first so that the heading label can start at its right edge. For
        ' example, a checkbox 15 px wide at x 278 puts LabelPreFw at x 293, y 0.
        Me.CheckBoxPrePhaseFw.Location = New Point(278, 2)
        Me.LabelPreFw.Location = New Point(Me.CheckBoxPrePhaseFw.Location.X + Me.CheckBoxPrePhaseFw.Size.Width, 0)
        Me.CheckBoxPrePhaseRe.Location = New Point(278, 2)
        Me.LabelPreRe.Location = New Point(Me.CheckBoxPrePhaseRe.Location.X + Me.CheckBoxPrePhaseRe.Size.Width, 0)

        ' Each call creates new Font objects, so switching language again replaces these fonts
        ' rather than reusing them.
        Me.LabelPrePhaseFw.Font = New Font("MS UI Gothic", 11.25)
        Me.LabelPrePhaseRe.Font = New Font("MS UI Gothic", 11.25)
        ' Chained layout of the speed unit: the unit label starts 4 px inside the speed label's
        ' right edge, the radical starts 4 px inside the unit's right edge and 2 px higher, and
        ' the Toji part starts 6 px inside the radical's right edge at the unit's Y. For example,
        ' speed at x 10 and 70 wide gives unit x 76; unit 30 wide gives radical x 102; radical 12
        ' wide gives Toji x 108. Each line reads the Location written by the line before it.
        Me.LabelPrePhaseUnitFw.Location = New Point(Me.LabelPrePhaseSpeedFw.Location.X + Me.LabelPrePhaseSpeedFw.Size.Width - 4, Me.LabelPrePhaseSpeedFw.Location.Y)
        Me.LabelPrePhaseUnitRadicalFw.Location = New Point(Me.LabelPrePhaseUnitFw.Location.X + Me.LabelPrePhaseUnitFw.Size.Width - 4, Me.LabelPrePhaseUnitFw.Location.Y - 2)
        Me.LabelPrePhaseUnitTojiFw.Location = New Point(Me.LabelPrePhaseUnitRadicalFw.Location.X + Me.LabelPrePhaseUnitRadicalFw.Size.Width - 6, Me.LabelPrePhaseUnitFw.Location.Y)
        Me.LabelPrePhaseUnitRe.Location = New Point(Me.LabelPrePhaseSpeedRe.Location.X + Me.LabelPrePhaseSpeedRe.Size.Width - 4, Me.LabelPrePhaseSpeedRe.Location.Y)
        Me.LabelPrePhaseUnitRadicalRe.Location = New Point(Me.LabelPrePhaseUnitRe.Location.X + Me.LabelPrePhaseUnitRe.Size.Width - 4, Me.LabelPrePhaseUnitRe.Location.Y - 2)
        Me.LabelPrePhaseUnitTojiRe.Location = New Point(Me.LabelPrePhaseUnitRadicalRe.Location.X + Me.LabelPrePhaseUnitRadicalRe.Size.Width - 6, Me.LabelPrePhaseUnitRe.Location.Y)

        Me.LabelPrePhaseConditionFw.Font = New Font("MS UI Gothic", 11.25)
        Me.LabelPrePhaseConditionRe.Font = New Font("MS UI Gothic", 11.25)

        Me.LabelMainFw.Text = "Fase de control principal"
        Me.LabelMainRe.Text = "Fase de control principal"
        Me.LabelModeFw.Text = "Modo:"
        Me.LabelModeRe.Text = "Modo:"
        ' The main-phase headings use fixed coordinates of their own, unlike the pre and post
        ' headings, which follow their checkboxes.
        Me.LabelMainFw.Location = New Point(226, 0)
        Me.LabelMainRe.Location = New Point(226, 0)
        Me.LabelFLCW.Text = "Modo de paro automático libre/de apriete"
        Me.LabelFLCCW.Text = "Modo de paro automático libre/de apriete"

        Me.LabelTorqueFw.Text = "Nivel de torque:"
        Me.LabelTorqueRe.Text = "Nivel de torque:"
        Me.LabelDetectCancelFw.Text = "Tiempo de no detección:"
        Me.LabelDetectCancelRe.Text = "Tiempo de no detección:"
        Me.LabelRundownLevelFw.Text = "Nivel de reducción:"
        Me.LabelRundownLevelRe.Text = "Nivel de reducción:"
        Me.LabelBitLengthFw.Text = "Fuerza de impacto:"
        Me.LabelBitLengthRe.Text = "Fuerza de impacto:"

        ' Heading positions here are fixed; the labels set on the lines below keep the positions
        ' they already have.
        Me.LabelFLCW.Location = New Point(6, 0)
        Me.LabelFLCCW.Location = New Point(6, 0)

        ' Only the labels with the longer Spanish captions get the 11.25 point font here; the
        ' other labels keep their current font.
        Me.LabelTorqueFw.Font = New Font("MS UI Gothic", 11.25)
        Me.LabelTorqueRe.Font = New Font("MS UI Gothic", 11.25)
        Me.LabelRundownLevelFw.Font = New Font("MS UI Gothic", 11.25)
        Me.LabelRundownLevelRe.Font = New Font("MS UI Gothic", 11.25)
        Me.LabelBitLengthFw.Font = New Font("MS UI Gothic", 11.25)
        Me.LabelBitLengthRe.Font = New Font("MS UI Gothic", 11.25)

        Me.LabelLooseFw.Text = "Modo de paro automático de afloje"
        Me.LabelLooseRe.Text = "Modo de paro automático de afloje"
        Me.LabelLooseSpeedFw.Text = "Velocidad:"
        Me.LabelLooseSpeedRe.Text = "Velocidad:"
        Me.LabelLooseConditionFw.Text = "Condición:"
        Me.LabelLooseConditionRe.Text = "Condición:"
        Me.LabelBitLengthLooseFw.Text = "Fuerza de impacto:"
        Me.LabelBitLengthLooseRe.Text = "Fuerza de impacto:"
        ' The loose-mode heading is moved to x 17 in both tabs.
        Me.LabelLooseFw.Location = New Point(17, 0)
        Me.LabelLooseRe.Location = New Point(17, 0)
        Me.LabelLooseConditionFw.Font = New Font("MS UI Gothic", 11.25)
        Me.LabelLooseConditionRe.Font = New Font("MS UI Gothic", 11.25)

        ' Same unit chain as the pre phase, with 4, 4 and 6 px overlaps and the radical raised by
        ' 2 px, anchored on the loose speed label.
        Me.LabelLooseSpeedUnitFw.Location = New Point(Me.LabelLooseSpeedFw.Location.X + Me.LabelLooseSpeedFw.Size.Width - 4, Me.LabelLooseSpeedFw.Location.Y)
        Me.LabelLooseSpeedUnitRadicalFw.Location = New Point(Me.LabelLooseSpeedUnitFw.Location.X + Me.LabelLooseSpeedUnitFw.Size.Width - 4, Me.LabelLooseSpeedUnitFw.Location.Y - 2)
        Me.LabelLooseSpeedUnitTojiFw.Location = New Point(Me.LabelLooseSpeedUnitRadicalFw.Location.X + Me.LabelLooseSpeedUnitRadicalFw.Size.Width - 6, Me.LabelLooseSpeedUnitFw.Location.Y)
        Me.LabelLooseSpeedUnitRe.Location = New Point(Me.LabelLooseSpeedRe.Location.X + Me.LabelLooseSpeedRe.Size.Width - 4, Me.LabelLooseSpeedRe.Location.Y)
        Me.LabelLooseSpeedUnitRadicalRe.Location = New Point(Me.LabelLooseSpeedUnitRe.Location.X + Me.LabelLooseSpeedUnitRe.Size.Width - 4, Me.LabelLooseSpeedUnitRe.Location.Y - 2)
        Me.LabelLooseSpeedUnitTojiRe.Location = New Point(Me.LabelLooseSpeedUnitRadicalRe.Location.X + Me.LabelLooseSpeedUnitRadicalRe.Size.Width - 6, Me.LabelLooseSpeedUnitRe.Location.Y)

        Me.LabelPostFw.Text = "Post Fase"
        Me.LabelPostRe.Text = "Post Fase"
        Me.LabelPostPhaseFw.Text = "Dirección de rotación:"
        Me.LabelPostPhaseRe.Text = "Dirección de rotación:"
        Me.LabelPostPhaseSpeedFw.Text = "Velocidad:"
        Me.LabelPostPhaseSpeedRe.Text = "Velocidad:"
        Me.LabelPostPhaseConditionFw.Text = "Condición:"
        Me.LabelPostPhaseConditionRe.Text = "Condición:"

        ' The post-phase checkbox sits at x 271, 7 px left of the pre-phase one, and the post
        ' heading again starts at the checkbox's right edge.
        Me.CheckBoxPostPhaseFw.Location = New Point(271, 2)
        Me.LabelPostFw.Location = New Point(Me.CheckBoxPostPhaseFw.Location.X + Me.CheckBoxPostPhaseFw.Size.Width, 0)
        Me.CheckBoxPostPhaseRe.Location = New Point(271, 2)
        Me.LabelPostRe.Location = New Point(Me.CheckBoxPostPhaseRe.Location.X + Me.CheckBoxPostPhaseRe.Size.Width, 0)

        Me.LabelPostPhaseFw.Font = New Font("MS UI Gothic", 11.25)
        Me.LabelPostPhaseRe.Font = New Font("MS UI Gothic", 11.25)
        Me.LabelPostPhaseConditionFw.Font = New Font("MS UI Gothic", 11.25)
        Me.LabelPostPhaseConditionRe.Font = New Font("MS UI Gothic", 11.25)

        ' Same unit chain again, anchored on the post-phase speed label; the order within each
        ' group of three must stay the same.
        Me.LabelPostPhaseUnitFw.Location = New Point(Me.LabelPostPhaseSpeedFw.Location.X + Me.LabelPostPhaseSpeedFw.Size.Width - 4, Me.LabelPostPhaseSpeedFw.Location.Y)
        Me.LabelPostPhaseUnitRadicalFw.Location = New Point(Me.LabelPostPhaseUnitFw.Location.X + Me.LabelPostPhaseUnitFw.Size.Width - 4, Me.LabelPostPhaseUnitFw.Location.Y - 2)
        Me.LabelPostPhaseUnitTojiFw.Location = New Point(Me.LabelPostPhaseUnitRadicalFw.Location.X + Me.LabelPostPhaseUnitRadicalFw.Size.Width - 6, Me.LabelPostPhaseUnitFw.Location.Y)
        Me.LabelPostPhaseUnitRe.Location = New Point(Me.LabelPostPhaseSpeedRe.Location.X + Me.LabelPostPhaseSpeedRe.Size.Width - 4, Me.LabelPostPhaseSpeedRe.Location.Y)
        Me.LabelPostPhaseUnitRadicalRe.Location = New Point(Me.LabelPostPhaseUnitRe.Location.X + Me.LabelPostPhaseUnitRe.Size.Width - 4, Me.LabelPostPhaseUnitRe.Location.Y - 2)
        Me.LabelPostPhaseUnitTojiRe.Location = New Point(Me.LabelPostPhaseUnitRadicalRe.Location.X + Me.LabelPostPhaseUnitRadicalRe.Size.Width - 6, Me.LabelPostPhaseUnitRe.Location.Y)

        ' The font changes on the condition combo boxes themselves, so both the box and its
        ' drop-down items use 11.25 point.
        Me.ComboBoxPostConditionFw.Font = New Font("MS UI Gothic", 11.25)
        Me.ComboBoxPostConditionRe.Font = New Font("MS UI Gothic", 11.25)

        Me.LabelAllFw.Location = New Point(268, 0)
        Me.LabelAllRe.Location = New Point(268, 0)
        Me.LabelAllFw.Text = "Todas las fases"
        Me.LabelAllRe.Text = "Todas las fases"
        Me.LabelWorkableFw.Text = "Rango de tiempo de trabajo"
        Me.LabelWorkableRe.Text = "Rango de tiempo de trabajo"
        Me.LabelWorkableLoFw.Text = "Bajo:"
        Me.LabelWorkableLoRe.Text = "Bajo:"
        Me.LabelWorkableHiFw.Text = "Alto:"
        Me.LabelWorkableHiRe.Text = "Alto:"
        ' The range caption sits at y 22 and the low-limit unit label directly below it at y 40,
        ' both at x 7.
        Me.LabelWorkableFw.Location = New Point(7, 22)
        Me.LabelWorkableRe.Location = New Point(7, 22)
        Me.LabelWorkableLoUnitFw.Location = New Point(7, 40)
        Me.LabelWorkableLoUnitRe.Location = New Point(7, 40)

        Me.LabelAccessPC.Location = New Point(30, 0)
        Me.LabelAccessPC.Text = "Acceso en PC"
        Me.ButtonViewdata.Text = "Leer"
        Me.ButtonSavesettings.Text = "Guardar"
        Me.ButtonViewdata.Font = New Font("MS UI Gothic", 11.25)
        Me.ButtonSavesettings.Font = New Font("MS UI Gothic", 11.25)
        ' The label is hidden, placed and resized in steps, then shown. Only the last Location
        ' (group box X + 24, Y − 12) and the last Font (11.25 bold) remain in effect; the 7.5
        ' point font and the first Location are overwritten.
        Me.LabelAccessTool.Visible = False
        Me.LabelAccessTool.Location = New Point(Me.GroupBoxAccessToTool.Location.X, Me.GroupBoxAccessToTool.Location.Y)
        Me.LabelAccessTool.Font = New Font("MS UI Gothic", 7.5, FontStyle.Bold)
        ' vbCrLf splits the caption over two lines, so the label's height must leave room for
        ' both.
        Me.LabelAccessTool.Text = "Acceso" & vbCrLf & "a la herramienta"
        Me.LabelAccessTool.Location = New Point(Me.GroupBoxAccessToTool.Location.X + 24, Me.GroupBoxAccessToTool.Location.Y - 12)
        Me.LabelAccessTool.Visible = True
        Me.LabelAccessTool.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
        Me.ButtonRestrieve.Text = "Leer"
        Me.ButtonWritesettings.Text = "Escribir"
        Me.ButtonRestrieve.Font = New Font("MS UI Gothic", 11.25)
        Me.ButtonWritesettings.Font = New Font("MS UI Gothic", 11.25)
        ' Same sequence as the tool-access label: the factory label ends up 24 px right and 12 px
        ' above the group box origin, bold at 11.25 point, and visible.
        Me.LabelFactory.Visible = False
        Me.LabelFactory.Location = New Point(Me.GroupBoxFactoryInit.Location.X, Me.GroupBoxFactoryInit.Location.Y)
        Me.LabelFactory.Font = New Font("MS UI Gothic", 7.5, FontStyle.Bold)
        Me.LabelFactory.Text = "Inicio de fábrica" & vbCrLf & "configuración"
        Me.LabelFactory.Location = New Point(Me.GroupBoxFactoryInit.Location.X + 24, Me.GroupBoxFactoryInit.Location.Y - 12)
        Me.LabelFactory.Visible = True
        Me.LabelFactory.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
        Me.ButtonFactoryInit.Text = "Reinicio"

        ' Same pattern with a 20 px horizontal offset. Here the final font is applied before the
        ' label is made visible, the reverse of the two blocks above.
        Me.LabelMaintenance.Visible = False
        Me.LabelMaintenance.Location = New Point(Me.GroupBoxMaintenance.Location.X, Me.GroupBoxMaintenance.Location.Y)
        Me.LabelMaintenance.Font = New Font("MS UI Gothic", 7.5, FontStyle.Bold)
        Me.LabelMaintenance.Text = "Información" & vbCrLf & "de mantenimiento"
        Me.LabelMaintenance.Location = New Point(Me.GroupBoxMaintenance.Location.X + 20, Me.GroupBoxMaintenance.Location.Y - 12)
        Me.LabelMaintenance.Font = New Font("MS UI Gothic", 11.25, FontStyle.Bold)
        Me.LabelMaintenance.Visible = True
        Me.ButtonMaintenance.Text = "Leer"

        ' These assignments only replace field values. List items that already hold the previous
        ' strings keep their old text until the lists are filled again from these fields.
        LIST_ITEM_BRIGHT = "Brillo"
        LIST_ITEM_DIM = "Iluminación (oscuro)"
        ' LIST_ITEM_LIGHT_OFF and LIST_ITEM_OFF receive the same text, "Apagado", so the two
        ' choices cannot be told apart by their display text.
        LIST_ITEM_LIGHT_OFF = "Apagado"
        LIST_ITEM_ON = "Encendido"
        LIST_ITEM_OFF = "Apagado"
        LIST_ITEM_FWDREV = "Adelante y reversa"
        LIST_ITEM_FWD = "Adelante"
        LIST_ITEM_REV = "Reversa"
        LIST_ITEM_TORQUEUP = "Finalizar fase principal"
        LIST_ITEM_WORKFIX = "Finalizar todas las fases"
        LIST_ITEM_AUTOSTOP = "En (paro automático)"
        LIST_ITEM_ALARM = "En (alarma de advertencia)"
        ' The six mode strings form CW and CCW pairs that differ only in the direction suffix:
        ' free, tightening auto-stop and loosening auto-stop.
        LIST_ITEM_CW_MODE_FREE = "Modo libre CW"
        LIST_ITEM_CW_MODE_IMPACT = "Paro automático de apriete CW"
        LIST_ITEM_CW_MODE_LOOSE = "Paro automático de afloje CW"
        LIST_ITEM_CCW_MODE_FREE = "Modo libre CCW"
        LIST_ITEM_CCW_MODE_IMPACT = "Paro automático de apriete CCW"
        LIST_ITEM_CCW_MODE_LOOSE = "Paro automático de afloje CCW"
        LIST_ITEM_ANGLE = "Ángulo"
        LIST_ITEM_TIME = "Tiempo"
        LIST_ITEM_TRIGGER = "Gatillo OFF"
        ' The three impact-strength choices are SHORT, MIDDLE and LONG in that order, with
        ' "Normal", "Medio" and "Suave" as their display text.
        LIST_ITEM_SHORT = "Normal"
        LIST_ITEM_MIDDLE = "Medio"
        LIST_ITEM_LONG = "Suave"
        ' CW and CCW are kept as the abbreviations themselves, not translated.
        LIST_ITEM_CW = "CW"
        LIST_ITEM_CCW = "CCW"

    End Sub

End Class
