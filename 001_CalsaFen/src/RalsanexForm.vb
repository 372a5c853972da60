Option Compare Text

Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The form designer keeps these declarations in step with its layout code. A control added or
    ''' renamed here by hand, and not through the designer, can be dropped or overwritten the next
    ''' time the form is saved in the designer. Each field is WithEvents, so a Handles clause binds
    ''' to whatever object the field holds at the time. Assigning a different control to the field
    ''' detaches the handlers from the old object and attaches them to the new one.
    ''' </summary>
    Friend WithEvents GroupBoxModel As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxControl As System.Windows.Forms.TextBox
    Friend WithEvents LabelControl As System.Windows.Forms.Label
    Friend WithEvents TextBoxTool As System.Windows.Forms.TextBox
    Friend WithEvents LabelTool As System.Windows.Forms.Label
    Friend WithEvents TextBoxID As System.Windows.Forms.TextBox
    Friend WithEvents LabelID As System.Windows.Forms.Label
    Friend WithEvents LabelModel As System.Windows.Forms.Label
    Friend WithEvents TextBoxModel As System.Windows.Forms.TextBox

    Friend WithEvents ButtonWritesettings As System.Windows.Forms.Button
    Friend WithEvents ButtonRestrieve As System.Windows.Forms.Button
    Friend WithEvents ButtonWritesereal As System.Windows.Forms.Button
    Friend WithEvents ButtonViewdata As System.Windows.Forms.Button
    Friend WithEvents ButtonSavesettings As System.Windows.Forms.Button
    Friend WithEvents RichTextBoxLog As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' SerialPort raises DataReceived, ErrorReceived and PinChanged on a secondary thread, not the
    ''' UI thread. A handler must go through Invoke or BeginInvoke on the form before it touches any
    ''' control here, RichTextBoxLog included. Only one process can hold a port open at a time. Open
    ''' throws UnauthorizedAccessException when the port is already taken.
    ''' </summary>
    Friend WithEvents SerialPortMF As System.IO.Ports.SerialPort
    ''' <summary>
    ''' NumericUpDown.Value is Decimal. Setting it outside Minimum..Maximum throws
    ''' ArgumentOutOfRangeException. A value read from a file or from the tool has to be clamped to
    ''' the control's range before it is assigned. The same holds for every NumericUpDown on this
    ''' form.
    ''' </summary>
    Friend WithEvents NumericUpDownRetriggerDelay As System.Windows.Forms.NumericUpDown
    Friend WithEvents ButtonWriteToolNo As System.Windows.Forms.Button
    Friend WithEvents PictureBoxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents LabelProduct As System.Windows.Forms.Label
    Friend WithEvents GroupBoxGear As System.Windows.Forms.GroupBox
    Friend WithEvents LabelGearGroup As System.Windows.Forms.Label
    Friend WithEvents GroupBoxRetrigger As System.Windows.Forms.GroupBox
    Friend WithEvents LabelRestartDelay As System.Windows.Forms.Label
    Friend WithEvents GroupBoxCommon As System.Windows.Forms.GroupBox
    Friend WithEvents LabelCommon As System.Windows.Forms.Label
    Friend WithEvents LabelEnableRotation As System.Windows.Forms.Label
    Friend WithEvents LabelBuzzer As System.Windows.Forms.Label
    Friend WithEvents LabelLighting As System.Windows.Forms.Label
    Friend WithEvents LabelRetriggerDelayOK As System.Windows.Forms.Label
    Friend WithEvents ButtonMaintenance As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents LanguageLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpHToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SlovakToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HungarianToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelCW1stRadical As System.Windows.Forms.Label
    Friend WithEvents ButtonIniatialize As System.Windows.Forms.Button
    Friend WithEvents LabelCW1stConditionUnit As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCW1stCondition As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCW1stSpeed As System.Windows.Forms.NumericUpDown

    Friend WithEvents LabelFwParameter1st As System.Windows.Forms.Label
    Friend WithEvents GroupBox1stCWPhaseParameter As System.Windows.Forms.GroupBox
    Friend WithEvents LabelCW1stSpeed As System.Windows.Forms.Label
    Friend WithEvents LabelCW1stSlowstart As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCW1stMaskTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCW1stMaskTime As System.Windows.Forms.Label
    Friend WithEvents LabelCW1stCondition As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCW1stCondition As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCW1stDirection As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCW1stDirection As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1stCWPhaseNOK As System.Windows.Forms.GroupBox
    Friend WithEvents LabelFwNOKCondition1st As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownCW1stUnderCurrent As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCW1stOverCurrent As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCW1stUnderTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCW1stOverTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCW1stUnderAngle As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownCW1stOverAngle As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBoxCW1stUnderCurrent As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCW1stOverCurrent As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCW1stUnderTime As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCW1stOverTime As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCW1stUnderAngle As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCW1stOverAngle As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCW1stClutch As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCW1stLastPhase As System.Windows.Forms.CheckBox
    Friend WithEvents LabelCW1stLastPhase As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCW1stOKIndicate As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCW1stIndicate As System.Windows.Forms.Label
    Friend WithEvents TabControlCW As System.Windows.Forms.TabControl
    Friend WithEvents TabPageForward As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Each direction has seven phase pages: CW1stPhase to CW7thPhase here, and CCW1stPhase to
    ''' CCW7thPhase under TabControlCCWPhase. Every phase repeats the same set of controls, and the
    ''' names differ only in the CW/CCW prefix and the ordinal. A control added to one phase has to
    ''' be added to all fourteen under the matching name, or code that treats the phases alike will
    ''' find it absent on some pages.
    ''' </summary>
    Friend WithEvents TabControlCWPhase As System.Windows.Forms.TabControl
    Friend WithEvents CW1stPhase As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1stCWPhaseOK As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxCW1stWaitCondition As System.Windows.Forms.ComboBox
    Friend WithEvents NumericUpDownCW1stWaitCondition As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelCW1stWaitConditionUnit As System.Windows.Forms.Label
    Friend WithEvents LabelCW1stWaitCondition As System.Windows.Forms.Label
    Friend WithEvents LabelFwOKCondition1st As System.Windows.Forms.Label
    Friend WithEvents CW2ndPhase As System.Windows.Forms.TabPage
    Friend WithEvents CW3rdPhase As System.Windows.Forms.TabPage
    Friend WithEvents CW4thPhase As System.Windows.Forms.TabPage
    Friend WithEvents CW5thPhase As System.Windows.Forms.TabPage
    Friend WithEvents CW6thPhase As System.Windows.Forms.TabPage
    Friend WithEvents CW7thPhase As System.Windows.Forms.TabPage
    Friend WithEvents TabPageReverse As System.Windows.Forms.TabPage
    Friend WithEvents NumericUpDownCW1stSlowstart As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBoxEnableRotation As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxBuzzer As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxLighting As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1stCWNextPhase As System.Windows.Forms.GroupBox
    Friend WithEvents LabelFwNextPhase1st As System.Windows.Forms.Label
    Friend WithEvents GroupBoxAccessInPC As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents LabelAccessPC As System.Windows.Forms.Label
    Friend WithEvents GroupBoxAccessToTool As System.Windows.Forms.GroupBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LabelAccessTool As System.Windows.Forms.Label
    Friend WithEvents GroupBoxFactoryInit As System.Windows.Forms.GroupBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton18 As System.Windows.Forms.RadioButton
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown12 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents LabelFactory As System.Windows.Forms.Label
    Friend WithEvents CheckBoxCW3rdClutch As CheckBox
    Friend WithEvents NumericUpDownCW3rdOverCurrent As NumericUpDown
    Friend WithEvents NumericUpDownCW3rdUnderTime As NumericUpDown
    Friend WithEvents NumericUpDownCW3rdOverTime As NumericUpDown
    Friend WithEvents NumericUpDownCW3rdUnderAngle As NumericUpDown
    Friend WithEvents NumericUpDownCW3rdOverAngle As NumericUpDown
    Friend WithEvents LabelFwNOKCondition3rd As Label
    Friend WithEvents GroupBox4thCWNextPhase As GroupBox
    Friend WithEvents CheckBoxCW4thJudgement As CheckBox
    Friend WithEvents LabelCW4thJudgement As Label
    Friend WithEvents ComboBoxCW4thWaitCondition As ComboBox
    Friend WithEvents LabelFwNextPhase4th As Label
    Friend WithEvents NumericUpDownCW4thWaitCondition As NumericUpDown
    Friend WithEvents CheckBoxCW4thLastPhase As CheckBox
    Friend WithEvents LabelCW4thWaitConditionUnit As Label
    Friend WithEvents LabelCW4thLastPhase As Label
    Friend WithEvents LabelCW4thWaitCondition As Label
    Friend WithEvents GroupBox4thCWPhaseOK As GroupBox
    Friend WithEvents LabelFwOKCondition4th As Label
    Friend WithEvents ComboBoxCW4thCondition As ComboBox
    Friend WithEvents LabelCW4thCondition As Label
    Friend WithEvents NumericUpDownCW4thCondition As NumericUpDown
    Friend WithEvents LabelCW4thConditionUnit As Label
    Friend WithEvents GroupBox4thCWPhaseParameter As GroupBox
    Friend WithEvents NumericUpDownCW4thSlowstart As NumericUpDown
    Friend WithEvents ComboBoxCW4thDirection As ComboBox
    Friend WithEvents LabelCW4thSlowstart As Label
    Friend WithEvents LabelCW4thDirection As Label
    Friend WithEvents ComboBoxCW4thOKIndicate As ComboBox
    Friend WithEvents LabelCW4thIndicate As Label
    Friend WithEvents NumericUpDownCW4thMaskTime As NumericUpDown
    Friend WithEvents LabelCW4thMaskTime As Label
    Friend WithEvents LabelFwParameter4th As Label
    Friend WithEvents LabelCW4thSpeed As Label
    Friend WithEvents LabelCW4thRadical As Label
    Friend WithEvents NumericUpDownCW4thSpeed As NumericUpDown
    Friend WithEvents GroupBox4thCWPhaseNOK As GroupBox
    Friend WithEvents NumericUpDownCW4thUnderCurrent As NumericUpDown
    Friend WithEvents CheckBoxCW4thUnderCurrent As CheckBox
    Friend WithEvents CheckBoxCW4thOverCurrent As CheckBox
    Friend WithEvents CheckBoxCW4thUnderTime As CheckBox
    Friend WithEvents CheckBoxCW4thOverTime As CheckBox
    Friend WithEvents CheckBoxCW4thUnderAngle As CheckBox
    Friend WithEvents CheckBoxCW4thOverAngle As CheckBox
    Friend WithEvents CheckBoxCW4thClutch As CheckBox
    Friend WithEvents NumericUpDownCW4thOverCurrent As NumericUpDown
    Friend WithEvents NumericUpDownCW4thUnderTime As NumericUpDown
    Friend WithEvents LabelCCW2ndNOKCondition As Label
    Friend WithEvents LabelCCW3rdNOKCondition As Label
    Friend WithEvents LabelCCW4thNOKCondition As Label
    Friend WithEvents LabelCCW5thNOKCondition As Label
    Friend WithEvents LabelCCW6thNOKCondition As Label
    Friend WithEvents LabelCCW7thNOKCondition As Label

