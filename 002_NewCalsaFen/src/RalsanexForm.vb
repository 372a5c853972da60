' Holds the main window's control fields, a serial port component, INI section and key names, and
' the short text codes stored under those keys, plus Win32 entry points for INI access and
' device-change registration. Every Const is implicitly Shared, so other types can read it as
' RalsanexForm.NAME without a form instance. GetPrivateProfileString is declared Ansi with a ByVal
' String buffer: the caller passes a string already sized to hold the result, nSize must not
' exceed that string's length, and the return value is the number of characters copied.
' RegisterDeviceNotification returns IntPtr.Zero on failure, and because SetLastError is set,
' Marshal.GetLastWin32Error gives the cause. Option Compare Text makes string comparisons in this
' source case-insensitive, so "aa" = "AA" is True.
Option Compare Text

Imports System.IO
Imports System.Runtime.InteropServices

'Description: Main Form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend fields are visible to all code in the assembly. Because they are declared WithEvents,
    ''' any method with a Handles clause naming one of them stays attached when a new object is
    ''' assigned to that field, and is detached from the object it replaces.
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
    ''' A SerialPort raises DataReceived and ErrorReceived on a worker thread, not on the UI thread.
    ''' Any handler for those events must go through Invoke or BeginInvoke before it touches
    ''' RichTextBoxLog or any other control on this form.
    ''' </summary>
    Friend WithEvents SerialPortMF As System.IO.Ports.SerialPort
    Friend WithEvents ButtonWriteToolNo As System.Windows.Forms.Button
    Friend WithEvents PictureBoxLogo As System.Windows.Forms.PictureBox
    Friend WithEvents LabelProduct As System.Windows.Forms.Label
    Friend WithEvents GroupBoxCommon As System.Windows.Forms.GroupBox
    Friend WithEvents LabelCommon As System.Windows.Forms.Label
    Friend WithEvents LabelIndication As System.Windows.Forms.Label
    Friend WithEvents LabelEnableRotation As System.Windows.Forms.Label
    Friend WithEvents LabelBuzzer As System.Windows.Forms.Label
    Friend WithEvents LabelLighting As System.Windows.Forms.Label
    Friend WithEvents ButtonCCWInitialize As System.Windows.Forms.Button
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
    Friend WithEvents PorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThaiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelImpactspeeddrop As System.Windows.Forms.Label
    Friend WithEvents LabelTVS As System.Windows.Forms.Label
    Friend WithEvents LabelLooseUnitFw As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal. Assigning a value outside the control's Minimum to Maximum
    ''' range throws ArgumentOutOfRangeException. Text read from an INI file therefore has to be
    ''' parsed and kept within that range before it is assigned to any NumericUpDown field in this
    ''' form.
    ''' </summary>
    Friend WithEvents NumericLooseSFw As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelLooseConditionFw As System.Windows.Forms.Label
    Friend WithEvents LabelPrePhaseUnitsFw As System.Windows.Forms.Label
    Friend WithEvents NumericPrePhaseSFw As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelPrePhaseUnitFw As System.Windows.Forms.Label
    Friend WithEvents NumericPrePhaseMinFw As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelPrePhaseConditionFw As System.Windows.Forms.Label
    Friend WithEvents LabelPrePhaseFw As System.Windows.Forms.Label
    Friend WithEvents LabelLooseUnitRe As System.Windows.Forms.Label
    Friend WithEvents NumericLooseSRe As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelLooseConditionRe As System.Windows.Forms.Label
    Friend WithEvents LabelTorqueRe As System.Windows.Forms.Label
    Friend WithEvents LabelPrePhaseUnitsRe As System.Windows.Forms.Label
    Friend WithEvents NumericPrePhaseSRe As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelRundownLevelRe As System.Windows.Forms.Label
    Friend WithEvents LabelPrePhaseUnitRe As System.Windows.Forms.Label
    Friend WithEvents NumericPrePhaseMinRe As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericWorkableMinRe As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericWorkableLimitTimeRe As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelPrePhaseConditionRe As System.Windows.Forms.Label
    Friend WithEvents LabelPrePhaseRe As System.Windows.Forms.Label
    Friend WithEvents LabelPrePhaseUnitRadicalFw As System.Windows.Forms.Label
    Friend WithEvents LabelPrePhaseUnitTojiFw As System.Windows.Forms.Label
    Friend WithEvents LabelPrePhaseUnitTojiRe As System.Windows.Forms.Label
    Friend WithEvents LabelImpactForceUnitTojiFw As System.Windows.Forms.Label
    Friend WithEvents LabelImpactForceUnitTojiRe As System.Windows.Forms.Label
    Friend WithEvents LabelImpactForceUnitLooseTojiFw As System.Windows.Forms.Label
    Friend WithEvents LabelLooseSpeedUnitTojiFw As System.Windows.Forms.Label
    Friend WithEvents LabelPostPhaseUnitTojiFw As System.Windows.Forms.Label
    Friend WithEvents LabelImpactForceUnitLooseTojiRe As System.Windows.Forms.Label
    Friend WithEvents LabelLooseSpeedUnitTojiRe As System.Windows.Forms.Label
    Friend WithEvents LabelPostPhaseUnitTojiRe As System.Windows.Forms.Label
    Friend WithEvents IndonesiaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBoxIcon As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

