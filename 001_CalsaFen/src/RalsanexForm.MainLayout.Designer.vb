Partial Class RalsanexForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RalsanexForm))
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.LabelAccessPC = New System.Windows.Forms.Label()
        Me.GroupBoxAccessToTool = New System.Windows.Forms.GroupBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LabelAccessTool = New System.Windows.Forms.Label()
        Me.GroupBoxFactoryInit = New System.Windows.Forms.GroupBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton18 = New System.Windows.Forms.RadioButton()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.LabelFactory = New System.Windows.Forms.Label()
        Me.GroupBoxMaintenance = New System.Windows.Forms.GroupBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.LabelMaintenance = New System.Windows.Forms.Label()
        Me.GroupBoxSettingGraph = New System.Windows.Forms.GroupBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.ButtonSettingGraph = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.LabelSettingGraph = New System.Windows.Forms.Label()
        Me.PictureBoxIcon = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBoxModel.SuspendLayout()
        CType(Me.NumericUpDownRetriggerDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxGear.SuspendLayout()
        CType(Me.NumericUpDownGearRationUser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxRetrigger.SuspendLayout()
        CType(Me.NumericUpDownRetriggerDelayNOK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxCommon.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1stCWPhaseNOK.SuspendLayout()
        CType(Me.NumericUpDownCW1stUnderCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW1stOverCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW1stUnderTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW1stOverTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW1stUnderAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW1stOverAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1stCWPhaseParameter.SuspendLayout()
        CType(Me.NumericUpDownCW1stSlowstart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW1stMaskTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW1stSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW1stCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlCW.SuspendLayout()
        Me.TabPageForward.SuspendLayout()
        Me.TabControlCWPhase.SuspendLayout()
        Me.CW1stPhase.SuspendLayout()
        Me.GroupBox1stCWNextPhase.SuspendLayout()
        CType(Me.NumericUpDownCW1stWaitCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1stCWPhaseOK.SuspendLayout()
        CType(Me.NumericUpDownCW1stCondition2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CW2ndPhase.SuspendLayout()
        Me.GroupBox2ndCWNextPhase.SuspendLayout()
        CType(Me.NumericUpDownCW2ndWaitCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2ndCWPhaseOK.SuspendLayout()
        CType(Me.NumericUpDownCW2ndCondition2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW2ndCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2ndCWPhaseParameter.SuspendLayout()
        CType(Me.NumericUpDownCW2ndSlowstart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW2ndMaskTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW2ndSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2ndCWPhaseNOK.SuspendLayout()
        CType(Me.NumericUpDownCW2ndUnderCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW2ndOverCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW2ndUnderTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW2ndOverTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW2ndUnderAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW2ndOverAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CW3rdPhase.SuspendLayout()
        Me.GroupBox3rdCWNextPhase.SuspendLayout()
        CType(Me.NumericUpDownCW3rdWaitCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3rdCWPhaseOK.SuspendLayout()
        CType(Me.NumericUpDownCW3rdCondition2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW3rdCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3rdCWPhaseParameter.SuspendLayout()
        CType(Me.NumericUpDownCW3rdSlowstart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW3rdMaskTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW3rdSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3rdCWPhaseNOK.SuspendLayout()
        CType(Me.NumericUpDownCW3rdUnderCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW3rdOverCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW3rdUnderTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW3rdOverTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW3rdUnderAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW3rdOverAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CW4thPhase.SuspendLayout()
        Me.GroupBox4thCWNextPhase.SuspendLayout()
        CType(Me.NumericUpDownCW4thWaitCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4thCWPhaseOK.SuspendLayout()
        CType(Me.NumericUpDownCW4thCondition2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW4thCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4thCWPhaseParameter.SuspendLayout()
        CType(Me.NumericUpDownCW4thSlowstart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW4thMaskTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW4thSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4thCWPhaseNOK.SuspendLayout()
        CType(Me.NumericUpDownCW4thUnderCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW4thOverCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW4thUnderTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW4thOverTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW4thUnderAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW4thOverAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CW5thPhase.SuspendLayout()
        Me.GroupBox5thCWNextPhase.SuspendLayout()
        CType(Me.NumericUpDownCW5thWaitCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5thCWPhaseOK.SuspendLayout()
        CType(Me.NumericUpDownCW5thCondition2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW5thCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5thCWPhaseParameter.SuspendLayout()
        CType(Me.NumericUpDownCW5thSlowstart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW5thMaskTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW5thSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5thCWPhaseNOK.SuspendLayout()
        CType(Me.NumericUpDownCW5thUnderCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW5thOverCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW5thUnderTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW5thOverTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW5thUnderAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW5thOverAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CW6thPhase.SuspendLayout()
        Me.GroupBox6thCWNextPhase.SuspendLayout()
        CType(Me.NumericUpDownCW6thWaitCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6thCWPhaseOK.SuspendLayout()
        CType(Me.NumericUpDownCW6thCondition2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW6thCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6thCWPhaseParameter.SuspendLayout()
        CType(Me.NumericUpDownCW6thSlowstart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW6thMaskTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW6thSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6thCWPhaseNOK.SuspendLayout()
        CType(Me.NumericUpDownCW6thUnderCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW6thOverCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW6thUnderTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW6thOverTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW6thUnderAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW6thOverAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CW7thPhase.SuspendLayout()
        Me.GroupBox7thCWNextPhase.SuspendLayout()
        CType(Me.NumericUpDownCW7thWaitCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7thCWPhaseOK.SuspendLayout()
        CType(Me.NumericUpDownCW7thCondition2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW7thCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7thCWPhaseParameter.SuspendLayout()
        CType(Me.NumericUpDownCW7thMaskTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW7thSlowstart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW7thSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7thCWPhaseNOK.SuspendLayout()
        CType(Me.NumericUpDownCW7thUnderCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW7thOverCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW7thUnderTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW7thOverTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW7thUnderAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCW7thOverAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageReverse.SuspendLayout()
        Me.TabControlCCWPhase.SuspendLayout()
        Me.CCW1stPhase.SuspendLayout()
        Me.GroupBox1stCCWNextPhase.SuspendLayout()
        CType(Me.NumericUpDownCCW1stWaitCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1stCCWPhaseOK.SuspendLayout()
        CType(Me.NumericUpDownCCW1stCondition2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW1stCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1stCCWPhaseParameter.SuspendLayout()
        CType(Me.NumericUpDownCCW1stMaskTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW1stSlowstart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW1stSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1stCCWPhaseNOK.SuspendLayout()
        CType(Me.NumericUpDownCCW1stUnderCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW1stOverCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW1stUnderTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW1stOverTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW1stUnderAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW1stOverAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CCW2ndPhase.SuspendLayout()
        Me.GroupBox2ndCCWNextPhase.SuspendLayout()
        CType(Me.NumericUpDownCCW2ndWaitCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2ndCCWPhaseNOK.SuspendLayout()
        CType(Me.NumericUpDownCCW2ndUnderCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW2ndOverCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW2ndUnderTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW2ndOverTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW2ndUnderAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW2ndOverAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2ndCCWPhaseOK.SuspendLayout()
        CType(Me.NumericUpDownCCW2ndCondition2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW2ndCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2ndCCWPhaseParameter.SuspendLayout()
        CType(Me.NumericUpDownCCW2ndSlowstart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW2ndMaskTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW2ndSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CCW3rdPhase.SuspendLayout()
        Me.GroupBox3rdCCWNextPhase.SuspendLayout()
        CType(Me.NumericUpDownCCW3rdWaitCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3rdCCWPhaseOK.SuspendLayout()
        CType(Me.NumericUpDownCCW3rdCondition2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW3rdCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3rdCCWPhaseParameter.SuspendLayout()
        CType(Me.NumericUpDownCCW3rdSlowstart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW3rdMaskTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW3rdSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3rdCCWPhaseNOK.SuspendLayout()
        CType(Me.NumericUpDownCCW3rdUnderCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW3rdOverCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW3rdUnderTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW3rdOverTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW3rdUnderAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW3rdOverAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CCW4thPhase.SuspendLayout()
        Me.GroupBox4thCCWNextPhase.SuspendLayout()
        CType(Me.NumericUpDownCCW4thWaitCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4thCCWPhaseOK.SuspendLayout()
        CType(Me.NumericUpDownCCW4thCondition2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW4thCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4thCCWPhaseParameter.SuspendLayout()
        CType(Me.NumericUpDownCCW4thSlowstart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW4thMaskTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW4thSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4thCCWPhaseNOK.SuspendLayout()
        CType(Me.NumericUpDownCCW4thUnderCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW4thOverCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW4thUnderTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW4thOverTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW4thUnderAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW4thOverAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CCW5thPhase.SuspendLayout()
        Me.GroupBox5thCCWNextPhase.SuspendLayout()
        CType(Me.NumericUpDownCCW5thWaitCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5thCCWPhaseOK.SuspendLayout()
        CType(Me.NumericUpDownCCW5thCondition2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW5thCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5thCCWPhaseParameter.SuspendLayout()
        CType(Me.NumericUpDownCCW5thSlowstart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW5thMaskTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW5thSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5thCCWPhaseNOK.SuspendLayout()
        CType(Me.NumericUpDownCCW5thUnderCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW5thOverCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW5thUnderTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW5thOverTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW5thUnderAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW5thOverAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CCW6thPhase.SuspendLayout()
        Me.GroupBox6thCCWNextPhase.SuspendLayout()
        CType(Me.NumericUpDownCCW6thWaitCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6thCCWPhaseOK.SuspendLayout()
        CType(Me.NumericUpDownCCW6thCondition2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW6thCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6thCCWPhaseParameter.SuspendLayout()
        CType(Me.NumericUpDownCCW6thMaskTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW6thSlowstart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW6thSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6thCCWPhaseNOK.SuspendLayout()
        CType(Me.NumericUpDownCCW6thUnderCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW6thOverCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW6thUnderTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW6thOverTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW6thUnderAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW6thOverAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CCW7thPhase.SuspendLayout()
        Me.GroupBox7thCCWNextPhase.SuspendLayout()
        CType(Me.NumericUpDownCCW7thWaitCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7thCCWPhaseOK.SuspendLayout()
        CType(Me.NumericUpDownCCW7thCondition2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW7thCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7thCCWPhaseParameter.SuspendLayout()
        CType(Me.NumericUpDownCCW7thMaskTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW7thSlowstart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW7thSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7thCCWPhaseNOK.SuspendLayout()
        CType(Me.NumericUpDownCCW7thUnderCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW7thOverCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW7thUnderTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW7thOverTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW7thUnderAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownCCW7thOverAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxAccessInPC.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxAccessToTool.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxFactoryInit.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.NumericUpDown12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxMaintenance.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSettingGraph.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'NumericUpDownRetriggerDelay
        '
        Me.NumericUpDownRetriggerDelay.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownRetriggerDelay, "NumericUpDownRetriggerDelay")
        Me.NumericUpDownRetriggerDelay.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownRetriggerDelay.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownRetriggerDelay.Name = "NumericUpDownRetriggerDelay"
        '
        'RichTextBoxLog
        '
        resources.ApplyResources(Me.RichTextBoxLog, "RichTextBoxLog")
        Me.RichTextBoxLog.Name = "RichTextBoxLog"
        Me.RichTextBoxLog.ReadOnly = True
        '
        'ButtonWritesettings
        '
        Me.ButtonWritesettings.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.ButtonWritesettings, "ButtonWritesettings")
        Me.ButtonWritesettings.Name = "ButtonWritesettings"
        Me.ButtonWritesettings.UseVisualStyleBackColor = True
        '
        'ButtonRestrieve
        '
        Me.ButtonRestrieve.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.ButtonRestrieve, "ButtonRestrieve")
        Me.ButtonRestrieve.Name = "ButtonRestrieve"
        Me.ButtonRestrieve.UseVisualStyleBackColor = True
        '
        'ButtonViewdata
        '
        Me.ButtonViewdata.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.ButtonViewdata, "ButtonViewdata")
        Me.ButtonViewdata.Name = "ButtonViewdata"
        Me.ButtonViewdata.UseVisualStyleBackColor = True
        '
        'ButtonSavesettings
        '
        Me.ButtonSavesettings.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.ButtonSavesettings, "ButtonSavesettings")
        Me.ButtonSavesettings.Name = "ButtonSavesettings"
        Me.ButtonSavesettings.UseVisualStyleBackColor = True
        '
        'PictureBoxLogo
        '
        Me.PictureBoxLogo.InitialImage = My.Resources.Resources.makitalogo
        resources.ApplyResources(Me.PictureBoxLogo, "PictureBoxLogo")
        Me.PictureBoxLogo.Name = "PictureBoxLogo"
        Me.PictureBoxLogo.TabStop = False
        '
        'GroupBoxGear
        '
        Me.GroupBoxGear.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxGear.Controls.Add(Me.TextBoxPlanetary2)
        Me.GroupBoxGear.Controls.Add(Me.TextBoxGearRation)
        Me.GroupBoxGear.Controls.Add(Me.LabelGearRation)
        Me.GroupBoxGear.Controls.Add(Me.TextBoxGearRationHead)
        Me.GroupBoxGear.Controls.Add(Me.TextBoxPlanetary)
        Me.GroupBoxGear.Controls.Add(Me.TextBoxTotalGearRation)
        Me.GroupBoxGear.Controls.Add(Me.LabelGearTotal)
        Me.GroupBoxGear.Controls.Add(Me.LabelGearUser)
        Me.GroupBoxGear.Controls.Add(Me.NumericUpDownGearRationUser)
        Me.GroupBoxGear.Controls.Add(Me.LabelGearHead)
        Me.GroupBoxGear.Controls.Add(Me.LabelGearPlanetary)
        Me.GroupBoxGear.Controls.Add(Me.LabelGearGroup)
        resources.ApplyResources(Me.GroupBoxGear, "GroupBoxGear")
        Me.GroupBoxGear.Name = "GroupBoxGear"
        Me.GroupBoxGear.TabStop = False
        '
        'TextBoxPlanetary2
        '
        resources.ApplyResources(Me.TextBoxPlanetary2, "TextBoxPlanetary2")
        Me.TextBoxPlanetary2.Name = "TextBoxPlanetary2"
        Me.TextBoxPlanetary2.ReadOnly = True
        Me.TextBoxPlanetary2.ShortcutsEnabled = False
        '
        'TextBoxGearRation
        '
        resources.ApplyResources(Me.TextBoxGearRation, "TextBoxGearRation")
        Me.TextBoxGearRation.Name = "TextBoxGearRation"
        Me.TextBoxGearRation.ReadOnly = True
        Me.TextBoxGearRation.ShortcutsEnabled = False
        '
        'LabelGearRation
        '
        resources.ApplyResources(Me.LabelGearRation, "LabelGearRation")
        Me.LabelGearRation.Name = "LabelGearRation"
        '
        'TextBoxGearRationHead
        '
        resources.ApplyResources(Me.TextBoxGearRationHead, "TextBoxGearRationHead")
        Me.TextBoxGearRationHead.Name = "TextBoxGearRationHead"
        Me.TextBoxGearRationHead.ReadOnly = True
        Me.TextBoxGearRationHead.ShortcutsEnabled = False
        '
        'TextBoxPlanetary
        '
        resources.ApplyResources(Me.TextBoxPlanetary, "TextBoxPlanetary")
        Me.TextBoxPlanetary.Name = "TextBoxPlanetary"
        Me.TextBoxPlanetary.ReadOnly = True
        Me.TextBoxPlanetary.ShortcutsEnabled = False
        '
        'TextBoxTotalGearRation
        '
        resources.ApplyResources(Me.TextBoxTotalGearRation, "TextBoxTotalGearRation")
        Me.TextBoxTotalGearRation.Name = "TextBoxTotalGearRation"
        Me.TextBoxTotalGearRation.ReadOnly = True
        Me.TextBoxTotalGearRation.ShortcutsEnabled = False
        '
        'LabelGearTotal
        '
        resources.ApplyResources(Me.LabelGearTotal, "LabelGearTotal")
        Me.LabelGearTotal.Name = "LabelGearTotal"
        '
        'LabelGearUser
        '
        resources.ApplyResources(Me.LabelGearUser, "LabelGearUser")
        Me.LabelGearUser.Name = "LabelGearUser"
        '
        'NumericUpDownGearRationUser
        '
        Me.NumericUpDownGearRationUser.DecimalPlaces = 2
        resources.ApplyResources(Me.NumericUpDownGearRationUser, "NumericUpDownGearRationUser")
        Me.NumericUpDownGearRationUser.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownGearRationUser.Maximum = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.NumericUpDownGearRationUser.Name = "NumericUpDownGearRationUser"
        '
        'LabelGearHead
        '
        resources.ApplyResources(Me.LabelGearHead, "LabelGearHead")
        Me.LabelGearHead.Name = "LabelGearHead"
        '
        'LabelGearPlanetary
        '
        resources.ApplyResources(Me.LabelGearPlanetary, "LabelGearPlanetary")
        Me.LabelGearPlanetary.Name = "LabelGearPlanetary"
        '
        'LabelGearGroup
        '
        resources.ApplyResources(Me.LabelGearGroup, "LabelGearGroup")
        Me.LabelGearGroup.Name = "LabelGearGroup"
        '
        'GroupBoxRetrigger
        '
        Me.GroupBoxRetrigger.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxRetrigger.Controls.Add(Me.LabelRetriggerDelayNOK)
        Me.GroupBoxRetrigger.Controls.Add(Me.NumericUpDownRetriggerDelayNOK)
        Me.GroupBoxRetrigger.Controls.Add(Me.LabelRetriggerDelayOK)
        Me.GroupBoxRetrigger.Controls.Add(Me.NumericUpDownRetriggerDelay)
        Me.GroupBoxRetrigger.Controls.Add(Me.LabelRestartDelay)
        resources.ApplyResources(Me.GroupBoxRetrigger, "GroupBoxRetrigger")
        Me.GroupBoxRetrigger.Name = "GroupBoxRetrigger"
        Me.GroupBoxRetrigger.TabStop = False
        '
        'LabelRetriggerDelayNOK
        '
        resources.ApplyResources(Me.LabelRetriggerDelayNOK, "LabelRetriggerDelayNOK")
        Me.LabelRetriggerDelayNOK.Name = "LabelRetriggerDelayNOK"
        '
        'NumericUpDownRetriggerDelayNOK
        '
        Me.NumericUpDownRetriggerDelayNOK.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownRetriggerDelayNOK, "NumericUpDownRetriggerDelayNOK")
        Me.NumericUpDownRetriggerDelayNOK.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownRetriggerDelayNOK.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownRetriggerDelayNOK.Name = "NumericUpDownRetriggerDelayNOK"
        '
        'LabelRetriggerDelayOK
        '
        resources.ApplyResources(Me.LabelRetriggerDelayOK, "LabelRetriggerDelayOK")
        Me.LabelRetriggerDelayOK.Name = "LabelRetriggerDelayOK"
        '
        'LabelRestartDelay
        '
        resources.ApplyResources(Me.LabelRestartDelay, "LabelRestartDelay")
        Me.LabelRestartDelay.Name = "LabelRestartDelay"
        '
        'GroupBoxCommon
        '
        Me.GroupBoxCommon.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBoxCommon.Controls.Add(Me.LabelBrake)
        Me.GroupBoxCommon.Controls.Add(Me.ComboBoxBrake)
        Me.GroupBoxCommon.Controls.Add(Me.ComboBoxIndication)
        Me.GroupBoxCommon.Controls.Add(Me.LabelIndication)
        Me.GroupBoxCommon.Controls.Add(Me.ComboBoxEnableRotation)
        Me.GroupBoxCommon.Controls.Add(Me.ComboBoxBuzzer)
        Me.GroupBoxCommon.Controls.Add(Me.ComboBoxLighting)
        Me.GroupBoxCommon.Controls.Add(Me.LabelCommon)
        Me.GroupBoxCommon.Controls.Add(Me.LabelEnableRotation)
        Me.GroupBoxCommon.Controls.Add(Me.LabelBuzzer)
        Me.GroupBoxCommon.Controls.Add(Me.LabelLighting)
        resources.ApplyResources(Me.GroupBoxCommon, "GroupBoxCommon")
        Me.GroupBoxCommon.Name = "GroupBoxCommon"
        Me.GroupBoxCommon.TabStop = False
        '
        'LabelBrake
        '
        resources.ApplyResources(Me.LabelBrake, "LabelBrake")
        Me.LabelBrake.Name = "LabelBrake"
        '
        'ComboBoxBrake
        '
        Me.ComboBoxBrake.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxBrake, "ComboBoxBrake")
        Me.ComboBoxBrake.Name = "ComboBoxBrake"
        '
        'ComboBoxIndication
        '
        Me.ComboBoxIndication.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxIndication, "ComboBoxIndication")
        Me.ComboBoxIndication.Name = "ComboBoxIndication"
        '
        'LabelIndication
        '
        resources.ApplyResources(Me.LabelIndication, "LabelIndication")
        Me.LabelIndication.Name = "LabelIndication"
        '
        'ComboBoxEnableRotation
        '
        Me.ComboBoxEnableRotation.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxEnableRotation, "ComboBoxEnableRotation")
        Me.ComboBoxEnableRotation.Name = "ComboBoxEnableRotation"
        '
        'ComboBoxBuzzer
        '
        Me.ComboBoxBuzzer.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxBuzzer, "ComboBoxBuzzer")
        Me.ComboBoxBuzzer.Name = "ComboBoxBuzzer"
        '
        'ComboBoxLighting
        '
        Me.ComboBoxLighting.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxLighting, "ComboBoxLighting")
        Me.ComboBoxLighting.Name = "ComboBoxLighting"
        '
        'LabelCommon
        '
        resources.ApplyResources(Me.LabelCommon, "LabelCommon")
        Me.LabelCommon.Name = "LabelCommon"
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
        'ButtonMaintenance
        '
        Me.ButtonMaintenance.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.ButtonMaintenance, "ButtonMaintenance")
        Me.ButtonMaintenance.Name = "ButtonMaintenance"
        Me.ButtonMaintenance.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LanguageLToolStripMenuItem, Me.PasswordToolStripMenuItem, Me.HelpHToolStripMenuItem, Me.ChangeAppToolStripMenuItem})
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'LanguageLToolStripMenuItem
        '
        Me.LanguageLToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.JToolStripMenuItem, Me.EToolStripMenuItem, Me.FToolStripMenuItem, Me.GToolStripMenuItem, Me.IToolStripMenuItem, Me.DToolStripMenuItem, Me.SToolStripMenuItem, Me.CheToolStripMenuItem, Me.SlovakToolStripMenuItem, Me.HungarianToolStripMenuItem, Me.PToolStripMenuItem})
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
        'CheToolStripMenuItem
        '
        Me.CheToolStripMenuItem.Name = "CheToolStripMenuItem"
        resources.ApplyResources(Me.CheToolStripMenuItem, "CheToolStripMenuItem")
        '
        'SlovakToolStripMenuItem
        '
        Me.SlovakToolStripMenuItem.Name = "SlovakToolStripMenuItem"
        resources.ApplyResources(Me.SlovakToolStripMenuItem, "SlovakToolStripMenuItem")
        '
        'HungarianToolStripMenuItem
        '
        Me.HungarianToolStripMenuItem.Name = "HungarianToolStripMenuItem"
        resources.ApplyResources(Me.HungarianToolStripMenuItem, "HungarianToolStripMenuItem")
        '
        'PToolStripMenuItem
        '
        Me.PToolStripMenuItem.Name = "PToolStripMenuItem"
        resources.ApplyResources(Me.PToolStripMenuItem, "PToolStripMenuItem")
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
        'ChangeAppToolStripMenuItem
        '
        Me.ChangeAppToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        resources.ApplyResources(Me.ChangeAppToolStripMenuItem, "ChangeAppToolStripMenuItem")
        Me.ChangeAppToolStripMenuItem.Name = "ChangeAppToolStripMenuItem"
        '
        'GroupBox1stCWPhaseNOK
        '
        Me.GroupBox1stCWPhaseNOK.Controls.Add(Me.LabelCW1stNOKCondition)
        Me.GroupBox1stCWPhaseNOK.Controls.Add(Me.NumericUpDownCW1stUnderCurrent)
        Me.GroupBox1stCWPhaseNOK.Controls.Add(Me.CheckBoxCW1stUnderCurrent)
        Me.GroupBox1stCWPhaseNOK.Controls.Add(Me.CheckBoxCW1stOverCurrent)
        Me.GroupBox1stCWPhaseNOK.Controls.Add(Me.CheckBoxCW1stUnderTime)
        Me.GroupBox1stCWPhaseNOK.Controls.Add(Me.CheckBoxCW1stOverTime)
        Me.GroupBox1stCWPhaseNOK.Controls.Add(Me.CheckBoxCW1stUnderAngle)
        Me.GroupBox1stCWPhaseNOK.Controls.Add(Me.CheckBoxCW1stOverAngle)
        Me.GroupBox1stCWPhaseNOK.Controls.Add(Me.CheckBoxCW1stClutch)
        Me.GroupBox1stCWPhaseNOK.Controls.Add(Me.NumericUpDownCW1stOverCurrent)
        Me.GroupBox1stCWPhaseNOK.Controls.Add(Me.NumericUpDownCW1stUnderTime)
        Me.GroupBox1stCWPhaseNOK.Controls.Add(Me.NumericUpDownCW1stOverTime)
        Me.GroupBox1stCWPhaseNOK.Controls.Add(Me.NumericUpDownCW1stUnderAngle)
        Me.GroupBox1stCWPhaseNOK.Controls.Add(Me.NumericUpDownCW1stOverAngle)
        Me.GroupBox1stCWPhaseNOK.Controls.Add(Me.LabelFwNOKCondition1st)
        resources.ApplyResources(Me.GroupBox1stCWPhaseNOK, "GroupBox1stCWPhaseNOK")
        Me.GroupBox1stCWPhaseNOK.Name = "GroupBox1stCWPhaseNOK"
        Me.GroupBox1stCWPhaseNOK.TabStop = False
        '
        'LabelCW1stNOKCondition
        '
        resources.ApplyResources(Me.LabelCW1stNOKCondition, "LabelCW1stNOKCondition")
        Me.LabelCW1stNOKCondition.Name = "LabelCW1stNOKCondition"
        '
        'NumericUpDownCW1stUnderCurrent
        '
        resources.ApplyResources(Me.NumericUpDownCW1stUnderCurrent, "NumericUpDownCW1stUnderCurrent")
        Me.NumericUpDownCW1stUnderCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW1stUnderCurrent.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW1stUnderCurrent.Name = "NumericUpDownCW1stUnderCurrent"
        '
        'CheckBoxCW1stUnderCurrent
        '
        resources.ApplyResources(Me.CheckBoxCW1stUnderCurrent, "CheckBoxCW1stUnderCurrent")
        Me.CheckBoxCW1stUnderCurrent.Name = "CheckBoxCW1stUnderCurrent"
        Me.CheckBoxCW1stUnderCurrent.UseVisualStyleBackColor = True
        '
        'CheckBoxCW1stOverCurrent
        '
        resources.ApplyResources(Me.CheckBoxCW1stOverCurrent, "CheckBoxCW1stOverCurrent")
        Me.CheckBoxCW1stOverCurrent.Name = "CheckBoxCW1stOverCurrent"
        Me.CheckBoxCW1stOverCurrent.UseVisualStyleBackColor = True
        '
        'CheckBoxCW1stUnderTime
        '
        resources.ApplyResources(Me.CheckBoxCW1stUnderTime, "CheckBoxCW1stUnderTime")
        Me.CheckBoxCW1stUnderTime.Name = "CheckBoxCW1stUnderTime"
        Me.CheckBoxCW1stUnderTime.UseVisualStyleBackColor = True
        '
        'CheckBoxCW1stOverTime
        '
        resources.ApplyResources(Me.CheckBoxCW1stOverTime, "CheckBoxCW1stOverTime")
        Me.CheckBoxCW1stOverTime.Name = "CheckBoxCW1stOverTime"
        Me.CheckBoxCW1stOverTime.UseVisualStyleBackColor = True
        '
        'CheckBoxCW1stUnderAngle
        '
        resources.ApplyResources(Me.CheckBoxCW1stUnderAngle, "CheckBoxCW1stUnderAngle")
        Me.CheckBoxCW1stUnderAngle.Name = "CheckBoxCW1stUnderAngle"
        Me.CheckBoxCW1stUnderAngle.UseVisualStyleBackColor = True
        '
        'CheckBoxCW1stOverAngle
        '
        resources.ApplyResources(Me.CheckBoxCW1stOverAngle, "CheckBoxCW1stOverAngle")
        Me.CheckBoxCW1stOverAngle.Name = "CheckBoxCW1stOverAngle"
        Me.CheckBoxCW1stOverAngle.UseVisualStyleBackColor = True
        '
        'CheckBoxCW1stClutch
        '
        resources.ApplyResources(Me.CheckBoxCW1stClutch, "CheckBoxCW1stClutch")
        Me.CheckBoxCW1stClutch.Name = "CheckBoxCW1stClutch"
        Me.CheckBoxCW1stClutch.UseVisualStyleBackColor = True
        '
        'NumericUpDownCW1stOverCurrent
        '
        resources.ApplyResources(Me.NumericUpDownCW1stOverCurrent, "NumericUpDownCW1stOverCurrent")
        Me.NumericUpDownCW1stOverCurrent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW1stOverCurrent.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW1stOverCurrent.Name = "NumericUpDownCW1stOverCurrent"
        '
        'NumericUpDownCW1stUnderTime
        '
        Me.NumericUpDownCW1stUnderTime.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCW1stUnderTime, "NumericUpDownCW1stUnderTime")
        Me.NumericUpDownCW1stUnderTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW1stUnderTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW1stUnderTime.Name = "NumericUpDownCW1stUnderTime"
        '
        'NumericUpDownCW1stOverTime
        '
        Me.NumericUpDownCW1stOverTime.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCW1stOverTime, "NumericUpDownCW1stOverTime")
        Me.NumericUpDownCW1stOverTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW1stOverTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW1stOverTime.Name = "NumericUpDownCW1stOverTime"
        '
        'NumericUpDownCW1stUnderAngle
        '
        resources.ApplyResources(Me.NumericUpDownCW1stUnderAngle, "NumericUpDownCW1stUnderAngle")
        Me.NumericUpDownCW1stUnderAngle.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW1stUnderAngle.Name = "NumericUpDownCW1stUnderAngle"
        '
        'NumericUpDownCW1stOverAngle
        '
        resources.ApplyResources(Me.NumericUpDownCW1stOverAngle, "NumericUpDownCW1stOverAngle")
        Me.NumericUpDownCW1stOverAngle.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW1stOverAngle.Name = "NumericUpDownCW1stOverAngle"
        '
        'LabelFwNOKCondition1st
        '
        resources.ApplyResources(Me.LabelFwNOKCondition1st, "LabelFwNOKCondition1st")
        Me.LabelFwNOKCondition1st.Name = "LabelFwNOKCondition1st"
        '
        'GroupBox1stCWPhaseParameter
        '
        Me.GroupBox1stCWPhaseParameter.Controls.Add(Me.NumericUpDownCW1stSlowstart)
        Me.GroupBox1stCWPhaseParameter.Controls.Add(Me.ComboBoxCW1stDirection)
        Me.GroupBox1stCWPhaseParameter.Controls.Add(Me.LabelCW1stDirection)
        Me.GroupBox1stCWPhaseParameter.Controls.Add(Me.LabelCW1stMaskTime)
        Me.GroupBox1stCWPhaseParameter.Controls.Add(Me.NumericUpDownCW1stMaskTime)
        Me.GroupBox1stCWPhaseParameter.Controls.Add(Me.LabelCW1stRadical)
        Me.GroupBox1stCWPhaseParameter.Controls.Add(Me.LabelCW1stSlowstart)
        Me.GroupBox1stCWPhaseParameter.Controls.Add(Me.LabelCW1stSpeed)
        Me.GroupBox1stCWPhaseParameter.Controls.Add(Me.LabelFwParameter1st)
        Me.GroupBox1stCWPhaseParameter.Controls.Add(Me.NumericUpDownCW1stSpeed)
        resources.ApplyResources(Me.GroupBox1stCWPhaseParameter, "GroupBox1stCWPhaseParameter")
        Me.GroupBox1stCWPhaseParameter.Name = "GroupBox1stCWPhaseParameter"
        Me.GroupBox1stCWPhaseParameter.TabStop = False
        '
        'NumericUpDownCW1stSlowstart
        '
        Me.NumericUpDownCW1stSlowstart.DecimalPlaces = 2
        resources.ApplyResources(Me.NumericUpDownCW1stSlowstart, "NumericUpDownCW1stSlowstart")
        Me.NumericUpDownCW1stSlowstart.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW1stSlowstart.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW1stSlowstart.Name = "NumericUpDownCW1stSlowstart"
        '
        'ComboBoxCW1stDirection
        '
        Me.ComboBoxCW1stDirection.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBoxCW1stDirection.DropDownWidth = 99
        resources.ApplyResources(Me.ComboBoxCW1stDirection, "ComboBoxCW1stDirection")
        Me.ComboBoxCW1stDirection.FormattingEnabled = True
        Me.ComboBoxCW1stDirection.Name = "ComboBoxCW1stDirection"
        '
        'LabelCW1stDirection
        '
        resources.ApplyResources(Me.LabelCW1stDirection, "LabelCW1stDirection")
        Me.LabelCW1stDirection.Name = "LabelCW1stDirection"
        '
        'LabelCW1stMaskTime
        '
        resources.ApplyResources(Me.LabelCW1stMaskTime, "LabelCW1stMaskTime")
        Me.LabelCW1stMaskTime.Name = "LabelCW1stMaskTime"
        '
        'NumericUpDownCW1stMaskTime
        '
        Me.NumericUpDownCW1stMaskTime.DecimalPlaces = 1
        resources.ApplyResources(Me.NumericUpDownCW1stMaskTime, "NumericUpDownCW1stMaskTime")
        Me.NumericUpDownCW1stMaskTime.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDownCW1stMaskTime.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW1stMaskTime.Name = "NumericUpDownCW1stMaskTime"
        '
        'LabelCW1stRadical
        '
        resources.ApplyResources(Me.LabelCW1stRadical, "LabelCW1stRadical")
        Me.LabelCW1stRadical.Name = "LabelCW1stRadical"
        '
        'LabelCW1stSlowstart
        '
        resources.ApplyResources(Me.LabelCW1stSlowstart, "LabelCW1stSlowstart")
        Me.LabelCW1stSlowstart.Name = "LabelCW1stSlowstart"
        '
        'LabelCW1stSpeed
        '
        resources.ApplyResources(Me.LabelCW1stSpeed, "LabelCW1stSpeed")
        Me.LabelCW1stSpeed.Name = "LabelCW1stSpeed"
        '
        'LabelFwParameter1st
        '
        resources.ApplyResources(Me.LabelFwParameter1st, "LabelFwParameter1st")
        Me.LabelFwParameter1st.Name = "LabelFwParameter1st"
        '
        'NumericUpDownCW1stSpeed
        '
        resources.ApplyResources(Me.NumericUpDownCW1stSpeed, "NumericUpDownCW1stSpeed")
        Me.NumericUpDownCW1stSpeed.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW1stSpeed.Name = "NumericUpDownCW1stSpeed"
        '
        'ComboBoxCW1stOKIndicate
        '
        resources.ApplyResources(Me.ComboBoxCW1stOKIndicate, "ComboBoxCW1stOKIndicate")
        Me.ComboBoxCW1stOKIndicate.FormattingEnabled = True
        Me.ComboBoxCW1stOKIndicate.Name = "ComboBoxCW1stOKIndicate"
        '
        'LabelCW1stIndicate
        '
        resources.ApplyResources(Me.LabelCW1stIndicate, "LabelCW1stIndicate")
        Me.LabelCW1stIndicate.Name = "LabelCW1stIndicate"
        '
        'ComboBoxCW1stCondition
        '
        resources.ApplyResources(Me.ComboBoxCW1stCondition, "ComboBoxCW1stCondition")
        Me.ComboBoxCW1stCondition.FormattingEnabled = True
        Me.ComboBoxCW1stCondition.Name = "ComboBoxCW1stCondition"
        '
        'LabelCW1stCondition
        '
        resources.ApplyResources(Me.LabelCW1stCondition, "LabelCW1stCondition")
        Me.LabelCW1stCondition.Name = "LabelCW1stCondition"
        '
        'NumericUpDownCW1stCondition
        '
        resources.ApplyResources(Me.NumericUpDownCW1stCondition, "NumericUpDownCW1stCondition")
        Me.NumericUpDownCW1stCondition.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownCW1stCondition.Name = "NumericUpDownCW1stCondition"
        '
        'LabelCW1stConditionUnit
        '
        resources.ApplyResources(Me.LabelCW1stConditionUnit, "LabelCW1stConditionUnit")
        Me.LabelCW1stConditionUnit.Name = "LabelCW1stConditionUnit"
        '
        'ButtonIniatialize
        '
        Me.ButtonIniatialize.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.ButtonIniatialize, "ButtonIniatialize")
        Me.ButtonIniatialize.Name = "ButtonIniatialize"
        Me.ButtonIniatialize.UseVisualStyleBackColor = True
        '
        'TabControlCW
        '
        Me.TabControlCW.Controls.Add(Me.TabPageForward)
        Me.TabControlCW.Controls.Add(Me.TabPageReverse)
        resources.ApplyResources(Me.TabControlCW, "TabControlCW")
        Me.TabControlCW.Name = "TabControlCW"
        Me.TabControlCW.SelectedIndex = 0
        Me.TabControlCW.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        '
        'TabPageForward
        '
        Me.TabPageForward.Controls.Add(Me.ButtonForwardIniatialize)
    End Sub

End Class