#Region "Constant Defines"

    ''' <summary>
    ''' A Public Const is copied into any code that uses it at compile time. Another assembly built
    ''' against this one keeps the old text until it is rebuilt. Keep the value as four characters
    ''' of text: read as a number, "0102" becomes 102 and no longer equals the string form.
    ''' </summary>
    Public Const APPLI_VERSION_STRING As String = "0102"            'Used to check whether data is correct

    ''' <summary>
    ''' Section and key names go to the Windows profile functions. Those ignore case but otherwise
    ''' need an exact match. Renaming any of these strings stops values already stored under the old
    ''' name from being found. A read of a missing key returns the default passed to
    ''' GetPrivateProfileString, so the lookup does not fail. It silently yields that default.
    ''' </summary>
    Public Const SECTION_PRODUCT_STRING As String = "PRODUCT"   'Product information section

    Public Const SECTION_TOOL_STRING As String = "TOOL"     'Tool setting section
    Public Const SECTION_COMMON_STRING As String = "COMMON" 'Common setting section
    Public Const SECTION_DOUBLEHIT_STRING As String = "DOUBLEHIT"   'Double hit setting section
    Public Const SECTION_CW_STRING As String = "CLOCKWISE"      'Clockwise(forward) setting section
    Public Const SECTION_CCW_STRING As String = "COUNTERCLOCKWISE"  'Counterclockwise(reverse) setting section



    ''' <summary>
    ''' Upper and lower limits for the settings are stored under this section, so they can differ
    ''' per INI file without a rebuild.
    ''' </summary>
    Public Const SECTION_MAXMIN_STRING As String = "MAXMIN"         'Maximum limit/minimum limit section

    Public Const SECTION_TOTAL_STRING As String = "TOTAL"
    Public Const SECTION_MAINTENANCE_STRING As String = "MAINTENANCE"
    Public Const SECTION_INITIALIZE_STRING As String = "INITIALIZE"

    ''' <summary>
    ''' What counts in the file is the text on the right, not the constant's name: "ModelNoF2" is
    ''' read and written, and "ModelNo" alone would not match it. Every key in this block must keep
    ''' its text exactly as it is, spelling included, because files already written use it.
    ''' </summary>
    Public Const KEY_MODEL_NO_STRING As String = "ModelNoF2"
    ''' <summary>
    ''' The stored key is "SereialNo" exactly as spelled here. Changing the spelling in either the
    ''' file or this constant breaks the match for existing files.
    ''' </summary>
    Public Const KEY_SERIAL_NO_STRING As String = "SereialNo"
    Public Const KEY_TOOL_NO_STRING As String = "ToolNo"
    Public Const KEY_INVENTORY_NO_STRING As String = "InventoryNo"

    ''' <summary>
    ''' Step and base keys: scale values that come from the file, not compiled-in numbers.
    ''' </summary>
    Public Const KEY_ROTATION_STEP_STRING As String = "RotationStep"
    Public Const KEY_ROTATION_COUNT_STRING As String = "RotationCount"

    Public Const KEY_GEAR_STEP_STRING As String = "GearStep"
    Public Const KEY_ANGLE_STEP_STRING As String = "AngleStep"
    Public Const KEY_TIME_STEP_STRING As String = "TimeStep"
    Public Const KEY_SLOW_START_STEP_STRING As String = "SlowStartStep"
    Public Const KEY_CURRENT_STEP_STRING As String = "CurrentStep"
    Public Const KEY_ROTATION_ANGLE_BASE_STRING As String = "RotationAngleBase"
    Public Const KEY_ROTATION_TIME_BASE_STRING As String = "RotationTimeBase"

    ''' <summary>
    ''' "Basic" keys sit beside the per-tool values and the MAX/MIN limits further down. Each is a
    ''' separate key, so all of them have to be present in a file to be read.
    ''' </summary>
    Public Const KEY_GEARRATION_BASIC_STRING As String = "GearRationBasic"          'Gear ration base
    Public Const KEY_RESTART_BASIC_STRING As String = "RestartDelayBasic"           'Restart Delay

    ''' <summary>
    ''' The file stores the gear ratio as separate parts (planetary, second planetary, head, user)
    ''' and also as a total. The total is its own key, so it is not recomputed on read unless code
    ''' does it. Changing one part in the file does not change the stored total.
    ''' </summary>
    Public Const KEY_PLANETARY_GEARRATION_STRING As String = "PlanetaryGearRation"
    Public Const KEY_PLANETARY_GEARRATION2_STRING As String = "PlanetaryGearRation2"
    Public Const KEY_HEAD_GEARRATION_STRING As String = "HeadGearRation"
    Public Const KEY_USER_GEARRATION_STRING As String = "UserGearRation"
    Public Const KEY_TOTAL_GEARRATION_STRING As String = "TotalGearRation"
    ''' <summary>
    ''' OK and NOK restart delays are two independent keys. They match the two controls
    ''' NumericUpDownRetriggerDelay and NumericUpDownRetriggerDelayNOK.
    ''' </summary>
    Public Const KEY_RESTART_OK_STRING As String = "RestartDelayOK"             'Restart Delay
    Public Const KEY_RESTART_NOK_STRING As String = "RestartDelayNOK"           'Restart Delay

    ''' <summary>
    ''' These limits come from the INI files, so they can change per file without a rebuild. The
    ''' speed bounds SPEED_MAX_LIMIT and SPEED_MIN_LIMIT below are compiled in instead.
    ''' </summary>
    Public Const KEY_GEARRATION_MAX_STRING As String = "GearRationMax"           'Gear ration upper limit
    Public Const KEY_GEARRATION_MIN_STRING As String = "GearRationMin"	        'Gear ration lower limit
    Public Const KEY_RESTART_MAX_STRING As String = "RestartDelayMax"            'Restart Delay upper limit
    Public Const KEY_RESTART_MIN_STRING As String = "RestartDelayMin"	        'Restart Delay lower limit


    ''' <summary>
    ''' Options come as a Valid key paired with a Setting key under separate names. Reading only one
    ''' of the two gives an incomplete state for that option.
    ''' </summary>
    Public Const KEY_LIGHTING_VALID_STRING As String = "LightingValid"   'Valid/invalid of Lighting
    Public Const KEY_LIGHTING_DIM_VALID_STRING As String = "LightingDimValid"   'Valid/invalid of Lighting dim
    Public Const KEY_LIGHTING_SETTING_STRING As String = "LightingSetting"   'Setting value
    Public Const KEY_BUZZER_VALID_STRING As String = "BuzzerValid"       'Valid/invalid of Buzzer
    Public Const KEY_BUZZER_SETTING_STRING As String = "BuzzerSetting"        'Setting value
    Public Const KEY_BRAKE_VALID_STRING As String = "BrakeValid"          'Valid/invalid of Fw/Rev brake
    Public Const KEY_BRAKE_SETTING_STRING As String = "BrakeSetting"           'Setting value


    ''' <summary>
    ''' Same Valid/Setting pairing as the block above. These three entries have no trailing comment
    ''' on the Valid key, but the pattern is the same.
    ''' </summary>
    Public Const KEY_SOFTSTART_VALID_STRING As String = "SoftstartValid"
    Public Const KEY_SOFTSTART_SETTING_STRING As String = "SoftstartSetting"   'Setting value
    Public Const KEY_ALLOWED_VALID_STRING As String = "AllowedValid"
    Public Const KEY_ALLOWED_SETTING_STRING As String = "AllowedSetting"        'Setting value
    Public Const KEY_SCREW_VALID_STRING As String = "ScrewValid"
    Public Const KEY_SCREW_SETTING_STRING As String = "ScrewSetting"           'Setting value

    ''' <summary>
    ''' Phase Valid and Setting are stored apart from the per-phase keys below. The per-phase
    ''' condition-type Valid flags follow, one key per phase ordinal.
    ''' </summary>
    Public Const KEY_PHASE_VALID_STRING As String = "PhaseValid"          'Valid/invalid of Phase
    Public Const KEY_PHASE_SETTING_STRING As String = "PhaseSetting"           'Setting value
    Public Const KEY_1ST_PHASE_CONDITION_TYPE_VALID_STRING As String = "1stPhaseConditionTypeValid"
    Public Const KEY_2ND_PHASE_CONDITION_TYPE_VALID_STRING As String = "2ndPhaseConditionTypeValid"
    Public Const KEY_3RD_PHASE_CONDITION_TYPE_VALID_STRING As String = "3rdPhaseConditionTypeValid"
    Public Const KEY_4TH_PHASE_CONDITION_TYPE_VALID_STRING As String = "4thPhaseConditionTypeValid"
    Public Const KEY_5TH_PHASE_CONDITION_TYPE_VALID_STRING As String = "5thPhaseConditionTypeValid"
    Public Const KEY_6TH_PHASE_CONDITION_TYPE_VALID_STRING As String = "6thPhaseConditionTypeValid"
    Public Const KEY_7TH_PHASE_CONDITION_TYPE_VALID_STRING As String = "7thPhaseConditionTypeValid"

    ''' <summary>
    ''' The text here is "Errorcondition" with a lower-case c, while the keys further down use
    ''' "ErrorCondition". The profile API ignores case, so the two sets are told apart only by the
    ''' "Valid" suffix, and the two can never collide.
    ''' </summary>
    Public Const KEY_1ST_ERROR_CONDITION_TYPE_VALID_STRING As String = "1stErrorconditionTypeValid"
    Public Const KEY_2ND_ERROR_CONDITION_TYPE_VALID_STRING As String = "2ndErrorconditionTypeValid"
    Public Const KEY_3RD_ERROR_CONDITION_TYPE_VALID_STRING As String = "3rdErrorconditionTypeValid"
    Public Const KEY_4TH_ERROR_CONDITION_TYPE_VALID_STRING As String = "4thErrorconditionTypeValid"
    Public Const KEY_5TH_ERROR_CONDITION_TYPE_VALID_STRING As String = "5thErrorconditionTypeValid"
    Public Const KEY_6TH_ERROR_CONDITION_TYPE_VALID_STRING As String = "6thErrorconditionTypeValid"
    Public Const KEY_7TH_ERROR_CONDITION_TYPE_VALID_STRING As String = "7thErrorconditionTypeValid"
    'Double hit section
    Public Const KEY_DOUBLEHIT_VALID_STRING As String = "DoubleHitValid"   'Valid/invalid of Double Hit
    ''' <summary>
    ''' Double hit keys live under SECTION_DOUBLEHIT_STRING, not under a direction section. Angle
    ''' and time each have a setting key and a separate MAX key.
    ''' </summary>
    Public Const KEY_DOUBLEHIT_SETTING_STRING As String = "DoubleHitSetting"   'Setting value
    Public Const KEY_DOUBLEHIT_CONDITION_STRING As String = "DoubleHitCondition"   'Condition 
    Public Const KEY_DOUBLEHIT_ANGLE_MAX_STRING As String = "DoubleHitAngleMax"
    Public Const KEY_DOUBLEHIT_TIME_MAX_STRING As String = "DoubleHitTimeMax"
    Public Const KEY_DOUBLEHIT_ANGLE_STRING As String = "DoubleHitAngle"       'Setting value
    Public Const KEY_DOUBLEHIT_TIME_STRING As String = "DoubleHitTime"          'Setting value
    'CLOCKWISE(FORWARD)
    Public Const KEY_PHASE_DIRECTION_STRING As String = "PhaseDirection"  'Propeller direction
    ''' <summary>
    ''' These keys carry no CW or CCW in their text. Forward and reverse values are kept apart only
    ''' by the section they are written under, SECTION_CW_STRING or SECTION_CCW_STRING. Writing with
    ''' the wrong section overwrites the other direction's value.
    ''' </summary>
    Public Const KEY_LED_INDICATE_STRING As String = "LEDIndicate"     'LED Indicate
    Public Const KEY_LAST_PHASE_STATUS_STRING As String = "LastPhaseStatus"    'Last phase status
    Public Const KEY_WORK_OK_STATUS_STRING As String = "WorkOKStatus"  'Work OK status
    Public Const KEY_PHASE_BRAKE_STRING As String = "PhaseBrake"  'Phase Brake
    Public Const KEY_WAIT_CONDITION_STRING As String = "WaitCondition" 'Wait Condition

    ''' <summary>
    ''' Per-phase keys are named ordinal + field ("1stSpeed" to "7thSpeed"). They too carry no
    ''' direction, so the section decides whether a value is forward or reverse.
    ''' </summary>
    Public Const KEY_1ST_SPEED_STRING As String = "1stSpeed"            'First-phase speed
    Public Const KEY_1ST_ANGLE_TIME_STRING As String = "1stAngleTime"            'First-phase pulse/second
    Public Const KEY_1ST_CURRENT_STRING As String = "1stCurrent"            'First-phase current
    Public Const KEY_2ND_SPEED_STRING As String = "2ndSpeed"            'Second-phase speed
    Public Const KEY_2ND_ANGLE_TIME_STRING As String = "2ndAngleTime"            'Second-phase pulse/second
    Public Const KEY_2ND_CURRENT_STRING As String = "2ndCurrent"            'Second-phase current
    Public Const KEY_3RD_SPEED_STRING As String = "3rdSpeed"            'Third-phase speed
    Public Const KEY_3RD_ANGLE_TIME_STRING As String = "3rdAngleTime"            'Third-phase pulse/second
    Public Const KEY_3RD_CURRENT_STRING As String = "3rdCurrent"            'Third-phase current
    Public Const KEY_4TH_SPEED_STRING As String = "4thSpeed"               'Fourth-phase speed
    Public Const KEY_4TH_ANGLE_TIME_STRING As String = "4thAngleTime"               'Fourth-phase pulse/second
    Public Const KEY_4TH_CURRENT_STRING As String = "4thCurrent"               'Fourth-phase current
    Public Const KEY_5TH_SPEED_STRING As String = "5thSpeed"               'Fifth-phase speed
    Public Const KEY_5TH_ANGLE_TIME_STRING As String = "5thAngleTime"               'Fifth-phase pulse/second
    Public Const KEY_5TH_CURRENT_STRING As String = "5thCurrent"               'Fifth-phase current
    Public Const KEY_6TH_SPEED_STRING As String = "6thSpeed"               'Sixth-phase speed
    Public Const KEY_6TH_ANGLE_TIME_STRING As String = "6thAngleTime"               'Sixth-phase pulse/second
    Public Const KEY_6TH_CURRENT_STRING As String = "6thCurrent"               'Sixth-phase current
    Public Const KEY_7TH_SPEED_STRING As String = "7thSpeed"               'Seventh-phase speed
    Public Const KEY_7TH_ANGLE_TIME_STRING As String = "7thAngleTime"               'Seventh-phase pulse/second
    Public Const KEY_7TH_CURRENT_STRING As String = "7thCurrent"               'Seventh-phase current

    ''' <summary>
    ''' Mask time, one key per phase. The limit for it is the ...CurrentMaskTimeMAX key in the
    ''' limits block below.
    ''' </summary>
    Public Const KEY_1ST_MASKTIME_STRING As String = "1stMaskTime"              'First-phase mask time
    Public Const KEY_2ND_MASKTIME_STRING As String = "2ndMaskTime"              'Second-phase mask time
    Public Const KEY_3RD_MASKTIME_STRING As String = "3rdMaskTime"              'Third-phase mask time
    Public Const KEY_4TH_MASKTIME_STRING As String = "4thMaskTime"              'Fourth-phase mask time
    Public Const KEY_5TH_MASKTIME_STRING As String = "5thMaskTime"              'Fifth-phase mask time
    Public Const KEY_6TH_MASKTIME_STRING As String = "6thMaskTime"              'Sixth-phase mask time
    Public Const KEY_7TH_MASKTIME_STRING As String = "7thMaskTime"              'Seventh-phase mask time

    Public Const KEY_1ST_SLOWSTART_STRING As String = "1stSlowStart"          'First-phase soft start 
    Public Const KEY_2ND_SLOWSTART_STRING As String = "2ndSlowStart"          'Second-phase soft start 
    Public Const KEY_3RD_SLOWSTART_STRING As String = "3rdSlowStart"          'Third-phase soft start 
    Public Const KEY_4TH_SLOWSTART_STRING As String = "4thSlowStart"          'Fourth-phase soft start 
    Public Const KEY_5TH_SLOWSTART_STRING As String = "5thSlowStart"          'Fifth-phase soft start 
    Public Const KEY_6TH_SLOWSTART_STRING As String = "6thSlowStart"          'Sixth-phase soft start 
    Public Const KEY_7TH_SLOWSTART_STRING As String = "7thSlowStart"          'Seventh-phase soft start 

    ''' <summary>
    ''' Completion condition type per phase. The code stored under it is one of the
    ''' CONDITION_TYPE_... strings further down.
    ''' </summary>
    Public Const KEY_1ST_PHASE_CONDITION_TYPE_STRING As String = "1stPhaseConditionType"      'First-phase complete condition type
    Public Const KEY_2ND_PHASE_CONDITION_TYPE_STRING As String = "2ndPhaseConditionType"      'Second-phase complete condition type
    Public Const KEY_3RD_PHASE_CONDITION_TYPE_STRING As String = "3rdPhaseConditionType"      'Third-phase complete condition type
    Public Const KEY_4TH_PHASE_CONDITION_TYPE_STRING As String = "4thPhaseConditionType"      'Fourth-phase complete condition type
    Public Const KEY_5TH_PHASE_CONDITION_TYPE_STRING As String = "5thPhaseConditionType"      'Fifth-phase complete condition type
    Public Const KEY_6TH_PHASE_CONDITION_TYPE_STRING As String = "6thPhaseConditionType"      'Sixth-phase complete condition type
    Public Const KEY_7TH_PHASE_CONDITION_TYPE_STRING As String = "7thPhaseConditionType"      'Seventh-phase complete condition type

    ''' <summary>
    ''' Wait condition value per phase. Its upper limit is the ...WaitConditionMAX key in the limits
    ''' block.
    ''' </summary>
    Public Const KEY_1ST_WAIT_CONDITION_STRING As String = "1stWaitCondition"
    Public Const KEY_2ND_WAIT_CONDITION_STRING As String = "2ndWaitCondition"
    Public Const KEY_3RD_WAIT_CONDITION_STRING As String = "3rdWaitCondition"
    Public Const KEY_4TH_WAIT_CONDITION_STRING As String = "4thWaitCondition"
    Public Const KEY_5TH_WAIT_CONDITION_STRING As String = "5thWaitCondition"
    Public Const KEY_6TH_WAIT_CONDITION_STRING As String = "6thWaitCondition"
    Public Const KEY_7TH_WAIT_CONDITION_STRING As String = "7thWaitCondition"


    ''' <summary>
    ''' Error condition type per phase. The threshold values for that type are the six keys per
    ''' phase that follow.
    ''' </summary>
    Public Const KEY_1ST_ERROR_CONDITION_TYPE_STRING As String = "1stErrorConditionType"       'First-phase error condition type
    Public Const KEY_2ND_ERROR_CONDITION_TYPE_STRING As String = "2ndErrorConditionType"       'Second-phase error condition type
    Public Const KEY_3RD_ERROR_CONDITION_TYPE_STRING As String = "3rdErrorConditionType"       'Third-phase error condition type
    Public Const KEY_4TH_ERROR_CONDITION_TYPE_STRING As String = "4thErrorConditionType"       'Fourth-phase error condition type
    Public Const KEY_5TH_ERROR_CONDITION_TYPE_STRING As String = "5thErrorConditionType"       'Fifth-phase error condition type
    Public Const KEY_6TH_ERROR_CONDITION_TYPE_STRING As String = "6thErrorConditionType"       'Sixth-phase error condition type
    Public Const KEY_7TH_ERROR_CONDITION_TYPE_STRING As String = "7thErrorConditionType"       'Seventh-phase error condition type

    ''' <summary>
    ''' Each phase has six error values: over and under, each for angle, time and current. That
    ''' makes 6 × 7 = 42 keys per direction section. The trailing comments on these lines all say
    ''' "type", but each key holds a threshold value, not a type code.
    ''' </summary>
    Public Const KEY_1ST_ERROR_CONDITION_OVER_ANGLE_VALUE_STRING As String = "1stErrorConditionOverAngleValue"       'First-phase error condition type
    Public Const KEY_1ST_ERROR_CONDITION_UNDER_ANGLE_VALUE_STRING As String = "1stErrorConditionUnderAngleValue"       'First-phase error condition type
    Public Const KEY_1ST_ERROR_CONDITION_OVER_TIME_VALUE_STRING As String = "1stErrorConditionOverTimeValue"       'First-phase error condition type
    Public Const KEY_1ST_ERROR_CONDITION_UNDER_TIME_VALUE_STRING As String = "1stErrorConditionUnderTimeValue"       'First-phase error condition type
    Public Const KEY_1ST_ERROR_CONDITION_OVER_CURRENT_VALUE_STRING As String = "1stErrorConditionOverCurrentValue"       'First-phase error condition type
    Public Const KEY_1ST_ERROR_CONDITION_UNDER_CURRENT_VALUE_STRING As String = "1stErrorConditionUnderCurrentValue"       'First-phase error condition type
    ' 2nd-phase
    Public Const KEY_2ND_ERROR_CONDITION_OVER_ANGLE_VALUE_STRING As String = "2ndErrorConditionOverAngleValue"       'Second-phase error condition type
    Public Const KEY_2ND_ERROR_CONDITION_UNDER_ANGLE_VALUE_STRING As String = "2ndErrorConditionUnderAngleValue"       'Second-phase error condition type
    Public Const KEY_2ND_ERROR_CONDITION_OVER_TIME_VALUE_STRING As String = "2ndErrorConditionOverTimeValue"       'Second-phase error condition type
    Public Const KEY_2ND_ERROR_CONDITION_UNDER_TIME_VALUE_STRING As String = "2ndErrorConditionUnderTimeValue"       'Second-phase error condition type
    Public Const KEY_2ND_ERROR_CONDITION_OVER_CURRENT_VALUE_STRING As String = "2ndErrorConditionOverCurrentValue"       'Second-phase error condition type
    Public Const KEY_2ND_ERROR_CONDITION_UNDER_CURRENT_VALUE_STRING As String = "2ndErrorConditionUnderCurrentValue"       'Second-phase error condition type
    '3rd-phase
    Public Const KEY_3RD_ERROR_CONDITION_OVER_ANGLE_VALUE_STRING As String = "3rdErrorConditionOverAngleValue"       'Third-phase error condition type
    Public Const KEY_3RD_ERROR_CONDITION_UNDER_ANGLE_VALUE_STRING As String = "3rdErrorConditionUnderAngleValue"       'Third-phase error condition type
    Public Const KEY_3RD_ERROR_CONDITION_OVER_TIME_VALUE_STRING As String = "3rdErrorConditionOverTimeValue"       'Third-phase error condition type
    Public Const KEY_3RD_ERROR_CONDITION_UNDER_TIME_VALUE_STRING As String = "3rdErrorConditionUnderTimeValue"       'Third-phase error condition type
    Public Const KEY_3RD_ERROR_CONDITION_OVER_CURRENT_VALUE_STRING As String = "3rdErrorConditionOverCurrentValue"       'Third-phase error condition type
    Public Const KEY_3RD_ERROR_CONDITION_UNDER_CURRENT_VALUE_STRING As String = "3rdErrorConditionUnderCurrentValue"       'Third-phase error condition type
    '4th-phase
    Public Const KEY_4TH_ERROR_CONDITION_OVER_ANGLE_VALUE_STRING As String = "4thErrorConditionOverAngleValue"       'Fourth-phase error condition type
    Public Const KEY_4TH_ERROR_CONDITION_UNDER_ANGLE_VALUE_STRING As String = "4thErrorConditionUnderAngleValue"       'Fourth-phase error condition type
    Public Const KEY_4TH_ERROR_CONDITION_OVER_TIME_VALUE_STRING As String = "4thErrorConditionOverTimeValue"       'Fourth-phase error condition type
    Public Const KEY_4TH_ERROR_CONDITION_UNDER_TIME_VALUE_STRING As String = "4thErrorConditionUnderTimeValue"       'Fourth-phase error condition type
    Public Const KEY_4TH_ERROR_CONDITION_OVER_CURRENT_VALUE_STRING As String = "4thErrorConditionOverCurrentValue"       'Fourth-phase error condition type
    Public Const KEY_4TH_ERROR_CONDITION_UNDER_CURRENT_VALUE_STRING As String = "4thErrorConditionUnderCurrentValue"       'Fourth-phase error condition type
    '5th-phase
    Public Const KEY_5TH_ERROR_CONDITION_OVER_ANGLE_VALUE_STRING As String = "5thErrorConditionOverAngleValue"       'Fifth-phase error condition type
    Public Const KEY_5TH_ERROR_CONDITION_UNDER_ANGLE_VALUE_STRING As String = "5thErrorConditionUnderAngleValue"       'Fifth-phase error condition type
    Public Const KEY_5TH_ERROR_CONDITION_OVER_TIME_VALUE_STRING As String = "5thErrorConditionOverTimeValue"       'Fifth-phase error condition type
    Public Const KEY_5TH_ERROR_CONDITION_UNDER_TIME_VALUE_STRING As String = "5thErrorConditionUnderTimeValue"       'Fifth-phase error condition type
    Public Const KEY_5TH_ERROR_CONDITION_OVER_CURRENT_VALUE_STRING As String = "5thErrorConditionOverCurrentValue"       'Fifth-phase error condition type
    Public Const KEY_5TH_ERROR_CONDITION_UNDER_CURRENT_VALUE_STRING As String = "5thErrorConditionUnderCurrentValue"       'Fifth-phase error condition type
    '6th-phase
    Public Const KEY_6TH_ERROR_CONDITION_OVER_ANGLE_VALUE_STRING As String = "6thErrorConditionOverAngleValue"       'Sixth-phase error condition type
    Public Const KEY_6TH_ERROR_CONDITION_UNDER_ANGLE_VALUE_STRING As String = "6thErrorConditionUnderAngleValue"       'Sixth-phase error condition type
    Public Const KEY_6TH_ERROR_CONDITION_OVER_TIME_VALUE_STRING As String = "6thErrorConditionOverTimeValue"       'Sixth-phase error condition type
    Public Const KEY_6TH_ERROR_CONDITION_UNDER_TIME_VALUE_STRING As String = "6thErrorConditionUnderTimeValue"       'Sixth-phase error condition type
    Public Const KEY_6TH_ERROR_CONDITION_OVER_CURRENT_VALUE_STRING As String = "6thErrorConditionOverCurrentValue"       'Sixth-phase error condition type
    Public Const KEY_6TH_ERROR_CONDITION_UNDER_CURRENT_VALUE_STRING As String = "6thErrorConditionUnderCurrentValue"       'Sixth-phase error condition type
    '7th-phase
    Public Const KEY_7TH_ERROR_CONDITION_OVER_ANGLE_VALUE_STRING As String = "7thErrorConditionOverAngleValue"       'Seventh-phase error condition type
    Public Const KEY_7TH_ERROR_CONDITION_UNDER_ANGLE_VALUE_STRING As String = "7thErrorConditionUnderAngleValue"       'Seventh-phase error condition type
    Public Const KEY_7TH_ERROR_CONDITION_OVER_TIME_VALUE_STRING As String = "7thErrorConditionOverTimeValue"       'Seventh-phase error condition type
    Public Const KEY_7TH_ERROR_CONDITION_UNDER_TIME_VALUE_STRING As String = "7thErrorConditionUnderTimeValue"       'Seventh-phase error condition type
    Public Const KEY_7TH_ERROR_CONDITION_OVER_CURRENT_VALUE_STRING As String = "7thErrorConditionOverCurrentValue"       'Seventh-phase error condition type
    Public Const KEY_7TH_ERROR_CONDITION_UNDER_CURRENT_VALUE_STRING As String = "7thErrorConditionUnderCurrentValue"       'Seventh-phase error condition type

    'Maximum limit/minimum limit CLOCKWISE(FORWARD)
    Public Const SPEED_MAX_LIMIT As UInt32 = 100
    ''' <summary>
    ''' Speed bounds are compiled in, so changing them needs a rebuild of everything that uses them.
    ''' The per-phase ...SpeedMAX/...SpeedMIN keys below can narrow the range per file. With these
    ''' two constants the widest span is 40 to 100 inclusive.
    ''' </summary>
    Public Const SPEED_MIN_LIMIT As UInt32 = 40
    ''' <summary>
    ''' The type is UInt32, so a value held in this type can never be below this bound. The check
    ''' only matters once a value has been converted from a signed or Decimal source.
    ''' </summary>
    Public Const CONDITION_MIN_LIMIT As UInt32 = 0
    ''' <summary>
    ''' Limit keys follow the pattern ordinal + field + "MAX"/"MIN", under SECTION_MAXMIN_STRING.
    ''' Angle, time and current have only an upper limit here. Speed and slow start have both.
    ''' </summary>
    Public Const KEY_1ST_SPEED_MAX_STRING As String = "1stSpeedMAX"            'First-phase speed upper limit
    Public Const KEY_1ST_SPEED_MIN_STRING As String = "1stSpeedMIN"            'First-phase speed lower limit
    Public Const KEY_1ST_ANGLE_MAX_STRING As String = "1stAngleMAX"            'First-phase pulse/second
    Public Const KEY_1ST_TIME_MAX_STRING As String = "1stTimeMAX"            'First-phase pulse/second
    Public Const KEY_1ST_CURRENT_MAX_STRING As String = "1stCurrentMAX"            'First-phase current
    Public Const KEY_1ST_SLOWSTART_TIME_MAX_STRING As String = "1stSlowStartTimeMAX"        'First-phase soft start time upper limit
    Public Const KEY_1ST_SLOWSTART_TIME_MIN_STRING As String = "1stSlowStartTimeMIN"        'First-phase soft start time lower limit
    Public Const KEY_1ST_CURRENT_MASK_TIME_MAX_STRING As String = "1stCurrentMaskTimeMAX"        'First-phase current mask upper limit
    ''' <summary>
    ''' The stored key is "1stWaitConditionMAX". The words CURRENT and TIME in the constant's name
    ''' are not part of the key text.
    ''' </summary>
    Public Const KEY_1ST_CURRENT_WAIT_CONDITION_TIME_MAX_STRING As String = "1stWaitConditionMAX"        'First-phase current wait condition upper limit

    Public Const KEY_2ND_SPEED_MAX_STRING As String = "2ndSpeedMAX"            'Second-phase speed upper limit
    Public Const KEY_2ND_SPEED_MIN_STRING As String = "2ndSpeedMIN"            'Second-phase speed lower limit
    ''' <summary>
    ''' Only the second phase has these ...MAXData/...MINData keys. No other phase defines a
    ''' matching pair.
    ''' </summary>
    Public Const KEY_2ND_SPEED_MAX_DATA_STRING As String = "2ndSpeedMAXData"            'Second-phase speed maximum rev
    Public Const KEY_2ND_SPEED_MIN_DATA_STRING As String = "2ndSpeedMINData"            'Second-phase speed minimum rev
    Public Const KEY_2ND_ANGLE_MAX_STRING As String = "2ndAngleMAX"            'Second-phase pulse/second
    Public Const KEY_2ND_TIME_MAX_STRING As String = "2ndTimeMAX"            'Second-phase pulse/second
    Public Const KEY_2ND_CURRENT_MAX_STRING As String = "2ndCurrentMAX"            'Second-phase current
    Public Const KEY_2ND_SLOWSTART_TIME_MAX_STRING As String = "2ndSlowStartTimeMAX"        'Second-phase soft start time upper limit
    Public Const KEY_2ND_SLOWSTART_TIME_MIN_STRING As String = "2ndSlowStartTimeMIN"        'Second-phase soft start time lower limit
    Public Const KEY_2ND_CURRENT_MASK_TIME_MAX_STRING As String = "2ndCurrentMaskTimeMAX"        'Second-phase current mask time upper limit
    Public Const KEY_2ND_CURRENT_WAIT_CONDITION_TIME_MAX_STRING As String = "2ndWaitConditionMAX"        'Second-phase current wait condition upper limit

    Public Const KEY_3RD_SPEED_MAX_STRING As String = "3rdSpeedMAX"            'Third-phase speed upper limit
    Public Const KEY_3RD_SPEED_MIN_STRING As String = "3rdSpeedMIN"            'Third-phase speed lower limit
    Public Const KEY_3RD_ANGLE_MAX_STRING As String = "3rdAngleMAX"            'Third-phase pulse/second
    Public Const KEY_3RD_TIME_MAX_STRING As String = "3rdTimeMAX"            'Third-phase pulse/second
    Public Const KEY_3RD_CURRENT_MAX_STRING As String = "3rdCurrentMAX"            'Third-phase current
    Public Const KEY_3RD_SLOWSTART_TIME_MAX_STRING As String = "3rdSlowStartTimeMAX"        'Third-phase soft start time upper limit
    Public Const KEY_3RD_SLOWSTART_TIME_MIN_STRING As String = "3rdSlowStartTimeMIN"        'Third-phase soft start time lower limit
    Public Const KEY_3RD_CURRENT_MASK_TIME_MAX_STRING As String = "3rdCurrentMaskTimeMAX"        'Third-phase current mask time upper limit
    ''' <summary>
    ''' The identifier is spelled "3rd" in lower case. VB identifiers ignore case, so
    ''' KEY_3RD_CURRENT_WAIT_CONDITION_TIME_MAX_STRING refers to this same constant, and a second
    ''' declaration under that spelling would clash with it.
    ''' </summary>
    Public Const KEY_3rd_CURRENT_WAIT_CONDITION_TIME_MAX_STRING As String = "3rdWaitConditionMAX"        'Third-phase current wait condition upper limit
    '4th-phase
    Public Const KEY_4TH_SPEED_MAX_STRING As String = "4thSpeedMAX"            'Fourth-phase speed upper limit
    Public Const KEY_4TH_SPEED_MIN_STRING As String = "4thSpeedMIN"            'Fourth-phase speed lower limit
    Public Const KEY_4TH_ANGLE_MAX_STRING As String = "4thAngleMAX"            'Fourth-phase angle upper limit
    Public Const KEY_4TH_TIME_MAX_STRING As String = "4thTimeMAX"            'Fourth-phase time upper limit
    Public Const KEY_4TH_CURRENT_MAX_STRING As String = "4thCurrentMAX"            'Fourth-phase current upper limit
    Public Const KEY_4TH_SLOWSTART_TIME_MAX_STRING As String = "4thSlowStartTimeMAX"        'Fourth-phase soft start time upper limit
    Public Const KEY_4TH_SLOWSTART_TIME_MIN_STRING As String = "4thSlowStartTimeMIN"        'Fourth-phase soft start time lower limit
    Public Const KEY_4TH_CURRENT_MASK_TIME_MAX_STRING As String = "4thCurrentMaskTimeMAX"        'Fourth-phase current mask upper limit
    Public Const KEY_4TH_CURRENT_WAIT_CONDITION_TIME_MAX_STRING As String = "4thWaitConditionMAX"        'Fourth-phase current wait condition upper limit
    '5th-phase
    Public Const KEY_5TH_SPEED_MAX_STRING As String = "5thSpeedMAX"            'Fifth-phase speed upper limit
    Public Const KEY_5TH_SPEED_MIN_STRING As String = "5thSpeedMIN"            'Fifth-phase speed lower limit
    Public Const KEY_5TH_ANGLE_MAX_STRING As String = "5thAngleMAX"            'Fifth-phase angle upper limit
    Public Const KEY_5TH_TIME_MAX_STRING As String = "5thTimeMAX"            'Fifth-phase time upper limit
    Public Const KEY_5TH_CURRENT_MAX_STRING As String = "5thCurrentMAX"            'Fifth-phase current upper limit
    Public Const KEY_5TH_SLOWSTART_TIME_MAX_STRING As String = "5thSlowStartTimeMAX"        'Fifth-phase soft start time upper limit
    Public Const KEY_5TH_SLOWSTART_TIME_MIN_STRING As String = "5thSlowStartTimeMIN"        'Fifth-phase soft start time lower limit
    Public Const KEY_5TH_CURRENT_MASK_TIME_MAX_STRING As String = "5thCurrentMaskTimeMAX"        'Fifth-phase current mask upper limit
    Public Const KEY_5TH_CURRENT_WAIT_CONDITION_TIME_MAX_STRING As String = "5thWaitConditionMAX"        'Fifth-phase current wait condition upper limit
    '6th-phase
    Public Const KEY_6TH_SPEED_MAX_STRING As String = "6thSpeedMAX"            'Sixth-phase speed upper limit
    Public Const KEY_6TH_SPEED_MIN_STRING As String = "6thSpeedMIN"            'Sixth-phase speed lower limit
    Public Const KEY_6TH_ANGLE_MAX_STRING As String = "6thAngleMAX"            'Sixth-phase angle upper limit
    Public Const KEY_6TH_TIME_MAX_STRING As String = "6thTimeMAX"            'Sixth-phase time upper limit
    Public Const KEY_6TH_CURRENT_MAX_STRING As String = "6thCurrentMAX"            'Sixth-phase current upper limit
    Public Const KEY_6TH_SLOWSTART_TIME_MAX_STRING As String = "6thSlowStartTimeMAX"        'Sixth-phase soft start time upper limit
    Public Const KEY_6TH_SLOWSTART_TIME_MIN_STRING As String = "6thSlowStartTimeMIN"        'Sixth-phase soft start time lower limit
    Public Const KEY_6TH_CURRENT_MASK_TIME_MAX_STRING As String = "6thCurrentMaskTimeMAX"        'Sixth-phase current mask upper limit
    Public Const KEY_6TH_CURRENT_WAIT_CONDITION_TIME_MAX_STRING As String = "6thWaitConditionMAX"        'Sixth-phase current wait condition upper limit
    '7th-phase
    Public Const KEY_7TH_SPEED_MAX_STRING As String = "7thSpeedMAX"            'Seventh-phase speed upper limit
    Public Const KEY_7TH_SPEED_MIN_STRING As String = "7thSpeedMIN"            'Seventh-phase speed lower limit
    Public Const KEY_7TH_ANGLE_MAX_STRING As String = "7thAngleMAX"            'Seventh-phase angle upper limit
    Public Const KEY_7TH_TIME_MAX_STRING As String = "7thTimeMAX"            'Seventh-phase time upper limit
    Public Const KEY_7TH_CURRENT_MAX_STRING As String = "7thCurrentMAX"            'Seventh-phase current upper limit
    Public Const KEY_7TH_SLOWSTART_TIME_MAX_STRING As String = "7thSlowStartTimeMAX"        'Seventh-phase soft start time upper limit
    Public Const KEY_7TH_SLOWSTART_TIME_MIN_STRING As String = "7thSlowStartTimeMIN"        'Seventh-phase soft start time lower limit
    Public Const KEY_7TH_CURRENT_MASK_TIME_MAX_STRING As String = "7thCurrentMaskTimeMAX"        'Seventh-phase current mask upper limit
    Public Const KEY_7TH_CURRENT_WAIT_CONDITION_TIME_MAX_STRING As String = "7thWaitConditionMAX"        'Seventh-phase current wait condition upper limit

    'Factory initialization data
    Public Const KEY_INIT_LIGHTING_SETTING_STRING As String = "LightingInit"   'Setting value
    ''' <summary>
    ''' Factory initialization keys end in "Init". Reset values are read from these, so they are
    ''' separate from the working Setting keys and stay as they are when settings are written.
    ''' </summary>
    Public Const KEY_INIT_BUZZER_SETTING_STRING As String = "BuzzerInit"        'Setting value
    Public Const KEY_INIT_BRAKE_SETTING_STRING As String = "BrakeInit"           'Setting value
    Public Const KEY_INIT_ALLOWED_SETTING_STRING As String = "AllowedInit"        'Setting value
    Public Const KEY_INIT_SCREW_SETTING_STRING As String = "ScrewInit"           'Setting value

    ''' <summary>
    ''' Gear ratio and restart delay factory values follow the same "Init" naming as the working
    ''' keys above them, KEY_PLANETARY_GEARRATION_STRING to KEY_RESTART_NOK_STRING.
    ''' </summary>
    Public Const KEY_INIT_PLANETARY_GEARRATION_STRING As String = "PlanetaryGearRationInit"
    Public Const KEY_INIT_HEAD_GEARRATION_STRING As String = "HeadGearRationInit"
    Public Const KEY_INIT_USER_GEARRATION_STRING As String = "UserGearRationInit"
    Public Const KEY_INIT_TOTAL_GEARRATION_STRING As String = "TotalGearRationInit"
    Public Const KEY_INIT_RESTART_OK_STRING As String = "RestartDelayOKInit"             'Restart Delay
    Public Const KEY_INIT_RESTART_NOK_STRING As String = "RestartDelayNOKInit"           'Restart Delay

    'Factory initialization data CLOCKWISE(FORWARD)
    Public Const KEY_INIT_CW_PHASE_DIRECTION_STRING As String = "PhaseDirectionCWInit"  'Propeller direction
    ''' <summary>
    ''' Direction-wide factory keys carry CW or CCW in their text, unlike the working keys
    ''' KEY_PHASE_DIRECTION_STRING to KEY_WAIT_CONDITION_STRING. The forward and reverse factory
    ''' values can therefore sit side by side under one section.
    ''' </summary>
    Public Const KEY_INIT_CW_LAST_PHASE_STATUS_STRING As String = "LastPhaseStatusCWInit"    'Last phase status
    Public Const KEY_INIT_CW_WORK_OK_STATUS_STRING As String = "WorkOKStatusCWInit"  'Work OK status
    Public Const KEY_INIT_CW_OK_INDICATE_STRING As String = "OKIndicateCWInit"     'LED Indicate
    ''' <summary>
    ''' The key text ends in "CWinit" with a lower-case i, unlike its neighbours. The profile API
    ''' ignores case, so it still matches "PhaseBrakeCWInit" in a file. The same applies to
    ''' "PhaseBrakeCCWinit" below.
    ''' </summary>
    Public Const KEY_INIT_CW_BRAKE_STRING As String = "PhaseBrakeCWinit"  'Phase Brake
    Public Const KEY_INIT_CW_WAIT_CONDITION_STRING As String = "WaitConditionCWInit" 'Wait Condition

    ''' <summary>
    ''' Per-phase factory keys follow ordinal + field + direction + "Init", for example
    ''' "1stSpeedCWInit". The reverse set KEY_INIT_CCW_* repeats each one with "CCW".
    ''' </summary>
    Public Const KEY_INIT_CW_1ST_SPEED_STRING As String = "1stSpeedCWInit"            'First-phase speed
    Public Const KEY_INIT_CW_2ND_SPEED_STRING As String = "2ndSpeedCWInit"            'Second-phase speed
    Public Const KEY_INIT_CW_3RD_SPEED_STRING As String = "3rdSpeedCWInit"            'Third-phase speed
    Public Const KEY_INIT_CW_4TH_SPEED_STRING As String = "4thSpeedCWInit"               'Fourth-phase speed
    Public Const KEY_INIT_CW_5TH_SPEED_STRING As String = "5thSpeedCWInit"               'Fifth-phase speed
    Public Const KEY_INIT_CW_6TH_SPEED_STRING As String = "6thSpeedCWInit"               'Sixth-phase speed
    Public Const KEY_INIT_CW_7TH_SPEED_STRING As String = "7thSpeedCWInit"               'Seventh-phase speed

    Public Const KEY_INIT_CW_1ST_MASKTIME_STRING As String = "1stMaskTimeCWInit"              'First-phase mask time
    Public Const KEY_INIT_CW_2ND_MASKTIME_STRING As String = "2ndMaskTimeCWInit"              'Second-phase mask time
    Public Const KEY_INIT_CW_3RD_MASKTIME_STRING As String = "3rdMaskTimeCWInit"              'Third-phase mask time
    Public Const KEY_INIT_CW_4TH_MASKTIME_STRING As String = "4thMaskTimeCWInit"              'Fourth-phase mask time
    Public Const KEY_INIT_CW_5TH_MASKTIME_STRING As String = "5thMaskTimeCWInit"              'Fifth-phase mask time
    Public Const KEY_INIT_CW_6TH_MASKTIME_STRING As String = "6thMaskTimeCWInit"              'Sixth-phase mask time
    Public Const KEY_INIT_CW_7TH_MASKTIME_STRING As String = "7thMaskTimeCWInit"              'Seventh-phase mask time

    Public Const KEY_INIT_CW_1ST_SLOWSTART_STRING As String = "1stSlowStartCWInit"          'First-phase soft start 
    Public Const KEY_INIT_CW_2ND_SLOWSTART_STRING As String = "2ndSlowStartCWInit"          'Second-phase soft start 
    Public Const KEY_INIT_CW_3RD_SLOWSTART_STRING As String = "3rdSlowStartCWInit"          'Third-phase soft start 
    Public Const KEY_INIT_CW_4TH_SLOWSTART_STRING As String = "4thSlowStartCWInit"          'Fourth-phase soft start 
    Public Const KEY_INIT_CW_5TH_SLOWSTART_STRING As String = "5thSlowStartCWInit"          'Fifth-phase soft start 
    Public Const KEY_INIT_CW_6TH_SLOWSTART_STRING As String = "6thSlowStartCWInit"          'Sixth-phase soft start 
    Public Const KEY_INIT_CW_7TH_SLOWSTART_STRING As String = "7thSlowStartCWInit"          'Seventh-phase soft start 

    Public Const KEY_INIT_CW_1ST_PHASE_CONDITION_TYPE_STRING As String = "1stPhaseConditionTypeCWInit"      'First-phase complete condition type
    Public Const KEY_INIT_CW_2ND_PHASE_CONDITION_TYPE_STRING As String = "2ndPhaseConditionTypeCWInit"      'Second-phase complete condition type
    Public Const KEY_INIT_CW_3RD_PHASE_CONDITION_TYPE_STRING As String = "3rdPhaseConditionTypeCWInit"      'Third-phase complete condition type
    Public Const KEY_INIT_CW_4TH_PHASE_CONDITION_TYPE_STRING As String = "4thPhaseConditionTypeCWInit"      'Fourth-phase complete condition type
    Public Const KEY_INIT_CW_5TH_PHASE_CONDITION_TYPE_STRING As String = "5thPhaseConditionTypeCWInit"      'Fifth-phase complete condition type
    Public Const KEY_INIT_CW_6TH_PHASE_CONDITION_TYPE_STRING As String = "6thPhaseConditionTypeCWInit"      'Sixth-phase complete condition type
    Public Const KEY_INIT_CW_7TH_PHASE_CONDITION_TYPE_STRING As String = "7thPhaseConditionTypeCWInit"      'Seventh-phase complete condition type

    Public Const KEY_INIT_CW_1ST_ANGLE_TIME_STRING As String = "1stAngleTimeCWInit"            'First-phase pulse/second
    Public Const KEY_INIT_CW_2ND_ANGLE_TIME_STRING As String = "2ndAngleTimeCWInit"            'Second-phase pulse/second
    Public Const KEY_INIT_CW_3RD_ANGLE_TIME_STRING As String = "3rdAngleTimeCWInit"            'Third-phase pulse/second
    Public Const KEY_INIT_CW_4TH_ANGLE_TIME_STRING As String = "4thAngleTimeCWInit"               'Fourth-phase pulse/second
    Public Const KEY_INIT_CW_5TH_ANGLE_TIME_STRING As String = "5thAngleTimeCWInit"               'Fifth-phase pulse/second
    Public Const KEY_INIT_CW_6TH_ANGLE_TIME_STRING As String = "6thAngleTimeCWInit"               'Sixth-phase pulse/second
    Public Const KEY_INIT_CW_7TH_ANGLE_TIME_STRING As String = "7thAngleTimeCWInit"               'Seventh-phase pulse/second

    Public Const KEY_INIT_CW_1ST_CURRENT_STRING As String = "1stCurrentCWInit"              'First-phase current standard value
    Public Const KEY_INIT_CW_2ND_CURRENT_STRING As String = "2ndCurrentCWInit"              'Second-phase current standard value
    Public Const KEY_INIT_CW_3RD_CURRENT_STRING As String = "3rdCurrentCWInit"              'Third-phase current standard value
    Public Const KEY_INIT_CW_4TH_CURRENT_STRING As String = "4thCurrentCWInit"                 'Fourth-phase current standard value
    Public Const KEY_INIT_CW_5TH_CURRENT_STRING As String = "5thCurrentCWInit"                 'Fifth-phase current standard value
    Public Const KEY_INIT_CW_6TH_CURRENT_STRING As String = "6thCurrentCWInit"                 'Sixth-phase current standard value
    Public Const KEY_INIT_CW_7TH_CURRENT_STRING As String = "7thCurrentCWInit"                 'Seventh-phase current standard value

    Public Const KEY_INIT_CW_1ST_WAIT_CONDITION_STRING As String = "1stWaitConditionCWInit"      'First-phase Wait Condition
    Public Const KEY_INIT_CW_2ND_WAIT_CONDITION_STRING As String = "2ndWaitConditionCWInit"      'Second-phase Wait Condition
    Public Const KEY_INIT_CW_3RD_WAIT_CONDITION_STRING As String = "3rdWaitConditionCWInit"      'Third-phase Wait Condition
    Public Const KEY_INIT_CW_4TH_WAIT_CONDITION_STRING As String = "4thWaitConditionCWInit"      'Fourth-phase Wait Condition
    Public Const KEY_INIT_CW_5TH_WAIT_CONDITION_STRING As String = "5thWaitConditionCWInit"      'Fifth-phase Wait Condition
    Public Const KEY_INIT_CW_6TH_WAIT_CONDITION_STRING As String = "6thWaitConditionCWInit"      'Sixth-phase Wait Condition
    Public Const KEY_INIT_CW_7TH_WAIT_CONDITION_STRING As String = "7thWaitConditionCWInit"      'Seventh-phase Wait Condition

    Public Const KEY_INIT_CW_1ST_ERROR_CONDITION_TYPE_STRING As String = "1stErrorConditionTypeCWInit"       'First-phase error condition type
    Public Const KEY_INIT_CW_2ND_ERROR_CONDITION_TYPE_STRING As String = "2ndErrorConditionTypeCWInit"       'Second-phase error condition type
    Public Const KEY_INIT_CW_3RD_ERROR_CONDITION_TYPE_STRING As String = "3rdErrorConditionTypeCWInit"       'Third-phase error condition type
    Public Const KEY_INIT_CW_4TH_ERROR_CONDITION_TYPE_STRING As String = "4thErrorConditionTypeCWInit"       'Fourth-phase error condition type
    Public Const KEY_INIT_CW_5TH_ERROR_CONDITION_TYPE_STRING As String = "5thErrorConditionTypeCWInit"       'Fifth-phase error condition type
    Public Const KEY_INIT_CW_6TH_ERROR_CONDITION_TYPE_STRING As String = "6thErrorConditionTypeCWInit"       'Sixth-phase error condition type
    Public Const KEY_INIT_CW_7TH_ERROR_CONDITION_TYPE_STRING As String = "7thErrorConditionTypeCWInit"       'Seventh-phase error condition type

    ''' <summary>
    ''' Forward factory error thresholds: six per phase, the same split as the working error
    ''' values (over and under for angle, time and current), with "CWInit" appended.
    ''' </summary>
    Public Const KEY_INIT_CW_1ST_ERROR_CONDITION_OVER_ANGLE_VALUE_STRING As String = "1stErrorConditionOverAngleValueCWInit"       'First-phase error condition type
    Public Const KEY_INIT_CW_1ST_ERROR_CONDITION_UNDER_ANGLE_VALUE_STRING As String = "1stErrorConditionUnderAngleValueCWInit"       'First-phase error condition type
    Public Const KEY_INIT_CW_1ST_ERROR_CONDITION_OVER_TIME_VALUE_STRING As String = "1stErrorConditionOverTimeValueCWInit"       'First-phase error condition type
    Public Const KEY_INIT_CW_1ST_ERROR_CONDITION_UNDER_TIME_VALUE_STRING As String = "1stErrorConditionUnderTimeValueCWInit"       'First-phase error condition type
    Public Const KEY_INIT_CW_1ST_ERROR_CONDITION_OVER_CURRENT_VALUE_STRING As String = "1stErrorConditionOverCurrentValueCWInit"       'First-phase error condition type
    Public Const KEY_INIT_CW_1ST_ERROR_CONDITION_UNDER_CURRENT_VALUE_STRING As String = "1stErrorConditionUnderCurrentValueCWInit"       'First-phase error condition type
    ' 2nd-phase
    Public Const KEY_INIT_CW_2ND_ERROR_CONDITION_OVER_ANGLE_VALUE_STRING As String = "2ndErrorConditionOverAngleValueCWInit"       'Second-phase error condition type
    Public Const KEY_INIT_CW_2ND_ERROR_CONDITION_UNDER_ANGLE_VALUE_STRING As String = "2ndErrorConditionUnderAngleValueCWInit"       'Second-phase error condition type
    Public Const KEY_INIT_CW_2ND_ERROR_CONDITION_OVER_TIME_VALUE_STRING As String = "2ndErrorConditionOverTimeValueCWInit"       'Second-phase error condition type
    Public Const KEY_INIT_CW_2ND_ERROR_CONDITION_UNDER_TIME_VALUE_STRING As String = "2ndErrorConditionUnderTimeValueCWInit"       'Second-phase error condition type
    Public Const KEY_INIT_CW_2ND_ERROR_CONDITION_OVER_CURRENT_VALUE_STRING As String = "2ndErrorConditionOverCurrentValueCWInit"       'Second-phase error condition type
    Public Const KEY_INIT_CW_2ND_ERROR_CONDITION_UNDER_CURRENT_VALUE_STRING As String = "2ndErrorConditionUnderCurrentValueCWInit"       'Second-phase error condition type
    '3rd-phase
    Public Const KEY_INIT_CW_3RD_ERROR_CONDITION_OVER_ANGLE_VALUE_STRING As String = "3rdErrorConditionOverAngleValueCWInit"       'Third-phase error condition type
    Public Const KEY_INIT_CW_3RD_ERROR_CONDITION_UNDER_ANGLE_VALUE_STRING As String = "3rdErrorConditionUnderAngleValueCWInit"       'Third-phase error condition type
    Public Const KEY_INIT_CW_3RD_ERROR_CONDITION_OVER_TIME_VALUE_STRING As String = "3rdErrorConditionOverTimeValueCWInit"       'Third-phase error condition type
    Public Const KEY_INIT_CW_3RD_ERROR_CONDITION_UNDER_TIME_VALUE_STRING As String = "3rdErrorConditionUnderTimeValueCWInit"       'Third-phase error condition type
    Public Const KEY_INIT_CW_3RD_ERROR_CONDITION_OVER_CURRENT_VALUE_STRING As String = "3rdErrorConditionOverCurrentValueCWInit"       'Third-phase error condition type
    Public Const KEY_INIT_CW_3RD_ERROR_CONDITION_UNDER_CURRENT_VALUE_STRING As String = "3rdErrorConditionUnderCurrentValueCWInit"       'Third-phase error condition type
    '4th-phase
    Public Const KEY_INIT_CW_4TH_ERROR_CONDITION_OVER_ANGLE_VALUE_STRING As String = "4thErrorConditionOverAngleValueCWInit"       'Fourth-phase error condition type
    Public Const KEY_INIT_CW_4TH_ERROR_CONDITION_UNDER_ANGLE_VALUE_STRING As String = "4thErrorConditionUnderAngleValueCWInit"       'Fourth-phase error condition type
    Public Const KEY_INIT_CW_4TH_ERROR_CONDITION_OVER_TIME_VALUE_STRING As String = "4thErrorConditionOverTimeValueCWInit"       'Fourth-phase error condition type
    Public Const KEY_INIT_CW_4TH_ERROR_CONDITION_UNDER_TIME_VALUE_STRING As String = "4thErrorConditionUnderTimeValueCWInit"       'Fourth-phase error condition type
    Public Const KEY_INIT_CW_4TH_ERROR_CONDITION_OVER_CURRENT_VALUE_STRING As String = "4thErrorConditionOverCurrentValueCWInit"       'Fourth-phase error condition type
    Public Const KEY_INIT_CW_4TH_ERROR_CONDITION_UNDER_CURRENT_VALUE_STRING As String = "4thErrorConditionUnderCurrentValueCWInit"       'Fourth-phase error condition type
    '5th-phase
    Public Const KEY_INIT_CW_5TH_ERROR_CONDITION_OVER_ANGLE_VALUE_STRING As String = "5thErrorConditionOverAngleValueCWInit"       'Fifth-phase error condition type
    Public Const KEY_INIT_CW_5TH_ERROR_CONDITION_UNDER_ANGLE_VALUE_STRING As String = "5thErrorConditionUnderAngleValueCWInit"       'Fifth-phase error condition type
    Public Const KEY_INIT_CW_5TH_ERROR_CONDITION_OVER_TIME_VALUE_STRING As String = "5thErrorConditionOverTimeValueCWInit"       'Fifth-phase error condition type
    Public Const KEY_INIT_CW_5TH_ERROR_CONDITION_UNDER_TIME_VALUE_STRING As String = "5thErrorConditionUnderTimeValueCWInit"       'Fifth-phase error condition type
    Public Const KEY_INIT_CW_5TH_ERROR_CONDITION_OVER_CURRENT_VALUE_STRING As String = "5thErrorConditionOverCurrentValueCWInit"       'Fifth-phase error condition type
    Public Const KEY_INIT_CW_5TH_ERROR_CONDITION_UNDER_CURRENT_VALUE_STRING As String = "5thErrorConditionUnderCurrentValueCWInit"       'Fifth-phase error condition type
    '6th-phase
    Public Const KEY_INIT_CW_6TH_ERROR_CONDITION_OVER_ANGLE_VALUE_STRING As String = "6thErrorConditionOverAngleValueCWInit"       'Sixth-phase error condition type
    Public Const KEY_INIT_CW_6TH_ERROR_CONDITION_UNDER_ANGLE_VALUE_STRING As String = "6thErrorConditionUnderAngleValueCWInit"       'Sixth-phase error condition type
    Public Const KEY_INIT_CW_6TH_ERROR_CONDITION_OVER_TIME_VALUE_STRING As String = "6thErrorConditionOverTimeValueCWInit"       'Sixth-phase error condition type
    Public Const KEY_INIT_CW_6TH_ERROR_CONDITION_UNDER_TIME_VALUE_STRING As String = "6thErrorConditionUnderTimeValueCWInit"       'Sixth-phase error condition type
    Public Const KEY_INIT_CW_6TH_ERROR_CONDITION_OVER_CURRENT_VALUE_STRING As String = "6thErrorConditionOverCurrentValueCWInit"       'Sixth-phase error condition type
    Public Const KEY_INIT_CW_6TH_ERROR_CONDITION_UNDER_CURRENT_VALUE_STRING As String = "6thErrorConditionUnderCurrentValueCWInit"       'Sixth-phase error condition type
    '7th-phase
    Public Const KEY_INIT_CW_7TH_ERROR_CONDITION_OVER_ANGLE_VALUE_STRING As String = "7thErrorConditionOverAngleValueCWInit"       'Seventh-phase error condition type
    Public Const KEY_INIT_CW_7TH_ERROR_CONDITION_UNDER_ANGLE_VALUE_STRING As String = "7thErrorConditionUnderAngleValueCWInit"       'Seventh-phase error condition type
    Public Const KEY_INIT_CW_7TH_ERROR_CONDITION_OVER_TIME_VALUE_STRING As String = "7thErrorConditionOverTimeValueCWInit"       'Seventh-phase error condition type
    Public Const KEY_INIT_CW_7TH_ERROR_CONDITION_UNDER_TIME_VALUE_STRING As String = "7thErrorConditionUnderTimeValueCWInit"       'Seventh-phase error condition type
    Public Const KEY_INIT_CW_7TH_ERROR_CONDITION_OVER_CURRENT_VALUE_STRING As String = "7thErrorConditionOverCurrentValueCWInit"       'Seventh-phase error condition type
    Public Const KEY_INIT_CW_7TH_ERROR_CONDITION_UNDER_CURRENT_VALUE_STRING As String = "7thErrorConditionUnderCurrentValueCWInit"       'Seventh-phase error condition type
    'Factory initialization data COUNTERCLOCKWISE(REVERSE)
    Public Const KEY_INIT_CCW_PHASE_DIRECTION_STRING As String = "PhaseDirectionCCWInit"  'Propeller direction
    ''' <summary>
    ''' The reverse factory set mirrors the forward one line for line. A key added to one direction
    ''' needs its partner in the other.
    ''' </summary>
    Public Const KEY_INIT_CCW_LAST_PHASE_STATUS_STRING As String = "LastPhaseStatusCCWInit"    'Last phase status
    Public Const KEY_INIT_CCW_WORK_OK_STATUS_STRING As String = "WorkOKStatusCCWInit"  'Work OK status
    Public Const KEY_INIT_CCW_OK_INDICATE_STRING As String = "OKIndicateCCWInit"     'LED Indicate
    Public Const KEY_INIT_CCW_BRAKE_STRING As String = "PhaseBrakeCCWinit"  'Phase Brake
    Public Const KEY_INIT_CCW_WAIT_CONDITION_STRING As String = "WaitConditionCCWInit" 'Wait Condition

    Public Const KEY_INIT_CCW_1ST_SPEED_STRING As String = "1stSpeedCCWInit"            'First-phase speed
    Public Const KEY_INIT_CCW_2ND_SPEED_STRING As String = "2ndSpeedCCWInit"            'Second-phase speed
    Public Const KEY_INIT_CCW_3RD_SPEED_STRING As String = "3rdSpeedCCWInit"            'Third-phase speed
    Public Const KEY_INIT_CCW_4TH_SPEED_STRING As String = "4thSpeedCCWInit"               'Fourth-phase speed
    Public Const KEY_INIT_CCW_5TH_SPEED_STRING As String = "5thSpeedCCWInit"               'Fifth-phase speed
    Public Const KEY_INIT_CCW_6TH_SPEED_STRING As String = "6thSpeedCCWInit"               'Sixth-phase speed
    Public Const KEY_INIT_CCW_7TH_SPEED_STRING As String = "7thSpeedCCWInit"               'Seventh-phase speed

    Public Const KEY_INIT_CCW_1ST_MASKTIME_STRING As String = "1stMaskTimeCCWInit"              'First-phase mask time
    Public Const KEY_INIT_CCW_2ND_MASKTIME_STRING As String = "2ndMaskTimeCCWInit"              'Second-phase mask time
    Public Const KEY_INIT_CCW_3RD_MASKTIME_STRING As String = "3rdMaskTimeCCWInit"              'Third-phase mask time
    Public Const KEY_INIT_CCW_4TH_MASKTIME_STRING As String = "4thMaskTimeCCWInit"              'Fourth-phase mask time
    Public Const KEY_INIT_CCW_5TH_MASKTIME_STRING As String = "5thMaskTimeCCWInit"              'Fifth-phase mask time
    Public Const KEY_INIT_CCW_6TH_MASKTIME_STRING As String = "6thMaskTimeCCWInit"              'Sixth-phase mask time
    Public Const KEY_INIT_CCW_7TH_MASKTIME_STRING As String = "7thMaskTimeCCWInit"              'Seventh-phase mask time

    Public Const KEY_INIT_CCW_1ST_SLOWSTART_STRING As String = "1stSlowStartCCWInit"          'First-phase soft start 
    Public Const KEY_INIT_CCW_2ND_SLOWSTART_STRING As String = "2ndSlowStartCCWInit"          'Second-phase soft start 
    Public Const KEY_INIT_CCW_3RD_SLOWSTART_STRING As String = "3rdSlowStartCCWInit"          'Third-phase soft start 
    Public Const KEY_INIT_CCW_4TH_SLOWSTART_STRING As String = "4thSlowStartCCWInit"          'Fourth-phase soft start 
    Public Const KEY_INIT_CCW_5TH_SLOWSTART_STRING As String = "5thSlowStartCCWInit"          'Fifth-phase soft start 
    Public Const KEY_INIT_CCW_6TH_SLOWSTART_STRING As String = "6thSlowStartCCWInit"          'Sixth-phase soft start 
    Public Const KEY_INIT_CCW_7TH_SLOWSTART_STRING As String = "7thSlowStartCCWInit"          'Seventh-phase soft start 

    Public Const KEY_INIT_CCW_1ST_PHASE_CONDITION_TYPE_STRING As String = "1stPhaseConditionTypeCCWInit"      'First-phase complete condition type
    Public Const KEY_INIT_CCW_2ND_PHASE_CONDITION_TYPE_STRING As String = "2ndPhaseConditionTypeCCWInit"      'Second-phase complete condition type
    Public Const KEY_INIT_CCW_3RD_PHASE_CONDITION_TYPE_STRING As String = "3rdPhaseConditionTypeCCWInit"      'Third-phase complete condition type
    Public Const KEY_INIT_CCW_4TH_PHASE_CONDITION_TYPE_STRING As String = "4thPhaseConditionTypeCCWInit"      'Fourth-phase complete condition type
    Public Const KEY_INIT_CCW_5TH_PHASE_CONDITION_TYPE_STRING As String = "5thPhaseConditionTypeCCWInit"      'Fifth-phase complete condition type
    Public Const KEY_INIT_CCW_6TH_PHASE_CONDITION_TYPE_STRING As String = "6thPhaseConditionTypeCCWInit"      'Sixth-phase complete condition type
    Public Const KEY_INIT_CCW_7TH_PHASE_CONDITION_TYPE_STRING As String = "7thPhaseConditionTypeCCWInit"      'Seventh-phase complete condition type

    Public Const KEY_INIT_CCW_1ST_ANGLE_TIME_STRING As String = "1stAngleTimeCCWInit"            'First-phase pulse/second
    Public Const KEY_INIT_CCW_2ND_ANGLE_TIME_STRING As String = "2ndAngleTimeCCWInit"            'Second-phase pulse/second
    Public Const KEY_INIT_CCW_3RD_ANGLE_TIME_STRING As String = "3rdAngleTimeCCWInit"            'Third-phase pulse/second
    Public Const KEY_INIT_CCW_4TH_ANGLE_TIME_STRING As String = "4thAngleTimeCCWInit"              'Fourth-phase pulse/second
    Public Const KEY_INIT_CCW_5TH_ANGLE_TIME_STRING As String = "5thAngleTimeCCWInit"              'Fifth-phase pulse/second
    Public Const KEY_INIT_CCW_6TH_ANGLE_TIME_STRING As String = "6thAngleTimeCCWInit"              'Sixth-phase pulse/second
    Public Const KEY_INIT_CCW_7TH_ANGLE_TIME_STRING As String = "7thAngleTimeCCWInit"              'Seventh-phase pulse/second

    Public Const KEY_INIT_CCW_1ST_CURRENT_STRING As String = "1stCurrentCCWInit"              'First-phase current standard value
    Public Const KEY_INIT_CCW_2ND_CURRENT_STRING As String = "2ndCurrentCCWInit"              'Second-phase current standard value
    Public Const KEY_INIT_CCW_3RD_CURRENT_STRING As String = "3rdCurrentCCWInit"              'Third-phase current standard value
    Public Const KEY_INIT_CCW_4TH_CURRENT_STRING As String = "4thCurrentCCWInit"                 'Fourth-phase current standard value
    Public Const KEY_INIT_CCW_5TH_CURRENT_STRING As String = "5thCurrentCCWInit"                 'Fifth-phase current standard value
    Public Const KEY_INIT_CCW_6TH_CURRENT_STRING As String = "6thCurrentCCWInit"                 'Sixth-phase current standard value
    Public Const KEY_INIT_CCW_7TH_CURRENT_STRING As String = "7thCurrentCCWInit"                 'Seventh-phase current standard value

    Public Const KEY_INIT_CCW_1ST_WAIT_CONDITION_STRING As String = "1stWaitConditionCCWInit"      'First-phase Wait Condition
    Public Const KEY_INIT_CCW_2ND_WAIT_CONDITION_STRING As String = "2ndWaitConditionCCWInit"      'Second-phase Wait Condition
    Public Const KEY_INIT_CCW_3RD_WAIT_CONDITION_STRING As String = "3rdWaitConditionCCWInit"      'Third-phase Wait Condition
    Public Const KEY_INIT_CCW_4TH_WAIT_CONDITION_STRING As String = "4thWaitConditionCCWInit"      'Fourth-phase Wait Condition
    Public Const KEY_INIT_CCW_5TH_WAIT_CONDITION_STRING As String = "5thWaitConditionCCWInit"      'Fifth-phase Wait Condition
    Public Const KEY_INIT_CCW_6TH_WAIT_CONDITION_STRING As String = "6thWaitConditionCCWInit"      'Sixth-phase Wait Condition
    Public Const KEY_INIT_CCW_7TH_WAIT_CONDITION_STRING As String = "7thWaitConditionCCWInit"      'Seventh-phase Wait Condition

    Public Const KEY_INIT_CCW_1ST_ERROR_CONDITION_TYPE_STRING As String = "1stErrorConditionTypeCCWInit"       'First-phase error condition type
    Public Const KEY_INIT_CCW_2ND_ERROR_CONDITION_TYPE_STRING As String = "2ndErrorConditionTypeCCWInit"       'Second-phase error condition type
    Public Const KEY_INIT_CCW_3RD_ERROR_CONDITION_TYPE_STRING As String = "3rdErrorConditionTypeCCWInit"       'Third-phase error condition type
    Public Const KEY_INIT_CCW_4TH_ERROR_CONDITION_TYPE_STRING As String = "4thErrorConditionTypeCCWInit"       'Fourth-phase error condition type
    Public Const KEY_INIT_CCW_5TH_ERROR_CONDITION_TYPE_STRING As String = "5thErrorConditionTypeCCWInit"       'Fifth-phase error condition type
    Public Const KEY_INIT_CCW_6TH_ERROR_CONDITION_TYPE_STRING As String = "6thErrorConditionTypeCCWInit"       'Sixth-phase error condition type
    Public Const KEY_INIT_CCW_7TH_ERROR_CONDITION_TYPE_STRING As String = "7thErrorConditionTypeCCWInit"       'Seventh-phase error condition type

    ''' <summary>
    ''' Reverse factory error thresholds, the counterpart of the forward set with "CCWInit" appended.
    ''' </summary>
    Public Const KEY_INIT_CCW_1ST_ERROR_CONDITION_OVER_ANGLE_VALUE_STRING As String = "1stErrorConditionOverAngleValueCCWInit"       'First-phase error condition type
    Public Const KEY_INIT_CCW_1ST_ERROR_CONDITION_UNDER_ANGLE_VALUE_STRING As String = "1stErrorConditionUnderAngleValueCCWInit"       'First-phase error condition type
    Public Const KEY_INIT_CCW_1ST_ERROR_CONDITION_OVER_TIME_VALUE_STRING As String = "1stErrorConditionOverTimeValueCCWInit"       'First-phase error condition type
    Public Const KEY_INIT_CCW_1ST_ERROR_CONDITION_UNDER_TIME_VALUE_STRING As String = "1stErrorConditionUnderTimeValueCCWInit"       'First-phase error condition type
    Public Const KEY_INIT_CCW_1ST_ERROR_CONDITION_OVER_CURRENT_VALUE_STRING As String = "1stErrorConditionOverCurrentValueCCWInit"       'First-phase error condition type
    Public Const KEY_INIT_CCW_1ST_ERROR_CONDITION_UNDER_CURRENT_VALUE_STRING As String = "1stErrorConditionUnderCurrentValueCCWInit"       'First-phase error condition type
    ' 2nd-phase
    Public Const KEY_INIT_CCW_2ND_ERROR_CONDITION_OVER_ANGLE_VALUE_STRING As String = "2ndErrorConditionOverAngleValueCCWInit"       'Second-phase error condition type
    Public Const KEY_INIT_CCW_2ND_ERROR_CONDITION_UNDER_ANGLE_VALUE_STRING As String = "2ndErrorConditionUnderAngleValueCCWInit"       'Second-phase error condition type
    Public Const KEY_INIT_CCW_2ND_ERROR_CONDITION_OVER_TIME_VALUE_STRING As String = "2ndErrorConditionOverTimeValueCCWInit"       'Second-phase error condition type
    Public Const KEY_INIT_CCW_2ND_ERROR_CONDITION_UNDER_TIME_VALUE_STRING As String = "2ndErrorConditionUnderTimeValueCCWInit"       'Second-phase error condition type
    Public Const KEY_INIT_CCW_2ND_ERROR_CONDITION_OVER_CURRENT_VALUE_STRING As String = "2ndErrorConditionOverCurrentValueCCWInit"       'Second-phase error condition type
    Public Const KEY_INIT_CCW_2ND_ERROR_CONDITION_UNDER_CURRENT_VALUE_STRING As String = "2ndErrorConditionUnderCurrentValueCCWInit"       'Second-phase error condition type
    '3rd-phase
    Public Const KEY_INIT_CCW_3RD_ERROR_CONDITION_OVER_ANGLE_VALUE_STRING As String = "3rdErrorConditionOverAngleValueCCWInit"       'Third-phase error condition type
    Public Const KEY_INIT_CCW_3RD_ERROR_CONDITION_UNDER_ANGLE_VALUE_STRING As String = "3rdErrorConditionUnderAngleValueCCWInit"       'Third-phase error condition type
    Public Const KEY_INIT_CCW_3RD_ERROR_CONDITION_OVER_TIME_VALUE_STRING As String = "3rdErrorConditionOverTimeValueCCWInit"       'Third-phase error condition type
    Public Const KEY_INIT_CCW_3RD_ERROR_CONDITION_UNDER_TIME_VALUE_STRING As String = "3rdErrorConditionUnderTimeValueCCWInit"       'Third-phase error condition type
    Public Const KEY_INIT_CCW_3RD_ERROR_CONDITION_OVER_CURRENT_VALUE_STRING As String = "3rdErrorConditionOverCurrentValueCCWInit"       'Third-phase error condition type
    Public Const KEY_INIT_CCW_3RD_ERROR_CONDITION_UNDER_CURRENT_VALUE_STRING As String = "3rdErrorConditionUnderCurrentValueCCWInit"       'Third-phase error condition type
    '4th-phase
    Public Const KEY_INIT_CCW_4TH_ERROR_CONDITION_OVER_ANGLE_VALUE_STRING As String = "4thErrorConditionOverAngleValueCCWInit"       'Fourth-phase error condition type
    Public Const KEY_INIT_CCW_4TH_ERROR_CONDITION_UNDER_ANGLE_VALUE_STRING As String = "4thErrorConditionUnderAngleValueCCWInit"       'Fourth-phase error condition type
    Public Const KEY_INIT_CCW_4TH_ERROR_CONDITION_OVER_TIME_VALUE_STRING As String = "4thErrorConditionOverTimeValueCCWInit"       'Fourth-phase error condition type
    Public Const KEY_INIT_CCW_4TH_ERROR_CONDITION_UNDER_TIME_VALUE_STRING As String = "4thErrorConditionUnderTimeValueCCWInit"       'Fourth-phase error condition type
    Public Const KEY_INIT_CCW_4TH_ERROR_CONDITION_OVER_CURRENT_VALUE_STRING As String = "4thErrorConditionOverCurrentValueCCWInit"       'Fourth-phase error condition type
    Public Const KEY_INIT_CCW_4TH_ERROR_CONDITION_UNDER_CURRENT_VALUE_STRING As String = "4thErrorConditionUnderCurrentValueCCWInit"       'Fourth-phase error condition type
    '5th-phase
    Public Const KEY_INIT_CCW_5TH_ERROR_CONDITION_OVER_ANGLE_VALUE_STRING As String = "5thErrorConditionOverAngleValueCCWInit"       'Fifth-phase error condition type
    Public Const KEY_INIT_CCW_5TH_ERROR_CONDITION_UNDER_ANGLE_VALUE_STRING As String = "5thErrorConditionUnderAngleValueCCWInit"       'Fifth-phase error condition type
    Public Const KEY_INIT_CCW_5TH_ERROR_CONDITION_OVER_TIME_VALUE_STRING As String = "5thErrorConditionOverTimeValueCCWInit"       'Fifth-phase error condition type
    Public Const KEY_INIT_CCW_5TH_ERROR_CONDITION_UNDER_TIME_VALUE_STRING As String = "5thErrorConditionUnderTimeValueCCWInit"       'Fifth-phase error condition type
    Public Const KEY_INIT_CCW_5TH_ERROR_CONDITION_OVER_CURRENT_VALUE_STRING As String = "5thErrorConditionOverCurrentValueCCWInit"       'Fifth-phase error condition type
    Public Const KEY_INIT_CCW_5TH_ERROR_CONDITION_UNDER_CURRENT_VALUE_STRING As String = "5thErrorConditionUnderCurrentValueCCWInit"       'Fifth-phase error condition type
    '6th-phase
    Public Const KEY_INIT_CCW_6TH_ERROR_CONDITION_OVER_ANGLE_VALUE_STRING As String = "6thErrorConditionOverAngleValueCCWInit"       'Sixth-phase error condition type
    Public Const KEY_INIT_CCW_6TH_ERROR_CONDITION_UNDER_ANGLE_VALUE_STRING As String = "6thErrorConditionUnderAngleValueCCWInit"       'Sixth-phase error condition type
    Public Const KEY_INIT_CCW_6TH_ERROR_CONDITION_OVER_TIME_VALUE_STRING As String = "6thErrorConditionOverTimeValueCCWInit"       'Sixth-phase error condition type
    Public Const KEY_INIT_CCW_6TH_ERROR_CONDITION_UNDER_TIME_VALUE_STRING As String = "6thErrorConditionUnderTimeValueCCWInit"       'Sixth-phase error condition type
    Public Const KEY_INIT_CCW_6TH_ERROR_CONDITION_OVER_CURRENT_VALUE_STRING As String = "6thErrorConditionOverCurrentValueCCWInit"       'Sixth-phase error condition type
    Public Const KEY_INIT_CCW_6TH_ERROR_CONDITION_UNDER_CURRENT_VALUE_STRING As String = "6thErrorConditionUnderCurrentValueCCWInit"       'Sixth-phase error condition type
    '7th-phase
    Public Const KEY_INIT_CCW_7TH_ERROR_CONDITION_OVER_ANGLE_VALUE_STRING As String = "7thErrorConditionOverAngleValueCCWInit"       'Seventh-phase error condition type
    Public Const KEY_INIT_CCW_7TH_ERROR_CONDITION_UNDER_ANGLE_VALUE_STRING As String = "7thErrorConditionUnderAngleValueCCWInit"       'Seventh-phase error condition type
    Public Const KEY_INIT_CCW_7TH_ERROR_CONDITION_OVER_TIME_VALUE_STRING As String = "7thErrorConditionOverTimeValueCCWInit"       'Seventh-phase error condition type
    Public Const KEY_INIT_CCW_7TH_ERROR_CONDITION_UNDER_TIME_VALUE_STRING As String = "7thErrorConditionUnderTimeValueCCWInit"       'Seventh-phase error condition type
    Public Const KEY_INIT_CCW_7TH_ERROR_CONDITION_OVER_CURRENT_VALUE_STRING As String = "7thErrorConditionOverCurrentValueCCWInit"       'Seventh-phase error condition type
    Public Const KEY_INIT_CCW_7TH_ERROR_CONDITION_UNDER_CURRENT_VALUE_STRING As String = "7thErrorConditionUnderCurrentValueCCWInit"       'Seventh-phase error condition type

    'Maintenance
    Public Const KEY_TOTAL_TRIGGER_COUNT_STRING As String = "TotalTriggerCount"             'Total trigger count
    ''' <summary>
    ''' Counters come in Total and Trip pairs under separate keys, so clearing one of a pair leaves
    ''' the other unchanged.
    ''' </summary>
    Public Const KEY_TRIP_TRIGGER_COUNT_STRING As String = "TripTriggerCount"               'Trip trigger count
    Public Const KEY_TOTAL_CLUTCH_COUNT_STRING As String = "TotalClutchCount"               'Total clutch operating count
    Public Const KEY_TRIP_CLUTCH_COUNT_STRING As String = "TripClutchCount"                 'Trip clutch operating count
    Public Const KEY_TOTAL_WORK_OK_COUNT_STRING As String = "TotalWorkOKCount"              'Total Complete counter
    Public Const KEY_TRIP_WORK_OK_COUNT_STRING As String = "TripWorkOKCount"                'Trip Complete counter
    Public Const KEY_TOTAL_OK_STRING As String = "TotalOK"                         'Total OK
    Public Const KEY_TRIP_OK_STRING As String = "TripOK"                         'Trip OK

    ''' <summary>
    ''' Count setting, its maximum, the stop count and the select list are four independent keys.
    ''' Nothing in their names ties one to another beyond the prefix.
    ''' </summary>
    Public Const KEY_COUNT_SETTING_MAX_STRING As String = "CountSettingMax"        'Setting value
    Public Const KEY_SELECT_LIST_STRING As String = "SelectList"        'Setting value
    Public Const KEY_COUNT_SETTING_STRING As String = "CountSetting"        'Setting value
    Public Const KEY_STOP_COUNT_SETTING_STRING As String = "StopCountSetting"        'Setting value

    'Check date
    Public Const KEY_LAST_YEAR_STRING As String = "LastYear"       'Latest Year
    ''' <summary>
    ''' The check date is stored as three separate keys (year, month, day). All three have to be
    ''' read and written together, or the stored date can mix parts from different writes.
    ''' </summary>
    Public Const KEY_LAST_MONTH_STRING As String = "LastMonth"      'Latest Month
    Public Const KEY_LAST_DAY_STRING As String = "LastDay"          'Latest Day

    'Map model address
    Public Const USER_MODE_ADDRESS As String = "0010"

    ''' <summary>
    ''' Four hex characters make two bytes, and two characters make one. "FFFF" is for two-byte
    ''' fields and RESERVE_STRING1 "FF" for one-byte fields, so one cannot stand in for the other.
    ''' </summary>
    Public Const RESERVE_STRING As String = "FFFF"
    Public Const RESERVE_STRING1 As String = "FF"
    ''' <summary>
    ''' The same two-character code means different things in different fields. "66", for example,
    ''' is INVALID_STRING, NORMAL_STRING, EXCEPT_STRING and SLOW_START_SLOW1_STRING. A received code
    ''' can only be read once it is known which field it came from. Because of Option Compare Text,
    ''' an "=" comparison in this file ignores case, so "aa" equals "AA" here but not in files that
    ''' keep the default Option Compare Binary.
    ''' </summary>
    Public Const INVALID_STRING As String = "66"                        'Control invalid
    Public Const PHASE_VALID_STRING As String = "11"                    'Phase valid
    Public Const OFF_JUDGE_STRING As String = "AA"                      'Turn off judgement
    ''' <summary>
    ''' "11" is shared with PHASE_VALID_STRING, CW_CCW_STRING, EXCEPT_CONDITION_STRING and
    ''' MI_SL_OFF_STRING. A lookup from code back to meaning needs the field as well as the code.
    ''' </summary>
    Public Const BRIGHT_STRING As String = "11"                         'Light on
    Public Const DIM_STRING As String = "55"                            'Light position is bright
    Public Const FAST_STRING As String = "55"                           'Fast
    Public Const NORMAL_STRING As String = "66"                         'Normal
    Public Const SLOW_STRING As String = "AA"                           'Slow
    ''' <summary>
    ''' The single-byte direction codes are CW "AA" and CCW "55". The two-byte codes CW_STRING_DOUBLE
    ''' and CCW_STRING_DOUBLE use the opposite pattern ("5555" for CW, "AAAA" for CCW), so a two-byte
    ''' code cannot be made by doubling the single one.
    ''' </summary>
    Public Const CW_STRING As String = "AA"                             'Clockwise(forward)
    Public Const CCW_STRING As String = "55"                            'Counterclockwise(reverse)
    Public Const CW_CCW_STRING As String = "11"                         'Clockwise(forward) and counterclockwise(reverse)
    Public Const TIME_STRING As String = "AA"                           'Time
    Public Const ANGLE_VALID_STRING As String = "55"                    'Angle control is valid
    Public Const TIME_VALID_STRING As String = "33"                     'Time control is valid
    ''' <summary>
    ''' Four characters, for two-byte direction fields only. These two strings do not compare equal
    ''' to CW_STRING or CCW_STRING.
    ''' </summary>
    Public Const CW_STRING_DOUBLE As String = "5555"                    'Clockwise(forward)
    Public Const CCW_STRING_DOUBLE As String = "AAAA"                   'Counterclockwise(reverse)
    Public Const EXCEPT_STRING As String = "66"                         'Keep original value--Invalid
    ''' <summary>
    ''' EXCEPT_STRING_2 is the two-byte form of EXCEPT_STRING. Here the two-byte code is the
    ''' one-byte code repeated, unlike the direction codes.
    ''' </summary>
    Public Const EXCEPT_STRING_2 As String = "6666"                         'Keep original value--Invalid
    ''' <summary>
    ''' "1111" and the one-byte "11" below have the same meaning at two widths. The one-byte form is
    ''' also PHASE_VALID_STRING and BRIGHT_STRING in other fields.
    ''' </summary>
    Public Const EXCEPT_STRING_DOUBLE As String = "1111"                'Valid in only the maximum change value
    Public Const EXCEPT_CONDITION_STRING As String = "11"               'Valid in only the maximum change value
    Public Const MI_SL_ALARM_STRING As String = "AA"                    'Alarm setting--Alarm +motor stop
    Public Const MI_SL_ALARM_STOP_STRING As String = "55"              'Alarm setting--Alarm
    Public Const MI_SL_OFF_STRING As String = "11"                      'Alarm setting--OFF

    ''' <summary>
    ''' Read as hex, each code here sets a different single bit (01, 02, 08, 20, 40). If codes are
    ''' combined with Or, no two combinations overlap: clutch 01 with time 08 gives 09, and angle 02
    ''' with over current 20 gives 22. A new type code needs a bit none of these use, or combined
    ''' values become ambiguous.
    ''' </summary>
    Public Const CONDITION_TYPE_CLUTCH_STRING As String = "01"          'The motor is lock
    Public Const CONDITION_TYPE_ANGLE_STRING As String = "02"           'Angle control
    Public Const CONDITION_TYPE_TIME_STRING As String = "08"            'Time control
    Public Const CONDITION_TYPE_OVER_CURRENT_STRING As String = "20"    'Over current
    Public Const CONDITION_TYPE_UNDER_CURRENT_STRING As String = "40"   'Under current

    'Slow start setting
    Public Const SLOW_START_NORMAL_STRING As String = "55"  'normal
    ''' <summary>
    ''' Slow start codes reuse "55", "66" and "AA", which mean other things in other fields.
    ''' </summary>
    Public Const SLOW_START_SLOW1_STRING As String = "66"   'slow1
    Public Const SLOW_START_SLOW2_STRING As String = "AA"   'slow2

    'Valid on Acc and charging
    Public Const VALID_ON_STRING As String = "00"

#End Region

#Region "public Variable Defines"

    'collected list item


    ''' <summary>
    ''' Each value is one string holding two names joined by a slash. An equality test against
    ''' either name alone is False, so a match on a single name needs the text split on "/" first.
    ''' The constant names do not repeat the value text.
    ''' </summary>
    Public Const MODEL_NAME_DOUBLE_HIT As String = "DFL651F/FL651FD"
    Public Const MODEL_NAME_16G412A As String = "DFT023F/FT023FD"
    Public Const MODEL_NAME_16G412B As String = "DFT045F/FT045FD"
    Public Const MODEL_NAME_16G431A As String = "DFT085F/FT085FD"
    Public Const MODEL_NAME_16G431B As String = "DFT127F/FT127FD"

    Private Const RETRY_NUM As Integer = 2                      'Retry times

    'Constant
    Public Const HORIZONTAL_START As Integer = 11               'Start coordinate of drawing area
    ''' <summary>
    ''' VERTICAL_CENTER is the vertical middle line of the drawing area, and values are drawn above
    ''' and below it from there.
    ''' </summary>
    Public Const VERTICAL_CENTER As Integer = 141               'Start coordinate of drawing area
    ''' <summary>
    ''' The first X position is two units right of the drawing start (13 - 11 = 2). Moving
    ''' HORIZONTAL_START without moving this changes that gap.
    ''' </summary>
    Private Const INITIAL_X_POS As Integer = 13                 'Initial X value
    Private Const COMMA_STRING As String = ","
    ''' <summary>
    ''' Fixed text. It is separate from LIST_ITEM_OFF, which is a field filled at run time and may
    ''' hold different text.
    ''' </summary>
    Private Const OFF_STRING As String = "OFF"

    ''' <summary>
    ''' Graph labels are compiled-in text. They do not follow the LIST_ITEM_ fields, so they stay
    ''' the same whatever those fields are set to.
    ''' </summary>
    Public Const LABEL_CW As String = "CW"
    Public Const LABEL_CCW As String = "CCW"
    Public Const LABEL_ANGLE As String = "angle"
    Public Const LABEL_1ST_PHASE_GRAPH As String = "1st"
    Public Const LABEL_2ND_PHASE_GRAPH As String = "2nd"
    Public Const LABEL_3RD_PHASE_GRAPH As String = "3rd"
    Public Const LABEL_4TH_PHASE_GRAPH As String = "4th"
    Public Const LABEL_5TH_PHASE_GRAPH As String = "5th"
    Public Const LABEL_6TH_PHASE_GRAPH As String = "6th"
    Public Const LABEL_7TH_PHASE_GRAPH As String = "7th"
    Public Const LABEL_TIME As String = "time"
    Public Const LABEL_PHASE As String = "Phase"
    Public Const LABEL_SPEED As String = "Speed[min  ]"
    Public Const LABEL_CONDITION As String = "Condition"