#Region "Constants"

    '--------------------------------------------------------------------------------

    '--- Serial Communication ---
    Private Const RETRY_NUM As Integer = 2

    '--------------------------------------------------------------------------------
    Public Const HORIZONTAL_START As Integer = 10
    ''' <summary>
    ''' HORIZONTAL_START is Public, while INITIAL_X_POS below is Private. They share the value 10
    ''' but are independent constants, so changing one leaves the other at 10.
    ''' </summary>
    Public Const VERTICAL_CENTER As Integer = 150

    Private Const INITIAL_X_POS As Integer = 10

    Private Const COMMA_STRING As String = ","
    ''' <summary>
    ''' Under Option Compare Text, a comparison against OFF_STRING also matches "off" or "Off" in
    ''' text read from a file or typed by the user.
    ''' </summary>
    Private Const OFF_STRING As String = "OFF"

    '--- .ini File ---
    Public Const APPLI_VERSION_STRING As String = "0001"
    ''' <summary>
    ''' Win32 profile lookups ignore case in section and key names, so an existing file that spells
    ''' a section "total" still answers a request for "TOTAL". New sections and keys are written
    ''' with exactly the text in these constants.
    ''' </summary>
    Public Const SECTION_PRODUCT_STRING As String = "PRODUCT"
    Public Const SECTION_TOOL_STRING As String = "TOOL"
    Public Const SECTION_TOTAL_STRING As String = "TOTAL"
    Public Const SECTION_MAINTENANCE_STRING As String = "MAINTENANCE"
    Public Const SECTION_COMMON_STRING As String = "COMMON"
    Public Const SECTION_CW_STRING As String = "CLOCKWISE"
    Public Const SECTION_CCW_STRING As String = "COUNTERCLOCKWISE"
    Public Const SECTION_MAXMIN_STRING As String = "MAXMIN"
    Public Const SECTION_INITIALIZE_STRING As String = "INITIALIZE"

    ' PRODUCT
    Public Const KEY_MODEL_NO_STRING As String = "ModelNo2"
    ''' <summary>
    ''' The value of each key constant, not its name, is what gets stored. For example,
    ''' KEY_MODEL_NO_STRING writes "ModelNo2". If a value is changed, files written earlier keep
    ''' their entries under the old key, and reads using the new key return the lpDefault argument
    ''' instead.
    ''' </summary>
    Public Const KEY_SERIAL_NO_STRING As String = "SereialNo"
    Public Const KEY_TOOL_NO_STRING As String = "ToolNo"
    Public Const KEY_INVENTORY_NO_STRING As String = "InventoryNo"

    ' TOOL
    Public Const KEY_ROTATION_ANGLE_BASE_STRING As String = "RotationAngleBase"
    Public Const KEY_ROTATION_ANGLE_STRING As String = "RotationAngle"

    Public Const KEY_ROTATION_TIME_BASE_STRING As String = "RotationTimeBase"
    Public Const KEY_ROTATION_COUNT_STRING As String = "RotationCount"

    Public Const KEY_GEARRATION_BASIC_STRING As String = "GearRatioBasic"

    ' TOTAL
    Public Const KEY_TOTAL_COUNT_STRING As String = "TotalCount"
    Public Const KEY_TRIP_COUNT_STRING As String = "TripCount"

    Public Const KEY_TOTAL_OK_STRING As String = "TotalOK"
    Public Const KEY_TRIP_OK_STRING As String = "TripOK"

    Public Const KEY_TOTAL_IMPACT_TIME_STRING As String = "TotalImpactTime"
    Public Const KEY_TRIP_IMPACT_TIME_STRING As String = "TripImpactTime"

    ' MAINTENANCE
    Public Const KEY_COUNT_SETTING_MAX_STRING As String = "CountSettingMax"
    Public Const KEY_COUNT_SELECT_MODE_STRING As String = "CountSelectMode"
    Public Const KEY_COUNT_SELECT_TYPE_STRING As String = "CountSelectType"

    Public Const KEY_ALARM_COUNT_SETTING_STRING As String = "AlarmCountSetting"
    Public Const KEY_STOP_COUNT_SETTING_STRING As String = "StopCountSetting"

    Public Const KEY_TIME_SETTING_MAX_STRING As String = "TimeSettingMax"
    Public Const KEY_TIME_SELECT_MODE_STRING As String = "TimeSelectMode"
    Public Const KEY_TIME_SELECT_TYPE_STRING As String = "TimeSelectType"

    Public Const KEY_ALARM_TIME_SETTING_STRING As String = "AlarmTimeSetting"
    Public Const KEY_STOP_TIME_SETTING_STRING As String = "StopTimeSetting"

    Public Const KEY_LAST_YEAR_STRING As String = "LastYear"
    Public Const KEY_LAST_MONTH_STRING As String = "LastMonth"
    Public Const KEY_LAST_DAY_STRING As String = "LastDay"

    '--- Common Function ---
    Public Const USER_MODE_ADDRESS As String = "0010"
    ''' <summary>
    ''' RESERVE_STRING is four characters and RESERVE_STRING1 is two. Use the one whose width
    ''' matches the field being filled, because the widths differ.
    ''' </summary>
    Public Const RESERVE_STRING As String = "FFFF"
    Public Const RESERVE_STRING1 As String = "FF"

    ''' <summary>
    ''' INVALID_STRING and EXCEPT_STRING both hold "66". A "66" read back cannot tell these two
    ''' meanings apart; only the key or field it came from identifies which meaning applies.
    ''' </summary>
    Public Const INVALID_STRING As String = "66"
    ''' <summary>
    ''' Eight constants hold "11": PHASE_VALID, BRIGHT, IMPACT_AUTOSTOP, TRANSMITTER_AUTOSTOP,
    ''' CW_CCW, TRIGGER, EXCEPT_CONDITION and CONTROL_MODE_AUTOSTOP_SELECT. In a Select Case over
    ''' one field, only the first Case naming any of them is ever taken for "11".
    ''' </summary>
    Public Const PHASE_VALID_STRING As String = "11"

    ''' <summary>
    ''' "AA" is shared by OFF_JUDGE, IMPACT_OFF, TRANSMITTER_OFF, CW, TIME and SWOFF_VALID. Which
    ''' meaning applies depends on the field the value belongs to.
    ''' </summary>
    Public Const OFF_JUDGE_STRING As String = "AA"

    Public Const BRIGHT_STRING As String = "11"
    ''' <summary>
    ''' "55" is shared by DIM, IMPACT_ALARM, TRANSMITTER_IMPACT, CCW and ANGLE_VALID. As with the
    ''' other shared codes, the key or field that holds the value decides how it is read.
    ''' </summary>
    Public Const DIM_STRING As String = "55"

    Public Const IMPACT_ALARM_STRING As String = "55"
    Public Const IMPACT_AUTOSTOP_STRING As String = "11"
    Public Const IMPACT_OFF_STRING As String = "AA"

    Public Const TRANSMITTER_IMPACT_STRING As String = "55"
    Public Const TRANSMITTER_AUTOSTOP_STRING As String = "11"
    Public Const TRANSMITTER_OFF_STRING As String = "AA"

    ''' <summary>
    ''' The single-direction codes here are not the building blocks of the double forms below.
    ''' CW_STRING &amp; CW_STRING gives "AAAA", which equals CCW_STRING_DOUBLE, not
    ''' CW_STRING_DOUBLE. Code that builds a double code by repeating a single code therefore
    ''' produces a different constant.
    ''' </summary>
    Public Const CW_STRING As String = "AA"
    Public Const CCW_STRING As String = "55"
    Public Const CW_CCW_STRING As String = "11"

    Public Const TIME_STRING As String = "AA"
    Public Const TRIGGER_STRING As String = "11"

    '--- CONFIG.INI Common ---
    Public Const ANGLE_VALID_STRING As String = "55"
    ''' <summary>
    ''' The three validity codes are distinct from one another, so a single field can distinguish
    ''' angle, time and switch-off settings by value alone.
    ''' </summary>
    Public Const TIME_VALID_STRING As String = "33"
    Public Const SWOFF_VALID_STRING As String = "AA"

    '--- Control Mode ---
    Public Const CONTROL_MODE_A As String = "A"
    Public Const CONTROL_MODE_1 As String = "1"
    ''' <summary>
    ''' Each of these three constants is built by concatenation at compile time. LOOSE_SELECT is "A"
    ''' &amp; "1" = "A1", AUTOSTOP_FREE is "1" &amp; "A" = "1A", and AUTOSTOP_SELECT is "1" &amp;
    ''' "1" = "11". If CONTROL_MODE_A or CONTROL_MODE_1 is edited, all three change together.
    ''' </summary>
    Public Const CONTROL_MODE_LOOSE_SELECT As String = CONTROL_MODE_A & CONTROL_MODE_1
    Public Const CONTROL_MODE_AUTOSTOP_FREE As String = CONTROL_MODE_1 & CONTROL_MODE_A
    ''' <summary>
    ''' The resulting "11" equals PHASE_VALID_STRING and the other "11" codes. Under Option Compare
    ''' Text, "a1" also compares equal to CONTROL_MODE_LOOSE_SELECT.
    ''' </summary>
    Public Const CONTROL_MODE_AUTOSTOP_SELECT As String = CONTROL_MODE_1 & CONTROL_MODE_1

    Public Const CW_STRING_DOUBLE As String = "5555" ' CW for double hit
    Public Const CCW_STRING_DOUBLE As String = "AAAA"

    Public Const EXCEPT_STRING As String = "66"
    ''' <summary>
    ''' EXCEPT_STRING_2 is EXCEPT_STRING written twice ("66" then "66"). EXCEPT_STRING_DOUBLE is not
    ''' built that way; it holds "1111".
    ''' </summary>
    Public Const EXCEPT_STRING_2 As String = "6666"
    Public Const EXCEPT_STRING_DOUBLE As String = "1111"

    Public Const EXCEPT_CONDITION_STRING As String = "11"

    ''' <summary>
    ''' MI_SL_TRIGGER_STRING equals CCW_STRING_DOUBLE ("AAAA"), and MI_SL_OK_STRING equals
    ''' CW_STRING_DOUBLE ("5555"). These four-character codes are told apart only by the field or
    ''' key they are stored under.
    ''' </summary>
    Public Const MI_SL_TRIGGER_STRING As String = "AAAA"
    Public Const MI_SL_OK_STRING As String = "5555"

    ''' <summary>
    ''' VALID_ON_STRING, "00", differs from every other two-character code in this class, so a test
    ''' for it cannot be confused with any other code.
    ''' </summary>
    Public Const VALID_ON_STRING As String = "00"

    ''' <summary>
    ''' Most settings are kept as a pair of keys: a Valid key and a Setting key under the same stem,
    ''' for example LightingValid and LightingSetting. Reading one of the pair gives no information
    ''' about the other.
    ''' </summary>
    Public Const KEY_LIGHTING_VALID_STRING As String = "LightingValid"
    Public Const KEY_LIGHTING_DIM_VALID_STRING As String = "LightingDimValid"
    Public Const KEY_LIGHTING_SETTING_STRING As String = "LightingSetting"
    Public Const KEY_BUZZER_VALID_STRING As String = "BuzzerValid"
    Public Const KEY_BUZZER_SETTING_STRING As String = "BuzzerSetting"
    Public Const KEY_VARIABLE_SPEED_VALID_STRING As String = "VariableSpeedValid"
    Public Const KEY_VARIABLE_SPEED_SETTING_STRING As String = "VariableSpeedSetting"
    Public Const KEY_ALLOWED_VALID_STRING As String = "AllowedValid"
    Public Const KEY_ALLOWED_SETTING_STRING As String = "AllowedSetting"
    Public Const KEY_SCREW_VALID_STRING As String = "ScrewValid"
    Public Const KEY_SCREW_SETTING_STRING As String = "ScrewSetting"
    Public Const KEY_INDICATE_TIMING_VALID_STRING As String = "IndicateTimingValid"
    Public Const KEY_INDICATE_TIMING_SETTING_STRING As String = "IndicateTimingSetting"
    Public Const KEY_IMPACT_DROP_WARNING_VALID_STRING As String = "ImpactDropWarningValid"
    Public Const KEY_IMPACT_DROP_WARNING_SETTING_STRING As String = "ImpactDropWarningSetting"
    Public Const KEY_TRANSMITTER_VALID_STRING As String = "TransmitterValid"
    Public Const KEY_TRANSMITTER_SETTING_STRING As String = "TransmitterSetting"
    Public Const KEY_ONLINE_VALID_STRING As String = "OnlineValid"
    Public Const KEY_ONLINE_SETTING_STRING As String = "OnlineSetting"
    Public Const KEY_CONTROL_MODE_SETTING_STRING As String = "ControlModeSetting"
    Public Const KEY_TORQUE_LEVEL_SETTING_STRING As String = "TorqueLevelSetting"
    Public Const KEY_RUNDOWN_LEVEL_VALID_STRING As String = "RundownLevelValid"
    Public Const KEY_RUNDOWN_LEVEL_SETTING_STRING As String = "RundownLevelSetting"
    Public Const KEY_BIT_LENGTH_LEVEL_VALID_STRING As String = "BitLengthLevelValid"
    Public Const KEY_BIT_LENGTH_LEVEL_SETTING_STRING As String = "BitLengthLevelSetting"
    Public Const KEY_IMPACT_DETECT_CANCEL_VALID_STRING As String = "ImpactDetectCancelValid"
    Public Const KEY_IMPACT_DETECT_CANCEL_TIME_SETTING_STRING As String = "ImpactDetectCancelTimeSetting"
    ''' <summary>
    ''' This key differs from the one above only by the missing "Setting" suffix. Both are separate
    ''' entries in the file, and each is read or written on its own.
    ''' </summary>
    Public Const KEY_IMPACT_DETECT_CANCEL_TIME_STRING As String = "ImpactDetectCancelTime"
    Public Const KEY_WORKABLE_RANGE_VALID_STRING As String = "WorkableRangeValid"
    Public Const KEY_WORKABLE_RANGE_MIN_TIME_SETTING_STRING As String = "WorkableRangeMINTimeSetting"
    Public Const KEY_WORKABLE_RANGE_MAX_TIME_SETTING_STRING As String = "WorkableRangeMAXTimeSetting"
    Public Const KEY_WORKABLE_RANGE_MIN_TIME_STRING As String = "WorkableRangeMINTime"
    ''' <summary>
    ''' The workable-range keys come in four forms: MIN and MAX, each with and without "Setting".
    ''' That makes four independent entries.
    ''' </summary>
    Public Const KEY_WORKABLE_RANGE_MAX_TIME_STRING As String = "WorkableRangeMAXTime"
    Public Const KEY_PRE_PHASE_VALID_STRING As String = "PrePhaseValid"
    Public Const KEY_PRE_PHASE_CONDITION_VALID_STRING As String = "PrePhaseConditionValid"
    Public Const KEY_PRE_PHASE_ONOFF_SETTING_STRING As String = "PrePhaseONOFFSetting"
    Public Const KEY_PRE_PHASE_SETTING_STRING As String = "PrePhaseSetting"
    Public Const KEY_PRE_PHASE_CONDITION_SETTING_STRING As String = "PrePhaseConditionSetting"
    Public Const KEY_PRE_PHASE_SPEED_STRING As String = "PrePhaseSpeed"
    Public Const KEY_PRE_PHASE_CONDITION_STRING As String = "PrePhaseCondition"
    Public Const KEY_POST_PHASE_VALID_STRING As String = "PostPhaseValid"
    Public Const KEY_POST_PHASE_CONDITION_VALID_STRING As String = "PostPhaseConditionValid"
    Public Const KEY_POST_PHASE_ONOFF_SETTING_STRING As String = "PostPhaseONOFFSetting"
    Public Const KEY_POST_PHASE_SETTING_STRING As String = "PostPhaseSetting"
    Public Const KEY_POST_PHASE_CONDITION_SETTING_STRING As String = "PostPhaseConditionSetting"
    Public Const KEY_POST_PHASE_SPEED_STRING As String = "PostPhaseSpeed"
    Public Const KEY_POST_PHASE_CONDITION_STRING As String = "PostPhaseCondition"
    Public Const KEY_AFTER_LOOSE_VALID_STRING As String = "AfterLooseValid"
    Public Const KEY_AFTER_LOOSE_CONDITION_VALID_STRING As String = "AfterLooseConditionValid"
    Public Const KEY_AFTER_LOOSE_CONDITION_SETTING_STRING As String = "AfterLooseConditionSetting"
    Public Const KEY_AFTER_LOOSE_SPEED_STRING As String = "AfterLooseSpeed"
    ''' <summary>
    ''' This constant is used under the name it has, while the key text it stores is
    ''' "AfterLooseCondition". Searches for the stored key text will not find the constant name.
    ''' </summary>
    Public Const KEY_SFTER_LOOSE_CONDITION_STRING As String = "AfterLooseCondition"

    ' Static Limit Variables : READ, MINMAX
    Public Const SPEED_MAX_LIMIT As UInteger = 100 'Max Speed Value for all phases stored in EEPROM
    ''' <summary>
    ''' These limits are UInteger. With VB's default overflow checking, subtracting SPEED_MIN_LIMIT
    ''' from a smaller UInteger throws OverflowException; for example, 30UI - SPEED_MIN_LIMIT
    ''' throws. The inclusive range 40 to 100 contains 61 values.
    ''' </summary>
    Public Const SPEED_MIN_LIMIT As UInteger = 40 'Min Speed Value for all phases stored in EEPROM

    ''' <summary>
    ''' Letter case in these MAX and MIN keys varies, for example "Workabletime" here and
    ''' "PrePhaseangle" below. Profile lookups ignore case, so this does not change which entry is
    ''' found.
    ''' </summary>
    Public Const KEY_WORKABLE_TIME_MAX_STRING As String = "WorkabletimeMAX"
    Public Const KEY_WORKABLE_TIME_MIN_STRING As String = "WorkabletimeMIN"

    Public Const KEY_IMPACT_DETECT_CANCEL_MAX_STRING As String = "DetectCancelMAX"
    Public Const KEY_IMPACT_DETECT_CANCEL_MIN_STRING As String = "DetectCancelMIN"

    Public Const KEY_IMPACT_FORCE_NORMAL_SPEED_MAX_STRING As String = "ImpactForceNormalSpeedMax"
    Public Const KEY_IMPACT_FORCE_MIDDLE_SPEED_MAX_STRING As String = "ImpactForceMiddleSpeedMax"
    Public Const KEY_IMPACT_FORCE_SOFT_SPEED_MAX_STRING As String = "ImpactForceSoftSpeedMax"

    Public Const KEY_TORQUE_LEVEL_MAX_STRING As String = "TorqueLevelMAX"

    Public Const KEY_RUNDOWN_LEVEL_MAX_STRING As String = "RundownLevelMAX"

    Public Const KEY_PRE_PHASE_SPEED_MAX_STRING As String = "PrePhaseSpeedMAX"
    Public Const KEY_PRE_PHASE_SPEED_MIN_STRING As String = "PrePhaseSpeedMIN"
    ''' <summary>
    ''' Each phase has speed MAX and MIN keys but only MAX keys for angle and time, so no lower
    ''' bound for angle or time is read through these constants.
    ''' </summary>
    Public Const KEY_PRE_PHASE_ANGLE_MAX_STRING As String = "PrePhaseangleMAX"
    Public Const KEY_PRE_PHASE_TIME_MAX_STRING As String = "PrePhasetimeMAX"

    Public Const KEY_POST_PHASE_SPEED_MAX_STRING As String = "PostPhaseSpeedMAX"
    Public Const KEY_POST_PHASE_SPEED_MIN_STRING As String = "PostPhaseSpeedMIN"
    Public Const KEY_POST_PHASE_ANGLE_MAX_STRING As String = "PostPhaseangleMAX"
    Public Const KEY_POST_PHASE_TIME_MAX_STRING As String = "PostPhasetimeMAX"

    Public Const KEY_AFTER_LOOSE_SPEED_MAX_STRING As String = "AfterlooseSpeedMAX"
    Public Const KEY_AFTER_LOOSE_SPEED_MIN_STRING As String = "AfterlooseSpeedMIN"
    ''' <summary>
    ''' The stored key text ends in "MAX" even though the constant's name does not. The value is
    ''' what reaches the file.
    ''' </summary>
    Public Const KEY_AFTER_LOOSE_ANGLE_STRING As String = "AfterlooseangleMAX"
    Public Const KEY_AFTER_LOOSE_TIME_STRING As String = "AfterloosetimeMAX"

    ' Static Initial Setting Variables : INIT, INITIALIZE
    Public Const KEY_INIT_LIGHTING_SETTING_STRING As String = "LightingInit"
    Public Const KEY_INIT_BUZZER_SETTING_STRING As String = "BuzzerInit"
    Public Const KEY_INIT_VARIABLE_SPEED_SETTING_STRING As String = "VariableSpeedInit"
    Public Const KEY_INIT_ALLOWED_SETTING_STRING As String = "AllowedInit"
    Public Const KEY_INIT_SCREW_SETTING_STRING As String = "ScrewInit"
    Public Const KEY_INIT_INDICATE_TIMING_SETTING_STRING As String = "IndicateTimingInit"
    Public Const KEY_INIT_IMPACT_DROP_WARNING_SETTING_STRING As String = "ImpactDropWarningInit"
    Public Const KEY_INIT_TRANSMITTER_SETTING_STRING As String = "TransmitterInit"
    Public Const KEY_INIT_ONLINE_SETTING_STRING As String = "OnlineInit"

    ''' <summary>
    ''' Every CW initial-value key here has a CCW counterpart below whose text differs only by "CW"
    ''' becoming "CCW" before "Init". When one list changes, the matching entry in the other list
    ''' should be updated to keep the two aligned.
    ''' </summary>
    Public Const KEY_INIT_CW_CONTROL_MODE_SETTING_STRING As String = "ControlModeCWInit"
    Public Const KEY_INIT_CW_TORQUE_LEVEL_SETTING_STRING As String = "TorqueLevelCWInit"
    Public Const KEY_INIT_CW_RUNDOWN_LEVEL_SETTING_STRING As String = "RundownLevelCWInit"
    Public Const KEY_INIT_CW_BIT_LENGTH_LEVEL_SETTING_STRING As String = "BitLengthLevelCWInit"
    Public Const KEY_INIT_CW_IMPACT_DETECT_CANCEL_TIME_SETTING_STRING As String = "ImpactDetectCancelTimeSettingCWInit"
    Public Const KEY_INIT_CW_IMPACT_DETECT_CANCEL_TIME_STRING As String = "ImpactDetectCancelTimeCWInit"
    Public Const KEY_INIT_CW_WORKABLE_RANGE_MIN_TIME_SETTING_STRING As String = "WorkableRangeMINTimeSettingCWInit"
    Public Const KEY_INIT_CW_WORKABLE_RANGE_MAX_TIME_SETTING_STRING As String = "WorkableRangeMAXTimeSettingCWInit"
    Public Const KEY_INIT_CW_WORKABLE_RANGE_MIN_TIME_STRING As String = "WorkableRangeMINTimeCWInit"
    Public Const KEY_INIT_CW_WORKABLE_RANGE_MAX_TIME_STRING As String = "WorkableRangeMAXTimeCWInit"
    Public Const KEY_INIT_CW_PRE_PHASE_ONOFF_SETTING_STRING As String = "PrePhaseONOFFCWInit"
    Public Const KEY_INIT_CW_PRE_PHASE_SETTING_STRING As String = "PrePhaseCWInit"
    Public Const KEY_INIT_CW_PRE_PHASE_CONDITION_SETTING_STRING As String = "PrePhaseConditionSettingCWInit"
    Public Const KEY_INIT_CW_PRE_PHASE_SPEED_STRING As String = "PrePhaseSpeedCWInit"
    Public Const KEY_INIT_CW_PRE_PHASE_CONDITION_STRING As String = "PrePhaseConditionCWInit"
    Public Const KEY_INIT_CW_POST_PHASE_ONOFF_SETTING_STRING As String = "PostPhaseONOFFCWInit"
    Public Const KEY_INIT_CW_POST_PHASE_SETTING_STRING As String = "PostPhaseCWInit"
    Public Const KEY_INIT_CW_POST_PHASE_CONDITION_SETTING_STRING As String = "PostPhaseConditionSettingCWInit"
    Public Const KEY_INIT_CW_POST_PHASE_SPEED_STRING As String = "PostPhaseSpeedCWInit"
    Public Const KEY_INIT_CW_POST_PHASE_CONDITION_STRING As String = "PostPhaseConditionCWInit"
    Public Const KEY_INIT_CW_AFTER_LOOSE_CONDITION_SETTING_STRING As String = "AfterLooseConditionSettingCWInit"
    Public Const KEY_INIT_CW_AFTER_LOOSE_SPEED_STRING As String = "AfterLooseSpeedCWInit"
    ''' <summary>
    ''' As with KEY_SFTER_LOOSE_CONDITION_STRING, the name is used as it stands, and the stored text
    ''' is "AfterLooseConditionCWInit".
    ''' </summary>
    Public Const KEY_INIT_CW_SFTER_LOOSE_CONDITION_STRING As String = "AfterLooseConditionCWInit"

    Public Const KEY_INIT_CCW_CONTROL_MODE_SETTING_STRING As String = "ControlModeCCWInit"
    Public Const KEY_INIT_CCW_TORQUE_LEVEL_SETTING_STRING As String = "TorqueLevelCCWInit"
    Public Const KEY_INIT_CCW_RUNDOWN_LEVEL_SETTING_STRING As String = "RundownLevelCCWInit"
    Public Const KEY_INIT_CCW_BIT_LENGTH_LEVEL_SETTING_STRING As String = "BitLengthLevelCCWInit"
    Public Const KEY_INIT_CCW_IMPACT_DETECT_CANCEL_TIME_SETTING_STRING As String = "ImpactDetectCancelTimeSettingCCWInit"
    Public Const KEY_INIT_CCW_IMPACT_DETECT_CANCEL_TIME_STRING As String = "ImpactDetectCancelTimeCCWInit"
    Public Const KEY_INIT_CCW_WORKABLE_RANGE_MIN_TIME_SETTING_STRING As String = "WorkableRangeMINTimeSettingCCWInit"
    Public Const KEY_INIT_CCW_WORKABLE_RANGE_MAX_TIME_SETTING_STRING As String = "WorkableRangeMAXTimeSettingCCWInit"
    Public Const KEY_INIT_CCW_WORKABLE_RANGE_MIN_TIME_STRING As String = "WorkableRangeMINTimeCCWInit"
    Public Const KEY_INIT_CCW_WORKABLE_RANGE_MAX_TIME_STRING As String = "WorkableRangeMAXTimeCCWInit"
    Public Const KEY_INIT_CCW_PRE_PHASE_ONOFF_SETTING_STRING As String = "PrePhaseONOFFCCWInit"
    Public Const KEY_INIT_CCW_PRE_PHASE_SETTING_STRING As String = "PrePhaseCCWInit"
    Public Const KEY_INIT_CCW_PRE_PHASE_CONDITION_SETTING_STRING As String = "PrePhaseConditionSettingCCWInit"
    Public Const KEY_INIT_CCW_PRE_PHASE_SPEED_STRING As String = "PrePhaseSpeedCCWInit"
    Public Const KEY_INIT_CCW_PRE_PHASE_CONDITION_STRING As String = "PrePhaseConditionCCWInit"
    Public Const KEY_INIT_CCW_POST_PHASE_ONOFF_SETTING_STRING As String = "PostPhaseONOFFCCWInit"
    Public Const KEY_INIT_CCW_POST_PHASE_SETTING_STRING As String = "PostPhaseCCWInit"
    Public Const KEY_INIT_CCW_POST_PHASE_CONDITION_SETTING_STRING As String = "PostPhaseConditionSettingCCWInit"
    Public Const KEY_INIT_CCW_POST_PHASE_SPEED_STRING As String = "PostPhaseSpeedCCWInit"
    Public Const KEY_INIT_CCW_POST_PHASE_CONDITION_STRING As String = "PostPhaseConditionCCWInit"
    Public Const KEY_INIT_CCW_AFTER_LOOSE_CONDITION_SETTING_STRING As String = "AfterLooseConditionSettingCCWInit"
    Public Const KEY_INIT_CCW_AFTER_LOOSE_SPEED_STRING As String = "AfterLooseSpeedCCWInit"
    Public Const KEY_INIT_CCW_SFTER_LOOSE_CONDITION_STRING As String = "AfterLooseConditionCCWInit"

    'Lighting (WH)= lighting off (BK) is the same position.

    '--------------------------------------------------------------------------------

    '--------------------------------------------------------------------------------

    '--------------------------------------------------------------------------------

    '--- MODEL_NAME ---
    Public Const MODEL_NAME_DOUBLE_HIT As String = "DFL651F/FL651FD"
    ''' <summary>
    ''' Each model-name value joins two names with "/". An equality test against either name alone
    ''' does not match the constant, even with Option Compare Text.
    ''' </summary>
    Public Const MODEL_NAME_16G412A As String = "DFT023F/FT023FD"
    Public Const MODEL_NAME_16G412B As String = "DFT045F/FT045FD"
    Public Const MODEL_NAME_16G431A As String = "DFT085F/FT085FD"
    Public Const MODEL_NAME_16G431B As String = "DFT127F/FT127FD"

#End Region
    'log file infor.
    ''' <summary>
    ''' Shared, unlike G_strFilePath. There is one value for every instance of this form, and it can
    ''' be read without an instance.
    ''' </summary>
    Public Shared G_iLogSize As Integer

    '--------------------------------------------------------------------------------
    ' --- Security ---


    '--- .ini File Access ---
    Public Declare Ansi Function GetPrivateProfileString Lib "KERNEL32.DLL" Alias "GetPrivateProfileStringA" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Returns nonzero on success and zero on failure. Creates the section and key if they are
    ''' absent, and replaces an existing value under the same key, matched without regard to case.
    ''' Values are written as ANSI text because of the Ansi declaration.
    ''' </summary>
    Public Declare Ansi Function WritePrivateProfileString Lib "KERNEL32.DLL" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer

    '--- Device Notification ---
    <DllImport("user32.dll", EntryPoint:="RegisterDeviceNotification", SetLastError:=True)> _
    Public Shared Function RegisterDeviceNotification(ByVal IntPtr As IntPtr, ByVal NotificationFilter As IntPtr, ByVal Flags As Integer) As IntPtr
    End Function
End Class
