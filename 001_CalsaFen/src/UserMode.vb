' Holds the device command codes as four-character hexadecimal strings, together with a large pool
' of Shared settings, limits and counters that other code reads and writes through UserMode, and
' one routine that clears part of that pool. The code values fall into blocks 01xx, 02xx, 03xx,
' 04xx, 08xx, 09xx and 0Fxx. Within the 02xx, 03xx and 08xx blocks, the CW-named codes run from 10
' to 1E and the CCW-named ones from 30 to 3E. Every field is Shared, so there is one copy per
' process no matter which instance touches it. Option Compare Text makes string comparisons in
' this file ignore case, so "021a" equals "021A".
Option Compare Text

Imports System.Drawing.Text
Imports System.Resources

Partial Public Class UserMode

#Region "Const Value"
    ''' <summary>
    ''' Written in the same four-character hexadecimal form as the command codes below. It is Public
    ''' so other classes can read it, while the two "FFFF" constants that follow are Private to
    ''' UserMode.
    ''' </summary>
    Public Const USER_MODE_ADDRESS As String = "0010"
    '   DF数
    Private Const RESERVE_STRING As String = "FFFF"
    ''' <summary>
    ''' Holds the same "FFFF" text as RESERVE_STRING and COMMAND_INVALID_STRING, so comparing a
    ''' string against any of the three gives the same answer, and under Option Compare Text "ffff"
    ''' matches as well. Being Private, it is visible only to code inside UserMode's partial class.
    ''' </summary>
    Private Const AUTHENTICATION_DEFAULT As String = "FFFF"

    '   無効
    Public Const COMMAND_INVALID_STRING As String = "FFFF"
    '    放電禁止
    Public Const COMMAND_DISCHARGE_PROHIBITION_STRING As String = "0000"
    '   放電解除
    Public Const COMMAND_DISCHARGE_RELEASE_STRING As String = "0001"

    '   共通(Read) 
    Public Const COMMAND_COMMON_STRING As String = "0100"
    '   個別(Read) 
    Public Const COMMAND_UNIQUE_STRING As String = "0101"
    '   Phase条件種類(Read)
    Public Const COMMAND_PHASE_CONDITION_TYPE_STRING As String = "0102"
    '   Error条件種類(Read)
    Public Const COMMAND_ERROR_CONDITION_TYPE_STRING As String = "0103"
    '   Phaseファンクション
    Public Const COMMAND_PHASE_FUCTION_STRING As String = "0104"
    '    工具固有データ 
    Public Const COMMAND_TOOL_PECULIAR_STRING As String = "0110"
    '   最大速度指令値(Gear)
    Public Const COMMAND_GEAR_RESTARTDELAY_MAX_STRING As String = "0110"
    '   最大速度指令値(RotationSpeed)min
    Public Const COMMAND_ROTATION_MAX_STRING As String = "0111"
    '   最小速度指令値(RotationSpeed)min
    Public Const COMMAND_ROTATION_MIN_STRING As String = "0112"
    '   Angle最大値
    Public Const COMMAND_ANGLE_MAX_STRING As String = "0113"
    '   Time最大値
    Public Const COMMAND_TIME_MAX_STRING As String = "0114"
    '   Current最大値
    Public Const COMMAND_CURRENT_MAX_STRING As String = "0115"
    '   SlowStart Time最大値
    Public Const COMMAND_SLOWSTART_TIME_MAX_STRING As String = "0116"
    '   SlowStart Time最小値
    Public Const COMMAND_SLOWSTART_TIME_MIN_STRING As String = "0117"
    '   Mask Current Time最大値
    Public Const COMMAND_MASK_CURRENT_TIME_MAX_STRING As String = "0118"
    '   Wait Current Time最大値
    Public Const COMMAND_WAIT_CONDITION_TIME_MAX_STRING As String = "0119"

    '   共通(ProtocolInit)
    Public Const COMMAND_INIT_COMMON_SETTING_STRING As String = "0200"
    '   個別(ProtocolInit) 
    Public Const COMMAND_INIT_UNIQUE_SETTING_STRING As String = "0201"
    '   CwFuncInit(ProtocolInit) 
    Public Const COMMAND_INIT_CW_FUNCTION_STRING As String = "0210"
    '   SpeedCwStaInit(ProtocolInit) 
    Public Const COMMAND_INIT_CW_SPEED_STATUS_STRING As String = "0211"
    '   PhaseCwTypeInit(ProtocolInit) 
    Public Const COMMAND_INIT_CW_PHASE_TYPE_STRING As String = "0212"
    '   PhCwConTimeAngInit(ProtocolInit) 
    Public Const COMMAND_INIT_CW_PHASE_CONDITION_TIME_ANGLE_STRING As String = "0213"
    '   PhaseCwConCurInit(ProtocolInit) 
    Public Const COMMAND_INIT_CW_PHASE_CONDITION_CURRENT_STRING As String = "0214"
    '   ErrCwTypeInit(ProtocolInit) 
    Public Const COMMAND_INIT_CW_ERROR_TYPE_STRING As String = "0215"
    '   ErrCwOvAngValInit(ProtocolInit) 
    Public Const COMMAND_INIT_CW_ERROR_OVER_ANGLE_STRING As String = "0216"
    '   ErrCwUnAngValInit(ProtocolInit) 
    Public Const COMMAND_INIT_CW_ERROR_UNDER_ANGLE_STRING As String = "0217"
    '   ErrCwOvTimeValInit(ProtocolInit) 
    Public Const COMMAND_INIT_CW_ERROR_OVER_TIME_STRING As String = "0218"
    '   ErrCwUnTimeValInit(ProtocolInit) 
    Public Const COMMAND_INIT_CW_ERROR_UNDER_TIME_STRING As String = "0219"
    '   ErrCwOvCurValInit(ProtocolInit) 
    Public Const COMMAND_INIT_CW_ERROR_OVER_CURRENT_STRING As String = "021A"
    '   ErrCwUnCurValInit(ProtocolInit) 
    Public Const COMMAND_INIT_CW_ERROR_UNDER_CURRENT_STRING As String = "021B"
    '   SlowStaCwTimInit(ProtocolInit) 
    Public Const COMMAND_INIT_CW_SLOW_START_TIME_STRING As String = "021C"
    '   MaskCurCwTimInit(ProtocolInit) 
    Public Const COMMAND_INIT_CW_CURRENT_MASK_TIME_STRING As String = "021D"
    '   PhCwWaitTimInit(ProtocolInit) 
    Public Const COMMAND_INIT_CW_PHASE_WAIT_TIME_STRING As String = "021E"

    '   CcwFuncInit(ProtocolInit) 
    Public Const COMMAND_INIT_CCW_FUNCTION_STRING As String = "0230"
    '   SpeedCcwStaInit(ProtocolInit) 
    Public Const COMMAND_INIT_CCW_SPEED_STATUS_STRING As String = "0231"
    '   PhaseCcwTypeInit(ProtocolInit) 
    Public Const COMMAND_INIT_CCW_PHASE_TYPE_STRING As String = "0232"
    '   PhCcwConTimeAngInit(ProtocolInit) 
    Public Const COMMAND_INIT_CCW_PHASE_CONDITION_TIME_ANGLE_STRING As String = "0233"
    '   PhaseCcwConCurInit(ProtocolInit) 
    Public Const COMMAND_INIT_CCW_PHASE_CONDITION_CURRENT_STRING As String = "0234"
    '   ErrCcwTypeInit(ProtocolInit) 
    Public Const COMMAND_INIT_CCW_ERROR_TYPE_STRING As String = "0235"
    '   ErrCcwOvAngValInit(ProtocolInit) 
    Public Const COMMAND_INIT_CCW_ERROR_OVER_ANGLE_STRING As String = "0236"
    '   ErrCcwUnAngValInit(ProtocolInit) 
    Public Const COMMAND_INIT_CCW_ERROR_UNDER_ANGLE_STRING As String = "0237"
    '   ErrCcwOvTimeValInit(ProtocolInit) 
    Public Const COMMAND_INIT_CCW_ERROR_OVER_TIME_STRING As String = "0238"
    '   ErrCcwUnTimeValInit(ProtocolInit) 
    Public Const COMMAND_INIT_CCW_ERROR_UNDER_TIME_STRING As String = "0239"
    '   ErrCcwOvCurValInit(ProtocolInit) 
    Public Const COMMAND_INIT_CCW_ERROR_OVER_CURRENT_STRING As String = "023A"
    '   ErrCcwUnCurValInit(ProtocolInit) 
    Public Const COMMAND_INIT_CCW_ERROR_UNDER_CURRENT_STRING As String = "023B"
    '   SlowStaCcwTimInit(ProtocolInit) 
    Public Const COMMAND_INIT_CCW_SLOW_START_TIME_STRING As String = "023C"
    '   MaskCurCcwTimInit(ProtocolInit) 
    Public Const COMMAND_INIT_CCW_CURRENT_MASK_TIME_STRING As String = "023D"
    '   PhCcwWaitTimInit(ProtocolInit) 
    Public Const COMMAND_INIT_CCW_PHASE_WAIT_TIME_STRING As String = "023E"

    '   共通(Write) 
    Public Const COMMAND_COMMON_SETTING_STRING As String = "0300"
    '   個別(Write) 
    Public Const COMMAND_UNIQUE_SETTING_STRING As String = "0301"
    '   CwFuncInit(Write) 
    Public Const COMMAND_CW_FUNCTION_STRING As String = "0310"
    '   SpeedCwStaInit(Write) 
    Public Const COMMAND_CW_SPEED_STATUS_STRING As String = "0311"
    '   PhaseCwTypeInit(Write) 
    Public Const COMMAND_CW_PHASE_TYPE_STRING As String = "0312"
    '   PhCwConTimeAngInit(Write) 
    Public Const COMMAND_CW_PHASE_CONDITION_TIME_ANGLE_STRING As String = "0313"
    '   PhaseCwConCurInit(Write) 
    Public Const COMMAND_CW_PHASE_CONDITION_CURRENT_STRING As String = "0314"
    '   ErrCwTypeInit(Write) 
    Public Const COMMAND_CW_ERROR_TYPE_STRING As String = "0315"
    '   ErrCwOvAngValInit(Write) 
    Public Const COMMAND_CW_ERROR_OVER_ANGLE_STRING As String = "0316"
    '   ErrCwUnAngValInit(Write) 
    Public Const COMMAND_CW_ERROR_UNDER_ANGLE_STRING As String = "0317"
    '   ErrCwOvTimeValInit(Write) 
    Public Const COMMAND_CW_ERROR_OVER_TIME_STRING As String = "0318"
    '   ErrCwUnTimeValInit(Write) 
    Public Const COMMAND_CW_ERROR_UNDER_TIME_STRING As String = "0319"
    '   ErrCwOvCurValInit(Write) 
    Public Const COMMAND_CW_ERROR_OVER_CURRENT_STRING As String = "031A"
    '   ErrCwUnCurValInit(Write) 
    Public Const COMMAND_CW_ERROR_UNDER_CURRENT_STRING As String = "031B"
    '   SlowStaCwTimInit(Write) 
    Public Const COMMAND_CW_SLOW_START_TIME_STRING As String = "031C"
    '   MaskCurCwTimInit(Write) 
    Public Const COMMAND_CW_CURRENT_MASK_TIME_STRING As String = "031D"
    '   PhCwWaitTimInit(Write) 
    Public Const COMMAND_CW_PHASE_WAIT_TIME_STRING As String = "031E"

    '   CcwFuncInit(Write) 
    Public Const COMMAND_CCW_FUNCTION_STRING As String = "0330"
    '   SpeedCcwStaInit(Write) 
    Public Const COMMAND_CCW_SPEED_STATUS_STRING As String = "0331"
    '   PhaseCcwTypeInit(Write) 
    Public Const COMMAND_CCW_PHASE_TYPE_STRING As String = "0332"
    '   PhCcwConTimeAngInit(Write) 
    Public Const COMMAND_CCW_PHASE_CONDITION_TIME_ANGLE_STRING As String = "0333"
    '   PhaseCcwConCurInit(Write) 
    Public Const COMMAND_CCW_PHASE_CONDITION_CURRENT_STRING As String = "0334"
    '   ErrCcwTypeInit(Write) 
    Public Const COMMAND_CCW_ERROR_TYPE_STRING As String = "0335"
    '   ErrCcwOvAngValInit(Write) 
    Public Const COMMAND_CCW_ERROR_OVER_ANGLE_STRING As String = "0336"
    '   ErrCcwUnAngValInit(Write) 
    Public Const COMMAND_CCW_ERROR_UNDER_ANGLE_STRING As String = "0337"
    '   ErrCcwOvTimeValInit(Write) 
    Public Const COMMAND_CCW_ERROR_OVER_TIME_STRING As String = "0338"
    '   ErrCcwUnTimeValInit(Write) 
    Public Const COMMAND_CcW_ERROR_UNDER_TIME_STRING As String = "0339"
    '   ErrCcwOvCurValInit(Write) 
    Public Const COMMAND_CCW_ERROR_OVER_CURRENT_STRING As String = "033A"
    '   ErrCcwUnCurValInit(Write) 
    Public Const COMMAND_CCW_ERROR_UNDER_CURRENT_STRING As String = "033B"
    '   SlowStaCcwTimInit(Write) 
    Public Const COMMAND_CCW_SLOW_START_TIME_STRING As String = "033C"
    '   MaskCurCcwTimInit(Write) 
    Public Const COMMAND_CCW_CURRENT_MASK_TIME_STRING As String = "033D"
    '   PhCcwWaitTimInit(Write) 
    Public Const COMMAND_CCW_PHASE_WAIT_TIME_STRING As String = "033E"

    'Maintenance系
    '   Maintenance Basic（使あり、pulse毎チェックON、Sampling interval、Elec distance Threshold Level(0to1)~(3to4)
    Public Const COMMAND_MAINTENANCE_BASIC_STRING As String = "0400"
    '   分解整備間隔設定値　いるかも
    Public Const COMMAND_MAINTENANCE_COUNT_SETTING_MAX_STRING As String = "0401"
    '   トータル情報（ モーター通電時間 ）いらない
    Public Const COMMAND_TOTAL_MOTOR_TIME_INFO_STRING As String = "0402"
    '   トータル情報（ 通電距離(Level 2～4) ）いらない
    Public Const COMMAND_TOTAL_ELEC_DIST_INFO_STRING As String = "0403"
    '   トリップ情報（ モーター通電時間 ）いらない
    Public Const COMMAND_TRIP_MOTOR_TIME_INFO_STRING As String = "0404"
    '   トリップ情報（ 通電距離(Level 2～4) ）いらない
    Public Const COMMAND_TRIP_ELEC_DIST_INFO_STRING As String = "0405"
    '   前回整備年月日　いるかも
    Public Const COMMAND_MAINTENANCE_DATE_STRING As String = "0406"
    '   Motor Drive分解整備間隔設定値、clutch、OK いるかも
    Public Const COMMAND_MAINTENANCE_SETTING_STRING As String = "0407"
    '   Motor Drive 整備告知(clearあり）、clutch、OK　整備停止(clearあり）、clutch、OK  いるかも
    Public Const COMMAND_MAINTENANCE_COUNT1_STRING As String = "0408"
    '   Motor Drive ユーザー回転数(clearあり）
    Public Const COMMAND_MAINTENANCE_COUNT2_STRING As String = "0409"

    '   共通(Write) 
    Public Const COMMAND_COMMON_SETTING_WRITE_STRING As String = "0800"
    '   個別(Write) 
    Public Const COMMAND_UNIQUE_SETTING_WRITE_STRING As String = "0801"
    '   CwFuncInit(Write) 
    Public Const COMMAND_CW_FUNCTION_WRITE_STRING As String = "0810"
    '   SpeedCwStaInit(Write) 
    Public Const COMMAND_CW_SPEED_STATUS_WRITE_STRING As String = "0811"
    '   PhaseCwTypeInit(Write) 
    Public Const COMMAND_CW_PHASE_TYPE_WRITE_STRING As String = "0812"
    '   PhCwConTimeAngInit(Write) 
    Public Const COMMAND_CW_PHASE_CONDITION_TIME_ANGLE_WRITE_STRING As String = "0813"
    '   PhaseCwConCurInit(Write) 
    Public Const COMMAND_CW_PHASE_CONDITION_CURRENT_WRITE_STRING As String = "0814"
    '   ErrCwTypeInit(Write) 
    Public Const COMMAND_CW_ERROR_TYPE_WRITE_STRING As String = "0815"
    '   ErrCwOvAngValInit(Write) 
    Public Const COMMAND_CW_ERROR_OVER_ANGLE_WRITE_STRING As String = "0816"
    '   ErrCwUnAngValInit(Write) 
    Public Const COMMAND_CW_ERROR_UNDER_ANGLE_WRITE_STRING As String = "0817"
    '   ErrCwOvTimeValInit(Write) 
    Public Const COMMAND_CW_ERROR_OVER_TIME_WRITE_STRING As String = "0818"
    '   ErrCwUnTimeValInit(Write) 
    Public Const COMMAND_CW_ERROR_UNDER_TIME_WRITE_STRING As String = "0819"
    '   ErrCwOvCurValInit(Write) 
    Public Const COMMAND_CW_ERROR_OVER_CURRENT_WRITE_STRING As String = "081A"
    '   ErrCwUnCurValInit(Write) 
    Public Const COMMAND_CW_ERROR_UNDER_CURRENT_WRITE_STRING As String = "081B"
    '   SlowStaCwTimInit(Write) 
    Public Const COMMAND_CW_SLOW_START_TIME_WRITE_STRING As String = "081C"
    '   MaskCurCwTimInit(Write) 
    Public Const COMMAND_CW_CURRENT_MASK_TIME_WRITE_STRING As String = "081D"
    '   PhCwWaitTimInit(Write) 
    Public Const COMMAND_CW_PHASE_WAIT_TIME_WRITE_STRING As String = "081E"

    '   CcwFuncInit(Write) 
    Public Const COMMAND_CCW_FUNCTION_WRITE_STRING As String = "0830"
    '   SpeedCcwStaInit(Write) 
    Public Const COMMAND_CCW_SPEED_STATUS_WRITE_STRING As String = "0831"
    '   PhaseCcwTypeInit(Write) 
    Public Const COMMAND_CCW_PHASE_TYPE_WRITE_STRING As String = "0832"
    '   PhCcwConTimeAngInit(Write) 
    Public Const COMMAND_CCW_PHASE_CONDITION_TIME_ANGLE_WRITE_STRING As String = "0833"
    '   PhaseCcwConCurInit(Write) 
    Public Const COMMAND_CCW_PHASE_CONDITION_CURRENT_WRITE_STRING As String = "0834"
    '   ErrCcwTypeInit(Write) 
    Public Const COMMAND_CCW_ERROR_TYPE_WRITE_STRING As String = "0835"
    '   ErrCcwOvAngValInit(Write) 
    Public Const COMMAND_CCW_ERROR_OVER_ANGLE_WRITE_STRING As String = "0836"
    '   ErrCcwUnAngValInit(Write) 
    Public Const COMMAND_CCW_ERROR_UNDER_ANGLE_WRITE_STRING As String = "0837"
    '   ErrCcwOvTimeValInit(Write) 
    Public Const COMMAND_CCW_ERROR_OVER_TIME_WRITE_STRING As String = "0838"
    '   ErrCcwUnTimeValInit(Write) 
    Public Const COMMAND_CCW_ERROR_UNDER_TIME_WRITE_STRING As String = "0839"
    '   ErrCcwOvCurValInit(Write) 
    Public Const COMMAND_CCW_ERROR_OVER_CURRENT_WRITE_STRING As String = "083A"
    '   ErrCcwUnCurValInit(Write) 
    Public Const COMMAND_CCW_ERROR_UNDER_CURRENT_WRITE_STRING As String = "083B"
    '   SlowStaCcwTimInit(Write) 
    Public Const COMMAND_CCW_SLOW_START_TIME_WRITE_STRING As String = "083C"
    '   MaskCurCcwTimInit(Write) 
    Public Const COMMAND_CCW_CURRENT_MASK_TIME_WRITE_STRING As String = "083D"
    '   PhCcwWaitTimInit(Write) 
    Public Const COMMAND_CCW_PHASE_WAIT_TIME_WRITE_STRING As String = "083E"


    'Maintenance系
    '   トリップ情報（ モーター通電時間 ）いらない
    Public Const COMMAND_TRIP_MOTOR_TIME_INFO_WRITE_STRING As String = "0900"
    '   トリップ情報（ 通電距離(Level 2～4) ）いらない
    Public Const COMMAND_TRIP_ELEC_DIST_INFO_WRITE_STRING As String = "0901"
    '   前回整備年月日　いるかも
    Public Const COMMAND_MAINTENANCE_DATE_WRITE_STRING As String = "0902"
    '   Motor Drive分解整備間隔設定値、clutch、OK いるかも
    Public Const COMMAND_MAINTENANCE_SETTING_WRITE_STRING As String = "0903"
    '   Motor Drive 整備告知(clearあり）、clutch、OK　整備停止(clearあり）、clutch、OK  いるかも
    Public Const COMMAND_MAINTENANCE_COUNT1_WRITE_STRING As String = "0904"
    '   Motor Drive ユーザー回転数(clearあり）
    Public Const COMMAND_MAINTENANCE_COUNT2_WRITE_STRING As String = "0905"

    '   IDデータ
    Public Const COMMAND_ID_WRITE_STRING As String = "0F00"
    '   ツールNO1
    Public Const COMMAND_TOOL_NO1_WRITE_STRING As String = "0F01"
    '   ツールNO2 
    Public Const COMMAND_TOOL_NO2_WRITE_STRING As String = "0F02"
    '   コントローラNO1 
    Public Const COMMAND_CTRL_NO1_WRITE_STRING As String = "0F03"
    '   コントローラNO2 
    Public Const COMMAND_CTRL_NO2_WRITE_STRING As String = "0F04"

    '   Speed値（工具が押せるMAX28000）
    Public Const SEND_SPEED_MAX As UInt32 = 28000

    '   Speed値（工具が押せるMIN11200）
    Public Const SEND_SPEED_MIN As UInt32 = 11200

    '   Phase条件種類
    Public Shared G_strConDitionType As RalsanexForm.ConditionTypeStruct

    '   Error条件種類
    Public Shared G_strErrorConDitionType As RalsanexForm.ConditionTypeStruct

    '   TypeB分最大速度Readデータ用
    Public Shared G_SpeedMaxData As RalsanexForm.SpeedStruct

    '   TypeB分最大速度の最小値
    Public Shared G_SpeedMinData As RalsanexForm.SpeedStruct

    '   TypeB分最大速度
    Public Shared G_SpeedMax As RalsanexForm.SpeedStruct

    '   TypeB分最低速度　Min値
    Public Shared G_SpeedMin As RalsanexForm.SpeedStruct

    '   TypeB分最大速度一つ前の値保持用
    Public Shared G_SpeedMaxBefore As RalsanexForm.SpeedStruct

    '   TypeC分Angle最大値
    Public Shared G_AngleMax As RalsanexForm.AngleStruct

    '   TypeC分Angle最大値Readデータ用
    Public Shared G_AngleMaxData As RalsanexForm.AngleStruct

    '   TypeC分Time最大値Readデータ用
    Public Shared G_TimeMax As RalsanexForm.TimeStruct

    '   TypeC分Current最大値Readデータ用
    Public Shared G_CurrentMax As RalsanexForm.CurrentStruct

    '   SlowStart Time最大値Readデータ用
    Public Shared G_SlowStartMax As RalsanexForm.TimeStruct

    '   SlowStart Time最小値Readデータ用
    Public Shared G_SlowStartMin As RalsanexForm.TimeStruct

    '   Mask Current Time最大値Readデータ用
    Public Shared G_CurrentMaskTimeMax As RalsanexForm.TimeStruct

    '   Wait Condition Time最大値Readデータ用
    Public Shared G_WaitConditionTimeMax As RalsanexForm.TimeStruct

    '   CW時のAngle値保持
    Public Shared G_AngleCW As RalsanexForm.AngleStruct

    '   CCW時のAngle値保持
    Public Shared G_AngleCCW As RalsanexForm.AngleStruct

    '   CW時のTime値保持
    Public Shared G_TimeCW As RalsanexForm.TimeStruct

    '   CCW時のTime値保持
    Public Shared G_TimeCCW As RalsanexForm.TimeStruct

    '   CW時のCurrent値保持	
    Public Shared G_CurrentCW As RalsanexForm.CurrentStruct

    '   CCW時のCurrent値保持	
    Public Shared G_CurrentCCW As RalsanexForm.CurrentStruct

    '   CW時のAngle一つ前の値保持	
    Public Shared G_AngleCWBefore As RalsanexForm.AngleStruct

    '   CCW時のAngle一つ前の値保持	
    Public Shared G_AngleCCWBefore As RalsanexForm.AngleStruct

    '   CW時のTime一つ前の値保持	
    Public Shared G_TimeCWBefore As RalsanexForm.TimeStruct

    '   CCW時のTime一つ前の値保持	
    Public Shared G_TimeCCWBefore As RalsanexForm.TimeStruct

    '   CW時のSpeed一つ前の値保持	
    Public Shared G_SpeedCWBefore As RalsanexForm.SpeedStruct

    '   CCW時のSpeed一つ前の値保持	
    Public Shared G_SpeedCCWBefore As RalsanexForm.SpeedStruct

    '   CW時の各フェーズ前の値保持	
    Public Shared G_PhaseCWBefore As RalsanexForm.PhaseStruct

    '   CCW時の各フェーズ前の値保持	
    Public Shared G_PhaseCCWBefore As RalsanexForm.PhaseStruct

    '   CW時のMaskTimeの値保持	
    Public Shared G_MaskTimeCW As RalsanexForm.TimeStruct

    '   CCW時のMaskTimeの値保持	
    Public Shared G_MaskTimeCCW As RalsanexForm.TimeStruct

    '   CW時のSlowStartTimeの値保持	
    Public Shared G_SlowStartTimeCW As RalsanexForm.TimeStruct

    '   CCW時のSlowStartTimeの値保持	
    Public Shared G_SlowStartTimeCCW As RalsanexForm.TimeStruct

    '   CW時のWaitConditionTimeの値保持	
    Public Shared G_WaitConditionTimeCW As RalsanexForm.TimeStruct

    '   CCW時のWaitConditionTimeの値保持	
    Public Shared G_WaitConditionTimeCCW As RalsanexForm.TimeStruct

    '   CW時のClutchの値保持	
    Public Shared G_ClutchCWBefore As RalsanexForm.ClutchStruct

    '   CCW時のClutchの値保持	
    Public Shared G_ClutchCCWBefore As RalsanexForm.ClutchStruct

    '   ダブルヒットタイム
    Public Shared G_dTimeDoubleHit As Double

    '   ダブルヒットアングル
    Public Shared G_uiAngleDoubleHit As UInt32

    '   Init値じゃない旧式データ（有効ケタ切り替え前データの保持）

    ' {変更 2012/01/20 #2571>
    Public Shared G_InitSpeedCWBase As RalsanexForm.SpeedStruct                               'Init値(G_strCwFunc)であることを判定するために設定(スピード設定用変数)
    ''' <summary>
    ''' Second half of a Base/non-Base pair with G_InitSpeedCWBase; both are
    ''' RalsanexForm.SpeedStruct, so one can be assigned to the other directly. The same pairing
    ''' repeats for mask time, slow start, current, wait condition and the error thresholds below.
    ''' InitializeGlobalVar touches none of the G_Init fields, so they keep whatever was last stored
    ''' until other code overwrites them.
    ''' </summary>
    Public Shared G_InitSpeedCW As RalsanexForm.SpeedStruct                               'Init値であることを判定するために設定(G_SpeedCWとは別)
    ' <変更 2012/01/20 #2571>

    Public Shared G_InitMaskTimeCWBase As RalsanexForm.TimeStruct                   'Init値(G_uiMaskCurCwTim)であることを判定するために設定
    ''' <summary>
    ''' Shares RalsanexForm.TimeStruct with G_InitMaskTimeCWBase, G_MaskTimeCW and
    ''' G_CurrentMaskTimeMax, so values can move between these fields by plain assignment. Only
    ''' G_CurrentMaskTimeMax is cleared by InitializeGlobalVar.
    ''' </summary>
    Public Shared G_InitMaskTimeCW As RalsanexForm.TimeStruct                               '	MaskTimeCW

    ''' <summary>
    ''' Base value of the CW slow start pair. It is the same TimeStruct type as G_SlowStartTimeCW
    ''' and the limits G_SlowStartMax and G_SlowStartMin.
    ''' </summary>
    Public Shared G_InitSlowStartCWBase As RalsanexForm.TimeStruct                  'Init値(G_uiSlowStaCwTim)であることを判定するために設定
    ''' <summary>
    ''' Non-Base partner of G_InitSlowStartCWBase. It keeps its contents through
    ''' InitializeGlobalVar, whereas G_SlowStartMax and G_SlowStartMin are reset there.
    ''' </summary>
    Public Shared G_InitSlowStartCW As RalsanexForm.TimeStruct                              '	SlowStartCW
    ''' <summary>
    ''' An AngleStruct Base with no non-Base partner in this list. The over- and under-angle error
    ''' values further down each have their own Base/non-Base pair instead.
    ''' </summary>
    Public Shared G_InitAngleTimeCWBase As RalsanexForm.AngleStruct                 'ErrCwOvAngVal,ErrCwUnAngValInit
    ''' <summary>
    ''' Base half of the CW current pair, typed RalsanexForm.CurrentStruct like G_CurrentCW and
    ''' G_CurrentMax.
    ''' </summary>
    Public Shared G_InitCurrentCWBase As RalsanexForm.CurrentStruct					'   CurrentCwInit
    ''' <summary>
    ''' Non-Base partner of G_InitCurrentCWBase. InitializeGlobalVar leaves it untouched even though
    ''' it clears G_CurrentMax in the same reset.
    ''' </summary>
    Public Shared G_InitCurrentCW As RalsanexForm.CurrentStruct					'   CurrentCwInit

    ' {変更 2012/01/20 #2571>
    Public Shared G_InitWaitConditionCWBase As RalsanexForm.TimeStruct                             'Init値(G_uiPhCwWaitTim)であることを判定するために設定
    ''' <summary>
    ''' Uses the same TimeStruct type as G_WaitConditionTimeCW and G_WaitConditionTimeMax. Of the
    ''' three, only the maximum is cleared by InitializeGlobalVar.
    ''' </summary>
    Public Shared G_InitWaitConditionCW As RalsanexForm.TimeStruct                             '	WaitTimeCwInit
    ' <変更 2012/01/20 #2571>

    Public Shared G_InitErrorConditionOverAngleValueCWBase As RalsanexForm.AngleStruct                 '	ErrCwOvAngVal
    ''' <summary>
    ''' Non-Base half of the CW over-angle error pair. Both halves are AngleStruct, the type also
    ''' used by G_AngleCW, G_AngleMax and G_AngleMaxData.
    ''' </summary>
    Public Shared G_InitErrorConditionOverAngleValueCW As RalsanexForm.AngleStruct                 '	ErrCwOvAngVal

    ''' <summary>
    ''' Base half of the CW under-angle error pair, declared with the same AngleStruct type as the
    ''' over-angle pair just above it.
    ''' </summary>
    Public Shared G_InitErrorConditionUnderAngleValueCWBase As RalsanexForm.AngleStruct                'Init値チェック
    ''' <summary>
    ''' Partner of the under-angle Base; its CCW twin is G_InitErrorConditionUnderAngleValueCCW.
    ''' </summary>
    Public Shared G_InitErrorConditionUnderAngleValueCW As RalsanexForm.AngleStruct                '	ErrCwUnAngVal

    ''' <summary>
    ''' Base half of the CW over-time error pair. Like every time-valued Init field it is a
    ''' TimeStruct, so it can be assigned directly from G_TimeCW or G_TimeMax.
    ''' </summary>
    Public Shared G_InitErrorConditionOverTimeValueCWBase As RalsanexForm.TimeStruct                 '	ErrCwOvTimeVal
    ''' <summary>
    ''' Non-Base half of the CW over-time pair; not reset by InitializeGlobalVar.
    ''' </summary>
    Public Shared G_InitErrorConditionOverTimeValueCW As RalsanexForm.TimeStruct                 '	ErrCwOvTimeVal

    ''' <summary>
    ''' Base half of the CW under-time error pair, mirroring the over-time pair above with the same
    ''' type.
    ''' </summary>
    Public Shared G_InitErrorConditionUnderTimeValueCWBase As RalsanexForm.TimeStruct                 '	ErrCwUnTimeVal
    ''' <summary>
    ''' Partner of the under-time Base; its CCW twin is G_InitErrorConditionUnderTimeValueCCW.
    ''' </summary>
    Public Shared G_InitErrorConditionUnderTimeValueCW As RalsanexForm.TimeStruct                 '	ErrCwUnTimeVal

    ''' <summary>
    ''' Base half of the CW over-current error pair, a CurrentStruct like G_CurrentCW.
    ''' </summary>
    Public Shared G_InitErrorConditionOverCurrentValueCWBase As RalsanexForm.CurrentStruct                                    '	ErrCwOvCurVal
    ''' <summary>
    ''' Non-Base half of the CW over-current pair; not reset by InitializeGlobalVar.
    ''' </summary>
    Public Shared G_InitErrorConditionOverCurrentValueCW As RalsanexForm.CurrentStruct                                   '	ErrCwOvCurVal

    ''' <summary>
    ''' Base half of the CW under-current error pair; it closes the CW group of Init fields.
    ''' </summary>
    Public Shared G_InitErrorConditionUnderCurrentValueCWBase As RalsanexForm.CurrentStruct                                    '	ErrCwUnCurVal
    ''' <summary>
    ''' Partner of the under-current Base. The CCW block that follows repeats the whole CW list in
    ''' the same order and with the same types.
    ''' </summary>
    Public Shared G_InitErrorConditionUnderCurrentValueCW As RalsanexForm.CurrentStruct                                    '	ErrCwUnCurVal

    'Init用
    Public Shared G_InitSpeedCCWBase As RalsanexForm.SpeedStruct                                  '	SpeedCcw
    ''' <summary>
    ''' CCW twin of G_InitSpeedCW, paired with G_InitSpeedCCWBase just above. Both are SpeedStruct
    ''' like G_SpeedCCWBefore and G_SpeedMax.
    ''' </summary>
    Public Shared G_InitSpeedCCW As RalsanexForm.SpeedStruct                                  '	SpeedCcw

    ''' <summary>
    ''' CCW counterpart of G_InitMaskTimeCWBase, with the same TimeStruct type.
    ''' </summary>
    Public Shared G_InitMaskTimeCCWBase As RalsanexForm.TimeStruct                                  '	MaskTimeCcw
    ''' <summary>
    ''' Non-Base partner of the CCW mask time Base, matching G_InitMaskTimeCW on the CW side.
    ''' </summary>
    Public Shared G_InitMaskTimeCCW As RalsanexForm.TimeStruct                                  '	MaskTimeCcw

    ''' <summary>
    ''' CCW counterpart of G_InitSlowStartCWBase.
    ''' </summary>
    Public Shared G_InitSlowStartCCWBase As RalsanexForm.TimeStruct                                  '	SlowStartCcw
    ''' <summary>
    ''' Non-Base partner of the CCW slow start Base; like every G_Init field it is left alone by
    ''' InitializeGlobalVar.
    ''' </summary>
    Public Shared G_InitSlowStartCCW As RalsanexForm.TimeStruct                                  '	SlowStartCcw

    ''' <summary>
    ''' Like its CW twin G_InitAngleTimeCWBase, this AngleStruct Base has no non-Base partner of its
    ''' own.
    ''' </summary>
    Public Shared G_InitAngleTimeCCWBase As RalsanexForm.AngleStruct                                    '   AngleCcw（ErrCcwOvAngVal,G_strErrCcwUnAng）
    ''' <summary>
    ''' Base half of the CCW current pair, typed CurrentStruct like G_CurrentCCW.
    ''' </summary>
    Public Shared G_InitCurrentCCWBase As RalsanexForm.CurrentStruct                                    '   CurrentCcwInit
    ''' <summary>
    ''' Non-Base partner of G_InitCurrentCCWBase.
    ''' </summary>
    Public Shared G_InitCurrentCCW As RalsanexForm.CurrentStruct                                    '   CurrentCcwInit

    ''' <summary>
    ''' Base half of the CCW wait condition pair, the same TimeStruct type as
    ''' G_WaitConditionTimeCCW.
    ''' </summary>
    Public Shared G_InitWaitConditionCCWBase As RalsanexForm.TimeStruct                                  '   WaitTimeCcwのBase
    ''' <summary>
    ''' Non-Base partner of the CCW wait condition Base.
    ''' </summary>
    Public Shared G_InitWaitConditionCCW As RalsanexForm.TimeStruct                                  '   WaitTimeCcw

    ''' <summary>
    ''' Base half of the CCW over-angle error pair.
    ''' </summary>
    Public Shared G_InitErrorConditionOverAngleValueCCWBase As RalsanexForm.AngleStruct                                  '	ErrCcwOvAngVal
    ''' <summary>
    ''' Non-Base half of the CCW over-angle pair, matching G_InitErrorConditionOverAngleValueCW.
    ''' </summary>
    Public Shared G_InitErrorConditionOverAngleValueCCW As RalsanexForm.AngleStruct                                  '	ErrCcwOvAngVal

    ''' <summary>
    ''' Base half of the CCW under-angle error pair.
    ''' </summary>
    Public Shared G_InitErrorConditionUnderAngleValueCCWBase As RalsanexForm.AngleStruct                                  '	ErrCcwUnAngVal
    ''' <summary>
    ''' Partner of the CCW under-angle Base.
    ''' </summary>
    Public Shared G_InitErrorConditionUnderAngleValueCCW As RalsanexForm.AngleStruct                                  '	ErrCcwUnAngVal

    ''' <summary>
    ''' Base half of the CCW over-time error pair.
    ''' </summary>
    Public Shared G_InitErrorConditionOverTimeValueCCWBase As RalsanexForm.TimeStruct                                  '	ErrCcwOvTimeVal
    ''' <summary>
    ''' Non-Base half of the CCW over-time pair.
    ''' </summary>
    Public Shared G_InitErrorConditionOverTimeValueCCW As RalsanexForm.TimeStruct                                  '	ErrCcwOvTimeVal

    ''' <summary>
    ''' Base half of the CCW under-time error pair.
    ''' </summary>
    Public Shared G_InitErrorConditionUnderTimeValueCCWBase As RalsanexForm.TimeStruct                                  '	ErrCcwUnTimeVal
    ''' <summary>
    ''' Partner of the CCW under-time Base.
    ''' </summary>
    Public Shared G_InitErrorConditionUnderTimeValueCCW As RalsanexForm.TimeStruct                                  '	ErrCcwUnTimeVal

    ''' <summary>
    ''' Base half of the CCW over-current error pair.
    ''' </summary>
    Public Shared G_InitErrorConditionOverCurrentValueCCWBase As RalsanexForm.CurrentStruct                                  '	ErrCcwOvCurVal
    ''' <summary>
    ''' Non-Base half of the CCW over-current pair.
    ''' </summary>
    Public Shared G_InitErrorConditionOverCurrentValueCCW As RalsanexForm.CurrentStruct                                  '	ErrCcwOvCurVal

    ''' <summary>
    ''' Base half of the CCW under-current error pair; it closes the CCW group of Init fields.
    ''' </summary>
    Public Shared G_InitErrorConditionUnderCurrentValueCCWBase As RalsanexForm.CurrentStruct                                  '	ErrCcwUnCurVal
    ''' <summary>
    ''' Last of the Init fields. None of the G_Init fields on either side is cleared by
    ''' InitializeGlobalVar.
    ''' </summary>
    Public Shared G_InitErrorConditionUnderCurrentValueCCW As RalsanexForm.CurrentStruct                                  '	ErrCcwUnCurVal




    '   LightingDim有効設定
    Public Shared G_strLightingDimValid As String = String.Empty

    '   Indicate有効設定
    Public Shared G_strIndicateValid As String = String.Empty

    '   共通
    Public Shared G_strCommon As String = String.Empty

    '   共通
    Public Shared G_strCommon2 As String = String.Empty

    '   Rotation最大値
    Public Shared G_strRotationMax As String = String.Empty

    '   Rotation最小値
    Public Shared G_strRotationMin As String = String.Empty

    '   Angle最大値
    Public Shared G_strAngleMax1 As String = String.Empty

    '   Angle最大値
    Public Shared G_strAngleMax2 As String = String.Empty

    '   Time最大値
    Public Shared G_strTimeMax1 As String = String.Empty

    '   Time最大値
    Public Shared G_strTimeMax2 As String = String.Empty

    '   ダブルヒットMax
    Public Shared G_strDoubleHitMax As String = String.Empty

    '   LightingDim初期入力値
    Public Shared G_strInitLighting As String = String.Empty

    '   Buzzer初期入力値
    Public Shared G_strInitBuzzer As String = String.Empty

    '   Brake初期入力値
    Public Shared G_strInitBrake As String = String.Empty

    '   アロ初期入力値
    Public Shared G_strInitAllowed As String = String.Empty

    '   ISレスポンススクリュー判定値	 
    Public Shared G_strInitScrew As String = String.Empty

    '   Planetaryギアレーション値
    Public Shared G_dInitPlanetaryGearRation As Double = 0

    '   Headギアレーション値
    Public Shared G_dInitHeadGearRation As Double = 0

    '   Userギアレーション値
    Public Shared G_dInitUserGearRation As Double = 0

    '   Totalギアレーション値
    Public Shared G_dInitTotalGearRation As Double = 0

    '   Restartディレイ（OK）
    Public Shared G_dInitRestartDelayOK As Double = 0

    '   Restartディレイ（NG）
    Public Shared G_dInitRestartDelayNOK As Double = 0

    '   Cw方向初期入力値
    Public Shared G_strInitPhaseDirectionCW As String = String.Empty

    '   Cwラストフェーズ初期値
    Public Shared G_strInitLastPhaseStatusCW As String = String.Empty

    '   CwWorkOK初期値
    Public Shared G_strInitWorkOKStatusCW As String = String.Empty

    '   CwOKインジケータ初期値
    Public Shared G_strInitOKIndicateCW As String = String.Empty

    '   Cwブレーキ初期値
    Public Shared G_strInitBrakeCW As String = String.Empty

    '   Cwウエート初期値
    Public Shared G_strInitWaitConditionCW As String = String.Empty

    '   Cw 1stフェーズ条件種類初期値
    Public Shared G_strInit1stPhaseConditionTypeCW As String = String.Empty

    '   Cw 2ndフェーズ条件種類初期値
    Public Shared G_strInit2ndPhaseConditionTypeCW As String = String.Empty

    '   Cw 3rdフェーズ条件種類初期値
    Public Shared G_strInit3rdPhaseConditionTypeCW As String = String.Empty

    '   Cw 4thフェーズ条件種類初期値
    Public Shared G_strInit4thPhaseConditionTypeCW As String = String.Empty

    '   Cw 5thフェーズ条件種類初期値
    Public Shared G_strInit5thPhaseConditionTypeCW As String = String.Empty

    '   Cw 6thフェーズ条件種類初期値
    Public Shared G_strInit6thPhaseConditionTypeCW As String = String.Empty

    '   Cw 7thフェーズ条件種類初期値
    Public Shared G_strInit7thPhaseConditionTypeCW As String = String.Empty

    '   Cw 1stエラー条件種類初期値
    Public Shared G_uiInit1stErrorConditionTypeCW As UInt32 = 0

    '   Cw 2ndエラー条件種類初期値
    Public Shared G_uiInit2ndErrorConditionTypeCW As UInt32 = 0

    '   Cw 3rdエラー条件種類初期値
    Public Shared G_uiInit3rdErrorConditionTypeCW As UInt32 = 0

    '   Cw 4thエラー条件種類初期値
    Public Shared G_uiInit4thErrorConditionTypeCW As UInt32 = 0

    '   Cw 5thエラー条件種類初期値
    Public Shared G_uiInit5thErrorConditionTypeCW As UInt32 = 0

    '   Cw 6thエラー条件種類初期値
    Public Shared G_uiInit6thErrorConditionTypeCW As UInt32 = 0

    '   Cw 7thエラー条件種類初期値
    Public Shared G_uiInit7thErrorConditionTypeCW As UInt32 = 0

    '   Ccw方向初期入力値
    Public Shared G_strInitPhaseDirectionCCW As String = String.Empty

    '   Ccwラストフェーズ初期値
    Public Shared G_strInitLastPhaseStatusCCW As String = String.Empty

    '   CcwWorkOK初期値
    Public Shared G_strInitWorkOKStatusCCW As String = String.Empty

    '   CcwOKインジケータ初期値
    Public Shared G_strInitOKIndicateCCW As String = String.Empty

    '   Ccwブレーキ初期値
    Public Shared G_strInitBrakeCCW As String = String.Empty

    '   Ccwウエート初期値
    Public Shared G_strInitWaitConditionCCW As String = String.Empty

    '   Ccw 1stフェーズ条件種類初期値
    Public Shared G_strInit1stPhaseConditionTypeCCW As String = String.Empty

    '   Ccw 2ndフェーズ条件種類初期値
    Public Shared G_strInit2ndPhaseConditionTypeCCW As String = String.Empty

    '   Ccw 3rdフェーズ条件種類初期値
    Public Shared G_strInit3rdPhaseConditionTypeCCW As String = String.Empty

    '   Ccw 4thフェーズ条件種類初期値
    Public Shared G_strInit4thPhaseConditionTypeCCW As String = String.Empty

    '   Ccw 5thフェーズ条件種類初期値
    Public Shared G_strInit5thPhaseConditionTypeCCW As String = String.Empty

    '   Ccw 6thフェーズ条件種類初期値
    Public Shared G_strInit6thPhaseConditionTypeCCW As String = String.Empty

    '   Ccw 7thフェーズ条件種類初期値
    Public Shared G_strInit7thPhaseConditionTypeCCW As String = String.Empty

    '   Ccw 1stエラー条件種類初期値
    Public Shared G_uiInit1stErrorConditionTypeCCW As UInt32 = 0

    '   Ccw 2ndエラー条件種類初期値
    Public Shared G_uiInit2ndErrorConditionTypeCCW As UInt32 = 0

    '   Ccw 3rdエラー条件種類初期値
    Public Shared G_uiInit3rdErrorConditionTypeCCW As UInt32 = 0

    '   Ccw 4thエラー条件種類初期値
    Public Shared G_uiInit4thErrorConditionTypeCCW As UInt32 = 0

    '   Ccw 5thエラー条件種類初期値
    Public Shared G_uiInit5thErrorConditionTypeCCW As UInt32 = 0

    '   Ccw 6thエラー条件種類初期値
    Public Shared G_uiInit6thErrorConditionTypeCCW As UInt32 = 0

    '   Ccw 7thエラー条件種類初期値
    Public Shared G_uiInit7thErrorConditionTypeCCW As UInt32 = 0

#End Region


#Region "Global Value"
    ''' <summary>
    ''' Not cleared by InitializeGlobalVar, unlike G_dGearRation and G_dGearRationOld, so it
    ''' survives a reset with its last value.
    ''' </summary>
    Public Shared G_dBasicGearRationBase As Double = 0

    ''' <summary>
    ''' Cleared to 0 by InitializeGlobalVar, which is also its declared starting value.
    ''' </summary>
    Public Shared G_uiRotationAngleBase As UInt32 = 0
    ''' <summary>
    ''' Reset together with G_uiRotationAngleBase, so after InitializeGlobalVar both bases read 0.
    ''' </summary>
    Public Shared G_uiRotationTimeBase As UInt32 = 0
    ''' <summary>
    ''' Reset to 0 by InitializeGlobalVar.
    ''' </summary>
    Public Shared G_uiRotationCount As UInt32 = 0
    ''' <summary>
    ''' The only field in this rotation and sampling group that InitializeGlobalVar does not reset,
    ''' so it keeps its value across a reset.
    ''' </summary>
    Public Shared G_uiRotationStep As UInt32 = 0
    ''' <summary>
    ''' As a UInt32 it cannot hold a negative value. With Visual Basic's default overflow checking,
    ''' arithmetic that would go below 0 raises an OverflowException instead of wrapping.
    ''' </summary>
    Public Shared G_uiSamplingInterval As UInt32 = 0
    ''' <summary>
    ''' The four threshold fields are named for the boundaries between levels 0 and 4, while the
    ''' electric-distance Double fields below exist only for levels 1 to 4. All four thresholds are
    ''' reset to 0 together.
    ''' </summary>
    Public Shared G_uiElecThresholdLevel0to1 As UInt32 = 0
    ''' <summary>
    ''' Boundary between levels 1 and 2; cleared with the other thresholds.
    ''' </summary>
    Public Shared G_uiElecThresholdLevel1to2 As UInt32 = 0
    ''' <summary>
    ''' Boundary between levels 2 and 3; cleared with the other thresholds.
    ''' </summary>
    Public Shared G_uiElecThresholdLevel2to3 As UInt32 = 0
    ''' <summary>
    ''' Boundary between levels 3 and 4, the last of the four thresholds InitializeGlobalVar clears.
    ''' </summary>
    Public Shared G_uiElecThresholdLevel3to4 As UInt32 = 0
    ''' <summary>
    ''' Reset to 0 by InitializeGlobalVar.
    ''' </summary>
    Public Shared G_uiTotalElectricCurrent As UInt32 = 0
    ''' <summary>
    ''' Start of the Total counters. Each has a Trip counterpart a few lines down, and
    ''' InitializeGlobalVar clears both sets in the same call, so a reset wipes Total as well as
    ''' Trip figures.
    ''' </summary>
    Public Shared G_uiTotalMotorDriveCount As UInt32 = 0
    ''' <summary>
    ''' Total motor drive time, reset with the other Total counters.
    ''' </summary>
    Public Shared G_uiTotalMotorDriveTime As UInt32 = 0
    ''' <summary>
    ''' Total clutch count, reset with the other Total counters.
    ''' </summary>
    Public Shared G_uiTotalClutchCount As UInt32 = 0
    ''' <summary>
    ''' Distinct from G_uiTotalOkCount further down: this one is cleared by InitializeGlobalVar and
    ''' that one is not.
    ''' </summary>
    Public Shared G_uiTotalWorkOKCount As UInt32 = 0
    ''' <summary>
    ''' Trip counterpart of G_uiTotalMotorDriveCount.
    ''' </summary>
    Public Shared G_uiTripMotorDriveCount As UInt32 = 0
    ''' <summary>
    ''' Trip counterpart of G_uiTotalMotorDriveTime.
    ''' </summary>
    Public Shared G_uiTripMotorDriveTime As UInt32 = 0
    ''' <summary>
    ''' Trip counterpart of G_uiTotalClutchCount.
    ''' </summary>
    Public Shared G_uiTripClutchCount As UInt32 = 0
    ''' <summary>
    ''' Trip counterpart of G_uiTotalWorkOKCount; also cleared by InitializeGlobalVar.
    ''' </summary>
    Public Shared G_uiTripWorkOKCount As UInt32 = 0
    ''' <summary>
    ''' Unlike the integer counters these distances are Double, so fractional values are kept.
    ''' Levels 1 to 4 of both the Total and Trip sets are all reset to 0.
    ''' </summary>
    Public Shared G_dTotalElecDistLevel1 As Double = 0
    ''' <summary>
    ''' Total distance for level 2.
    ''' </summary>
    Public Shared G_dTotalElecDistLevel2 As Double = 0
    ''' <summary>
    ''' Total distance for level 3.
    ''' </summary>
    Public Shared G_dTotalElecDistLevel3 As Double = 0
    ''' <summary>
    ''' Total distance for level 4.
    ''' </summary>
    Public Shared G_dTotalElecDistLevel4 As Double = 0
    ''' <summary>
    ''' Trip distance for level 1, reset with the Total set.
    ''' </summary>
    Public Shared G_dTripElecDistLevel1 As Double = 0
    ''' <summary>
    ''' Trip distance for level 2.
    ''' </summary>
    Public Shared G_dTripElecDistLevel2 As Double = 0
    ''' <summary>
    ''' Trip distance for level 3.
    ''' </summary>
    Public Shared G_dTripElecDistLevel3 As Double = 0
    ''' <summary>
    ''' Trip distance for level 4.
    ''' </summary>
    Public Shared G_dTripElecDistLevel4 As Double = 0
    ''' <summary>
    ''' Not reset by InitializeGlobalVar, so it can differ from G_uiTotalWorkOKCount after a reset.
    ''' </summary>
    Public Shared G_uiTotalOkCount As UInt32 = 0
    ''' <summary>
    ''' Like G_uiTotalOkCount, it is left alone by InitializeGlobalVar.
    ''' </summary>
    Public Shared G_uiTripOkCount As UInt32 = 0

    ''' <summary>
    ''' Starts as String.Empty rather than Nothing, so members such as Length work until other code
    ''' assigns Nothing. InitializeGlobalVar does not reset it.
    ''' </summary>
    Public Shared G_strSelectList As String = String.Empty
    ''' <summary>
    ''' Same starting value and reset behaviour as G_strSelectList.
    ''' </summary>
    Public Shared G_strStopSelectList As String = String.Empty
    ''' <summary>
    ''' None of the counter-setting or maintenance-date fields from here to
    ''' G_uiLastMaintenanceDayClear is reset by InitializeGlobalVar.
    ''' </summary>
    Public Shared G_uiCounterSetting As UInt32 = 0
    ''' <summary>
    ''' Upper value paired with G_uiCounterSetting; nothing shown here checks that the setting stays
    ''' at or below it.
    ''' </summary>
    Public Shared G_uiCounterSettingMax As UInt32 = 0
    ''' <summary>
    ''' Stop counter setting, kept separately from G_uiCounterSetting.
    ''' </summary>
    Public Shared G_uiStopCounterSetting As UInt32 = 0
    ''' <summary>
    ''' The last maintenance date is held as three separate UInt32 parts rather than a DateTime, so
    ''' nothing here checks that they form a real calendar date.
    ''' </summary>
    Public Shared G_uiLastMaintenanceYear As UInt32 = 0
    ''' <summary>
    ''' Month part of the last maintenance date.
    ''' </summary>
    Public Shared G_uiLastMaintenanceMonth As UInt32 = 0
    ''' <summary>
    ''' Day part of the last maintenance date.
    ''' </summary>
    Public Shared G_uiLastMaintenanceDay As UInt32 = 0
    ''' <summary>
    ''' A second date kept as separate year, month and day parts, just like the three fields above.
    ''' </summary>
    Public Shared G_uiLastMaintenanceYearClear As UInt32 = 0
    ''' <summary>
    ''' Month part of the second date.
    ''' </summary>
    Public Shared G_uiLastMaintenanceMonthClear As UInt32 = 0
    ''' <summary>
    ''' Day part of the second date.
    ''' </summary>
    Public Shared G_uiLastMaintenanceDayClear As UInt32 = 0

    ''' <summary>
    ''' The three maintenance count settings are strings, while the alarm and stop counts below are
    ''' UInt32. Any arithmetic on the settings needs a conversion first.
    ''' </summary>
    Public Shared G_strMotorDriveMaintenanceCountSetting As String = String.Empty
    ''' <summary>
    ''' Clutch maintenance count setting, kept as a string like the motor drive one.
    ''' </summary>
    Public Shared G_strClutchMaintenanceCountSetting As String = String.Empty
    ''' <summary>
    ''' Work OK maintenance count setting, kept as a string like the other two.
    ''' </summary>
    Public Shared G_strWorkOKMaintenanceCountSetting As String = String.Empty
    ''' <summary>
    ''' Alarm and stop counts come in pairs for motor drive, clutch and work OK; none of the six is
    ''' reset by InitializeGlobalVar.
    ''' </summary>
    Public Shared G_uiMotorDriveMaintenanceAlarmCount As UInt32 = 0
    ''' <summary>
    ''' Stop count paired with G_uiMotorDriveMaintenanceAlarmCount.
    ''' </summary>
    Public Shared G_uiMotorDriveMaintenanceStopCount As UInt32 = 0
    ''' <summary>
    ''' Alarm count for the clutch.
    ''' </summary>
    Public Shared G_uiClutchMaintenanceAlarmCount As UInt32 = 0
    ''' <summary>
    ''' Stop count paired with G_uiClutchMaintenanceAlarmCount.
    ''' </summary>
    Public Shared G_uiClutchMaintenanceStopCount As UInt32 = 0
    ''' <summary>
    ''' Alarm count for work OK.
    ''' </summary>
    Public Shared G_uiWorkOKMaintenanceAlarmCount As UInt32 = 0
    ''' <summary>
    ''' Stop count paired with G_uiWorkOKMaintenanceAlarmCount.
    ''' </summary>
    Public Shared G_uiWorkOKMaintenanceStopCount As UInt32 = 0

    ''' <summary>
    ''' Reset by InitializeGlobalVar, whereas G_uiAngleDoubleHit and G_dTimeDoubleHit in the first
    ''' region are not.
    ''' </summary>
    Public Shared G_uiDoubleHitAngleMax As UInt32 = 0
    ''' <summary>
    ''' Reset together with G_uiDoubleHitAngleMax.
    ''' </summary>
    Public Shared G_dDoubleHitTimeMax As Double = 0
    ''' <summary>
    ''' From here to G_uiSlowStartBase, none of these base and maximum values is reset by
    ''' InitializeGlobalVar.
    ''' </summary>
    Public Shared G_uiCurrentBase As UInt32 = 0
    ''' <summary>
    ''' A Double separate from the CurrentStruct G_CurrentMax. InitializeGlobalVar clears the
    ''' structure but not this field.
    ''' </summary>
    Public Shared G_dCurrentMax As Double = 0
    ''' <summary>
    ''' Mask time base, not reset by InitializeGlobalVar.
    ''' </summary>
    Public Shared G_uiMaskTimeBase As UInt32 = 0
    ''' <summary>
    ''' A Double separate from the TimeStruct G_CurrentMaskTimeMax, which InitializeGlobalVar does
    ''' clear.
    ''' </summary>
    Public Shared G_dMaskTimeMax As Double = 0
    ''' <summary>
    ''' Slow start base, not reset by InitializeGlobalVar.
    ''' </summary>
    Public Shared G_uiSlowStartBase As UInt32 = 0

    ''' <summary>
    ''' Of the six increment fields, InitializeGlobalVar resets only G_uiAngleIncrement and
    ''' G_dTimeIncrement; this one keeps its value.
    ''' </summary>
    Public Shared G_dGearIncrement As Double = 0
    ''' <summary>
    ''' The only increment held as UInt32, so it can step only by whole numbers; it is reset to 0.
    ''' </summary>
    Public Shared G_uiAngleIncrement As UInt32 = 0
    ''' <summary>
    ''' Time increment, reset to 0 together with the angle increment.
    ''' </summary>
    Public Shared G_dTimeIncrement As Double = 0
    ''' <summary>
    ''' Current increment, not reset by InitializeGlobalVar.
    ''' </summary>
    Public Shared G_dCurrentIncrement As Double = 0
    ''' <summary>
    ''' Mask time increment, not reset.
    ''' </summary>
    Public Shared G_dMaskTimeIncrement As Double = 0
    ''' <summary>
    ''' Slow start increment, not reset.
    ''' </summary>
    Public Shared G_dSlowStartIncrement As Double = 0

    ''' <summary>
    ''' Cleared to 0 by InitializeGlobalVar together with G_dGearRationOld.
    ''' </summary>
    Public Shared G_dGearRation As Double = 0               'トータルギア比
    ''' <summary>
    ''' Reset with G_dGearRation, so after InitializeGlobalVar the current and previous ratios both
    ''' read 0.
    ''' </summary>
    Public Shared G_dGearRationOld As Double = 0
    ''' <summary>
    ''' Not reset by InitializeGlobalVar, so it keeps its bound across a reset.
    ''' </summary>
    Public Shared G_dGearRationMax As Double = 0
    ''' <summary>
    ''' Paired with G_dGearRationMax and likewise not reset.
    ''' </summary>
    Public Shared G_dGearRationMin As Double = 0
    ''' <summary>
    ''' Separate from G_dGearRation and G_dInitTotalGearRation; InitializeGlobalVar leaves it alone.
    ''' </summary>
    Public Shared G_dTotalGearRation As Double = 0
    ''' <summary>
    ''' The planetary, second planetary, head and user Old ratios are not touched by
    ''' InitializeGlobalVar.
    ''' </summary>
    Public Shared G_dGearRationPlanetaryOld As Double = 0
    ''' <summary>
    ''' Second planetary Old ratio, kept apart from the first.
    ''' </summary>
    Public Shared G_dGearRationPlanetary2Old As Double = 0
    ''' <summary>
    ''' Head Old ratio, not reset.
    ''' </summary>
    Public Shared G_dGearRationHeadOld As Double = 0
    ''' <summary>
    ''' User Old ratio, not reset.
    ''' </summary>
    Public Shared G_dGearRationUserOld As Double = 0

    'retriggerDelay最大値保持変数
    Public Shared G_dRetriggerDelayMax As Double = 0
    ''' <summary>
    ''' Lower value paired with G_dRetriggerDelayMax; neither is reset by InitializeGlobalVar.
    ''' </summary>
    Public Shared G_dRetriggerDelayMin As Double = 0
#End Region

    ''' <summary>
    ''' An instance method, yet every field it writes is Shared, so calling it on any UserMode
    ''' instance clears the values seen by all code. It resets only the listed subset: counters,
    ''' totals, several limits, two gear ratio fields and two increments. All G_Init fields,
    ''' maintenance settings, dates and most base values keep their contents. The assignments are
    ''' independent of each other, so their order carries no meaning.
    ''' </summary>
    Public Sub InitializeGlobalVar()
        'Shared変数を初期化
        G_uiRotationAngleBase = 0
        ' Each integer and Double field here is set back to 0, matching the starting value it was
        ' declared with.
        G_uiRotationTimeBase = 0
        ' Rotation count returns to 0. G_uiRotationStep, declared next to it, is deliberately not
        ' listed here.
        G_uiRotationCount = 0
        ' Sampling interval and the four thresholds after it return to 0.
        G_uiSamplingInterval = 0
        ' First of the four level thresholds.
        G_uiElecThresholdLevel0to1 = 0
        ' Second level threshold.
        G_uiElecThresholdLevel1to2 = 0
        ' Third level threshold.
        G_uiElecThresholdLevel2to3 = 0
        ' Last of the four level thresholds.
        G_uiElecThresholdLevel3to4 = 0
        ' Total electric current returns to 0.
        G_uiTotalElectricCurrent = 0
        ' Total counters are cleared next, then their Trip counterparts, so neither set survives
        ' the call.
        G_uiTotalMotorDriveCount = 0
        ' Total motor drive time.
        G_uiTotalMotorDriveTime = 0
        ' Total clutch count.
        G_uiTotalClutchCount = 0
        ' Total work OK count; the separate G_uiTotalOkCount is not reset here.
        G_uiTotalWorkOKCount = 0
        ' Trip counters start here.
        G_uiTripMotorDriveCount = 0
        ' Trip motor drive time.
        G_uiTripMotorDriveTime = 0
        ' Trip clutch count.
        G_uiTripClutchCount = 0
        ' Trip work OK count; G_uiTripOkCount is left as it is.
        G_uiTripWorkOKCount = 0
        ' Total electric distances for levels 1 to 4 go back to 0.
        G_dTotalElecDistLevel1 = 0
        ' Total distance level 2.
        G_dTotalElecDistLevel2 = 0
        ' Total distance level 3.
        G_dTotalElecDistLevel3 = 0
        ' Total distance level 4.
        G_dTotalElecDistLevel4 = 0
        ' Trip electric distances for levels 1 to 4 go back to 0.
        G_dTripElecDistLevel1 = 0
        ' Trip distance level 2.
        G_dTripElecDistLevel2 = 0
        ' Trip distance level 3.
        G_dTripElecDistLevel3 = 0
        ' Trip distance level 4.
        G_dTripElecDistLevel4 = 0

        ' Only the double-hit maximums are reset; G_uiAngleDoubleHit and G_dTimeDoubleHit keep
        ' their values.
        G_uiDoubleHitAngleMax = 0
        ' Double-hit time maximum returns to 0.
        G_dDoubleHitTimeMax = 0
        ' Assigning Nothing gives the field its type's default value; for a structure, every
        ' member goes to its own default. G_SpeedMaxData, G_SpeedMinData and G_SpeedMaxBefore are
        ' not cleared and keep their old contents.
        G_SpeedMax = Nothing
        ' Cleared alongside G_SpeedMax, so both speed limits are at their defaults after the call.
        G_SpeedMin = Nothing
        ' Both the angle maximum and its read-data copy are cleared here, unlike the speed limits
        ' where the Data copies are kept.
        G_AngleMax = Nothing
        ' Read-data copy of the angle maximum, cleared together with G_AngleMax.
        G_AngleMaxData = Nothing
        ' Time maximum is cleared, but the CW/CCW time values G_TimeCW and G_TimeCCW are not.
        G_TimeMax = Nothing
        ' Clears the CurrentStruct maximum only; the Double G_dCurrentMax is not cleared.
        G_CurrentMax = Nothing

        ' The four time limits from here down to G_WaitConditionTimeMax are reset to defaults. The
        ' CW/CCW values they bound, such as G_SlowStartTimeCW, stay unchanged.
        G_SlowStartMax = Nothing
        ' Slow start minimum, reset together with the maximum.
        G_SlowStartMin = Nothing
        ' Mask time maximum; the Double G_dMaskTimeMax is not reset.
        G_CurrentMaskTimeMax = Nothing
        ' Wait condition time maximum, reset to its default.
        G_WaitConditionTimeMax = Nothing
        ' Only the current and previous total gear ratio are cleared. Max, Min and the planetary,
        ' head and user Old ratios are left as they are.
        G_dGearRation = 0
        ' Previous gear ratio returns to 0 together with the current one.
        G_dGearRationOld = 0
        ' Only the angle and time increments are reset. The gear, current, mask time and slow
        ' start increments keep their values.
        G_uiAngleIncrement = 0
        ' Time increment returns to 0; this is the last field the method resets.
        G_dTimeIncrement = 0
    End Sub

End Class
