' Switches the configuration window's visible text to Spanish by assigning fixed caption strings
' to the form title, the menus, the product and common-settings areas, the seven forward and seven
' reverse phase tabs, and the status buttons. Besides changing text, it moves group header labels
' to fixed pixel offsets paired with these captions. It places each speed-unit radical label from
' the width of its newly captioned speed label, and moves four task labels relative to their group
' boxes. Order inside the method matters: any caption that can change a label's size is assigned
' before a position is computed from that size. It ends by loading Spanish words into the shared
' LIST_ITEM_ values.
Option Compare Text

Imports System.IO.Ports
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Resources

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

#Region "Multi-language support: Spanish"

    ''' <summary>
    ''' Takes no arguments and returns nothing; it only writes control properties and the LIST_ITEM_
    ''' values and reads nothing from the tool. Every assignment sets an absolute value rather than
    ''' appending or offsetting from a previous position. Calling it twice therefore leaves the form
    ''' exactly as one call does. The only conditional step is the log caption.
    ''' </summary>
    Private Sub SetLanguage_Spanish()

        '  main windows
        Me.Text = "Configuración de Herramientas Industriales Ralsanex Series DFT/DFL"

        ' The letter after & inside the parentheses becomes the menu's access key, so Alt plus
        ' that letter opens the item. The letter is kept as written, independent of whether the
        ' Spanish word contains it, so keyboard shortcuts stay the same.
        LanguageLToolStripMenuItem.Text = "Idioma(&L)"
        PasswordToolStripMenuItem.Text = "Contraseña(&P)"
        HelpHToolStripMenuItem.Text = "Versión(&A)"
        ChangeAppToolStripMenuItem.Text = "Cambiar la versión de software(&C)"
        ' Each language entry shows that language's own name rather than a Spanish translation, so
        ' a user can find their language whichever one is active. Letter case differs between
        ' entries exactly as written here.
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
        ' The on/off menu captions reuse the same words as LIST_ITEM_ON and LIST_ITEM_OFF further
        ' down. They are separate literals, so editing one does not change the other.
        ONOFFToolStripMenuItem.Text = "Encendido/Apagado"
        PassChangeToolStripMenuItem.Text = "Cambio de contraseña"
        ONToolStripMenuItem.Text = "Encendido"
        OFFToolStripMenuItem.Text = "Apagado"

        '  TabPage TOOL

        LabelProduct.Text = "Información del producto"
        ' Header labels sit at Y 0, on the top edge of their container. Each X is a fixed pixel
        ' value paired with this particular Spanish caption. If a caption's length changes, the
        ' header shifts against its frame unless its X is adjusted with it.
        LabelProduct.Location = New System.Drawing.Point(120, 0)
        LabelModel.Text = "Modelo:"
        LabelID.Text = "ID:"
        ' LabelTool and LabelControl carry the captions NOTA1 and NOTA2. The second write button
        ' below refers to both of them simply as NOTA.
        LabelTool.Text = "NOTA1:"
        LabelControl.Text = "NOTA2:"
        ' The two write buttons are captioned for the ID field and the NOTA fields respectively.
        ButtonWritesereal.Text = "ID de grabación"
        ButtonWriteToolNo.Text = "NOTA de grabación"

        LabelCommon.Text = "Ajustes habituales"
        ' The common-settings header uses X 148, further right than the product header's 120. This
        ' offset is again tied to this caption's width.
        LabelCommon.Location = New System.Drawing.Point(148, 0)
        LabelLighting.Text = "Iluminación:"
        LabelBuzzer.Text = "Señal sonoro:"
        LabelBrake.Text = "Freno (Interruptor apagado):"
        ' This caption is noticeably longer than its neighbours. If the label does not grow with
        ' its text, part of it may be cut off, so check the layout when editing it.
        LabelEnableRotation.Text = "Activar la ajuste de selector F/R:"
        LabelIndication.Text = "Indicación OK/NOK:"

        LabelGearGroup.Text = "Relación de transmisión"
        ' The gear-ratio header sits at X 20. The five labels under it name the planetary, head,
        ' tool, user and total ratios.
        LabelGearGroup.Location = New System.Drawing.Point(20, 0)
        LabelGearPlanetary.Text = "Planetario:"
        LabelGearHead.Text = "Cabezal:"
        LabelGearRation.Text = "Herramienta:"
        LabelGearUser.Text = "Usuario:"
        LabelGearTotal.Text = "Total:"

        LabelRestartDelay.Text = "Retraso de inicio"
        ' The restart-delay header sits at X 40. Its two entries are delays in seconds after an OK
        ' result and after a NOK result.
        LabelRestartDelay.Location = New System.Drawing.Point(40, 0)
        LabelRetriggerDelayOK.Text = "OK [s]:"
        LabelRetriggerDelayNOK.Text = "NOK [s]:"

        ' The caption is set only while the box is empty, so any communication log already shown
        ' is kept when the language changes.
        If RichTextBoxLog.TextLength = 0 Then RichTextBoxLog.Text = "Pantalla (registro de comunicación)"
        ' The forward and reverse initialize buttons receive the same word, so nothing in their
        ' text tells them apart; only the control names distinguish them.
        ButtonForwardIniatialize.Text = "Inicializar"
        ButtonReverseIniatialize.Text = "Inicializar"

        ' TabPageForward -- FORWARD
        TabPageForward.Text = "Selector F/R: posición adelante"
        ' TabPageReverse -- REVERSE
        TabPageReverse.Text = "Selector F/R: posición reversa"

        ' Forward phases use CW-prefixed tab names and reverse phases use CCW-prefixed names. Both
        ' sets get the same ordinal captions 1ª to 7ª.
        CW1stPhase.Text = "1ª fase"
        CW2ndPhase.Text = "2ª fase"
        CW3rdPhase.Text = "3ª fase"
        CW4thPhase.Text = "4ª fase"
        CW5thPhase.Text = "5ª fase"
        CW6thPhase.Text = "6ª fase"
        CW7thPhase.Text = "7ª fase"

        CCW1stPhase.Text = "1ª fase"
        CCW2ndPhase.Text = "2ª fase"
        CCW3rdPhase.Text = "3ª fase"
        CCW4thPhase.Text = "4ª fase"
        CCW5thPhase.Text = "5ª fase"
        CCW6thPhase.Text = "6ª fase"
        CCW7thPhase.Text = "7ª fase"

        '' TabData - 1 
        LabelFwParameter1st.Text = "Parámetro de fase"
        ' Each phase block below sets the same captions in the same order: parameter header,
        ' direction, speed, wait indication, slow start, masking time, OK criteria, next-phase
        ' fields, NOK criteria and seven check boxes. The seven forward and seven reverse blocks
        ' differ only by control name, so any wording change must be repeated in all fourteen.
        LabelFwParameter1st.Location = New System.Drawing.Point(248, 0)
        LabelCW1stDirection.Text = "Dirección:"
        ' The matching radical label is positioned near the end of this method from this label's
        ' right edge. The width this caption gives the label therefore decides where that mark
        ' lands.
        LabelCW1stSpeed.Text = "Velocidad [min   ]:"
        LabelCW1stIndicate.Text = "Indicación de espera:"
        LabelCW1stSlowstart.Text = "Arranque lento [s]:"
        ' vbCrLf splits the masking-time caption over two lines, so the [s]: unit appears on its
        ' own second line.
        LabelCW1stMaskTime.Text = "Tiempo de torque ignorado" + vbCrLf + "[s]:"
        LabelFwOKCondition1st.Text = "Criterios de aprobación para la fase"
        ' Within every phase block the OK-criteria header sits at X 20, the next-phase header at X
        ' 65 and the NOK-criteria header at X 44. The parameter header sits at X 248.
        LabelFwOKCondition1st.Location = New System.Drawing.Point(20, 0)
        LabelCW1stCondition.Text = "Condición:"
        LabelFwNextPhase1st.Text = "Pasar a la siguiente fase"
        LabelFwNextPhase1st.Location = New System.Drawing.Point(65, 0)
        LabelCW1stLastPhase.Text = "Fase final:"
        LabelCW1stPhaseBrake.Text = "Fase de freno:"
        LabelCW1stJudgement.Text = "Funcionamiento OK:"
        LabelCW1stWaitCondition.Text = "Condición de espera:"
        LabelFwNOKCondition1st.Text = "Criterios de falla para la fase"
        LabelFwNOKCondition1st.Location = New System.Drawing.Point(44, 0)
        LabelCW1stNOKCondition.Text = "Condición:"
        ' The check boxes use > for an upper limit and < for a lower limit, with units in degrees,
        ' seconds and percent. The OverCurrent and UnderCurrent boxes are captioned as torque
        ' limits.
        CheckBoxCW1stClutch.Text = "Embrague"
        CheckBoxCW1stOverAngle.Text = "> Ángulo [°]:"
        CheckBoxCW1stUnderAngle.Text = "< Ángulo [°]:"
        CheckBoxCW1stOverTime.Text = "> Tiempo [s]:"
        CheckBoxCW1stUnderTime.Text = "< Tiempo [s]:"
        CheckBoxCW1stOverCurrent.Text = "> Torque [%]:"
        CheckBoxCW1stUnderCurrent.Text = "< Torque [%]:"

        '' TabData - 2
        LabelFwParameter2nd.Text = "Parámetro de fase"
        ' The second forward phase repeats the first block's captions and offsets, so all forward
        ' tabs look identical apart from their contents.
        LabelFwParameter2nd.Location = New System.Drawing.Point(248, 0)
        LabelCW2ndDirection.Text = "Dirección:"
        LabelCW2ndSpeed.Text = "Velocidad [min   ]:"
        LabelCW2ndIndicate.Text = "Indicación de espera:"
        LabelCW2ndSlowstart.Text = "Arranque lento [s]:"
        LabelCW2ndMaskTime.Text = "Tiempo de torque ignorado" + vbCrLf + "[s]:"
        LabelFwOKCondition2nd.Text = "Criterios de aprobación para la fase"
        LabelFwOKCondition2nd.Location = New System.Drawing.Point(20, 0)
        LabelCW2ndCondition.Text = "Condición:"
        LabelFwNextPhase2nd.Text = "Pasar a la siguiente fase"
        LabelFwNextPhase2nd.Location = New System.Drawing.Point(65, 0)
        LabelCW2ndLastPhase.Text = "Fase final:"
        LabelCW2ndPhaseBrake.Text = "Fase de freno:"
        LabelCW2ndJudgement.Text = "Funcionamiento OK:"
        LabelCW2ndWaitCondition.Text = "Condición de espera:"
        LabelFwNOKCondition2nd.Text = "Criterios de falla para la fase"
        LabelFwNOKCondition2nd.Location = New System.Drawing.Point(44, 0)
        LabelCW2ndNOKCondition.Text = "Condición:"
        CheckBoxCW2ndClutch.Text = "Embrague"
        CheckBoxCW2ndOverAngle.Text = "> Ángulo [°]:"
        CheckBoxCW2ndUnderAngle.Text = "< Ángulo [°]:"
        CheckBoxCW2ndOverTime.Text = "> Tiempo [s]:"
        CheckBoxCW2ndUnderTime.Text = "< Tiempo [s]:"
        CheckBoxCW2ndOverCurrent.Text = "> Torque [%]:"
        CheckBoxCW2ndUnderCurrent.Text = "< Torque [%]:"

        '' TabData - 3
        LabelFwParameter3rd.Text = "Parámetro de fase"
        ' The third forward phase has the same layout. Its headers reuse the 248, 20, 65 and 44
        ' offsets.
        LabelFwParameter3rd.Location = New System.Drawing.Point(248, 0)
        LabelCW3rdDirection.Text = "Dirección:"
        LabelCW3rdSpeed.Text = "Velocidad [min   ]:"
        LabelCW3rdIndicate.Text = "Indicación de espera:"
        LabelCW3rdSlowstart.Text = "Arranque lento [s]:"
        LabelCW3rdMaskTime.Text = "Tiempo de torque ignorado" + vbCrLf + "[s]:"
        LabelFwOKCondition3rd.Text = "Criterios de aprobación para la fase"
        LabelFwOKCondition3rd.Location = New System.Drawing.Point(20, 0)
        LabelCW3rdCondition.Text = "Condición:"
        LabelFwNextPhase3rd.Text = "Pasar a la siguiente fase"
        LabelFwNextPhase3rd.Location = New System.Drawing.Point(65, 0)
        LabelCW3rdLastPhase.Text = "Fase final:"
        LabelCW3rdPhaseBrake.Text = "Fase de freno:"
        LabelCW3rdJudgement.Text = "Funcionamiento OK:"
        LabelCW3rdWaitCondition.Text = "Condición de espera:"
        LabelFwNOKCondition3rd.Text = "Criterios de falla para la fase"
        LabelFwNOKCondition3rd.Location = New System.Drawing.Point(44, 0)
        LabelCW3rdNOKCondition.Text = "Condición:"
        CheckBoxCW3rdClutch.Text = "Embrague"
        CheckBoxCW3rdOverAngle.Text = "> Ángulo [°]:"
        CheckBoxCW3rdUnderAngle.Text = "< Ángulo [°]:"
        CheckBoxCW3rdOverTime.Text = "> Tiempo [s]:"
        CheckBoxCW3rdUnderTime.Text = "< Tiempo [s]:"
        CheckBoxCW3rdOverCurrent.Text = "> Torque [%]:"
        CheckBoxCW3rdUnderCurrent.Text = "< Torque [%]:"

        '' TabData - 4
        LabelFwParameter4th.Text = "Parámetro de fase"
        ' The fourth forward phase matches the blocks above line for line.
        LabelFwParameter4th.Location = New System.Drawing.Point(248, 0)
        LabelCW4thDirection.Text = "Dirección:"
        LabelCW4thSpeed.Text = "Velocidad [min   ]:"
        LabelCW4thIndicate.Text = "Indicación de espera:"
        LabelCW4thSlowstart.Text = "Arranque lento [s]:"
        LabelCW4thMaskTime.Text = "Tiempo de torque ignorado" + vbCrLf + "[s]:"
        LabelFwOKCondition4th.Text = "Criterios de aprobación para la fase"
        LabelFwOKCondition4th.Location = New System.Drawing.Point(20, 0)
        LabelCW4thCondition.Text = "Condición:"
        LabelFwNextPhase4th.Text = "Pasar a la siguiente fase"
        LabelFwNextPhase4th.Location = New System.Drawing.Point(65, 0)
        LabelCW4thLastPhase.Text = "Fase final:"
        LabelCW4thPhaseBrake.Text = "Fase de freno:"
        LabelCW4thJudgement.Text = "Funcionamiento OK:"
        LabelCW4thWaitCondition.Text = "Condición de espera:"
        LabelFwNOKCondition4th.Text = "Criterios de falla para la fase"
        LabelFwNOKCondition4th.Location = New System.Drawing.Point(44, 0)
        LabelCW4thNOKCondition.Text = "Condición:"
        CheckBoxCW4thClutch.Text = "Embrague"
        CheckBoxCW4thOverAngle.Text = "> Ángulo [°]:"
        CheckBoxCW4thUnderAngle.Text = "< Ángulo [°]:"
        CheckBoxCW4thOverTime.Text = "> Tiempo [s]:"
        CheckBoxCW4thUnderTime.Text = "< Tiempo [s]:"
        CheckBoxCW4thOverCurrent.Text = "> Torque [%]:"
        CheckBoxCW4thUnderCurrent.Text = "< Torque [%]:"

        '' TabData - 5
        LabelFwParameter5th.Text = "Parámetro de fase"
        ' The fifth forward phase matches the blocks above line for line.
        LabelFwParameter5th.Location = New System.Drawing.Point(248, 0)
        LabelCW5thDirection.Text = "Dirección:"
        LabelCW5thSpeed.Text = "Velocidad [min   ]:"
        LabelCW5thIndicate.Text = "Indicación de espera:"
        LabelCW5thSlowstart.Text = "Arranque lento [s]:"
        LabelCW5thMaskTime.Text = "Tiempo de torque ignorado" + vbCrLf + "[s]:"
        LabelFwOKCondition5th.Text = "Criterios de aprobación para la fase"
        LabelFwOKCondition5th.Location = New System.Drawing.Point(20, 0)
        LabelCW5thCondition.Text = "Condición:"
        LabelFwNextPhase5th.Text = "Pasar a la siguiente fase"
        LabelFwNextPhase5th.Location = New System.Drawing.Point(65, 0)
        LabelCW5thLastPhase.Text = "Fase final:"
        LabelCW5thPhaseBrake.Text = "Fase de freno:"
        LabelCW5thJudgement.Text = "Funcionamiento OK:"
        LabelCW5thWaitCondition.Text = "Condición de espera:"
        LabelFwNOKCondition5th.Text = "Criterios de falla para la fase"
        LabelFwNOKCondition5th.Location = New System.Drawing.Point(44, 0)
        LabelCW5thNOKCondition.Text = "Condición:"
        CheckBoxCW5thClutch.Text = "Embrague"
        CheckBoxCW5thOverAngle.Text = "> Ángulo [°]:"
        CheckBoxCW5thUnderAngle.Text = "< Ángulo [°]:"
        CheckBoxCW5thOverTime.Text = "> Tiempo [s]:"
        CheckBoxCW5thUnderTime.Text = "< Tiempo [s]:"
        CheckBoxCW5thOverCurrent.Text = "> Torque [%]:"
        CheckBoxCW5thUnderCurrent.Text = "< Torque [%]:"

        '' TabData - 6
        LabelFwParameter6th.Text = "Parámetro de fase"
        ' The sixth forward phase matches the blocks above line for line.
        LabelFwParameter6th.Location = New System.Drawing.Point(248, 0)
        LabelCW6thDirection.Text = "Dirección:"
        LabelCW6thSpeed.Text = "Velocidad [min   ]:"
        LabelCW6thIndicate.Text = "Indicación de espera:"
        LabelCW6thSlowstart.Text = "Arranque lento [s]:"
        LabelCW6thMaskTime.Text = "Tiempo de torque ignorado" + vbCrLf + "[s]:"
        LabelFwOKCondition6th.Text = "Criterios de aprobación para la fase"
        LabelFwOKCondition6th.Location = New System.Drawing.Point(20, 0)
        LabelCW6thCondition.Text = "Condición:"
        LabelFwNextPhase6th.Text = "Pasar a la siguiente fase"
        LabelFwNextPhase6th.Location = New System.Drawing.Point(65, 0)
        LabelCW6thLastPhase.Text = "Fase final:"
        LabelCW6thPhaseBrake.Text = "Fase de freno:"
        LabelCW6thJudgement.Text = "Funcionamiento OK:"
        LabelCW6thWaitCondition.Text = "Condición de espera:"
        LabelFwNOKCondition6th.Text = "Criterios de falla para la fase"
        LabelFwNOKCondition6th.Location = New System.Drawing.Point(44, 0)
        LabelCW6thNOKCondition.Text = "Condición:"
        CheckBoxCW6thClutch.Text = "Embrague"
        CheckBoxCW6thOverAngle.Text = "> Ángulo [°]:"
        CheckBoxCW6thUnderAngle.Text = "< Ángulo [°]:"
        CheckBoxCW6thOverTime.Text = "> Tiempo [s]:"
        CheckBoxCW6thUnderTime.Text = "< Tiempo [s]:"
        CheckBoxCW6thOverCurrent.Text = "> Torque [%]:"
        CheckBoxCW6thUnderCurrent.Text = "< Torque [%]:"

        '' TabData - 7
        LabelFwParameter7th.Text = "Parámetro de fase"
        ' The seventh forward phase is the last forward block. Its Speed label is read again by
        ' the radical positioning below.
        LabelFwParameter7th.Location = New System.Drawing.Point(248, 0)
        LabelCW7thDirection.Text = "Dirección:"
        LabelCW7thSpeed.Text = "Velocidad [min   ]:"
        LabelCW7thIndicate.Text = "Indicación de espera:"
        LabelCW7thSlowstart.Text = "Arranque lento [s]:"
        LabelCW7thMaskTime.Text = "Tiempo de torque ignorado" + vbCrLf + "[s]:"
        LabelFwOKCondition7th.Text = "Criterios de aprobación para la fase"
        LabelFwOKCondition7th.Location = New System.Drawing.Point(20, 0)
        LabelCW7thCondition.Text = "Condición:"
        LabelFwNextPhase7th.Text = "Pasar a la siguiente fase"
        LabelFwNextPhase7th.Location = New System.Drawing.Point(65, 0)
        LabelCW7thLastPhase.Text = "Fase final:"
        LabelCW7thPhaseBrake.Text = "Fase de freno:"
        LabelCW7thJudgement.Text = "Funcionamiento OK:"
        LabelCW7thWaitCondition.Text = "Condición de espera:"
        LabelFwNOKCondition7th.Text = "Criterios de falla para la fase"
        LabelFwNOKCondition7th.Location = New System.Drawing.Point(44, 0)
        LabelCW7thNOKCondition.Text = "Condición:"
        CheckBoxCW7thClutch.Text = "Embrague"
        CheckBoxCW7thOverAngle.Text = "> Ángulo [°]:"
        CheckBoxCW7thUnderAngle.Text = "< Ángulo [°]:"
        CheckBoxCW7thOverTime.Text = "> Tiempo [s]:"
        CheckBoxCW7thUnderTime.Text = "< Tiempo [s]:"
        CheckBoxCW7thOverCurrent.Text = "> Torque [%]:"
        CheckBoxCW7thUnderCurrent.Text = "< Torque [%]:"

        '' REVERSE

        '' TabData - 1 
        LabelReParameter1st.Text = "Parámetro de fase"
        ' Reverse blocks use Re-prefixed headers and CCW-prefixed fields, but they carry the same
        ' captions and offsets as the forward ones. Both directions therefore read identically.
        LabelReParameter1st.Location = New System.Drawing.Point(248, 0)
        LabelCCW1stDirection.Text = "Dirección:"
        LabelCCW1stSpeed.Text = "Velocidad [min   ]:"
        LabelCCW1stIndicate.Text = "Indicación de espera:"
        LabelCCW1stSlowstart.Text = "Arranque lento [s]:"
        LabelCCW1stMaskTime.Text = "Tiempo de torque ignorado" + vbCrLf + "[s]:"
        LabelReOKCondition1st.Text = "Criterios de aprobación para la fase"
        LabelReOKCondition1st.Location = New System.Drawing.Point(20, 0)
        LabelCCW1stCondition.Text = "Condición:"
        LabelReNextPhase1st.Text = "Pasar a la siguiente fase"
        LabelReNextPhase1st.Location = New System.Drawing.Point(65, 0)
        LabelCCW1stLastPhase.Text = "Fase final:"
        LabelCCW1stPhaseBrake.Text = "Fase de freno:"
        LabelCCW1stJudgement.Text = "Funcionamiento OK:"
        LabelCCW1stWaitCondition.Text = "Condición de espera:"
        LabelReNOKCondition1st.Text = "Criterios de falla para la fase"
        LabelReNOKCondition1st.Location = New System.Drawing.Point(44, 0)
        LabelCCW1stNOKCondition.Text = "Condición:"
        CheckBoxCCW1stClutch.Text = "Embrague"
        CheckBoxCCW1stOverAngle.Text = "> Ángulo [°]:"
        CheckBoxCCW1stUnderAngle.Text = "< Ángulo [°]:"
        CheckBoxCCW1stOverTime.Text = "> Tiempo [s]:"
        CheckBoxCCW1stUnderTime.Text = "< Tiempo [s]:"
        CheckBoxCCW1stOverCurrent.Text = "> Torque [%]:"
        CheckBoxCCW1stUnderCurrent.Text = "< Torque [%]:"

        '' TabData - 2
        LabelReParameter2nd.Text = "Parámetro de fase"
        ' The second reverse phase mirrors the second forward phase exactly.
        LabelReParameter2nd.Location = New System.Drawing.Point(248, 0)
        LabelCCW2ndDirection.Text = "Dirección:"
        LabelCCW2ndSpeed.Text = "Velocidad [min   ]:"
        LabelCCW2ndIndicate.Text = "Indicación de espera:"
        LabelCCW2ndSlowstart.Text = "Arranque lento [s]:"
        LabelCCW2ndMaskTime.Text = "Tiempo de torque ignorado" + vbCrLf + "[s]:"
        LabelReOKCondition2nd.Text = "Criterios de aprobación para la fase"
        LabelReOKCondition2nd.Location = New System.Drawing.Point(20, 0)
        LabelCCW2ndCondition.Text = "Condición:"
        LabelReNextPhase2nd.Text = "Pasar a la siguiente fase"
        LabelReNextPhase2nd.Location = New System.Drawing.Point(65, 0)
        LabelCCW2ndLastPhase.Text = "Fase final:"
        LabelCCW2ndPhaseBrake.Text = "Fase de freno:"
        LabelCCW2ndJudgement.Text = "Funcionamiento OK:"
        LabelCCW2ndWaitCondition.Text = "Condición de espera:"
        LabelReNOKCondition2nd.Text = "Criterios de falla para la fase"
        LabelReNOKCondition2nd.Location = New System.Drawing.Point(44, 0)
        LabelCCW2ndNOKCondition.Text = "Condición:"
        CheckBoxCCW2ndClutch.Text = "Embrague"
        CheckBoxCCW2ndOverAngle.Text = "> Ángulo [°]:"
        CheckBoxCCW2ndUnderAngle.Text = "< Ángulo [°]:"
        CheckBoxCCW2ndOverTime.Text = "> Tiempo [s]:"
        CheckBoxCCW2ndUnderTime.Text = "< Tiempo [s]:"
        CheckBoxCCW2ndOverCurrent.Text = "> Torque [%]:"
        CheckBoxCCW2ndUnderCurrent.Text = "< Torque [%]:"

        '' TabData - 3
        LabelReParameter3rd.Text = "Parámetro de fase"
        ' The third reverse phase mirrors the third forward phase exactly.
        LabelReParameter3rd.Location = New System.Drawing.Point(248, 0)
        LabelCCW3rdDirection.Text = "Dirección:"
        LabelCCW3rdSpeed.Text = "Velocidad [min   ]:"
        LabelCCW3rdIndicate.Text = "Indicación de espera:"
        LabelCCW3rdSlowstart.Text = "Arranque lento [s]:"
        LabelCCW3rdMaskTime.Text = "Tiempo de torque ignorado" + vbCrLf + "[s]:"
        LabelReOKCondition3rd.Text = "Criterios de aprobación para la fase"
        LabelReOKCondition3rd.Location = New System.Drawing.Point(20, 0)
        LabelCCW3rdCondition.Text = "Condición:"
        LabelReNextPhase3rd.Text = "Pasar a la siguiente fase"
        LabelReNextPhase3rd.Location = New System.Drawing.Point(65, 0)
        LabelCCW3rdLastPhase.Text = "Fase final:"
        LabelCCW3rdPhaseBrake.Text = "Fase de freno:"
        LabelCCW3rdJudgement.Text = "Funcionamiento OK:"
        LabelCCW3rdWaitCondition.Text = "Condición de espera:"
        LabelReNOKCondition3rd.Text = "Criterios de falla para la fase"
        LabelReNOKCondition3rd.Location = New System.Drawing.Point(44, 0)
        LabelCCW3rdNOKCondition.Text = "Condición:"
        CheckBoxCCW3rdClutch.Text = "Embrague"
        CheckBoxCCW3rdOverAngle.Text = "> Ángulo [°]:"
        CheckBoxCCW3rdUnderAngle.Text = "< Ángulo [°]:"
        CheckBoxCCW3rdOverTime.Text = "> Tiempo [s]:"
        CheckBoxCCW3rdUnderTime.Text = "< Tiempo [s]:"
        CheckBoxCCW3rdOverCurrent.Text = "> Torque [%]:"
        CheckBoxCCW3rdUnderCurrent.Text = "< Torque [%]:"

        '' TabData - 4
        LabelReParameter4th.Text = "Parámetro de fase"
        ' The fourth reverse phase mirrors the fourth forward phase exactly.
        LabelReParameter4th.Location = New System.Drawing.Point(248, 0)
        LabelCCW4thDirection.Text = "Dirección:"
        LabelCCW4thSpeed.Text = "Velocidad [min   ]:"
        LabelCCW4thIndicate.Text = "Indicación de espera:"
        LabelCCW4thSlowstart.Text = "Arranque lento [s]:"
        LabelCCW4thMaskTime.Text = "Tiempo de torque ignorado" + vbCrLf + "[s]:"
        LabelReOKCondition4th.Text = "Criterios de aprobación para la fase"
        LabelReOKCondition4th.Location = New System.Drawing.Point(20, 0)
        LabelCCW4thCondition.Text = "Condición:"
        LabelReNextPhase4th.Text = "Pasar a la siguiente fase"
        LabelReNextPhase4th.Location = New System.Drawing.Point(65, 0)
        LabelCCW4thLastPhase.Text = "Fase final:"
        LabelCCW4thPhaseBrake.Text = "Fase de freno:"
        LabelCCW4thJudgement.Text = "Funcionamiento OK:"
        LabelCCW4thWaitCondition.Text = "Condición de espera:"
        LabelReNOKCondition4th.Text = "Criterios de falla para la fase"
        LabelReNOKCondition4th.Location = New System.Drawing.Point(44, 0)
        LabelCCW4thNOKCondition.Text = "Condición:"
        CheckBoxCCW4thClutch.Text = "Embrague"
        CheckBoxCCW4thOverAngle.Text = "> Ángulo [°]:"
        CheckBoxCCW4thUnderAngle.Text = "< Ángulo [°]:"
        CheckBoxCCW4thOverTime.Text = "> Tiempo [s]:"
        CheckBoxCCW4thUnderTime.Text = "< Tiempo [s]:"
        CheckBoxCCW4thOverCurrent.Text = "> Torque [%]:"
        CheckBoxCCW4thUnderCurrent.Text = "< Torque [%]:"

        '' TabData - 5
        LabelReParameter5th.Text = "Parámetro de fase"
        ' The fifth reverse phase mirrors the fifth forward phase exactly.
        LabelReParameter5th.Location = New System.Drawing.Point(248, 0)
        LabelCCW5thDirection.Text = "Dirección:"
        LabelCCW5thSpeed.Text = "Velocidad [min   ]:"
        LabelCCW5thIndicate.Text = "Indicación de espera:"
        LabelCCW5thSlowstart.Text = "Arranque lento [s]:"
        LabelCCW5thMaskTime.Text = "Tiempo de torque ignorado" + vbCrLf + "[s]:"
        LabelReOKCondition5th.Text = "Criterios de aprobación para la fase"
        LabelReOKCondition5th.Location = New System.Drawing.Point(20, 0)
        LabelCCW5thCondition.Text = "Condición:"
        LabelReNextPhase5th.Text = "Pasar a la siguiente fase"
        LabelReNextPhase5th.Location = New System.Drawing.Point(65, 0)
        LabelCCW5thLastPhase.Text = "Fase final:"
        LabelCCW5thPhaseBrake.Text = "Fase de freno:"
        LabelCCW5thJudgement.Text = "Funcionamiento OK:"
        LabelCCW5thWaitCondition.Text = "Condición de espera:"
        LabelReNOKCondition5th.Text = "Criterios de falla para la fase"
        LabelReNOKCondition5th.Location = New System.Drawing.Point(44, 0)
        LabelCCW5thNOKCondition.Text = "Condición:"
        CheckBoxCCW5thClutch.Text = "Embrague"
        CheckBoxCCW5thOverAngle.Text = "> Ángulo [°]:"
        CheckBoxCCW5thUnderAngle.Text = "< Ángulo [°]:"
        CheckBoxCCW5thOverTime.Text = "> Tiempo [s]:"
        CheckBoxCCW5thUnderTime.Text = "< Tiempo [s]:"
        CheckBoxCCW5thOverCurrent.Text = "> Torque [%]:"
        CheckBoxCCW5thUnderCurrent.Text = "< Torque [%]:"

        '' TabData - 6
        LabelReParameter6th.Text = "Parámetro de fase"
        ' The sixth reverse phase mirrors the sixth forward phase exactly.
        LabelReParameter6th.Location = New System.Drawing.Point(248, 0)
        LabelCCW6thDirection.Text = "Dirección:"
        LabelCCW6thSpeed.Text = "Velocidad [min   ]:"
        LabelCCW6thIndicate.Text = "Indicación de espera:"
        LabelCCW6thSlowstart.Text = "Arranque lento [s]:"
        LabelCCW6thMaskTime.Text = "Tiempo de torque ignorado" + vbCrLf + "[s]:"
        LabelReOKCondition6th.Text = "Criterios de aprobación para la fase"
        LabelReOKCondition6th.Location = New System.Drawing.Point(20, 0)
        LabelCCW6thCondition.Text = "Condición:"
        LabelReNextPhase6th.Text = "Pasar a la siguiente fase"
        LabelReNextPhase6th.Location = New System.Drawing.Point(65, 0)
        LabelCCW6thLastPhase.Text = "Fase final:"
        LabelCCW6thPhaseBrake.Text = "Fase de freno:"
        LabelCCW6thJudgement.Text = "Funcionamiento OK:"
        LabelCCW6thWaitCondition.Text = "Condición de espera:"
        LabelReNOKCondition6th.Text = "Criterios de falla para la fase"
        LabelReNOKCondition6th.Location = New System.Drawing.Point(44, 0)
        LabelCCW6thNOKCondition.Text = "Condición:"
        CheckBoxCCW6thClutch.Text = "Embrague"
        CheckBoxCCW6thOverAngle.Text = "> Ángulo [°]:"
        CheckBoxCCW6thUnderAngle.Text = "< Ángulo [°]:"
        CheckBoxCCW6thOverTime.Text = "> Tiempo [s]:"
        CheckBoxCCW6thUnderTime.Text = "< Tiempo [s]:"
        CheckBoxCCW6thOverCurrent.Text = "> Torque [%]:"
        CheckBoxCCW6thUnderCurrent.Text = "< Torque [%]:"

        '' TabData - 7
        LabelReParameter7th.Text = "Parámetro de fase"
        ' The seventh reverse phase is the last caption block before the positions that depend on
        ' label sizes are computed.
        LabelReParameter7th.Location = New System.Drawing.Point(248, 0)
        LabelCCW7thDirection.Text = "Dirección:"
        LabelCCW7thSpeed.Text = "Velocidad [min   ]:"
        LabelCCW7thIndicate.Text = "Indicación de espera:"
        LabelCCW7thSlowstart.Text = "Arranque lento [s]:"
        LabelCCW7thMaskTime.Text = "Tiempo de torque ignorado" + vbCrLf + "[s]:"
        LabelReOKCondition7th.Text = "Criterios de aprobación para la fase"
        LabelReOKCondition7th.Location = New System.Drawing.Point(20, 0)
        LabelCCW7thCondition.Text = "Condición:"
        LabelReNextPhase7th.Text = "Pasar a la siguiente fase"
        LabelReNextPhase7th.Location = New System.Drawing.Point(65, 0)
        LabelCCW7thLastPhase.Text = "Fase final:"
        LabelCCW7thPhaseBrake.Text = "Fase de freno:"
        LabelCCW7thJudgement.Text = "Funcionamiento OK:"
        LabelCCW7thWaitCondition.Text = "Condición de espera:"
        LabelReNOKCondition7th.Text = "Criterios de falla para la fase"
        LabelReNOKCondition7th.Location = New System.Drawing.Point(44, 0)
        LabelCCW7thNOKCondition.Text = "Condición:"
        CheckBoxCCW7thClutch.Text = "Embrague"
        CheckBoxCCW7thOverAngle.Text = "> Ángulo [°]:"
        CheckBoxCCW7thUnderAngle.Text = "< Ángulo [°]:"
        CheckBoxCCW7thOverTime.Text = "> Tiempo [s]:"
        CheckBoxCCW7thUnderTime.Text = "< Tiempo [s]:"
        CheckBoxCCW7thOverCurrent.Text = "> Torque [%]:"
        CheckBoxCCW7thUnderCurrent.Text = "< Torque [%]:"

        '' radical
        LabelCW1stRadical.Location = New System.Drawing.Point(LabelCW1stSpeed.Location.X + LabelCW1stSpeed.Size.Width - 26, LabelCW1stSpeed.Location.Y - 2)
        ' Each radical is placed 26 pixels left of its speed label's right edge and 2 pixels above
        ' its top. For example, a speed label at (10, 40) with width 130 puts the radical at (114,
        ' 38). The computation uses whatever width the label has after its Spanish caption was set
        ' above. Moving this block before those captions would position the radical from the
        ' previous width.
        LabelCW2ndRadical.Location = New System.Drawing.Point(LabelCW2ndSpeed.Location.X + LabelCW2ndSpeed.Size.Width - 26, LabelCW2ndSpeed.Location.Y - 2)
        LabelCW3rdRadical.Location = New System.Drawing.Point(LabelCW3rdSpeed.Location.X + LabelCW3rdSpeed.Size.Width - 26, LabelCW3rdSpeed.Location.Y - 2)
        LabelCW4thRadical.Location = New System.Drawing.Point(LabelCW4thSpeed.Location.X + LabelCW4thSpeed.Size.Width - 26, LabelCW4thSpeed.Location.Y - 2)
        LabelCW5thRadical.Location = New System.Drawing.Point(LabelCW5thSpeed.Location.X + LabelCW5thSpeed.Size.Width - 26, LabelCW5thSpeed.Location.Y - 2)
        LabelCW6thRadical.Location = New System.Drawing.Point(LabelCW6thSpeed.Location.X + LabelCW6thSpeed.Size.Width - 26, LabelCW6thSpeed.Location.Y - 2)
        LabelCW7thRadical.Location = New System.Drawing.Point(LabelCW7thSpeed.Location.X + LabelCW7thSpeed.Size.Width - 26, LabelCW7thSpeed.Location.Y - 2)

        ' The reverse radicals use the same formula against the CCW speed labels. They depend in
        ' the same way on the CCW captions having been set first.
        LabelCCW1stRadical.Location = New System.Drawing.Point(LabelCCW1stSpeed.Location.X + LabelCCW1stSpeed.Size.Width - 26, LabelCCW1stSpeed.Location.Y - 2)
        LabelCCW2ndRadical.Location = New System.Drawing.Point(LabelCCW2ndSpeed.Location.X + LabelCCW2ndSpeed.Size.Width - 26, LabelCCW2ndSpeed.Location.Y - 2)
        LabelCCW3rdRadical.Location = New System.Drawing.Point(LabelCCW3rdSpeed.Location.X + LabelCCW3rdSpeed.Size.Width - 26, LabelCCW3rdSpeed.Location.Y - 2)
        LabelCCW4thRadical.Location = New System.Drawing.Point(LabelCCW4thSpeed.Location.X + LabelCCW4thSpeed.Size.Width - 26, LabelCCW4thSpeed.Location.Y - 2)
        LabelCCW5thRadical.Location = New System.Drawing.Point(LabelCCW5thSpeed.Location.X + LabelCCW5thSpeed.Size.Width - 26, LabelCCW5thSpeed.Location.Y - 2)
        LabelCCW6thRadical.Location = New System.Drawing.Point(LabelCCW6thSpeed.Location.X + LabelCCW6thSpeed.Size.Width - 26, LabelCCW6thSpeed.Location.Y - 2)
        LabelCCW7thRadical.Location = New System.Drawing.Point(LabelCCW7thSpeed.Location.X + LabelCCW7thSpeed.Size.Width - 26, LabelCCW7thSpeed.Location.Y - 2)

        '' status - buttons
        ButtonViewdata.Font = languageButtonFont
        ' Every status button gets the shared font at 11.25 pt. If the named family is not
        ' installed, the framework falls back to a default face, which can change how much caption
        ' text fits.
        ButtonSavesettings.Font = languageButtonFont
        ButtonRestrieve.Font = languageButtonFont
        ButtonWritesettings.Font = languageButtonFont
        ButtonSettingGraph.Font = languageButtonFont
        ButtonIniatialize.Font = languageButtonFont
        ButtonMaintenance.Font = languageButtonFont


        ' The view-data, retrieve and maintenance buttons all read Leer. Their fonts are assigned
        ' before their text, so the text is laid out in the shared button font.
        ButtonViewdata.Text = "Leer"
        ButtonSavesettings.Text = "Guardar"
        ButtonRestrieve.Text = "Leer"
        ButtonWritesettings.Text = "Escribir"
        ButtonSettingGraph.Text = "Vista"
        ButtonIniatialize.Text = "Reset"
        ButtonMaintenance.Text = "Leer"

        ' Task - resize...
        LabelAccessPC.Text = "Acceso en PC"
        ' The PC-access header sits at X 30, Y 0, fixed like the other headers.
        LabelAccessPC.Location = New System.Drawing.Point(30, 0)

        ' The label is hidden while its text and position change, then shown again. It therefore
        ' ends visible whatever its visibility was before this method ran.
        LabelAccessTool.Hide()
        LabelAccessTool.Text = "Acceso" + vbNewLine + "a la herramienta"
        ' The position is relative to the group box: 24 pixels right and 12 pixels above its top
        ' edge, leaving room for the two-line caption. For example, a group box at (300, 200) puts
        ' the label at (324, 188).
        LabelAccessTool.Location = New System.Drawing.Point(GroupBoxAccessToTool.Location.X + 24, GroupBoxAccessToTool.Location.Y - 12)
        LabelAccessTool.Show()
        LabelSettingGraph.Hide()
        LabelSettingGraph.Text = "Mostrar el ajuste"
        ' This caption is a single line, so it is lifted only 1 pixel above the group box. The
        ' two-line captions are lifted 12 pixels.
        LabelSettingGraph.Location = New System.Drawing.Point(GroupBoxSettingGraph.Location.X + 24, GroupBoxSettingGraph.Location.Y - 1)
        LabelSettingGraph.Show()
        LabelFactory.Hide()
        ' vbNewLine breaks the factory caption over two lines, which is why its label is lifted 12
        ' pixels like the access label.
        LabelFactory.Text = "Inicio de fábrica" + vbNewLine + "configuración"
        LabelFactory.Location = New System.Drawing.Point(GroupBoxFactoryInit.Location.X + 24, GroupBoxFactoryInit.Location.Y - 12)
        LabelFactory.Show()
        LabelMaintenance.Hide()
        LabelMaintenance.Text = "Información" + vbNewLine + "de mantenimiento"
        ' The maintenance label is offset 20 pixels from its group box rather than 24. The
        ' vertical lift of 12 pixels matches the other two-line captions.
        LabelMaintenance.Location = New System.Drawing.Point(GroupBoxMaintenance.Location.X + 20, GroupBoxMaintenance.Location.Y - 12)
        LabelMaintenance.Show()

        ''  list item 
        LIST_ITEM_BRIGHT = "Brillo"
        ' The list words are set last, after all control captions. Only code that reads the
        ' LIST_ITEM_ values after this call sees the Spanish text.
        LIST_ITEM_DIM = "Oscuridad"
        LIST_ITEM_ON = "Encendido"
        LIST_ITEM_OFF = "Apagado"

        ' LIST_ITEM_LIGHT_OFF and LIST_ITEM_OFF hold the same word. Any code that tells entries
        ' apart by their text cannot distinguish these two.
        LIST_ITEM_LIGHT_OFF = "Apagado"
        LIST_ITEM_FWDREV = "Adelante & Atrás"
        LIST_ITEM_FWD = "Adelante"
        LIST_ITEM_REV = "Atrás"
        ' The CW and CCW entries copy LABEL_CW and LABEL_CCW as they stand at this moment. A later
        ' change to those labels does not reach these entries until this method runs again.
        LIST_ITEM_CW = LABEL_CW
        LIST_ITEM_CCW = LABEL_CCW
        LIST_ITEM_LIGHT = "ON"
        LIST_ITEM_FLASH = "Intermitente"
        LIST_ITEM_CLUTCH = "Embrague"
        LIST_ITEM_ANGLE = "Ángulo"
        LIST_ITEM_TIME = "Tiempo"
        ' The torque items keep the same > and < prefixes as the phase check boxes, so list
        ' entries and check-box captions match.
        LIST_ITEM_OVER_CURRENT = "> Torque"
        LIST_ITEM_UNDER_CURRENT = "< Torque"

        ' The switch entry is the final list word assigned. Nothing after it depends on the order
        ' of these list assignments.
        LIST_ITEM_SWITCH = "Interruptor"

    End Sub

#End Region

End Class
