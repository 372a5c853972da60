Partial Class RalsanexForm
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RalsanexForm))
        Me.GroupBoxModel = New System.Windows.Forms.GroupBox()
        Me.LabelProduct = New System.Windows.Forms.Label()
        Me.TextBoxControl = New System.Windows.Forms.TextBox()
        Me.ButtonWriteToolNo = New System.Windows.Forms.Button()
        Me.LabelControl = New System.Windows.Forms.Label()
        Me.TextBoxTool = New System.Windows.Forms.TextBox()
        Me.LabelTool = New System.Windows.Forms.Label()
        Me.TextBoxID = New System.Windows.Forms.TextBox()
        Me.LabelID = New System.Windows.Forms.Label()
        Me.ButtonWritesereal = New System.Windows.Forms.Button()
        Me.LabelModel = New System.Windows.Forms.Label()
        Me.TextBoxModel = New System.Windows.Forms.TextBox()
        Me.RichTextBoxLog = New System.Windows.Forms.RichTextBox()
        Me.ButtonWritesettings = New System.Windows.Forms.Button()
        Me.ButtonRestrieve = New System.Windows.Forms.Button()
        Me.ButtonViewdata = New System.Windows.Forms.Button()
        Me.ButtonSavesettings = New System.Windows.Forms.Button()
        Me.SerialPortMF = New System.IO.Ports.SerialPort(Me.components)
        Me.PictureBoxLogo = New System.Windows.Forms.PictureBox()
        Me.GroupBoxCommon = New System.Windows.Forms.GroupBox()
        Me.ButtonCommonInitialize = New System.Windows.Forms.Button()
        Me.ComboBoxOnlineSetting = New System.Windows.Forms.ComboBox()
        Me.LabelOnlineSetting = New System.Windows.Forms.Label()
        Me.ComboBoxTimming = New System.Windows.Forms.ComboBox()
        Me.LabelTimming = New System.Windows.Forms.Label()
        Me.ComboBoxImpactSpeed = New System.Windows.Forms.ComboBox()
        Me.ComboBoxIndication = New System.Windows.Forms.ComboBox()
        Me.ComboBoxEnableRotation = New System.Windows.Forms.ComboBox()
        Me.ComboBoxTrigger = New System.Windows.Forms.ComboBox()
        Me.ComboBoxBuzzer = New System.Windows.Forms.ComboBox()
        Me.ComboBoxLighting = New System.Windows.Forms.ComboBox()
        Me.LabelImpactspeeddrop = New System.Windows.Forms.Label()
        Me.LabelTVS = New System.Windows.Forms.Label()
        Me.LabelCommon = New System.Windows.Forms.Label()
        Me.LabelIndication = New System.Windows.Forms.Label()
        Me.LabelEnableRotation = New System.Windows.Forms.Label()
        Me.LabelBuzzer = New System.Windows.Forms.Label()
        Me.LabelLighting = New System.Windows.Forms.Label()
        Me.ButtonCCWInitialize = New System.Windows.Forms.Button()
        Me.GroupBoxPreFw = New System.Windows.Forms.GroupBox()
        Me.LabelPrePhaseUnitTojiFw = New System.Windows.Forms.Label()
        Me.LabelPreFw = New System.Windows.Forms.Label()
        Me.CheckBoxPrePhaseFw = New System.Windows.Forms.CheckBox()
        Me.ComboBoxPreConditionFw = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPrePhaseFw = New System.Windows.Forms.ComboBox()
        Me.LabelPrePhaseSpeedFw = New System.Windows.Forms.Label()
        Me.LabelPrePhaseUnitRadicalFw = New System.Windows.Forms.Label()
        Me.LabelPrePhaseUnitsFw = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.NumericPrePhaseSFw = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.LabelPrePhaseUnitFw = New System.Windows.Forms.Label()
        Me.NumericPrePhaseMinFw = New System.Windows.Forms.NumericUpDown()
        Me.LabelPrePhaseConditionFw = New System.Windows.Forms.Label()
        Me.LabelPrePhaseFw = New System.Windows.Forms.Label()
        Me.CheckBoxPostPhaseFw = New System.Windows.Forms.CheckBox()
        Me.ComboBoxPostConditionFw = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPostPhaseFw = New System.Windows.Forms.ComboBox()
        Me.LabelPostPhaseSpeedFw = New System.Windows.Forms.Label()
        Me.LabelPostPhaseUnitRadicalFw = New System.Windows.Forms.Label()
        Me.LabelPostPhaseUnitsFw = New System.Windows.Forms.Label()
        Me.NumericPostPhaseSFw = New System.Windows.Forms.NumericUpDown()
        Me.LabelPostPhaseUnitFw = New System.Windows.Forms.Label()
        Me.NumericPostPhaseMinFw = New System.Windows.Forms.NumericUpDown()
        Me.LabelPostPhaseConditionFw = New System.Windows.Forms.Label()
        Me.LabelPostPhaseFw = New System.Windows.Forms.Label()
        Me.GroupBoxFLCW = New System.Windows.Forms.GroupBox()
        Me.LabelImpactForceUnitTojiFw = New System.Windows.Forms.Label()
        Me.LabelImpactForceUnitFw2 = New System.Windows.Forms.Label()
        Me.LabelImpactForceUnitFw = New System.Windows.Forms.Label()
        Me.LabelDetectCancelUnitFw = New System.Windows.Forms.Label()
        Me.CheckBoxDetectCancelFw = New System.Windows.Forms.CheckBox()
        Me.LabelDetectCancelFw = New System.Windows.Forms.Label()
        Me.NumericDetectCancelFw = New System.Windows.Forms.NumericUpDown()
        Me.ComboBoxBitLengthFw = New System.Windows.Forms.ComboBox()
        Me.LabelBitLengthFw = New System.Windows.Forms.Label()
        Me.LabelRundownLevelUnitFw = New System.Windows.Forms.Label()
        Me.NumericRundownLevelFw = New System.Windows.Forms.NumericUpDown()
        Me.LabelTorqueFw = New System.Windows.Forms.Label()
        Me.NumericTorqueFw = New System.Windows.Forms.NumericUpDown()
        Me.LabelTorqueUnitFw = New System.Windows.Forms.Label()
        Me.LabelRundownLevelFw = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.LabelFLCW = New System.Windows.Forms.Label()
        Me.ComboBoxControlModeFw = New System.Windows.Forms.ComboBox()
        Me.LabelModeFw = New System.Windows.Forms.Label()
        Me.ComboBoxLooseConditionFw = New System.Windows.Forms.ComboBox()
        Me.LabelLooseSpeedFw = New System.Windows.Forms.Label()
        Me.LabelLooseUnitFw = New System.Windows.Forms.Label()
        Me.NumericLooseSFw = New System.Windows.Forms.NumericUpDown()
        Me.LabelLooseConditionFw = New System.Windows.Forms.Label()
        Me.LabelLooseSpeedUnitRadicalFw = New System.Windows.Forms.Label()
        Me.LabelLooseSpeedUnitFw = New System.Windows.Forms.Label()
        Me.NumericLooseMinFw = New System.Windows.Forms.NumericUpDown()
        Me.GroupBoxWorkableRe = New System.Windows.Forms.GroupBox()
        Me.LabelAllRe = New System.Windows.Forms.Label()
        Me.LabelWorkableRe = New System.Windows.Forms.Label()
        Me.LabelWorkableLoUnitRe = New System.Windows.Forms.Label()
        Me.CheckBoxWorkableHiRe = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWorkableLoRe = New System.Windows.Forms.CheckBox()
        Me.LabelWorkableHiRe = New System.Windows.Forms.Label()
        Me.LabelWorkableLoRe = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.NumericWorkableLimitTimeRe = New System.Windows.Forms.NumericUpDown()
        Me.NumericWorkableMinRe = New System.Windows.Forms.NumericUpDown()
        Me.GroupBoxFLCCW = New System.Windows.Forms.GroupBox()
        Me.LabelImpactForceUnitTojiRe = New System.Windows.Forms.Label()
        Me.LabelImpactForceUnitRe2 = New System.Windows.Forms.Label()
        Me.LabelImpactForceUnitRe = New System.Windows.Forms.Label()
        Me.LabelDetectCancelUnitRe = New System.Windows.Forms.Label()
        Me.CheckBoxDetectCancelRe = New System.Windows.Forms.CheckBox()
        Me.LabelDetectCancelRe = New System.Windows.Forms.Label()
        Me.NumericDetectCancelRe = New System.Windows.Forms.NumericUpDown()
        Me.ComboBoxBitLengthRe = New System.Windows.Forms.ComboBox()
        Me.LabelBitLengthRe = New System.Windows.Forms.Label()
        Me.NumericRundownLevelRe = New System.Windows.Forms.NumericUpDown()
        Me.LabelRundownLevelUnitRe = New System.Windows.Forms.Label()
        Me.NumericTorqueRe = New System.Windows.Forms.NumericUpDown()
        Me.LabelRundownLevelRe = New System.Windows.Forms.Label()
        Me.LabelTorqueUnitRe = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.RadioButton19 = New System.Windows.Forms.RadioButton()
        Me.RadioButton20 = New System.Windows.Forms.RadioButton()
        Me.LabelTorqueRe = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.LabelFLCCW = New System.Windows.Forms.Label()
        Me.ComboBoxControlModeRe = New System.Windows.Forms.ComboBox()
        Me.LabelModeRe = New System.Windows.Forms.Label()
        Me.ComboBoxLooseConditionRe = New System.Windows.Forms.ComboBox()
        Me.LabelLooseSpeedRe = New System.Windows.Forms.Label()
        Me.LabelLooseSpeedUnitRadicalRe = New System.Windows.Forms.Label()
        Me.NumericLooseMinRe = New System.Windows.Forms.NumericUpDown()
        Me.LabelLooseSpeedUnitRe = New System.Windows.Forms.Label()
        Me.LabelLooseUnitRe = New System.Windows.Forms.Label()
        Me.LabelLooseConditionRe = New System.Windows.Forms.Label()
        Me.NumericLooseSRe = New System.Windows.Forms.NumericUpDown()
        Me.GroupBoxPreRe = New System.Windows.Forms.GroupBox()
        Me.LabelPrePhaseUnitTojiRe = New System.Windows.Forms.Label()
        Me.CheckBoxPrePhaseRe = New System.Windows.Forms.CheckBox()
        Me.ComboBoxPreConditionRe = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPrePhaseRe = New System.Windows.Forms.ComboBox()
        Me.LabelPrePhaseSpeedRe = New System.Windows.Forms.Label()
        Me.LabelPrePhaseUnitRadicalRe = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.LabelPreRe = New System.Windows.Forms.Label()
        Me.LabelPrePhaseRe = New System.Windows.Forms.Label()
        Me.LabelPrePhaseUnitsRe = New System.Windows.Forms.Label()
        Me.LabelPrePhaseConditionRe = New System.Windows.Forms.Label()
        Me.NumericPrePhaseSRe = New System.Windows.Forms.NumericUpDown()
        Me.NumericPrePhaseMinRe = New System.Windows.Forms.NumericUpDown()
        Me.LabelPrePhaseUnitRe = New System.Windows.Forms.Label()
        Me.CheckBoxPostPhaseRe = New System.Windows.Forms.CheckBox()
        Me.ComboBoxPostConditionRe = New System.Windows.Forms.ComboBox()
        Me.ComboBoxPostPhaseRe = New System.Windows.Forms.ComboBox()
        Me.LabelPostPhaseSpeedRe = New System.Windows.Forms.Label()
        Me.LabelPostPhaseUnitRadicalRe = New System.Windows.Forms.Label()
        Me.LabelPostPhaseUnitsRe = New System.Windows.Forms.Label()
        Me.NumericPostPhaseSRe = New System.Windows.Forms.NumericUpDown()
        Me.LabelPostPhaseUnitRe = New System.Windows.Forms.Label()
        Me.NumericPostPhaseMinRe = New System.Windows.Forms.NumericUpDown()
        Me.LabelPostPhaseConditionRe = New System.Windows.Forms.Label()
        Me.LabelPostPhaseRe = New System.Windows.Forms.Label()
        Me.ButtonMaintenance = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.LanguageLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.JToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThaiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndonesiaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ONOFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OFFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PassChangeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButtonCurrentInfo = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageForward = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBoxLooseFw = New System.Windows.Forms.GroupBox()
        Me.LabelImpactForceUnitLooseTojiFw = New System.Windows.Forms.Label()
        Me.LabelLooseSpeedUnitTojiFw = New System.Windows.Forms.Label()
        Me.LabelImpactForceUnitLooseFw2 = New System.Windows.Forms.Label()
        Me.LabelImpactForceUnitLooseFw = New System.Windows.Forms.Label()
        Me.ComboBoxBitLengthLooseFw = New System.Windows.Forms.ComboBox()
        Me.LabelBitLengthLooseFw = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.RadioButton21 = New System.Windows.Forms.RadioButton()
        Me.RadioButton22 = New System.Windows.Forms.RadioButton()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.LabelLooseFw = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.NumericUpDown16 = New System.Windows.Forms.NumericUpDown()
        Me.LabelMainFw = New System.Windows.Forms.Label()
        Me.GroupBoxPostFw = New System.Windows.Forms.GroupBox()
        Me.LabelPostPhaseUnitTojiFw = New System.Windows.Forms.Label()
        Me.LabelPostFw = New System.Windows.Forms.Label()
        Me.LabelPostPhaseUnitsFwSub = New System.Windows.Forms.Label()
        Me.NumericPostPhaseSFilterFw = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown()
        Me.ButtonCWInitialize = New System.Windows.Forms.Button()
        Me.GroupBoxWorkableFw = New System.Windows.Forms.GroupBox()
        Me.LabelAllFw = New System.Windows.Forms.Label()
        Me.LabelWorkableFw = New System.Windows.Forms.Label()
        Me.LabelWorkableLoUnitFw = New System.Windows.Forms.Label()
        Me.CheckBoxWorkableHiFw = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWorkableLoFw = New System.Windows.Forms.CheckBox()
        Me.LabelWorkableHiFw = New System.Windows.Forms.Label()
        Me.LabelWorkableLoFw = New System.Windows.Forms.Label()
        Me.NumericWorkableMinFw = New System.Windows.Forms.NumericUpDown()
        Me.NumericWorkableLimitTimeFw = New System.Windows.Forms.NumericUpDown()
        Me.TabPageReverse = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.GroupBoxLooseRe = New System.Windows.Forms.GroupBox()
        Me.LabelImpactForceUnitLooseTojiRe = New System.Windows.Forms.Label()
        Me.LabelLooseSpeedUnitTojiRe = New System.Windows.Forms.Label()
        Me.LabelImpactForceUnitLooseRe2 = New System.Windows.Forms.Label()
        Me.LabelImpactForceUnitLooseRe = New System.Windows.Forms.Label()
        Me.ComboBoxBitLengthLooseRe = New System.Windows.Forms.ComboBox()
        Me.LabelBitLengthLooseRe = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.RadioButton23 = New System.Windows.Forms.RadioButton()
        Me.RadioButton24 = New System.Windows.Forms.RadioButton()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.LabelLooseRe = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.LabelMainRe = New System.Windows.Forms.Label()
        Me.GroupBoxPostRe = New System.Windows.Forms.GroupBox()
        Me.LabelPostPhaseUnitTojiRe = New System.Windows.Forms.Label()
        Me.LabelPostPhaseUnitsReSub = New System.Windows.Forms.Label()
        Me.NumericPostPhaseSFilterRe = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.LabelPostRe = New System.Windows.Forms.Label()
        Me.GroupBoxAccessInPC = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.LabelAccessPC = New System.Windows.Forms.Label()
        Me.GroupBoxAccessToTool = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LabelAccessTool = New System.Windows.Forms.Label()
        Me.GroupBoxMaintenance = New System.Windows.Forms.GroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.LabelMaintenance = New System.Windows.Forms.Label()
        Me.GroupBoxFactoryInit = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton18 = New System.Windows.Forms.RadioButton()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.ButtonFactoryInit = New System.Windows.Forms.Button()
        Me.LabelFactory = New System.Windows.Forms.Label()
        Me.PictureBoxIcon = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBoxModel.SuspendLayout()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxCommon.SuspendLayout()
        Me.GroupBoxPreFw.SuspendLayout()
        CType(Me.NumericPrePhaseSFw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericPrePhaseMinFw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericPostPhaseSFw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericPostPhaseMinFw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxFLCW.SuspendLayout()
        CType(Me.NumericDetectCancelFw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericRundownLevelFw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericTorqueFw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel21.SuspendLayout()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericLooseSFw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericLooseMinFw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxWorkableRe.SuspendLayout()
        Me.Panel30.SuspendLayout()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericWorkableLimitTimeRe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericWorkableMinRe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxFLCCW.SuspendLayout()
        CType(Me.NumericDetectCancelRe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericRundownLevelRe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericTorqueRe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel27.SuspendLayout()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericLooseMinRe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericLooseSRe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxPreRe.SuspendLayout()
        Me.Panel25.SuspendLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericPrePhaseSRe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericPrePhaseMinRe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericPostPhaseSRe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericPostPhaseMinRe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageForward.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBoxLooseFw.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxPostFw.SuspendLayout()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxWorkableFw.SuspendLayout()
        CType(Me.NumericWorkableMinFw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericWorkableLimitTimeFw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageReverse.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GroupBoxLooseRe.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxPostRe.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxAccessInPC.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxAccessToTool.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxMaintenance.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxFactoryInit.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBoxModel
        '
        Me.GroupBoxModel.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxModel.Controls.Add(Me.LabelProduct)
        Me.GroupBoxModel.Controls.Add(Me.TextBoxControl)
        Me.GroupBoxModel.Controls.Add(Me.ButtonWriteToolNo)
        Me.GroupBoxModel.Controls.Add(Me.LabelControl)
        Me.GroupBoxModel.Controls.Add(Me.TextBoxTool)
        Me.GroupBoxModel.Controls.Add(Me.LabelTool)
        Me.GroupBoxModel.Controls.Add(Me.TextBoxID)
        Me.GroupBoxModel.Controls.Add(Me.LabelID)
        Me.GroupBoxModel.Controls.Add(Me.ButtonWritesereal)
        Me.GroupBoxModel.Controls.Add(Me.LabelModel)
        Me.GroupBoxModel.Controls.Add(Me.TextBoxModel)
        Me.GroupBoxModel.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.GroupBoxModel, "GroupBoxModel")
        Me.GroupBoxModel.Name = "GroupBoxModel"
        Me.GroupBoxModel.TabStop = False
        Me.GroupBoxModel.UseCompatibleTextRendering = True
        '
        'LabelProduct
        '
        resources.ApplyResources(Me.LabelProduct, "LabelProduct")
        Me.LabelProduct.Name = "LabelProduct"
        '
        'TextBoxControl
        '
        resources.ApplyResources(Me.TextBoxControl, "TextBoxControl")
        Me.TextBoxControl.Name = "TextBoxControl"
        Me.TextBoxControl.ShortcutsEnabled = False
        '
        'ButtonWriteToolNo
        '
        resources.ApplyResources(Me.ButtonWriteToolNo, "ButtonWriteToolNo")
        Me.ButtonWriteToolNo.Name = "ButtonWriteToolNo"
        Me.ButtonWriteToolNo.UseVisualStyleBackColor = True
        '
        'LabelControl
        '
        resources.ApplyResources(Me.LabelControl, "LabelControl")
        Me.LabelControl.ForeColor = System.Drawing.Color.Black
        Me.LabelControl.Name = "LabelControl"
        '
        'TextBoxTool
        '
        resources.ApplyResources(Me.TextBoxTool, "TextBoxTool")
        Me.TextBoxTool.Name = "TextBoxTool"
        Me.TextBoxTool.ShortcutsEnabled = False
        '
        'LabelTool
        '
        resources.ApplyResources(Me.LabelTool, "LabelTool")
        Me.LabelTool.ForeColor = System.Drawing.Color.Black
        Me.LabelTool.Name = "LabelTool"
        '
        'TextBoxID
        '
        resources.ApplyResources(Me.TextBoxID, "TextBoxID")
        Me.TextBoxID.Name = "TextBoxID"
        Me.TextBoxID.ReadOnly = True
        Me.TextBoxID.ShortcutsEnabled = False
        '
        'LabelID
        '
        resources.ApplyResources(Me.LabelID, "LabelID")
        Me.LabelID.ForeColor = System.Drawing.Color.Black
        Me.LabelID.Name = "LabelID"
        '
        'ButtonWritesereal
        '
        resources.ApplyResources(Me.ButtonWritesereal, "ButtonWritesereal")
        Me.ButtonWritesereal.Name = "ButtonWritesereal"
        Me.ButtonWritesereal.UseVisualStyleBackColor = True
        '
        'LabelModel
        '
        resources.ApplyResources(Me.LabelModel, "LabelModel")
        Me.LabelModel.ForeColor = System.Drawing.Color.Black
        Me.LabelModel.Name = "LabelModel"
        '
        'TextBoxModel
        '
        resources.ApplyResources(Me.TextBoxModel, "TextBoxModel")
        Me.TextBoxModel.Name = "TextBoxModel"
        Me.TextBoxModel.ReadOnly = True
        Me.TextBoxModel.ShortcutsEnabled = False
        '
        'RichTextBoxLog
        '
        resources.ApplyResources(Me.RichTextBoxLog, "RichTextBoxLog")
        Me.RichTextBoxLog.Name = "RichTextBoxLog"
        Me.RichTextBoxLog.ReadOnly = True
        '
        'ButtonWritesettings
        '
        Me.ButtonWritesettings.BackColor = System.Drawing.SystemColors.ControlLight
        resources.ApplyResources(Me.ButtonWritesettings, "ButtonWritesettings")
        Me.ButtonWritesettings.Name = "ButtonWritesettings"
        Me.ButtonWritesettings.UseVisualStyleBackColor = False
        '
        'ButtonRestrieve
        '
        Me.ButtonRestrieve.BackColor = System.Drawing.SystemColors.ControlLight
        resources.ApplyResources(Me.ButtonRestrieve, "ButtonRestrieve")
        Me.ButtonRestrieve.Name = "ButtonRestrieve"
        Me.ButtonRestrieve.UseVisualStyleBackColor = False
        '
        'ButtonViewdata
        '
        Me.ButtonViewdata.BackColor = System.Drawing.SystemColors.ControlLight
        resources.ApplyResources(Me.ButtonViewdata, "ButtonViewdata")
        Me.ButtonViewdata.Name = "ButtonViewdata"
        Me.ButtonViewdata.UseVisualStyleBackColor = False
        '
        'ButtonSavesettings
        '
        Me.ButtonSavesettings.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.ButtonSavesettings, "ButtonSavesettings")
        Me.ButtonSavesettings.Name = "ButtonSavesettings"
        Me.ButtonSavesettings.UseVisualStyleBackColor = False
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.InitialImage = My.Resources.Resources.makitalogo
        resources.ApplyResources(Me.PictureBoxLogo, "PictureBoxLogo")
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.TabStop = False
        '
        'GroupBoxCommon
        '
        Me.GroupBoxCommon.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxCommon.Controls.Add(Me.ButtonCommonInitialize)
        Me.GroupBoxCommon.Controls.Add(Me.ComboBoxOnlineSetting)
        Me.GroupBoxCommon.Controls.Add(Me.LabelOnlineSetting)
        Me.GroupBoxCommon.Controls.Add(Me.ComboBoxTimming)
        Me.GroupBoxCommon.Controls.Add(Me.LabelTimming)
        Me.GroupBoxCommon.Controls.Add(Me.ComboBoxImpactSpeed)
        Me.GroupBoxCommon.Controls.Add(Me.ComboBoxIndication)
        Me.GroupBoxCommon.Controls.Add(Me.ComboBoxEnableRotation)
        Me.GroupBoxCommon.Controls.Add(Me.ComboBoxTrigger)
        Me.GroupBoxCommon.Controls.Add(Me.ComboBoxBuzzer)
        Me.GroupBoxCommon.Controls.Add(Me.ComboBoxLighting)
        Me.GroupBoxCommon.Controls.Add(Me.LabelImpactspeeddrop)
        Me.GroupBoxCommon.Controls.Add(Me.LabelTVS)
        Me.GroupBoxCommon.Controls.Add(Me.LabelCommon)
        Me.GroupBoxCommon.Controls.Add(Me.LabelIndication)
        Me.GroupBoxCommon.Controls.Add(Me.LabelEnableRotation)
        Me.GroupBoxCommon.Controls.Add(Me.LabelBuzzer)
        Me.GroupBoxCommon.Controls.Add(Me.LabelLighting)
        resources.ApplyResources(Me.GroupBoxCommon, "GroupBoxCommon")
        Me.GroupBoxCommon.Name = "GroupBoxCommon"
        Me.GroupBoxCommon.TabStop = False
        '
        'ButtonCommonInitialize
        '
        resources.ApplyResources(Me.ButtonCommonInitialize, "ButtonCommonInitialize")
        Me.ButtonCommonInitialize.Name = "ButtonCommonInitialize"
        Me.ButtonCommonInitialize.UseVisualStyleBackColor = True
        '
        'ComboBoxOnlineSetting
        '
        Me.ComboBoxOnlineSetting.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxOnlineSetting.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxOnlineSetting, "ComboBoxOnlineSetting")
        Me.ComboBoxOnlineSetting.Name = "ComboBoxOnlineSetting"
        '
        'LabelOnlineSetting
        '
        resources.ApplyResources(Me.LabelOnlineSetting, "LabelOnlineSetting")
        Me.LabelOnlineSetting.Name = "LabelOnlineSetting"
        '
        'ComboBoxTimming
        '
        Me.ComboBoxTimming.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTimming.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxTimming, "ComboBoxTimming")
        Me.ComboBoxTimming.Name = "ComboBoxTimming"
        '
        'LabelTimming
        '
        resources.ApplyResources(Me.LabelTimming, "LabelTimming")
        Me.LabelTimming.Name = "LabelTimming"
        '
        'ComboBoxImpactSpeed
        '
        Me.ComboBoxImpactSpeed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxImpactSpeed.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxImpactSpeed, "ComboBoxImpactSpeed")
        Me.ComboBoxImpactSpeed.Name = "ComboBoxImpactSpeed"
        '
        'ComboBoxIndication
        '
        Me.ComboBoxIndication.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxIndication.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxIndication, "ComboBoxIndication")
        Me.ComboBoxIndication.Name = "ComboBoxIndication"
        '
        'ComboBoxEnableRotation
        '
        Me.ComboBoxEnableRotation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEnableRotation.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxEnableRotation, "ComboBoxEnableRotation")
        Me.ComboBoxEnableRotation.Name = "ComboBoxEnableRotation"
        '
        'ComboBoxTrigger
        '
        Me.ComboBoxTrigger.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTrigger.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxTrigger, "ComboBoxTrigger")
        Me.ComboBoxTrigger.Name = "ComboBoxTrigger"
        '
        'ComboBoxBuzzer
        '
        Me.ComboBoxBuzzer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBuzzer.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxBuzzer, "ComboBoxBuzzer")
        Me.ComboBoxBuzzer.Name = "ComboBoxBuzzer"
        '
        'ComboBoxLighting
        '
        Me.ComboBoxLighting.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxLighting.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxLighting, "ComboBoxLighting")
        Me.ComboBoxLighting.Name = "ComboBoxLighting"
        '
        'LabelImpactspeeddrop
        '
        resources.ApplyResources(Me.LabelImpactspeeddrop, "LabelImpactspeeddrop")
        Me.LabelImpactspeeddrop.Name = "LabelImpactspeeddrop"
        '
        'LabelTVS
        '
        resources.ApplyResources(Me.LabelTVS, "LabelTVS")
        Me.LabelTVS.Name = "LabelTVS"
        '
        'LabelCommon
        '
        resources.ApplyResources(Me.LabelCommon, "LabelCommon")
        Me.LabelCommon.Name = "LabelCommon"
        '
        'LabelIndication
        '
        resources.ApplyResources(Me.LabelIndication, "LabelIndication")
        Me.LabelIndication.Name = "LabelIndication"
        '
        'LabelEnableRotation
        '
        resources.ApplyResources(Me.LabelEnableRotation, "LabelEnableRotation")
        Me.LabelEnableRotation.Name = "LabelEnableRotation"
        '
        'LabelBuzzer
        '
        resources.ApplyResources(Me.LabelBuzzer, "LabelBuzzer")
        Me.LabelBuzzer.Name = "LabelBuzzer"
        '
        'LabelLighting
        '
        resources.ApplyResources(Me.LabelLighting, "LabelLighting")
        Me.LabelLighting.Name = "LabelLighting"
        '
        'ButtonCCWInitialize
        '
        resources.ApplyResources(Me.ButtonCCWInitialize, "ButtonCCWInitialize")
        Me.ButtonCCWInitialize.Name = "ButtonCCWInitialize"
        Me.ButtonCCWInitialize.UseVisualStyleBackColor = True
        '
        'GroupBoxPreFw
        '
        Me.GroupBoxPreFw.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxPreFw.Controls.Add(Me.LabelPrePhaseUnitTojiFw)
        Me.GroupBoxPreFw.Controls.Add(Me.LabelPreFw)
        Me.GroupBoxPreFw.Controls.Add(Me.CheckBoxPrePhaseFw)
        Me.GroupBoxPreFw.Controls.Add(Me.ComboBoxPreConditionFw)
        Me.GroupBoxPreFw.Controls.Add(Me.ComboBoxPrePhaseFw)
        Me.GroupBoxPreFw.Controls.Add(Me.LabelPrePhaseSpeedFw)
        Me.GroupBoxPreFw.Controls.Add(Me.LabelPrePhaseUnitRadicalFw)
        Me.GroupBoxPreFw.Controls.Add(Me.LabelPrePhaseUnitsFw)
        Me.GroupBoxPreFw.Controls.Add(Me.Label5)
        Me.GroupBoxPreFw.Controls.Add(Me.NumericPrePhaseSFw)
        Me.GroupBoxPreFw.Controls.Add(Me.NumericUpDown2)
        Me.GroupBoxPreFw.Controls.Add(Me.LabelPrePhaseUnitFw)
        Me.GroupBoxPreFw.Controls.Add(Me.NumericPrePhaseMinFw)
        Me.GroupBoxPreFw.Controls.Add(Me.LabelPrePhaseConditionFw)
        Me.GroupBoxPreFw.Controls.Add(Me.LabelPrePhaseFw)
        resources.ApplyResources(Me.GroupBoxPreFw, "GroupBoxPreFw")
        Me.GroupBoxPreFw.Name = "GroupBoxPreFw"
        Me.GroupBoxPreFw.TabStop = False
        '
        'LabelPrePhaseUnitTojiFw
        '
        resources.ApplyResources(Me.LabelPrePhaseUnitTojiFw, "LabelPrePhaseUnitTojiFw")
        Me.LabelPrePhaseUnitTojiFw.Name = "LabelPrePhaseUnitTojiFw"
        '
        'LabelPreFw
        '
        resources.ApplyResources(Me.LabelPreFw, "LabelPreFw")
        Me.LabelPreFw.Name = "LabelPreFw"
        '
        'CheckBoxPrePhaseFw
        '
        resources.ApplyResources(Me.CheckBoxPrePhaseFw, "CheckBoxPrePhaseFw")
        Me.CheckBoxPrePhaseFw.Name = "CheckBoxPrePhaseFw"
        Me.CheckBoxPrePhaseFw.UseVisualStyleBackColor = True
        '
        'ComboBoxPreConditionFw
        '
        Me.ComboBoxPreConditionFw.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxPreConditionFw, "ComboBoxPreConditionFw")
        Me.ComboBoxPreConditionFw.FormattingEnabled = True
        Me.ComboBoxPreConditionFw.Name = "ComboBoxPreConditionFw"
        '
        'ComboBoxPrePhaseFw
        '
        Me.ComboBoxPrePhaseFw.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxPrePhaseFw, "ComboBoxPrePhaseFw")
        Me.ComboBoxPrePhaseFw.FormattingEnabled = True
        Me.ComboBoxPrePhaseFw.Name = "ComboBoxPrePhaseFw"
        '
        'LabelPrePhaseSpeedFw
        '
        resources.ApplyResources(Me.LabelPrePhaseSpeedFw, "LabelPrePhaseSpeedFw")
        Me.LabelPrePhaseSpeedFw.Name = "LabelPrePhaseSpeedFw"
        '
        'LabelPrePhaseUnitRadicalFw
        '
        resources.ApplyResources(Me.LabelPrePhaseUnitRadicalFw, "LabelPrePhaseUnitRadicalFw")
        Me.LabelPrePhaseUnitRadicalFw.Name = "LabelPrePhaseUnitRadicalFw"
        '
        'LabelPrePhaseUnitsFw
        '
        resources.ApplyResources(Me.LabelPrePhaseUnitsFw, "LabelPrePhaseUnitsFw")
        Me.LabelPrePhaseUnitsFw.Name = "LabelPrePhaseUnitsFw"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'NumericPrePhaseSFw
        '
        resources.ApplyResources(Me.NumericPrePhaseSFw, "NumericPrePhaseSFw")
        Me.NumericPrePhaseSFw.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericPrePhaseSFw.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericPrePhaseSFw.Name = "NumericPrePhaseSFw"
        '
        'NumericUpDown2
        '
        resources.ApplyResources(Me.NumericUpDown2, "NumericUpDown2")
        Me.NumericUpDown2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        '
        'LabelPrePhaseUnitFw
        '
        resources.ApplyResources(Me.LabelPrePhaseUnitFw, "LabelPrePhaseUnitFw")
        Me.LabelPrePhaseUnitFw.Name = "LabelPrePhaseUnitFw"
        '
        'NumericPrePhaseMinFw
        '
        resources.ApplyResources(Me.NumericPrePhaseMinFw, "NumericPrePhaseMinFw")
        Me.NumericPrePhaseMinFw.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericPrePhaseMinFw.Name = "NumericPrePhaseMinFw"
        '
        'LabelPrePhaseConditionFw
        '
        resources.ApplyResources(Me.LabelPrePhaseConditionFw, "LabelPrePhaseConditionFw")
        Me.LabelPrePhaseConditionFw.Name = "LabelPrePhaseConditionFw"
        '
        'LabelPrePhaseFw
        '
        resources.ApplyResources(Me.LabelPrePhaseFw, "LabelPrePhaseFw")
        Me.LabelPrePhaseFw.Name = "LabelPrePhaseFw"
        '
        'CheckBoxPostPhaseFw
        '
        resources.ApplyResources(Me.CheckBoxPostPhaseFw, "CheckBoxPostPhaseFw")
        Me.CheckBoxPostPhaseFw.Name = "CheckBoxPostPhaseFw"
        Me.CheckBoxPostPhaseFw.UseVisualStyleBackColor = True
        '
        'ComboBoxPostConditionFw
        '
        Me.ComboBoxPostConditionFw.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxPostConditionFw, "ComboBoxPostConditionFw")
        Me.ComboBoxPostConditionFw.FormattingEnabled = True
        Me.ComboBoxPostConditionFw.Name = "ComboBoxPostConditionFw"
        '
        'ComboBoxPostPhaseFw
        '
        Me.ComboBoxPostPhaseFw.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxPostPhaseFw, "ComboBoxPostPhaseFw")
        Me.ComboBoxPostPhaseFw.FormattingEnabled = True
        Me.ComboBoxPostPhaseFw.Name = "ComboBoxPostPhaseFw"
        '
        'LabelPostPhaseSpeedFw
        '
        resources.ApplyResources(Me.LabelPostPhaseSpeedFw, "LabelPostPhaseSpeedFw")
        Me.LabelPostPhaseSpeedFw.Name = "LabelPostPhaseSpeedFw"
        '
        'LabelPostPhaseUnitRadicalFw
        '
        resources.ApplyResources(Me.LabelPostPhaseUnitRadicalFw, "LabelPostPhaseUnitRadicalFw")
        Me.LabelPostPhaseUnitRadicalFw.Name = "LabelPostPhaseUnitRadicalFw"
        '
        'LabelPostPhaseUnitsFw
        '
        resources.ApplyResources(Me.LabelPostPhaseUnitsFw, "LabelPostPhaseUnitsFw")
        Me.LabelPostPhaseUnitsFw.Name = "LabelPostPhaseUnitsFw"
        '
        'NumericPostPhaseSFw
        '
        resources.ApplyResources(Me.NumericPostPhaseSFw, "NumericPostPhaseSFw")
        Me.NumericPostPhaseSFw.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericPostPhaseSFw.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericPostPhaseSFw.Name = "NumericPostPhaseSFw"
        '
        'LabelPostPhaseUnitFw
        '
        resources.ApplyResources(Me.LabelPostPhaseUnitFw, "LabelPostPhaseUnitFw")
        Me.LabelPostPhaseUnitFw.Name = "LabelPostPhaseUnitFw"
        '
        'NumericPostPhaseMinFw
        '
        resources.ApplyResources(Me.NumericPostPhaseMinFw, "NumericPostPhaseMinFw")
        Me.NumericPostPhaseMinFw.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericPostPhaseMinFw.Name = "NumericPostPhaseMinFw"
        '
        'LabelPostPhaseConditionFw
        '
        resources.ApplyResources(Me.LabelPostPhaseConditionFw, "LabelPostPhaseConditionFw")
        Me.LabelPostPhaseConditionFw.Name = "LabelPostPhaseConditionFw"
        '
        'LabelPostPhaseFw
        '
        resources.ApplyResources(Me.LabelPostPhaseFw, "LabelPostPhaseFw")
        Me.LabelPostPhaseFw.Name = "LabelPostPhaseFw"
        '
        'GroupBoxFLCW
        '
        Me.GroupBoxFLCW.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxFLCW.Controls.Add(Me.LabelImpactForceUnitTojiFw)
        Me.GroupBoxFLCW.Controls.Add(Me.LabelImpactForceUnitFw2)
        Me.GroupBoxFLCW.Controls.Add(Me.LabelImpactForceUnitFw)
        Me.GroupBoxFLCW.Controls.Add(Me.LabelDetectCancelUnitFw)
        Me.GroupBoxFLCW.Controls.Add(Me.CheckBoxDetectCancelFw)
        Me.GroupBoxFLCW.Controls.Add(Me.LabelDetectCancelFw)
        Me.GroupBoxFLCW.Controls.Add(Me.NumericDetectCancelFw)
        Me.GroupBoxFLCW.Controls.Add(Me.ComboBoxBitLengthFw)
        Me.GroupBoxFLCW.Controls.Add(Me.LabelBitLengthFw)
        Me.GroupBoxFLCW.Controls.Add(Me.LabelRundownLevelUnitFw)
        Me.GroupBoxFLCW.Controls.Add(Me.NumericRundownLevelFw)
        Me.GroupBoxFLCW.Controls.Add(Me.LabelTorqueFw)
        Me.GroupBoxFLCW.Controls.Add(Me.NumericTorqueFw)
        Me.GroupBoxFLCW.Controls.Add(Me.LabelTorqueUnitFw)
        Me.GroupBoxFLCW.Controls.Add(Me.LabelRundownLevelFw)
        Me.GroupBoxFLCW.Controls.Add(Me.Panel21)
        Me.GroupBoxFLCW.Controls.Add(Me.Label18)
        Me.GroupBoxFLCW.Controls.Add(Me.NumericUpDown7)
        Me.GroupBoxFLCW.Controls.Add(Me.Label21)
        Me.GroupBoxFLCW.Controls.Add(Me.LabelFLCW)
        resources.ApplyResources(Me.GroupBoxFLCW, "GroupBoxFLCW")
        Me.GroupBoxFLCW.Name = "GroupBoxFLCW"
        Me.GroupBoxFLCW.TabStop = False
        '
        'LabelImpactForceUnitTojiFw
        '
        resources.ApplyResources(Me.LabelImpactForceUnitTojiFw, "LabelImpactForceUnitTojiFw")
        Me.LabelImpactForceUnitTojiFw.Name = "LabelImpactForceUnitTojiFw"
        '
        'LabelImpactForceUnitFw2
        '
        resources.ApplyResources(Me.LabelImpactForceUnitFw2, "LabelImpactForceUnitFw2")
        Me.LabelImpactForceUnitFw2.Name = "LabelImpactForceUnitFw2"
        '
        'LabelImpactForceUnitFw
        '
        resources.ApplyResources(Me.LabelImpactForceUnitFw, "LabelImpactForceUnitFw")
        Me.LabelImpactForceUnitFw.Name = "LabelImpactForceUnitFw"
        '
        'LabelDetectCancelUnitFw
        '
        resources.ApplyResources(Me.LabelDetectCancelUnitFw, "LabelDetectCancelUnitFw")
        Me.LabelDetectCancelUnitFw.Name = "LabelDetectCancelUnitFw"
        '
        'CheckBoxDetectCancelFw
        '
        resources.ApplyResources(Me.CheckBoxDetectCancelFw, "CheckBoxDetectCancelFw")
        Me.CheckBoxDetectCancelFw.Name = "CheckBoxDetectCancelFw"
        Me.CheckBoxDetectCancelFw.UseVisualStyleBackColor = True
        '
        'LabelDetectCancelFw
        '
        resources.ApplyResources(Me.LabelDetectCancelFw, "LabelDetectCancelFw")
        Me.LabelDetectCancelFw.Name = "LabelDetectCancelFw"
        '
        'NumericDetectCancelFw
        '
        Me.NumericDetectCancelFw.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericDetectCancelFw, "NumericDetectCancelFw")
        Me.NumericDetectCancelFw.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericDetectCancelFw.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericDetectCancelFw.Name = "NumericDetectCancelFw"
        '
        'ComboBoxBitLengthFw
        '
        Me.ComboBoxBitLengthFw.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxBitLengthFw, "ComboBoxBitLengthFw")
        Me.ComboBoxBitLengthFw.FormattingEnabled = True
        Me.ComboBoxBitLengthFw.Name = "ComboBoxBitLengthFw"
        '
        'LabelBitLengthFw
        '
        resources.ApplyResources(Me.LabelBitLengthFw, "LabelBitLengthFw")
        Me.LabelBitLengthFw.Name = "LabelBitLengthFw"
        '
        'LabelRundownLevelUnitFw
        '
        resources.ApplyResources(Me.LabelRundownLevelUnitFw, "LabelRundownLevelUnitFw")
        Me.LabelRundownLevelUnitFw.Name = "LabelRundownLevelUnitFw"
        '
        'NumericRundownLevelFw
        '
        resources.ApplyResources(Me.NumericRundownLevelFw, "NumericRundownLevelFw")
        Me.NumericRundownLevelFw.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericRundownLevelFw.Name = "NumericRundownLevelFw"
        '
        'LabelTorqueFw
        '
        resources.ApplyResources(Me.LabelTorqueFw, "LabelTorqueFw")
        Me.LabelTorqueFw.Name = "LabelTorqueFw"
        '
        'NumericTorqueFw
        '
        resources.ApplyResources(Me.NumericTorqueFw, "NumericTorqueFw")
        Me.NumericTorqueFw.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericTorqueFw.Name = "NumericTorqueFw"
        '
        'LabelTorqueUnitFw
        '
        resources.ApplyResources(Me.LabelTorqueUnitFw, "LabelTorqueUnitFw")
        Me.LabelTorqueUnitFw.Name = "LabelTorqueUnitFw"
        '
        'LabelRundownLevelFw
        '
        resources.ApplyResources(Me.LabelRundownLevelFw, "LabelRundownLevelFw")
        Me.LabelRundownLevelFw.Name = "LabelRundownLevelFw"
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.RadioButton16)
        Me.Panel21.Controls.Add(Me.RadioButton17)
        resources.ApplyResources(Me.Panel21, "Panel21")
        Me.Panel21.Name = "Panel21"
        '
        'RadioButton16
        '
        resources.ApplyResources(Me.RadioButton16, "RadioButton16")
        Me.RadioButton16.Checked = True
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.TabStop = True
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'RadioButton17
        '
        resources.ApplyResources(Me.RadioButton17, "RadioButton17")
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'NumericUpDown7
        '
        resources.ApplyResources(Me.NumericUpDown7, "NumericUpDown7")
        Me.NumericUpDown7.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Name = "Label21"
        '
        'LabelFLCW
        '
        resources.ApplyResources(Me.LabelFLCW, "LabelFLCW")
        Me.LabelFLCW.Name = "LabelFLCW"
        '
        'ComboBoxControlModeFw
        '
        Me.ComboBoxControlModeFw.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxControlModeFw.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxControlModeFw, "ComboBoxControlModeFw")
        Me.ComboBoxControlModeFw.Name = "ComboBoxControlModeFw"
        '
        'LabelModeFw
        '
        resources.ApplyResources(Me.LabelModeFw, "LabelModeFw")
        Me.LabelModeFw.Name = "LabelModeFw"
        '
        'ComboBoxLooseConditionFw
        '
        Me.ComboBoxLooseConditionFw.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxLooseConditionFw, "ComboBoxLooseConditionFw")
        Me.ComboBoxLooseConditionFw.FormattingEnabled = True
        Me.ComboBoxLooseConditionFw.Name = "ComboBoxLooseConditionFw"
        '
        'LabelLooseSpeedFw
        '
        resources.ApplyResources(Me.LabelLooseSpeedFw, "LabelLooseSpeedFw")
        Me.LabelLooseSpeedFw.Name = "LabelLooseSpeedFw"
        '
        'LabelLooseUnitFw
        '
        resources.ApplyResources(Me.LabelLooseUnitFw, "LabelLooseUnitFw")
        Me.LabelLooseUnitFw.Name = "LabelLooseUnitFw"
        '
        'NumericLooseSFw
        '
        resources.ApplyResources(Me.NumericLooseSFw, "NumericLooseSFw")
        Me.NumericLooseSFw.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericLooseSFw.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericLooseSFw.Name = "NumericLooseSFw"
        '
        'LabelLooseConditionFw
        '
        resources.ApplyResources(Me.LabelLooseConditionFw, "LabelLooseConditionFw")
        Me.LabelLooseConditionFw.Name = "LabelLooseConditionFw"
        '
        'LabelLooseSpeedUnitRadicalFw
        '
        resources.ApplyResources(Me.LabelLooseSpeedUnitRadicalFw, "LabelLooseSpeedUnitRadicalFw")
        Me.LabelLooseSpeedUnitRadicalFw.Name = "LabelLooseSpeedUnitRadicalFw"
        '
        'LabelLooseSpeedUnitFw
        '
        resources.ApplyResources(Me.LabelLooseSpeedUnitFw, "LabelLooseSpeedUnitFw")
        Me.LabelLooseSpeedUnitFw.Name = "LabelLooseSpeedUnitFw"
        '
        'NumericLooseMinFw
        '
        resources.ApplyResources(Me.NumericLooseMinFw, "NumericLooseMinFw")
        Me.NumericLooseMinFw.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericLooseMinFw.Name = "NumericLooseMinFw"
        '
        'GroupBoxWorkableRe
        '
        Me.GroupBoxWorkableRe.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxWorkableRe.Controls.Add(Me.LabelAllRe)
        Me.GroupBoxWorkableRe.Controls.Add(Me.LabelWorkableRe)
        Me.GroupBoxWorkableRe.Controls.Add(Me.LabelWorkableLoUnitRe)
        Me.GroupBoxWorkableRe.Controls.Add(Me.CheckBoxWorkableHiRe)
        Me.GroupBoxWorkableRe.Controls.Add(Me.CheckBoxWorkableLoRe)
        Me.GroupBoxWorkableRe.Controls.Add(Me.LabelWorkableHiRe)
        Me.GroupBoxWorkableRe.Controls.Add(Me.LabelWorkableLoRe)
        Me.GroupBoxWorkableRe.Controls.Add(Me.Panel30)
        Me.GroupBoxWorkableRe.Controls.Add(Me.Label26)
        Me.GroupBoxWorkableRe.Controls.Add(Me.NumericUpDown3)
        Me.GroupBoxWorkableRe.Controls.Add(Me.Label32)
        Me.GroupBoxWorkableRe.Controls.Add(Me.Label36)
        Me.GroupBoxWorkableRe.Controls.Add(Me.NumericWorkableLimitTimeRe)
        Me.GroupBoxWorkableRe.Controls.Add(Me.NumericWorkableMinRe)
        resources.ApplyResources(Me.GroupBoxWorkableRe, "GroupBoxWorkableRe")
        Me.GroupBoxWorkableRe.Name = "GroupBoxWorkableRe"
        Me.GroupBoxWorkableRe.TabStop = False
        '
        'LabelAllRe
        '
        resources.ApplyResources(Me.LabelAllRe, "LabelAllRe")
        Me.LabelAllRe.Name = "LabelAllRe"
        '
        'LabelWorkableRe
        '
        resources.ApplyResources(Me.LabelWorkableRe, "LabelWorkableRe")
        Me.LabelWorkableRe.Name = "LabelWorkableRe"
        '
        'LabelWorkableLoUnitRe
        '
        resources.ApplyResources(Me.LabelWorkableLoUnitRe, "LabelWorkableLoUnitRe")
        Me.LabelWorkableLoUnitRe.Name = "LabelWorkableLoUnitRe"
        '
        'CheckBoxWorkableHiRe
        '
        resources.ApplyResources(Me.CheckBoxWorkableHiRe, "CheckBoxWorkableHiRe")
        Me.CheckBoxWorkableHiRe.Name = "CheckBoxWorkableHiRe"
        Me.CheckBoxWorkableHiRe.UseVisualStyleBackColor = True
        '
        'CheckBoxWorkableLoRe
        '
        resources.ApplyResources(Me.CheckBoxWorkableLoRe, "CheckBoxWorkableLoRe")
        Me.CheckBoxWorkableLoRe.Name = "CheckBoxWorkableLoRe"
        Me.CheckBoxWorkableLoRe.UseVisualStyleBackColor = True
        '
        'LabelWorkableHiRe
        '
        resources.ApplyResources(Me.LabelWorkableHiRe, "LabelWorkableHiRe")
        Me.LabelWorkableHiRe.Name = "LabelWorkableHiRe"
        '
        'LabelWorkableLoRe
        '
        resources.ApplyResources(Me.LabelWorkableLoRe, "LabelWorkableLoRe")
        Me.LabelWorkableLoRe.Name = "LabelWorkableLoRe"
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.RadioButton5)
        Me.Panel30.Controls.Add(Me.RadioButton6)
        resources.ApplyResources(Me.Panel30, "Panel30")
        Me.Panel30.Name = "Panel30"
        '
        'RadioButton5
        '
        resources.ApplyResources(Me.RadioButton5, "RadioButton5")
        Me.RadioButton5.Checked = True
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        resources.ApplyResources(Me.RadioButton6, "RadioButton6")
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Name = "Label26"
        '
        'NumericUpDown3
        '
        resources.ApplyResources(Me.NumericUpDown3, "NumericUpDown3")
        Me.NumericUpDown3.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.Name = "Label32"
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.Name = "Label36"
        '
        'NumericWorkableLimitTimeRe
        '
        Me.NumericWorkableLimitTimeRe.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericWorkableLimitTimeRe, "NumericWorkableLimitTimeRe")
        Me.NumericWorkableLimitTimeRe.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericWorkableLimitTimeRe.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericWorkableLimitTimeRe.Name = "NumericWorkableLimitTimeRe"
        '
        'NumericWorkableMinRe
        '
        Me.NumericWorkableMinRe.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericWorkableMinRe, "NumericWorkableMinRe")
        Me.NumericWorkableMinRe.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericWorkableMinRe.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericWorkableMinRe.Name = "NumericWorkableMinRe"
        '
        'GroupBoxFLCCW
        '
        Me.GroupBoxFLCCW.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxFLCCW.Controls.Add(Me.LabelImpactForceUnitTojiRe)
        Me.GroupBoxFLCCW.Controls.Add(Me.LabelImpactForceUnitRe2)
        Me.GroupBoxFLCCW.Controls.Add(Me.LabelImpactForceUnitRe)
        Me.GroupBoxFLCCW.Controls.Add(Me.LabelDetectCancelUnitRe)
        Me.GroupBoxFLCCW.Controls.Add(Me.CheckBoxDetectCancelRe)
        Me.GroupBoxFLCCW.Controls.Add(Me.LabelDetectCancelRe)
        Me.GroupBoxFLCCW.Controls.Add(Me.NumericDetectCancelRe)
        Me.GroupBoxFLCCW.Controls.Add(Me.ComboBoxBitLengthRe)
        Me.GroupBoxFLCCW.Controls.Add(Me.LabelBitLengthRe)
        Me.GroupBoxFLCCW.Controls.Add(Me.NumericRundownLevelRe)
        Me.GroupBoxFLCCW.Controls.Add(Me.LabelRundownLevelUnitRe)
        Me.GroupBoxFLCCW.Controls.Add(Me.NumericTorqueRe)
        Me.GroupBoxFLCCW.Controls.Add(Me.LabelRundownLevelRe)
        Me.GroupBoxFLCCW.Controls.Add(Me.LabelTorqueUnitRe)
        Me.GroupBoxFLCCW.Controls.Add(Me.Panel27)
        Me.GroupBoxFLCCW.Controls.Add(Me.LabelTorqueRe)
        Me.GroupBoxFLCCW.Controls.Add(Me.Label28)
        Me.GroupBoxFLCCW.Controls.Add(Me.NumericUpDown8)
        Me.GroupBoxFLCCW.Controls.Add(Me.Label30)
        Me.GroupBoxFLCCW.Controls.Add(Me.LabelFLCCW)
        resources.ApplyResources(Me.GroupBoxFLCCW, "GroupBoxFLCCW")
        Me.GroupBoxFLCCW.Name = "GroupBoxFLCCW"
        Me.GroupBoxFLCCW.TabStop = False
        '
        'LabelImpactForceUnitTojiRe
        '
        resources.ApplyResources(Me.LabelImpactForceUnitTojiRe, "LabelImpactForceUnitTojiRe")
        Me.LabelImpactForceUnitTojiRe.Name = "LabelImpactForceUnitTojiRe"
        '
        'LabelImpactForceUnitRe2
        '
        resources.ApplyResources(Me.LabelImpactForceUnitRe2, "LabelImpactForceUnitRe2")
        Me.LabelImpactForceUnitRe2.Name = "LabelImpactForceUnitRe2"
        '
        'LabelImpactForceUnitRe
        '
        resources.ApplyResources(Me.LabelImpactForceUnitRe, "LabelImpactForceUnitRe")
        Me.LabelImpactForceUnitRe.Name = "LabelImpactForceUnitRe"
        '
        'LabelDetectCancelUnitRe
        '
        resources.ApplyResources(Me.LabelDetectCancelUnitRe, "LabelDetectCancelUnitRe")
        Me.LabelDetectCancelUnitRe.Name = "LabelDetectCancelUnitRe"
        '
        'CheckBoxDetectCancelRe
        '
        resources.ApplyResources(Me.CheckBoxDetectCancelRe, "CheckBoxDetectCancelRe")
        Me.CheckBoxDetectCancelRe.Name = "CheckBoxDetectCancelRe"
        Me.CheckBoxDetectCancelRe.UseVisualStyleBackColor = True
        '
        'LabelDetectCancelRe
        '
        resources.ApplyResources(Me.LabelDetectCancelRe, "LabelDetectCancelRe")
        Me.LabelDetectCancelRe.Name = "LabelDetectCancelRe"
        '
        'NumericDetectCancelRe
        '
        Me.NumericDetectCancelRe.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericDetectCancelRe, "NumericDetectCancelRe")
        Me.NumericDetectCancelRe.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericDetectCancelRe.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericDetectCancelRe.Name = "NumericDetectCancelRe"
        '
        'ComboBoxBitLengthRe
        '
        Me.ComboBoxBitLengthRe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxBitLengthRe, "ComboBoxBitLengthRe")
        Me.ComboBoxBitLengthRe.FormattingEnabled = True
        Me.ComboBoxBitLengthRe.Name = "ComboBoxBitLengthRe"
        '
        'LabelBitLengthRe
        '
        resources.ApplyResources(Me.LabelBitLengthRe, "LabelBitLengthRe")
        Me.LabelBitLengthRe.Name = "LabelBitLengthRe"
        '
        'NumericRundownLevelRe
        '
        resources.ApplyResources(Me.NumericRundownLevelRe, "NumericRundownLevelRe")
        Me.NumericRundownLevelRe.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericRundownLevelRe.Name = "NumericRundownLevelRe"
        '
        'LabelRundownLevelUnitRe
        '
        resources.ApplyResources(Me.LabelRundownLevelUnitRe, "LabelRundownLevelUnitRe")
        Me.LabelRundownLevelUnitRe.Name = "LabelRundownLevelUnitRe"
        '
        'NumericTorqueRe
        '
        resources.ApplyResources(Me.NumericTorqueRe, "NumericTorqueRe")
        Me.NumericTorqueRe.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericTorqueRe.Name = "NumericTorqueRe"
        '
        'LabelRundownLevelRe
        '
        resources.ApplyResources(Me.LabelRundownLevelRe, "LabelRundownLevelRe")
        Me.LabelRundownLevelRe.Name = "LabelRundownLevelRe"
        '
        'LabelTorqueUnitRe
        '
        resources.ApplyResources(Me.LabelTorqueUnitRe, "LabelTorqueUnitRe")
        Me.LabelTorqueUnitRe.Name = "LabelTorqueUnitRe"
        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.RadioButton19)
        Me.Panel27.Controls.Add(Me.RadioButton20)
        resources.ApplyResources(Me.Panel27, "Panel27")
        Me.Panel27.Name = "Panel27"
        '
        'RadioButton19
        '
        resources.ApplyResources(Me.RadioButton19, "RadioButton19")
        Me.RadioButton19.Checked = True
        Me.RadioButton19.Name = "RadioButton19"
        Me.RadioButton19.TabStop = True
        Me.RadioButton19.UseVisualStyleBackColor = True
        '
        'RadioButton20
        '
        resources.ApplyResources(Me.RadioButton20, "RadioButton20")
        Me.RadioButton20.Name = "RadioButton20"
        Me.RadioButton20.UseVisualStyleBackColor = True
        '
        'LabelTorqueRe
        '
        resources.ApplyResources(Me.LabelTorqueRe, "LabelTorqueRe")
        Me.LabelTorqueRe.Name = "LabelTorqueRe"
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'NumericUpDown8
        '
        resources.ApplyResources(Me.NumericUpDown8, "NumericUpDown8")
        Me.NumericUpDown8.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        '
        'Label30
        '
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.Name = "Label30"
        '
        'LabelFLCCW
        '
        resources.ApplyResources(Me.LabelFLCCW, "LabelFLCCW")
        Me.LabelFLCCW.Name = "LabelFLCCW"
        '
        'ComboBoxControlModeRe
        '
        Me.ComboBoxControlModeRe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxControlModeRe.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxControlModeRe, "ComboBoxControlModeRe")
        Me.ComboBoxControlModeRe.Name = "ComboBoxControlModeRe"
        '
        'LabelModeRe
        '
        resources.ApplyResources(Me.LabelModeRe, "LabelModeRe")
        Me.LabelModeRe.Name = "LabelModeRe"
        '
        'ComboBoxLooseConditionRe
        '
        Me.ComboBoxLooseConditionRe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxLooseConditionRe, "ComboBoxLooseConditionRe")
        Me.ComboBoxLooseConditionRe.FormattingEnabled = True
        Me.ComboBoxLooseConditionRe.Name = "ComboBoxLooseConditionRe"
        '
        'LabelLooseSpeedRe
        '
        resources.ApplyResources(Me.LabelLooseSpeedRe, "LabelLooseSpeedRe")
        Me.LabelLooseSpeedRe.Name = "LabelLooseSpeedRe"
        '
        'LabelLooseSpeedUnitRadicalRe
        '
        resources.ApplyResources(Me.LabelLooseSpeedUnitRadicalRe, "LabelLooseSpeedUnitRadicalRe")
        Me.LabelLooseSpeedUnitRadicalRe.Name = "LabelLooseSpeedUnitRadicalRe"
        '
        'NumericLooseMinRe
        '
        resources.ApplyResources(Me.NumericLooseMinRe, "NumericLooseMinRe")
        Me.NumericLooseMinRe.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericLooseMinRe.Name = "NumericLooseMinRe"
        '
        'LabelLooseSpeedUnitRe
        '
        resources.ApplyResources(Me.LabelLooseSpeedUnitRe, "LabelLooseSpeedUnitRe")
        Me.LabelLooseSpeedUnitRe.Name = "LabelLooseSpeedUnitRe"
        '
        'LabelLooseUnitRe
        '
        resources.ApplyResources(Me.LabelLooseUnitRe, "LabelLooseUnitRe")
        Me.LabelLooseUnitRe.Name = "LabelLooseUnitRe"
        '
        'LabelLooseConditionRe
        '
        resources.ApplyResources(Me.LabelLooseConditionRe, "LabelLooseConditionRe")
        Me.LabelLooseConditionRe.Name = "LabelLooseConditionRe"
        '
        'NumericLooseSRe
        '
        resources.ApplyResources(Me.NumericLooseSRe, "NumericLooseSRe")
        Me.NumericLooseSRe.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericLooseSRe.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericLooseSRe.Name = "NumericLooseSRe"
        '
        'GroupBoxPreRe
        '
        Me.GroupBoxPreRe.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxPreRe.Controls.Add(Me.LabelPrePhaseUnitTojiRe)
        Me.GroupBoxPreRe.Controls.Add(Me.CheckBoxPrePhaseRe)
        Me.GroupBoxPreRe.Controls.Add(Me.ComboBoxPreConditionRe)
        Me.GroupBoxPreRe.Controls.Add(Me.ComboBoxPrePhaseRe)
        Me.GroupBoxPreRe.Controls.Add(Me.LabelPrePhaseSpeedRe)
        Me.GroupBoxPreRe.Controls.Add(Me.LabelPrePhaseUnitRadicalRe)
        Me.GroupBoxPreRe.Controls.Add(Me.Panel25)
        Me.GroupBoxPreRe.Controls.Add(Me.Label16)
        Me.GroupBoxPreRe.Controls.Add(Me.NumericUpDown5)
        Me.GroupBoxPreRe.Controls.Add(Me.Label19)
        Me.GroupBoxPreRe.Controls.Add(Me.Label20)
        Me.GroupBoxPreRe.Controls.Add(Me.LabelPreRe)
        Me.GroupBoxPreRe.Controls.Add(Me.LabelPrePhaseRe)
        Me.GroupBoxPreRe.Controls.Add(Me.LabelPrePhaseUnitsRe)
        Me.GroupBoxPreRe.Controls.Add(Me.LabelPrePhaseConditionRe)
        Me.GroupBoxPreRe.Controls.Add(Me.NumericPrePhaseSRe)
        Me.GroupBoxPreRe.Controls.Add(Me.NumericPrePhaseMinRe)
        Me.GroupBoxPreRe.Controls.Add(Me.LabelPrePhaseUnitRe)
        resources.ApplyResources(Me.GroupBoxPreRe, "GroupBoxPreRe")
        Me.GroupBoxPreRe.Name = "GroupBoxPreRe"
        Me.GroupBoxPreRe.TabStop = False
        '
        'LabelPrePhaseUnitTojiRe
        '
        resources.ApplyResources(Me.LabelPrePhaseUnitTojiRe, "LabelPrePhaseUnitTojiRe")
        Me.LabelPrePhaseUnitTojiRe.Name = "LabelPrePhaseUnitTojiRe"
        '
        'CheckBoxPrePhaseRe
        '
        resources.ApplyResources(Me.CheckBoxPrePhaseRe, "CheckBoxPrePhaseRe")
        Me.CheckBoxPrePhaseRe.Name = "CheckBoxPrePhaseRe"
        Me.CheckBoxPrePhaseRe.UseVisualStyleBackColor = True
        '
        'ComboBoxPreConditionRe
        '
        Me.ComboBoxPreConditionRe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxPreConditionRe, "ComboBoxPreConditionRe")
        Me.ComboBoxPreConditionRe.FormattingEnabled = True
        Me.ComboBoxPreConditionRe.Name = "ComboBoxPreConditionRe"
        '
        'ComboBoxPrePhaseRe
        '
        Me.ComboBoxPrePhaseRe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxPrePhaseRe, "ComboBoxPrePhaseRe")
        Me.ComboBoxPrePhaseRe.FormattingEnabled = True
        Me.ComboBoxPrePhaseRe.Name = "ComboBoxPrePhaseRe"
        '
        'LabelPrePhaseSpeedRe
        '
        resources.ApplyResources(Me.LabelPrePhaseSpeedRe, "LabelPrePhaseSpeedRe")
        Me.LabelPrePhaseSpeedRe.Name = "LabelPrePhaseSpeedRe"
        '
        'LabelPrePhaseUnitRadicalRe
        '
        resources.ApplyResources(Me.LabelPrePhaseUnitRadicalRe, "LabelPrePhaseUnitRadicalRe")
        Me.LabelPrePhaseUnitRadicalRe.Name = "LabelPrePhaseUnitRadicalRe"
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.RadioButton12)
        Me.Panel25.Controls.Add(Me.RadioButton13)
        resources.ApplyResources(Me.Panel25, "Panel25")
        Me.Panel25.Name = "Panel25"
        '
        'RadioButton12
        '
        resources.ApplyResources(Me.RadioButton12, "RadioButton12")
        Me.RadioButton12.Checked = True
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        resources.ApplyResources(Me.RadioButton13, "RadioButton13")
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'NumericUpDown5
        '
        resources.ApplyResources(Me.NumericUpDown5, "NumericUpDown5")
        Me.NumericUpDown5.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Name = "Label19"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Name = "Label20"
        '
        'LabelPreRe
        '
        resources.ApplyResources(Me.LabelPreRe, "LabelPreRe")
        Me.LabelPreRe.Name = "LabelPreRe"
        '
        'LabelPrePhaseRe
        '
        resources.ApplyResources(Me.LabelPrePhaseRe, "LabelPrePhaseRe")
        Me.LabelPrePhaseRe.Name = "LabelPrePhaseRe"
        '
        'LabelPrePhaseUnitsRe
        '
        resources.ApplyResources(Me.LabelPrePhaseUnitsRe, "LabelPrePhaseUnitsRe")
        Me.LabelPrePhaseUnitsRe.Name = "LabelPrePhaseUnitsRe"
        '
        'LabelPrePhaseConditionRe
        '
        resources.ApplyResources(Me.LabelPrePhaseConditionRe, "LabelPrePhaseConditionRe")
        Me.LabelPrePhaseConditionRe.Name = "LabelPrePhaseConditionRe"
        '
        'NumericPrePhaseSRe
        '
        resources.ApplyResources(Me.NumericPrePhaseSRe, "NumericPrePhaseSRe")
        Me.NumericPrePhaseSRe.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericPrePhaseSRe.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericPrePhaseSRe.Name = "NumericPrePhaseSRe"
        '
        'NumericPrePhaseMinRe
        '
        resources.ApplyResources(Me.NumericPrePhaseMinRe, "NumericPrePhaseMinRe")
        Me.NumericPrePhaseMinRe.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericPrePhaseMinRe.Name = "NumericPrePhaseMinRe"
        '
        'LabelPrePhaseUnitRe
        '
        resources.ApplyResources(Me.LabelPrePhaseUnitRe, "LabelPrePhaseUnitRe")
        Me.LabelPrePhaseUnitRe.Name = "LabelPrePhaseUnitRe"
        '
        'CheckBoxPostPhaseRe
        '
        resources.ApplyResources(Me.CheckBoxPostPhaseRe, "CheckBoxPostPhaseRe")
        Me.CheckBoxPostPhaseRe.Name = "CheckBoxPostPhaseRe"
        Me.CheckBoxPostPhaseRe.UseVisualStyleBackColor = True
        '
        'ComboBoxPostConditionRe
        '
        Me.ComboBoxPostConditionRe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxPostConditionRe, "ComboBoxPostConditionRe")
        Me.ComboBoxPostConditionRe.FormattingEnabled = True
        Me.ComboBoxPostConditionRe.Name = "ComboBoxPostConditionRe"
        '
        'ComboBoxPostPhaseRe
        '
        Me.ComboBoxPostPhaseRe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxPostPhaseRe, "ComboBoxPostPhaseRe")
        Me.ComboBoxPostPhaseRe.FormattingEnabled = True
        Me.ComboBoxPostPhaseRe.Name = "ComboBoxPostPhaseRe"
        '
        'LabelPostPhaseSpeedRe
        '
        resources.ApplyResources(Me.LabelPostPhaseSpeedRe, "LabelPostPhaseSpeedRe")
        Me.LabelPostPhaseSpeedRe.Name = "LabelPostPhaseSpeedRe"
        '
        'LabelPostPhaseUnitRadicalRe
        '
        resources.ApplyResources(Me.LabelPostPhaseUnitRadicalRe, "LabelPostPhaseUnitRadicalRe")
        Me.LabelPostPhaseUnitRadicalRe.Name = "LabelPostPhaseUnitRadicalRe"
        '
        'LabelPostPhaseUnitsRe
        '
        resources.ApplyResources(Me.LabelPostPhaseUnitsRe, "LabelPostPhaseUnitsRe")
        Me.LabelPostPhaseUnitsRe.Name = "LabelPostPhaseUnitsRe"
        '
        'NumericPostPhaseSRe
        '
        resources.ApplyResources(Me.NumericPostPhaseSRe, "NumericPostPhaseSRe")
        Me.NumericPostPhaseSRe.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericPostPhaseSRe.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericPostPhaseSRe.Name = "NumericPostPhaseSRe"
        '
        'LabelPostPhaseUnitRe
        '
        resources.ApplyResources(Me.LabelPostPhaseUnitRe, "LabelPostPhaseUnitRe")
        Me.LabelPostPhaseUnitRe.Name = "LabelPostPhaseUnitRe"
        '
        'NumericPostPhaseMinRe
        '
        resources.ApplyResources(Me.NumericPostPhaseMinRe, "NumericPostPhaseMinRe")
        Me.NumericPostPhaseMinRe.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericPostPhaseMinRe.Name = "NumericPostPhaseMinRe"
        '
        'LabelPostPhaseConditionRe
        '
        resources.ApplyResources(Me.LabelPostPhaseConditionRe, "LabelPostPhaseConditionRe")
        Me.LabelPostPhaseConditionRe.Name = "LabelPostPhaseConditionRe"
        '
        'LabelPostPhaseRe
        '
        resources.ApplyResources(Me.LabelPostPhaseRe, "LabelPostPhaseRe")
        Me.LabelPostPhaseRe.Name = "LabelPostPhaseRe"
        '
        'ButtonMaintenance
        '
        Me.ButtonMaintenance.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.ButtonMaintenance, "ButtonMaintenance")
        Me.ButtonMaintenance.Name = "ButtonMaintenance"
        Me.ButtonMaintenance.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LanguageLToolStripMenuItem, Me.PasswordToolStripMenuItem, Me.HelpHToolStripMenuItem})
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'LanguageLToolStripMenuItem
        '
        Me.LanguageLToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JToolStripMenuItem, Me.EToolStripMenuItem, Me.FToolStripMenuItem, Me.GToolStripMenuItem, Me.IToolStripMenuItem, Me.DToolStripMenuItem, Me.SToolStripMenuItem, Me.PorToolStripMenuItem, Me.ChiToolStripMenuItem, Me.ThaiToolStripMenuItem, Me.IndonesiaToolStripMenuItem})
        Me.LanguageLToolStripMenuItem.Name = "LanguageLToolStripMenuItem"
        resources.ApplyResources(Me.LanguageLToolStripMenuItem, "LanguageLToolStripMenuItem")
        '
        'JToolStripMenuItem
        '
        Me.JToolStripMenuItem.Name = "JToolStripMenuItem"
        resources.ApplyResources(Me.JToolStripMenuItem, "JToolStripMenuItem")
        '
        'EToolStripMenuItem
        '
        Me.EToolStripMenuItem.Name = "EToolStripMenuItem"
        resources.ApplyResources(Me.EToolStripMenuItem, "EToolStripMenuItem")
        '
        'FToolStripMenuItem
        '
        Me.FToolStripMenuItem.Name = "FToolStripMenuItem"
        resources.ApplyResources(Me.FToolStripMenuItem, "FToolStripMenuItem")
        '
        'GToolStripMenuItem
        '
        Me.GToolStripMenuItem.Name = "GToolStripMenuItem"
        resources.ApplyResources(Me.GToolStripMenuItem, "GToolStripMenuItem")
        '
        'IToolStripMenuItem
        '
        Me.IToolStripMenuItem.Name = "IToolStripMenuItem"
        resources.ApplyResources(Me.IToolStripMenuItem, "IToolStripMenuItem")
        '
        'DToolStripMenuItem
        '
        Me.DToolStripMenuItem.Name = "DToolStripMenuItem"
        resources.ApplyResources(Me.DToolStripMenuItem, "DToolStripMenuItem")
        '
        'SToolStripMenuItem
        '
        Me.SToolStripMenuItem.Name = "SToolStripMenuItem"
        resources.ApplyResources(Me.SToolStripMenuItem, "SToolStripMenuItem")
        '
        'PorToolStripMenuItem
        '
        Me.PorToolStripMenuItem.Name = "PorToolStripMenuItem"
        resources.ApplyResources(Me.PorToolStripMenuItem, "PorToolStripMenuItem")
        '
        'ChiToolStripMenuItem
        '
        Me.ChiToolStripMenuItem.Name = "ChiToolStripMenuItem"
        resources.ApplyResources(Me.ChiToolStripMenuItem, "ChiToolStripMenuItem")
        '
        'ThaiToolStripMenuItem
        '
        Me.ThaiToolStripMenuItem.Name = "ThaiToolStripMenuItem"
        resources.ApplyResources(Me.ThaiToolStripMenuItem, "ThaiToolStripMenuItem")
        '
        'IndonesiaToolStripMenuItem
        '
        Me.IndonesiaToolStripMenuItem.Name = "IndonesiaToolStripMenuItem"
        resources.ApplyResources(Me.IndonesiaToolStripMenuItem, "IndonesiaToolStripMenuItem")
        '
        'PasswordToolStripMenuItem
        '
        Me.PasswordToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ONOFFToolStripMenuItem, Me.PassChangeToolStripMenuItem})
        Me.PasswordToolStripMenuItem.Name = "PasswordToolStripMenuItem"
        resources.ApplyResources(Me.PasswordToolStripMenuItem, "PasswordToolStripMenuItem")
        '
        'ONOFFToolStripMenuItem
        '
        Me.ONOFFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ONToolStripMenuItem, Me.OFFToolStripMenuItem})
        Me.ONOFFToolStripMenuItem.Name = "ONOFFToolStripMenuItem"
        resources.ApplyResources(Me.ONOFFToolStripMenuItem, "ONOFFToolStripMenuItem")
        '
        'ONToolStripMenuItem
        '
        Me.ONToolStripMenuItem.Name = "ONToolStripMenuItem"
        resources.ApplyResources(Me.ONToolStripMenuItem, "ONToolStripMenuItem")
        '
        'OFFToolStripMenuItem
        '
        Me.OFFToolStripMenuItem.Name = "OFFToolStripMenuItem"
        resources.ApplyResources(Me.OFFToolStripMenuItem, "OFFToolStripMenuItem")
        '
        'PassChangeToolStripMenuItem
        '
        Me.PassChangeToolStripMenuItem.Name = "PassChangeToolStripMenuItem"
        resources.ApplyResources(Me.PassChangeToolStripMenuItem, "PassChangeToolStripMenuItem")
        '
        'HelpHToolStripMenuItem
        '
        Me.HelpHToolStripMenuItem.Name = "HelpHToolStripMenuItem"
        resources.ApplyResources(Me.HelpHToolStripMenuItem, "HelpHToolStripMenuItem")
        '
        'ButtonCurrentInfo
        '
        Me.ButtonCurrentInfo.BackColor = System.Drawing.SystemColors.ControlLight
        resources.ApplyResources(Me.ButtonCurrentInfo, "ButtonCurrentInfo")
        Me.ButtonCurrentInfo.Name = "ButtonCurrentInfo"
        Me.ButtonCurrentInfo.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageForward)
        Me.TabControl1.Controls.Add(Me.TabPageReverse)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        '
        'TabPageForward
        '
        Me.TabPageForward.BackColor = System.Drawing.SystemColors.Control
        Me.TabPageForward.Controls.Add(Me.GroupBox1)
        Me.TabPageForward.Controls.Add(Me.GroupBoxPostFw)
        Me.TabPageForward.Controls.Add(Me.ButtonCWInitialize)
        Me.TabPageForward.Controls.Add(Me.GroupBoxWorkableFw)
        Me.TabPageForward.Controls.Add(Me.GroupBoxPreFw)
        resources.ApplyResources(Me.TabPageForward, "TabPageForward")
        Me.TabPageForward.Name = "TabPageForward"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.GroupBoxLooseFw)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.NumericUpDown16)
        Me.GroupBox1.Controls.Add(Me.GroupBoxFLCW)
        Me.GroupBox1.Controls.Add(Me.LabelMainFw)
        Me.GroupBox1.Controls.Add(Me.ComboBoxControlModeFw)
        Me.GroupBox1.Controls.Add(Me.LabelModeFw)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'GroupBoxLooseFw
        '
        Me.GroupBoxLooseFw.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxLooseFw.Controls.Add(Me.LabelImpactForceUnitLooseTojiFw)
        Me.GroupBoxLooseFw.Controls.Add(Me.LabelLooseSpeedUnitTojiFw)
        Me.GroupBoxLooseFw.Controls.Add(Me.LabelImpactForceUnitLooseFw2)
        Me.GroupBoxLooseFw.Controls.Add(Me.LabelImpactForceUnitLooseFw)
        Me.GroupBoxLooseFw.Controls.Add(Me.LabelLooseSpeedUnitRadicalFw)
        Me.GroupBoxLooseFw.Controls.Add(Me.ComboBoxBitLengthLooseFw)
        Me.GroupBoxLooseFw.Controls.Add(Me.LabelLooseSpeedUnitFw)
        Me.GroupBoxLooseFw.Controls.Add(Me.LabelBitLengthLooseFw)
        Me.GroupBoxLooseFw.Controls.Add(Me.Panel6)
        Me.GroupBoxLooseFw.Controls.Add(Me.Label51)
        Me.GroupBoxLooseFw.Controls.Add(Me.ComboBoxLooseConditionFw)
        Me.GroupBoxLooseFw.Controls.Add(Me.NumericUpDown14)
        Me.GroupBoxLooseFw.Controls.Add(Me.LabelLooseSpeedFw)
        Me.GroupBoxLooseFw.Controls.Add(Me.Label52)
        Me.GroupBoxLooseFw.Controls.Add(Me.Label53)
        Me.GroupBoxLooseFw.Controls.Add(Me.LabelLooseFw)
        Me.GroupBoxLooseFw.Controls.Add(Me.NumericLooseMinFw)
        Me.GroupBoxLooseFw.Controls.Add(Me.LabelLooseUnitFw)
        Me.GroupBoxLooseFw.Controls.Add(Me.LabelLooseConditionFw)
        Me.GroupBoxLooseFw.Controls.Add(Me.NumericLooseSFw)
        resources.ApplyResources(Me.GroupBoxLooseFw, "GroupBoxLooseFw")
        Me.GroupBoxLooseFw.Name = "GroupBoxLooseFw"
        Me.GroupBoxLooseFw.TabStop = False
        '
        'LabelImpactForceUnitLooseTojiFw
        '
        resources.ApplyResources(Me.LabelImpactForceUnitLooseTojiFw, "LabelImpactForceUnitLooseTojiFw")
        Me.LabelImpactForceUnitLooseTojiFw.Name = "LabelImpactForceUnitLooseTojiFw"
        '
        'LabelLooseSpeedUnitTojiFw
        '
        resources.ApplyResources(Me.LabelLooseSpeedUnitTojiFw, "LabelLooseSpeedUnitTojiFw")
        Me.LabelLooseSpeedUnitTojiFw.Name = "LabelLooseSpeedUnitTojiFw"
        '
        'LabelImpactForceUnitLooseFw2
        '
        resources.ApplyResources(Me.LabelImpactForceUnitLooseFw2, "LabelImpactForceUnitLooseFw2")
        Me.LabelImpactForceUnitLooseFw2.Name = "LabelImpactForceUnitLooseFw2"
        '
        'LabelImpactForceUnitLooseFw
        '
        resources.ApplyResources(Me.LabelImpactForceUnitLooseFw, "LabelImpactForceUnitLooseFw")
        Me.LabelImpactForceUnitLooseFw.Name = "LabelImpactForceUnitLooseFw"
        '
        'ComboBoxBitLengthLooseFw
        '
        Me.ComboBoxBitLengthLooseFw.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxBitLengthLooseFw, "ComboBoxBitLengthLooseFw")
        Me.ComboBoxBitLengthLooseFw.FormattingEnabled = True
        Me.ComboBoxBitLengthLooseFw.Name = "ComboBoxBitLengthLooseFw"
        '
        'LabelBitLengthLooseFw
        '
        resources.ApplyResources(Me.LabelBitLengthLooseFw, "LabelBitLengthLooseFw")
        Me.LabelBitLengthLooseFw.Name = "LabelBitLengthLooseFw"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.RadioButton21)
        Me.Panel6.Controls.Add(Me.RadioButton22)
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.Name = "Panel6"
        '
        'RadioButton21
        '
        resources.ApplyResources(Me.RadioButton21, "RadioButton21")
        Me.RadioButton21.Checked = True
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.TabStop = True
        Me.RadioButton21.UseVisualStyleBackColor = True
        '
        'RadioButton22
        '
        resources.ApplyResources(Me.RadioButton22, "RadioButton22")
        Me.RadioButton22.Name = "RadioButton22"
        Me.RadioButton22.UseVisualStyleBackColor = True
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.Name = "Label51"
        '
        'NumericUpDown14
        '
        resources.ApplyResources(Me.NumericUpDown14, "NumericUpDown14")
        Me.NumericUpDown14.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown14.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDown14.Name = "NumericUpDown14"
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.Name = "Label52"
        '
        'Label53
        '
        resources.ApplyResources(Me.Label53, "Label53")
        Me.Label53.Name = "Label53"
        '
        'LabelLooseFw
        '
        resources.ApplyResources(Me.LabelLooseFw, "LabelLooseFw")
        Me.LabelLooseFw.Name = "LabelLooseFw"
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.Name = "Label39"
        '
        'NumericUpDown16
        '
        resources.ApplyResources(Me.NumericUpDown16, "NumericUpDown16")
        Me.NumericUpDown16.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown16.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDown16.Name = "NumericUpDown16"
        '
        'LabelMainFw
        '
        resources.ApplyResources(Me.LabelMainFw, "LabelMainFw")
        Me.LabelMainFw.Name = "LabelMainFw"
        '
        'GroupBoxPostFw
        '
        Me.GroupBoxPostFw.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxPostFw.Controls.Add(Me.LabelPostPhaseUnitTojiFw)
        Me.GroupBoxPostFw.Controls.Add(Me.LabelPostFw)
        Me.GroupBoxPostFw.Controls.Add(Me.LabelPostPhaseUnitsFwSub)
        Me.GroupBoxPostFw.Controls.Add(Me.NumericPostPhaseSFilterFw)
        Me.GroupBoxPostFw.Controls.Add(Me.LabelPostPhaseUnitRadicalFw)
        Me.GroupBoxPostFw.Controls.Add(Me.CheckBoxPostPhaseFw)
        Me.GroupBoxPostFw.Controls.Add(Me.Label24)
        Me.GroupBoxPostFw.Controls.Add(Me.NumericUpDown10)
        Me.GroupBoxPostFw.Controls.Add(Me.ComboBoxPostConditionFw)
        Me.GroupBoxPostFw.Controls.Add(Me.ComboBoxPostPhaseFw)
        Me.GroupBoxPostFw.Controls.Add(Me.LabelPostPhaseFw)
        Me.GroupBoxPostFw.Controls.Add(Me.LabelPostPhaseConditionFw)
        Me.GroupBoxPostFw.Controls.Add(Me.LabelPostPhaseSpeedFw)
        Me.GroupBoxPostFw.Controls.Add(Me.NumericPostPhaseMinFw)
        Me.GroupBoxPostFw.Controls.Add(Me.LabelPostPhaseUnitFw)
        Me.GroupBoxPostFw.Controls.Add(Me.NumericPostPhaseSFw)
        Me.GroupBoxPostFw.Controls.Add(Me.LabelPostPhaseUnitsFw)
        resources.ApplyResources(Me.GroupBoxPostFw, "GroupBoxPostFw")
        Me.GroupBoxPostFw.Name = "GroupBoxPostFw"
        Me.GroupBoxPostFw.TabStop = False
        '
        'LabelPostPhaseUnitTojiFw
        '
        resources.ApplyResources(Me.LabelPostPhaseUnitTojiFw, "LabelPostPhaseUnitTojiFw")
        Me.LabelPostPhaseUnitTojiFw.Name = "LabelPostPhaseUnitTojiFw"
        '
        'LabelPostFw
        '
        resources.ApplyResources(Me.LabelPostFw, "LabelPostFw")
        Me.LabelPostFw.Name = "LabelPostFw"
        '
        'LabelPostPhaseUnitsFwSub
        '
        resources.ApplyResources(Me.LabelPostPhaseUnitsFwSub, "LabelPostPhaseUnitsFwSub")
        Me.LabelPostPhaseUnitsFwSub.Name = "LabelPostPhaseUnitsFwSub"
        '
        'NumericPostPhaseSFilterFw
        '
        Me.NumericPostPhaseSFilterFw.BackColor = System.Drawing.SystemColors.Control
        Me.NumericPostPhaseSFilterFw.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.NumericPostPhaseSFilterFw, "NumericPostPhaseSFilterFw")
        Me.NumericPostPhaseSFilterFw.Name = "NumericPostPhaseSFilterFw"
        Me.NumericPostPhaseSFilterFw.ReadOnly = True
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'NumericUpDown10
        '
        resources.ApplyResources(Me.NumericUpDown10, "NumericUpDown10")
        Me.NumericUpDown10.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown10.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDown10.Name = "NumericUpDown10"
        '
        'ButtonCWInitialize
        '
        resources.ApplyResources(Me.ButtonCWInitialize, "ButtonCWInitialize")
        Me.ButtonCWInitialize.Name = "ButtonCWInitialize"
        Me.ButtonCWInitialize.UseVisualStyleBackColor = True
        '
        'GroupBoxWorkableFw
        '
        Me.GroupBoxWorkableFw.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxWorkableFw.Controls.Add(Me.LabelAllFw)
        Me.GroupBoxWorkableFw.Controls.Add(Me.LabelWorkableFw)
        Me.GroupBoxWorkableFw.Controls.Add(Me.LabelWorkableLoUnitFw)
        Me.GroupBoxWorkableFw.Controls.Add(Me.CheckBoxWorkableHiFw)
        Me.GroupBoxWorkableFw.Controls.Add(Me.CheckBoxWorkableLoFw)
        Me.GroupBoxWorkableFw.Controls.Add(Me.LabelWorkableHiFw)
        Me.GroupBoxWorkableFw.Controls.Add(Me.LabelWorkableLoFw)
        Me.GroupBoxWorkableFw.Controls.Add(Me.NumericWorkableMinFw)
        Me.GroupBoxWorkableFw.Controls.Add(Me.NumericWorkableLimitTimeFw)
        resources.ApplyResources(Me.GroupBoxWorkableFw, "GroupBoxWorkableFw")
        Me.GroupBoxWorkableFw.Name = "GroupBoxWorkableFw"
        Me.GroupBoxWorkableFw.TabStop = False
        '
        'LabelAllFw
        '
        resources.ApplyResources(Me.LabelAllFw, "LabelAllFw")
        Me.LabelAllFw.Name = "LabelAllFw"
        '
        'LabelWorkableFw
        '
        resources.ApplyResources(Me.LabelWorkableFw, "LabelWorkableFw")
        Me.LabelWorkableFw.Name = "LabelWorkableFw"
        '
        'LabelWorkableLoUnitFw
        '
        resources.ApplyResources(Me.LabelWorkableLoUnitFw, "LabelWorkableLoUnitFw")
        Me.LabelWorkableLoUnitFw.Name = "LabelWorkableLoUnitFw"
        '
        'CheckBoxWorkableHiFw
        '
        resources.ApplyResources(Me.CheckBoxWorkableHiFw, "CheckBoxWorkableHiFw")
        Me.CheckBoxWorkableHiFw.Name = "CheckBoxWorkableHiFw"
        Me.CheckBoxWorkableHiFw.UseVisualStyleBackColor = True
        '
        'CheckBoxWorkableLoFw
        '
        resources.ApplyResources(Me.CheckBoxWorkableLoFw, "CheckBoxWorkableLoFw")
        Me.CheckBoxWorkableLoFw.Name = "CheckBoxWorkableLoFw"
        Me.CheckBoxWorkableLoFw.UseVisualStyleBackColor = True
        '
        'LabelWorkableHiFw
        '
        resources.ApplyResources(Me.LabelWorkableHiFw, "LabelWorkableHiFw")
        Me.LabelWorkableHiFw.Name = "LabelWorkableHiFw"
        '
        'LabelWorkableLoFw
        '
        resources.ApplyResources(Me.LabelWorkableLoFw, "LabelWorkableLoFw")
        Me.LabelWorkableLoFw.Name = "LabelWorkableLoFw"
        '
        'NumericWorkableMinFw
        '
        Me.NumericWorkableMinFw.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericWorkableMinFw, "NumericWorkableMinFw")
        Me.NumericWorkableMinFw.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericWorkableMinFw.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericWorkableMinFw.Name = "NumericWorkableMinFw"
        '
        'NumericWorkableLimitTimeFw
        '
        Me.NumericWorkableLimitTimeFw.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericWorkableLimitTimeFw, "NumericWorkableLimitTimeFw")
        Me.NumericWorkableLimitTimeFw.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericWorkableLimitTimeFw.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericWorkableLimitTimeFw.Name = "NumericWorkableLimitTimeFw"
        '
        'TabPageReverse
        '
        Me.TabPageReverse.BackColor = System.Drawing.SystemColors.Control
        Me.TabPageReverse.Controls.Add(Me.GroupBox2)
        Me.TabPageReverse.Controls.Add(Me.GroupBoxPostRe)
        Me.TabPageReverse.Controls.Add(Me.ButtonCCWInitialize)
        Me.TabPageReverse.Controls.Add(Me.GroupBoxWorkableRe)
        Me.TabPageReverse.Controls.Add(Me.GroupBoxPreRe)
        resources.ApplyResources(Me.TabPageReverse, "TabPageReverse")
        Me.TabPageReverse.Name = "TabPageReverse"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.Panel8)
        Me.GroupBox2.Controls.Add(Me.GroupBoxLooseRe)
        Me.GroupBox2.Controls.Add(Me.Label42)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown9)
        Me.GroupBox2.Controls.Add(Me.GroupBoxFLCCW)
        Me.GroupBox2.Controls.Add(Me.Label46)
        Me.GroupBox2.Controls.Add(Me.ComboBoxControlModeRe)
        Me.GroupBox2.Controls.Add(Me.Label48)
        Me.GroupBox2.Controls.Add(Me.LabelModeRe)
        Me.GroupBox2.Controls.Add(Me.LabelMainRe)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.RadioButton3)
        Me.Panel8.Controls.Add(Me.RadioButton4)
        resources.ApplyResources(Me.Panel8, "Panel8")
        Me.Panel8.Name = "Panel8"
        '
        'RadioButton3
        '
        resources.ApplyResources(Me.RadioButton3, "RadioButton3")
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        resources.ApplyResources(Me.RadioButton4, "RadioButton4")
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'GroupBoxLooseRe
        '
        Me.GroupBoxLooseRe.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxLooseRe.Controls.Add(Me.LabelImpactForceUnitLooseTojiRe)
        Me.GroupBoxLooseRe.Controls.Add(Me.LabelLooseSpeedUnitTojiRe)
        Me.GroupBoxLooseRe.Controls.Add(Me.LabelImpactForceUnitLooseRe2)
        Me.GroupBoxLooseRe.Controls.Add(Me.LabelImpactForceUnitLooseRe)
        Me.GroupBoxLooseRe.Controls.Add(Me.ComboBoxBitLengthLooseRe)
        Me.GroupBoxLooseRe.Controls.Add(Me.LabelBitLengthLooseRe)
        Me.GroupBoxLooseRe.Controls.Add(Me.LabelLooseSpeedUnitRadicalRe)
        Me.GroupBoxLooseRe.Controls.Add(Me.LabelLooseSpeedUnitRe)
        Me.GroupBoxLooseRe.Controls.Add(Me.Panel7)
        Me.GroupBoxLooseRe.Controls.Add(Me.Label54)
        Me.GroupBoxLooseRe.Controls.Add(Me.ComboBoxLooseConditionRe)
        Me.GroupBoxLooseRe.Controls.Add(Me.NumericUpDown13)
        Me.GroupBoxLooseRe.Controls.Add(Me.Label55)
        Me.GroupBoxLooseRe.Controls.Add(Me.Label56)
        Me.GroupBoxLooseRe.Controls.Add(Me.LabelLooseRe)
        Me.GroupBoxLooseRe.Controls.Add(Me.LabelLooseSpeedRe)
        Me.GroupBoxLooseRe.Controls.Add(Me.NumericLooseSRe)
        Me.GroupBoxLooseRe.Controls.Add(Me.LabelLooseConditionRe)
        Me.GroupBoxLooseRe.Controls.Add(Me.LabelLooseUnitRe)
        Me.GroupBoxLooseRe.Controls.Add(Me.NumericLooseMinRe)
        resources.ApplyResources(Me.GroupBoxLooseRe, "GroupBoxLooseRe")
        Me.GroupBoxLooseRe.Name = "GroupBoxLooseRe"
        Me.GroupBoxLooseRe.TabStop = False
        '
        'LabelImpactForceUnitLooseTojiRe
        '
        resources.ApplyResources(Me.LabelImpactForceUnitLooseTojiRe, "LabelImpactForceUnitLooseTojiRe")
        Me.LabelImpactForceUnitLooseTojiRe.Name = "LabelImpactForceUnitLooseTojiRe"
        '
        'LabelLooseSpeedUnitTojiRe
        '
        resources.ApplyResources(Me.LabelLooseSpeedUnitTojiRe, "LabelLooseSpeedUnitTojiRe")
        Me.LabelLooseSpeedUnitTojiRe.Name = "LabelLooseSpeedUnitTojiRe"
        '
        'LabelImpactForceUnitLooseRe2
        '
        resources.ApplyResources(Me.LabelImpactForceUnitLooseRe2, "LabelImpactForceUnitLooseRe2")
        Me.LabelImpactForceUnitLooseRe2.Name = "LabelImpactForceUnitLooseRe2"
        '
        'LabelImpactForceUnitLooseRe
        '
        resources.ApplyResources(Me.LabelImpactForceUnitLooseRe, "LabelImpactForceUnitLooseRe")
        Me.LabelImpactForceUnitLooseRe.Name = "LabelImpactForceUnitLooseRe"
        '
        'ComboBoxBitLengthLooseRe
        '
        Me.ComboBoxBitLengthLooseRe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxBitLengthLooseRe, "ComboBoxBitLengthLooseRe")
        Me.ComboBoxBitLengthLooseRe.FormattingEnabled = True
        Me.ComboBoxBitLengthLooseRe.Name = "ComboBoxBitLengthLooseRe"
        '
        'LabelBitLengthLooseRe
        '
        resources.ApplyResources(Me.LabelBitLengthLooseRe, "LabelBitLengthLooseRe")
        Me.LabelBitLengthLooseRe.Name = "LabelBitLengthLooseRe"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.RadioButton23)
        Me.Panel7.Controls.Add(Me.RadioButton24)
        resources.ApplyResources(Me.Panel7, "Panel7")
        Me.Panel7.Name = "Panel7"
        '
        'RadioButton23
        '
        resources.ApplyResources(Me.RadioButton23, "RadioButton23")
        Me.RadioButton23.Checked = True
        Me.RadioButton23.Name = "RadioButton23"
        Me.RadioButton23.TabStop = True
        Me.RadioButton23.UseVisualStyleBackColor = True
        '
        'RadioButton24
        '
        resources.ApplyResources(Me.RadioButton24, "RadioButton24")
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'Label54
        '
        resources.ApplyResources(Me.Label54, "Label54")
        Me.Label54.Name = "Label54"
        '
        'NumericUpDown13
        '
        resources.ApplyResources(Me.NumericUpDown13, "NumericUpDown13")
        Me.NumericUpDown13.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown13.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDown13.Name = "NumericUpDown13"
        '
        'Label55
        '
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.Name = "Label55"
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.Name = "Label56"
        '
        'LabelLooseRe
        '
        resources.ApplyResources(Me.LabelLooseRe, "LabelLooseRe")
        Me.LabelLooseRe.Name = "LabelLooseRe"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.Name = "Label42"
        '
        'NumericUpDown9
        '
        resources.ApplyResources(Me.NumericUpDown9, "NumericUpDown9")
        Me.NumericUpDown9.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown9.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDown9.Name = "NumericUpDown9"
        '
        'Label46
        '
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.Name = "Label46"
        '
        'Label48
        '
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.Name = "Label48"
        '
        'LabelMainRe
        '
        resources.ApplyResources(Me.LabelMainRe, "LabelMainRe")
        Me.LabelMainRe.Name = "LabelMainRe"
        '
        'GroupBoxPostRe
        '
        Me.GroupBoxPostRe.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxPostRe.Controls.Add(Me.LabelPostPhaseUnitTojiRe)
        Me.GroupBoxPostRe.Controls.Add(Me.LabelPostPhaseUnitsReSub)
        Me.GroupBoxPostRe.Controls.Add(Me.NumericPostPhaseSFilterRe)
        Me.GroupBoxPostRe.Controls.Add(Me.CheckBoxPostPhaseRe)
        Me.GroupBoxPostRe.Controls.Add(Me.Panel1)
        Me.GroupBoxPostRe.Controls.Add(Me.Label23)
        Me.GroupBoxPostRe.Controls.Add(Me.ComboBoxPostConditionRe)
        Me.GroupBoxPostRe.Controls.Add(Me.NumericUpDown6)
        Me.GroupBoxPostRe.Controls.Add(Me.Label25)
        Me.GroupBoxPostRe.Controls.Add(Me.Label31)
        Me.GroupBoxPostRe.Controls.Add(Me.ComboBoxPostPhaseRe)
        Me.GroupBoxPostRe.Controls.Add(Me.LabelPostRe)
        Me.GroupBoxPostRe.Controls.Add(Me.LabelPostPhaseSpeedRe)
        Me.GroupBoxPostRe.Controls.Add(Me.LabelPostPhaseRe)
        Me.GroupBoxPostRe.Controls.Add(Me.LabelPostPhaseConditionRe)
        Me.GroupBoxPostRe.Controls.Add(Me.LabelPostPhaseUnitRadicalRe)
        Me.GroupBoxPostRe.Controls.Add(Me.NumericPostPhaseMinRe)
        Me.GroupBoxPostRe.Controls.Add(Me.LabelPostPhaseUnitsRe)
        Me.GroupBoxPostRe.Controls.Add(Me.LabelPostPhaseUnitRe)
        Me.GroupBoxPostRe.Controls.Add(Me.NumericPostPhaseSRe)
        resources.ApplyResources(Me.GroupBoxPostRe, "GroupBoxPostRe")
        Me.GroupBoxPostRe.Name = "GroupBoxPostRe"
        Me.GroupBoxPostRe.TabStop = False
        '
        'LabelPostPhaseUnitTojiRe
        '
        resources.ApplyResources(Me.LabelPostPhaseUnitTojiRe, "LabelPostPhaseUnitTojiRe")
        Me.LabelPostPhaseUnitTojiRe.Name = "LabelPostPhaseUnitTojiRe"
        '
        'LabelPostPhaseUnitsReSub
        '
        resources.ApplyResources(Me.LabelPostPhaseUnitsReSub, "LabelPostPhaseUnitsReSub")
        Me.LabelPostPhaseUnitsReSub.Name = "LabelPostPhaseUnitsReSub"
        '
        'NumericPostPhaseSFilterRe
        '
        Me.NumericPostPhaseSFilterRe.BackColor = System.Drawing.SystemColors.Control
        Me.NumericPostPhaseSFilterRe.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.NumericPostPhaseSFilterRe, "NumericPostPhaseSFilterRe")
        Me.NumericPostPhaseSFilterRe.Name = "NumericPostPhaseSFilterRe"
        Me.NumericPostPhaseSFilterRe.ReadOnly = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RadioButton1)
        Me.Panel1.Controls.Add(Me.RadioButton2)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'RadioButton1
        '
        resources.ApplyResources(Me.RadioButton1, "RadioButton1")
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        resources.ApplyResources(Me.RadioButton2, "RadioButton2")
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Name = "Label23"
        '
        'NumericUpDown6
        '
        resources.ApplyResources(Me.NumericUpDown6, "NumericUpDown6")
        Me.NumericUpDown6.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Name = "Label25"
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.Name = "Label31"
        '
        'LabelPostRe
        '
        resources.ApplyResources(Me.LabelPostRe, "LabelPostRe")
        Me.LabelPostRe.Name = "LabelPostRe"
        '
        'GroupBoxAccessInPC
        '
        Me.GroupBoxAccessInPC.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxAccessInPC.Controls.Add(Me.Panel2)
        Me.GroupBoxAccessInPC.Controls.Add(Me.Label12)
        Me.GroupBoxAccessInPC.Controls.Add(Me.NumericUpDown4)
        Me.GroupBoxAccessInPC.Controls.Add(Me.Label13)
        Me.GroupBoxAccessInPC.Controls.Add(Me.Label17)
        Me.GroupBoxAccessInPC.Controls.Add(Me.LabelAccessPC)
        Me.GroupBoxAccessInPC.Controls.Add(Me.ButtonViewdata)
        Me.GroupBoxAccessInPC.Controls.Add(Me.ButtonSavesettings)
        resources.ApplyResources(Me.GroupBoxAccessInPC, "GroupBoxAccessInPC")
        Me.GroupBoxAccessInPC.Name = "GroupBoxAccessInPC"
        Me.GroupBoxAccessInPC.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.RadioButton7)
        Me.Panel2.Controls.Add(Me.RadioButton8)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'RadioButton7
        '
        resources.ApplyResources(Me.RadioButton7, "RadioButton7")
        Me.RadioButton7.Checked = True
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton8
        '
        resources.ApplyResources(Me.RadioButton8, "RadioButton8")
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'NumericUpDown4
        '
        resources.ApplyResources(Me.NumericUpDown4, "NumericUpDown4")
        Me.NumericUpDown4.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'LabelAccessPC
        '
        resources.ApplyResources(Me.LabelAccessPC, "LabelAccessPC")
        Me.LabelAccessPC.Name = "LabelAccessPC"
        '
        'GroupBoxAccessToTool
        '
        Me.GroupBoxAccessToTool.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxAccessToTool.Controls.Add(Me.Panel3)
        Me.GroupBoxAccessToTool.Controls.Add(Me.Label4)
        Me.GroupBoxAccessToTool.Controls.Add(Me.NumericUpDown1)
        Me.GroupBoxAccessToTool.Controls.Add(Me.Label6)
        Me.GroupBoxAccessToTool.Controls.Add(Me.Label7)
        Me.GroupBoxAccessToTool.Controls.Add(Me.ButtonRestrieve)
        Me.GroupBoxAccessToTool.Controls.Add(Me.ButtonWritesettings)
        resources.ApplyResources(Me.GroupBoxAccessToTool, "GroupBoxAccessToTool")
        Me.GroupBoxAccessToTool.Name = "GroupBoxAccessToTool"
        Me.GroupBoxAccessToTool.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.RadioButton9)
        Me.Panel3.Controls.Add(Me.RadioButton10)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'RadioButton9
        '
        resources.ApplyResources(Me.RadioButton9, "RadioButton9")
        Me.RadioButton9.Checked = True
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.TabStop = True
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        resources.ApplyResources(Me.RadioButton10, "RadioButton10")
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'NumericUpDown1
        '
        resources.ApplyResources(Me.NumericUpDown1, "NumericUpDown1")
        Me.NumericUpDown1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'LabelAccessTool
        '
        resources.ApplyResources(Me.LabelAccessTool, "LabelAccessTool")
        Me.LabelAccessTool.Name = "LabelAccessTool"
        '
        'GroupBoxMaintenance
        '
        Me.GroupBoxMaintenance.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxMaintenance.Controls.Add(Me.Panel4)
        Me.GroupBoxMaintenance.Controls.Add(Me.Label37)
        Me.GroupBoxMaintenance.Controls.Add(Me.NumericUpDown11)
        Me.GroupBoxMaintenance.Controls.Add(Me.Label40)
        Me.GroupBoxMaintenance.Controls.Add(Me.Label41)
        Me.GroupBoxMaintenance.Controls.Add(Me.ButtonMaintenance)
        resources.ApplyResources(Me.GroupBoxMaintenance, "GroupBoxMaintenance")
        Me.GroupBoxMaintenance.Name = "GroupBoxMaintenance"
        Me.GroupBoxMaintenance.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.RadioButton11)
        Me.Panel4.Controls.Add(Me.RadioButton14)
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Name = "Panel4"
        '
        'RadioButton11
        '
        resources.ApplyResources(Me.RadioButton11, "RadioButton11")
        Me.RadioButton11.Checked = True
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        resources.ApplyResources(Me.RadioButton14, "RadioButton14")
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'Label37
        '
        resources.ApplyResources(Me.Label37, "Label37")
        Me.Label37.Name = "Label37"
        '
        'NumericUpDown11
        '
        resources.ApplyResources(Me.NumericUpDown11, "NumericUpDown11")
        Me.NumericUpDown11.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown11.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDown11.Name = "NumericUpDown11"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.Name = "Label40"
        '
        'Label41
        '
        resources.ApplyResources(Me.Label41, "Label41")
        Me.Label41.Name = "Label41"
        '
        'LabelMaintenance
        '
        resources.ApplyResources(Me.LabelMaintenance, "LabelMaintenance")
        Me.LabelMaintenance.Name = "LabelMaintenance"
        '
        'GroupBoxFactoryInit
        '
        Me.GroupBoxFactoryInit.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxFactoryInit.Controls.Add(Me.Panel5)
        Me.GroupBoxFactoryInit.Controls.Add(Me.Label43)
        Me.GroupBoxFactoryInit.Controls.Add(Me.NumericUpDown12)
        Me.GroupBoxFactoryInit.Controls.Add(Me.Label44)
        Me.GroupBoxFactoryInit.Controls.Add(Me.Label45)
        Me.GroupBoxFactoryInit.Controls.Add(Me.ButtonFactoryInit)
        resources.ApplyResources(Me.GroupBoxFactoryInit, "GroupBoxFactoryInit")
        Me.GroupBoxFactoryInit.Name = "GroupBoxFactoryInit"
        Me.GroupBoxFactoryInit.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.RadioButton15)
        Me.Panel5.Controls.Add(Me.RadioButton18)
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Name = "Panel5"
        '
        'RadioButton15
        '
        resources.ApplyResources(Me.RadioButton15, "RadioButton15")
        Me.RadioButton15.Checked = True
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.TabStop = True
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton18
        '
        resources.ApplyResources(Me.RadioButton18, "RadioButton18")
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.Name = "Label43"
        '
        'NumericUpDown12
        '
        resources.ApplyResources(Me.NumericUpDown12, "NumericUpDown12")
        Me.NumericUpDown12.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown12.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDown12.Name = "NumericUpDown12"
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.Name = "Label44"
        '
        'Label45
        '
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.Name = "Label45"
        '
        'ButtonFactoryInit
        '
        Me.ButtonFactoryInit.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.ButtonFactoryInit, "ButtonFactoryInit")
        Me.ButtonFactoryInit.Name = "ButtonFactoryInit"
        Me.ButtonFactoryInit.UseVisualStyleBackColor = False
        '
        'LabelFactory
        '
        resources.ApplyResources(Me.LabelFactory, "LabelFactory")
        Me.LabelFactory.Name = "LabelFactory"
        '
        'PictureBoxIcon
        '
        resources.ApplyResources(Me.PictureBoxIcon, "PictureBoxIcon")
        Me.PictureBoxIcon.InitialImage = My.Resources.Resources.impact_64x64
        Me.PictureBoxIcon.Name = "PictureBoxIcon"
        Me.PictureBoxIcon.TabStop = False
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'RalsanexForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBoxIcon)
        Me.Controls.Add(Me.LabelAccessTool)
        Me.Controls.Add(Me.LabelMaintenance)
        Me.Controls.Add(Me.LabelFactory)
        Me.Controls.Add(Me.GroupBoxFactoryInit)
        Me.Controls.Add(Me.GroupBoxMaintenance)
        Me.Controls.Add(Me.GroupBoxAccessToTool)
        Me.Controls.Add(Me.GroupBoxAccessInPC)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ButtonCurrentInfo)
        Me.Controls.Add(Me.GroupBoxCommon)
        Me.Controls.Add(Me.RichTextBoxLog)
        Me.Controls.Add(Me.PictureBoxLogo)
        Me.Controls.Add(Me.GroupBoxModel)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "RalsanexForm"
        Me.GroupBoxModel.ResumeLayout(False)
        Me.GroupBoxModel.PerformLayout()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxCommon.ResumeLayout(False)
        Me.GroupBoxCommon.PerformLayout()
        Me.GroupBoxPreFw.ResumeLayout(False)
        Me.GroupBoxPreFw.PerformLayout()
        CType(Me.NumericPrePhaseSFw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericPrePhaseMinFw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericPostPhaseSFw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericPostPhaseMinFw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxFLCW.ResumeLayout(False)
        Me.GroupBoxFLCW.PerformLayout()
        CType(Me.NumericDetectCancelFw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericRundownLevelFw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericTorqueFw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericLooseSFw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericLooseMinFw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxWorkableRe.ResumeLayout(False)
        Me.GroupBoxWorkableRe.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericWorkableLimitTimeRe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericWorkableMinRe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxFLCCW.ResumeLayout(False)
        Me.GroupBoxFLCCW.PerformLayout()
        CType(Me.NumericDetectCancelRe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericRundownLevelRe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericTorqueRe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericLooseMinRe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericLooseSRe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxPreRe.ResumeLayout(False)
        Me.GroupBoxPreRe.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericPrePhaseSRe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericPrePhaseMinRe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericPostPhaseSRe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericPostPhaseMinRe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageForward.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBoxLooseFw.ResumeLayout(False)
        Me.GroupBoxLooseFw.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.NumericUpDown14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxPostFw.ResumeLayout(False)
        Me.GroupBoxPostFw.PerformLayout()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxWorkableFw.ResumeLayout(False)
        Me.GroupBoxWorkableFw.PerformLayout()
        CType(Me.NumericWorkableMinFw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericWorkableLimitTimeFw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageReverse.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.GroupBoxLooseRe.ResumeLayout(False)
        Me.GroupBoxLooseRe.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxPostRe.ResumeLayout(False)
        Me.GroupBoxPostRe.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxAccessInPC.ResumeLayout(False)
        Me.GroupBoxAccessInPC.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxAccessToTool.ResumeLayout(False)
        Me.GroupBoxAccessToTool.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxMaintenance.ResumeLayout(False)
        Me.GroupBoxMaintenance.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxFactoryInit.ResumeLayout(False)
        Me.GroupBoxFactoryInit.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