#End Region

#Region "private Variable Defines"

#End Region

#Region "public Variable Defines"

    'output battery information flag

    'Gear ration base struct
    Public G_dGearRation_SpeedBaseCW As SpeedGearStruct
    ''' <summary>
    ''' Instance fields: each form instance has its own gear base values, unlike the Shared fields
    ''' below.
    ''' </summary>
    Public G_dGearRation_SpeedBaseCCW As SpeedGearStruct
    Public G_dGearRation_AngleBaseCW As AngleGearStruct
    Public G_dGearRation_AngleBaseCCW As AngleGearStruct
    ''' <summary>
    ''' Shared, unlike G_strFilePath: one value for the whole process, kept and seen the same by
    ''' every instance of this form. It starts at 0.
    ''' </summary>
    Public Shared G_iLogSize As Integer
    ''' <summary>
    ''' Shared per-direction condition state. Every instance of the form reads and overwrites the
    ''' same two values.
    ''' </summary>
    Public Shared G_ConditionCW As ConditionStruct
    Public Shared G_ConditionCCW As ConditionStruct
    ''' <summary>
    ''' Shared and unsigned, so it starts at 0 and cannot hold a negative value.
    ''' </summary>
    Public Shared G_uiDoubleHitCondition As UInt32

    ''' <summary>
    ''' One copy per process for each buffer. A second instance of this form would share these with
    ''' the first and overwrite them.
    ''' </summary>
    Public Shared G_CWAngleBuf As AngleBufStruct
    Public Shared G_CCWAngleBuf As AngleBufStruct
    Public Shared G_CWTimeBuf As TimeStruct
    Public Shared G_CCWTimeBuf As TimeStruct
    Public Shared G_CWCurrentBuf As CurrentStruct
    Public Shared G_CCWCurrentBuf As CurrentStruct

#End Region

#Region "APIs"

    ' Windows Constants
    Private Const WM_SETREDRAW As Integer = &HB

    ' Windows API calls
    Public Declare Function GetPrivateProfileString Lib "KERNEL32.DLL" _
    Alias "GetPrivateProfileStringA" (ByVal lpAppName As String, _
    ByVal lpKeyName As String, _
    ByVal lpDefault As String, _
    ByVal lpReturnedString As String, _
    ByVal nSize As Integer, _
    ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' The "A" entry point marshals strings as ANSI, so characters outside the system code page are
    ''' not kept as written. With Nothing as the key, the whole section is deleted. With Nothing as
    ''' the value, only that key is deleted. If the file does not exist it is created. The result is
    ''' nonzero on success and zero on failure.
    ''' </summary>
    Public Declare Function WritePrivateProfileString Lib "KERNEL32.DLL" Alias _
       "WritePrivateProfileStringA" (ByVal lpApplicationName As String, _
        ByVal lpKeyName As String, ByVal lpString As String, _
        ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Windows sends this message to top-level windows when the device configuration changes, for
    ''' example when a serial adapter is plugged in or removed. A WndProc override has to pass it on
    ''' to the base class after handling it.
    ''' </summary>
    Public Const WM_DEVICECHANGE As Integer = &H219

    ''' <summary>
    ''' A Flags value of 0 means the first argument is a window handle that receives
    ''' WM_DEVICECHANGE. IntPtr.Zero is returned on failure, and with SetLastError True the reason
    ''' can be read through Marshal.GetLastWin32Error. The returned handle stays registered until
    ''' UnregisterDeviceNotification is called with it.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="RegisterDeviceNotification", SetLastError:=True)> _
    Public Shared Function RegisterDeviceNotification(ByVal IntPtr As System.IntPtr, ByVal NotificationFilter As System.IntPtr, ByVal Flags As Integer) As System.IntPtr
    End Function

    ''' <summary>
    ''' HandleRef keeps the owning object alive for the length of the call, so its window is not
    ''' finalized while the message is being sent. SendMessage waits until the target window has
    ''' processed the message. Called from another thread, it blocks until the UI thread handles it.
    ''' With WM_SETREDRAW, wParam 0 stops painting and 1 turns it back on. Turning it back on does
    ''' not repaint by itself, so an Invalidate or Refresh has to follow. A path that exits while it
    ''' is still 0, an exception included, leaves the control unpainted.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="SendMessage", SetLastError:=True)> _
    Public Shared Function SendMessage(ByVal hWnd As HandleRef, ByVal msg As Integer, ByVal wParam As System.IntPtr, ByVal lParam As System.IntPtr) As System.IntPtr
    End Function

#End Region


End Class
