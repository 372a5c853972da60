' Defines the user-mode command code table and a program-wide store of settings and readings in a
' partial UserMode class. Four-character strings made of the digits 0-9 and the letters A-F name
' an address and the read and write command codes. The Public Shared fields hold tool readings,
' initial settings, limit settings and saved copies, and any code can read or write them without
' holding an instance. Because every field is Shared, all UserMode instances and all callers see
' one set of values. InitializeGlobalVar puts a chosen subset of these fields back to their
' starting values and leaves the rest as they are. Option Compare Text makes string comparisons
' written in this file ignore letter case.
Option Compare Text

Partial Public Class UserMode

    '**----------------------------------------------------------------------------
    '** アドレス
    '**----------------------------------------------------------------------------
    Public Const USER_MODE_ADDRESS As String = "0010"
    ''' <summary>
    ''' RESERVE_STRING is the single source of the "FFFF" value. AUTHENTICATION_DEFAULT and
    ''' COMMAND_INVALID_STRING are both defined from it, so editing it changes both at once.
    ''' Constant values are copied into the code that uses them when that code is compiled, so code
    ''' in another assembly keeps the old value until it is rebuilt.
    ''' </summary>
    Private Const RESERVE_STRING As String = "FFFF"
    ''' <summary>
    ''' Being Private, this constant can be used only by code inside UserMode, in this part or in
    ''' another partial part. It always equals COMMAND_INVALID_STRING because both take
    ''' RESERVE_STRING.
    ''' </summary>
    Private Const AUTHENTICATION_DEFAULT As String = RESERVE_STRING

    '**----------------------------------------------------------------------------
    '** コマンド定数
    '**----------------------------------------------------------------------------
    Public Const COMMAND_INVALID_STRING As String = RESERVE_STRING

    'コマンド定数(放電禁止)
    Public Const COMMAND_DISCHARGE_PROHIBITION_STRING As String = "0000"

    '放電指示
    Public Const COMMAND_DISCHARGE_RELEASE_STRING As String = "0001"

    'コマンド定数(基本設定)
    Public Const COMMAND_COMMON_STRING As String = "0010"
    ''' <summary>
    ''' The basic-setting codes run from "0010" to "002B", with "0025" absent. "0010" is the same
    ''' string as USER_MODE_ADDRESS, so a comparison against either constant also matches the other.
    ''' </summary>
    Public Const COMMAND_COMMON2_STRING As String = "0011"
    Public Const COMMAND_ONLINE_STRING As String = "0012"
    Public Const COMMAND_ONLINE2_STRING As String = "0013"
    Public Const COMMAND_TOOL_BASIC1_STRING As String = "0020"
    Public Const COMMAND_TOOL_BASIC2_STRING As String = "0021"
    Public Const COMMAND_TOTAL_MOTOR_DRIVE_STRING As String = "0022"
    Public Const COMMAND_TRIP_MOTOR_DRIVE_STRING As String = "0023"
    Public Const COMMAND_TIME_STAMP_STRING As String = "0024"
    Public Const COMMAND_TOTAL_ELEC_DIST_STRING As String = "0026"
    Public Const COMMAND_TOTAL_ELEC_SUM_STRING As String = "0027"
    Public Const COMMAND_TRIP_ELEC_DIST_STRING As String = "0028"
    Public Const COMMAND_TRIP_ELEC_SUM_STRING As String = "0029"
    ''' <summary>
    ''' "002A" and "002B" contain hex letters. With Option Compare Text, comparisons written in this
    ''' file treat "002a" as equal to "002A". Comparisons in other files follow their own Option
    ''' Compare setting.
    ''' </summary>
    Public Const COMMAND_COUNT_ALARM_STRING As String = "002A"
    Public Const COMMAND_TIME_ALARM_SETTING_STRING As String = "002B"

    'コマンド定数(初期設定除く)
    Public Const COMMAND_COMMON_INIT_STRING As String = "0040"
    ''' <summary>
    ''' This group is ordered common, online, CW 1-3, CCW 1-3. The last six codes, "0042"-"0047",
    ''' line up by position with the "0080"-"0085" group and with the write codes "00A2"-"00A7".
    ''' </summary>
    Public Const COMMAND_ONLINE_INIT_STRING As String = "0041"
    Public Const COMMAND_CW_SETTING1_INIT_STRING As String = "0042"
    Public Const COMMAND_CW_SETTING2_INIT_STRING As String = "0043"
    Public Const COMMAND_CW_SETTING3_INIT_STRING As String = "0044"
    Public Const COMMAND_CCW_SETTING1_INIT_STRING As String = "0045"
    Public Const COMMAND_CCW_SETTING2_INIT_STRING As String = "0046"
    Public Const COMMAND_CCW_SETTING3_INIT_STRING As String = "0047"

    'コマンド定数(制限機能)
    Public Const COMMAND_TOOL_PECULIAR_STRING As String = "0060"
    ''' <summary>
    ''' The limit-function codes run without a gap from "0060" to "0066": two tool codes, then
    ''' ROTATION_MAXMIN 1 to 5. No string in this run is reused anywhere else in the table.
    ''' </summary>
    Public Const COMMAND_TOOL_VALID_STRING As String = "0061"
    Public Const COMMAND_ROTATION_MAXMIN1_STRING As String = "0062"
    Public Const COMMAND_ROTATION_MAXMIN2_STRING As String = "0063"
    Public Const COMMAND_ROTATION_MAXMIN3_STRING As String = "0064"
    Public Const COMMAND_ROTATION_MAXMIN4_STRING As String = "0065"
    Public Const COMMAND_ROTATION_MAXMIN5_STRING As String = "0066"

    'コマンド定数(制限機能)
    Public Const COMMAND_CW_SETTING1_STRING As String = "0080"
    ''' <summary>
    ''' CW settings 1-3 are "0080"-"0082" and CCW settings 1-3 are "0083"-"0085". Each CCW code is
    ''' the matching CW code plus three; for example, CW_SETTING2 "0081" plus 3 gives CCW_SETTING2
    ''' "0084".
    ''' </summary>
    Public Const COMMAND_CW_SETTING2_STRING As String = "0081"
    Public Const COMMAND_CW_SETTING3_STRING As String = "0082"
    Public Const COMMAND_CCW_SETTING1_STRING As String = "0083"
    Public Const COMMAND_CCW_SETTING2_STRING As String = "0084"
    Public Const COMMAND_CCW_SETTING3_STRING As String = "0085"

    'Writeコマンド定数(基本設定)
    Public Const COMMAND_COMMON_WRITE_STRING As String = "00A0"
    ''' <summary>
    ''' The write codes "00A0"-"00A7" use exactly the same strings as the run-information codes
    ''' "00A0"-"00A7" further down. A code string alone therefore cannot tell which of the two names
    ''' produced it.
    ''' </summary>
    Public Const COMMAND_ONLINE_WRITE_STRING As String = "00A1"
    Public Const COMMAND_CW_SETTING1_WRITE_STRING As String = "00A2"
    Public Const COMMAND_CW_SETTING2_WRITE_STRING As String = "00A3"
    Public Const COMMAND_CW_SETTING3_WRITE_STRING As String = "00A4"
    Public Const COMMAND_CCW_SETTING1_WRITE_STRING As String = "00A5"
    Public Const COMMAND_CCW_SETTING2_WRITE_STRING As String = "00A6"
    Public Const COMMAND_CCW_SETTING3_WRITE_STRING As String = "00A7"
    ''' <summary>
    ''' The trip and alarm write codes run without a gap from "00B0" to "00B5". "00B0" is also the
    ''' value of COMMAND_CCW_CONDITION_WRITE2_STRING, so a test for that string matches both names.
    ''' </summary>
    Public Const COMMAND_TRIP_WRITE_STRING As String = "00B0"
    Public Const COMMAND_TIME_STAMP_WRITE_STRING As String = "00B1"
    Public Const COMMAND_TRIP_ELEC_DIST_SETTING_STRING As String = "00B2"
    Public Const COMMAND_TRIP_ELEC_SUM_SETTING_WRITE_STRING As String = "00B3"
    Public Const COMMAND_COUNT_ALARM_SETTING_STRING As String = "00B4"
    Public Const COMMAND_TIME_ALARM_SETTING_WRITE_STRING As String = "00B5"

    'Writeコマンド定数(運転情報)
    Public Const COMMAND_CW_ROTATION_NOW_STRING As String = "00A0"
    ''' <summary>
    ''' Rotation and phase codes alternate CW then CCW from "00A0" to "00A3". The CW condition pair
    ''' follows at "00A4"-"00A5" and the CCW pair at "00A6"-"00A7".
    ''' </summary>
    Public Const COMMAND_CW_PHASE_NOW_STRING As String = "00A1"
    Public Const COMMAND_CCW_ROTATION_NOW_STRING As String = "00A2"
    Public Const COMMAND_CCW_PHASE_NOW_STRING As String = "00A3"
    Public Const COMMAND_CW_CONDITION_NOW1_STRING As String = "00A4"
    Public Const COMMAND_CW_CONDITION_NOW2_STRING As String = "00A5"
    Public Const COMMAND_CCW_CONDITION_NOW1_STRING As String = "00A6"
    Public Const COMMAND_CCW_CONDITION_NOW2_STRING As String = "00A7"
    ''' <summary>
    ''' This code jumps from "00A7" to "00B2", the same string as
    ''' COMMAND_TRIP_ELEC_DIST_SETTING_STRING, so either name matches the same code.
    ''' </summary>
    Public Const COMMAND_DOUBLE_HIT_NOW_STRING As String = "00B2"

    'Writeコマンド定数(ツール設定)
    Public Const COMMAND_CW_SPEED_WRITE_STRING As String = "00A9"
    ''' <summary>
    ''' The tool-setting write codes follow the run-information order: speed, phase, then two
    ''' condition codes per direction, each shifted up by nine. For example,
    ''' COMMAND_CW_ROTATION_NOW_STRING "00A0" pairs with COMMAND_CW_SPEED_WRITE_STRING "00A9", and
    ''' "00A7" pairs with "00B0".
    ''' </summary>
    Public Const COMMAND_CW_PHASE_WRITE_STRING As String = "00AA"
    Public Const COMMAND_CCW_SPEED_WRITE_STRING As String = "00AB"
    Public Const COMMAND_CCW_PHASE_WRITE_STRING As String = "00AC"
    Public Const COMMAND_CW_CONDITION_WRITE1_STRING As String = "00AD"
    Public Const COMMAND_CW_CONDITION_WRITE2_STRING As String = "00AE"
    Public Const COMMAND_CCW_CONDITION_WRITE1_STRING As String = "00AF"
    Public Const COMMAND_CCW_CONDITION_WRITE2_STRING As String = "00B0"
    ''' <summary>
    ''' The ID, TOOL_NO and CTRL_NO codes occupy "00F0" to "00F4". This is well apart from every
    ''' other code in the table, and no value here is shared with another name.
    ''' </summary>
    Public Const COMMAND_ID_WRITE_STRING As String = "00F0"
    Public Const COMMAND_TOOL_NO1_WRITE_STRING As String = "00F1"
    Public Const COMMAND_TOOL_NO2_WRITE_STRING As String = "00F2"
    Public Const COMMAND_CTRL_NO1_WRITE_STRING As String = "00F3"
    Public Const COMMAND_CTRL_NO2_WRITE_STRING As String = "00F4"


    '**----------------------------------------------------------------------------
    '** 定数
    '**----------------------------------------------------------------------------
    Public Const SEND_SPEED_MAX As UInteger = 28000
    ''' <summary>
    ''' Both bounds are UInteger constants, with MIN 11200 below MAX 28000, a span of 16800. As
    ''' Const members they are implicitly Shared and can be reached as UserMode.SEND_SPEED_MAX
    ''' without an instance.
    ''' </summary>
    Public Const SEND_SPEED_MIN As UInteger = 11200

    '**----------------------------------------------------------------------------
    '** グローバル変数
    '**----------------------------------------------------------------------------
    Public Shared G_dBasicGearRation As Double = 0                                  '基本ギヤ比
    ''' <summary>
    ''' Each G_ field is Public Shared, so the program holds one copy and any class can change it.
    ''' The initial values written here are the starting state that InitializeGlobalVar restores for
    ''' the fields it resets.
    ''' </summary>
    Public Shared G_uiRotationAngleBase As UInteger = 0                             '基本角度
    Public Shared G_uiRotationAngle As UInteger = 0                                 '角度
    Public Shared G_uiRotationTimeBase As UInteger = 0                              '基本時間
    Public Shared G_uiRotationCount As UInteger = 0                                 '基本カウント
    Public Shared G_uiSamplingInterval As UInteger = 0                              'トリガーサンプリング
    Public Shared G_uiElecThresholdLevel1to2 As UInteger = 0                        '閾値Lv1-2
    Public Shared G_uiElecThresholdLevel2to3 As UInteger = 0                        '閾値Lv2-3
    Public Shared G_uiElecThresholdLevel3to4 As UInteger = 0                        '閾値Lv3-4
    Public Shared G_uiElecConversion As UInteger = 0                                '換算数値
    ''' <summary>
    ''' Counters and totals like this are UInteger, so they hold 0 to 4294967295 and cannot go
    ''' negative. With Visual Basic's default overflow checking, going past either end raises an
    ''' OverflowException instead of wrapping.
    ''' </summary>
    Public Shared G_uiTotalElectricCurrent As UInteger = 0                          '使用電流累計
    Public Shared G_uiTotalMotorDriveCount As UInteger = 0                          'モーター駆動回数
    ''' <summary>
    ''' Drive times are Double while drive counts are UInteger, so a time can carry a fraction but a
    ''' count cannot.
    ''' </summary>
    Public Shared G_dTotalMotorDriveTime As Double = 0                              'モーター駆動時間
    Public Shared G_uiTripMotorDriveCount As UInteger = 0                           'モーター駆動回数(トリップ)
    Public Shared G_dTripMotorDriveTime As Double = 0                               'モーター駆動時間(トリップ)
    Public Shared G_dTotalElecDistLevel1 As Double = 0                              '電気スクによる走行距離Lv1
    Public Shared G_dTotalElecDistLevel2 As Double = 0                              '電気スクによる走行距離Lv2
    Public Shared G_dTotalElecDistLevel3 As Double = 0                              '電気スクによる走行距離Lv3
    Public Shared G_dTotalElecDistLevel4 As Double = 0                              '電気スクによる走行距離Lv4
    ''' <summary>
    ''' The cumulative rotation total is kept in two Double fields, an upper part and a lower part.
    ''' InitializeGlobalVar zeros both together, so the two halves never reset separately.
    ''' </summary>
    Public Shared G_dTotalElecSumLevelHi As Double = 0                              '電気スクによる累計回転数上位
    Public Shared G_dTotalElecSumLevelLow As Double = 0                             '電気スクによる累計回転数下位
    ''' <summary>
    ''' The trip distance and rotation fields mirror the total fields one for one, Level1-4 plus Hi
    ''' and Low. InitializeGlobalVar clears them in the same pass as the totals.
    ''' </summary>
    Public Shared G_dTripElecDistLevel1 As Double = 0                               '電気スクによる走行距離Lv1(トリップ)
    Public Shared G_dTripElecDistLevel2 As Double = 0                               '電気スクによる走行距離Lv2(トリップ)
    Public Shared G_dTripElecDistLevel3 As Double = 0                               '電気スクによる走行距離Lv3(トリップ)
    Public Shared G_dTripElecDistLevel4 As Double = 0                               '電気スクによる走行距離Lv4(トリップ)
    Public Shared G_dTripElecSumLevelHi As Double = 0                               '電気スクによる累計回転数上位(トリップ)
    Public Shared G_dTripElecSumLevelLow As Double = 0                              '電気スクによる累計回転数下位(トリップ)
    ''' <summary>
    ''' Pre-phase, post-phase and after-loosen speeds appear in several families. These ...Data
    ''' fields and the plain ...Max and ...Min fields below are cleared by InitializeGlobalVar. The
    ''' ...Before copies and the G_ui...SpeedMAX and MIN limit fields further down are not.
    ''' </summary>
    Public Shared G_uiPrePhaseSpeedMAXData As UInteger = 0                           'プレフェイズ速度MAX
    Public Shared G_uiPrePhaseSpeedMINData As UInteger = 0                           'プレフェイズ速度MiN
    Public Shared G_uiPostPhaseSpeedMAXData As UInteger = 0                          'ポストフェイズ速度MAX
    Public Shared G_uiPostPhaseSpeedMINData As UInteger = 0                          'ポストフェイズ速度MIN
    Public Shared G_uiAfterLooseSpeedMAXData As UInteger = 0                         'アフターゆるめ速度MAX
    Public Shared G_uiAfterLooseSpeedMINData As UInteger = 0                         'アフターゆるめ速度MIN
    ''' <summary>
    ''' These six have no initializer, so they start at 0, the UInteger default. That is the same
    ''' value InitializeGlobalVar later assigns to them.
    ''' </summary>
    Public Shared G_PrePhaseSpeedMax As UInteger
    Public Shared G_PrePhaseSpeedMin As UInteger
    Public Shared G_PostPhaseSpeedMax As UInteger
    Public Shared G_PostPhaseSpeedMin As UInteger
    Public Shared G_AfterLooseSpeedMax As UInteger
    Public Shared G_AfterLooseSpeedMin As UInteger
    ''' <summary>
    ''' Per their comments, these ...Before fields hold saved copies. InitializeGlobalVar does not
    ''' touch any of them, so a saved value survives a reset.
    ''' </summary>
    Public Shared G_PrePhaseSpeedMaxBefore As UInteger                               'プレフェイズ速度MAX保存用
    Public Shared G_PrePhaseSpeedMinBefore As UInteger                               'プレフェイズ速度MiN保存用
    Public Shared G_PostPhaseSpeedMaxBefore As UInteger                              'ポストフェイズ速度MAX保存用
    Public Shared G_PostPhaseSpeedMinBefore As UInteger                              'ポストフェイズ速度MIN保存用
    Public Shared G_AfterLooseSpeedMaxBefore As UInteger                             'アフターゆるめ速度MAX保存用
    Public Shared G_AfterLooseSpeedMinBefore As UInteger                             'アフターゆるめ速度MIN保存用
    ''' <summary>
    ''' These fields use types qualified by RalsanexForm and have no initializer, so they start at
    ''' their type's default. InitializeGlobalVar resets G_SpeedMax, G_SpeedMin, G_AngleMax,
    ''' G_AngleMaxData and G_TimeMax by assigning Nothing, which in Visual Basic produces that same
    ''' default; G_SpeedMaxBefore is left alone.
    ''' </summary>
    Public Shared G_SpeedMax As RalsanexForm.SpeedStruct                      '回転速度MAX(基本)
    Public Shared G_SpeedMin As RalsanexForm.SpeedStruct                      '回転速度MIN(基本)
    Public Shared G_SpeedMaxBefore As RalsanexForm.SpeedStruct                '回転速度MAX(基本)保存用
    Public Shared G_AngleMax As RalsanexForm.AngleStruct                      '回転角度MAX(基本)
    Public Shared G_AngleMaxData As RalsanexForm.AngleStruct                  '回転角度MAX(基本)
    Public Shared G_TimeMax As RalsanexForm.TimeStruct                        '回転時間MAX(基本)
    ''' <summary>
    ''' InitializeGlobalVar does not reset the CW and CCW angle and time fields or the Before copies
    ''' that follow them. They keep whatever was last assigned.
    ''' </summary>
    Public Shared G_AngleCW As RalsanexForm.AngleStruct                       '角度CW
    Public Shared G_AngleCCW As RalsanexForm.AngleStruct                      '角度CCW
    Public Shared G_TimeCW As RalsanexForm.TimeStruct                         '時間CW
    Public Shared G_TimeCCW As RalsanexForm.TimeStruct                        '時間CCW
    Public Shared G_AngleCWBefore As RalsanexForm.AngleStruct                 '角度CW保存用
    Public Shared G_AngleCCWBefore As RalsanexForm.AngleStruct                '角度CCW保存用
    Public Shared G_TimeCWBefore As RalsanexForm.TimeStruct                   '時間CW
    Public Shared G_TimeCCWBefore As RalsanexForm.TimeStruct                  '時間CCW
    Public Shared G_SpeedCWBefore As RalsanexForm.SpeedStruct                 'CW回転速度保存用
    Public Shared G_SpeedCCWBefore As RalsanexForm.SpeedStruct                'CCW回転速度保存用
    Public Shared G_PhaseCWBefore As RalsanexForm.PhaseStruct                 'CW回転フェイズ保存用
    Public Shared G_PhaseCCWBefore As RalsanexForm.PhaseStruct                'CCW回転フェイズ保存用
    ' 作業数カウント
    Public Shared G_uiTotalOkCount As UInteger = 0                                   '累計OK回数
    ''' <summary>
    ''' InitializeGlobalVar does not reset the OK counts or the impact-time totals, so both the
    ''' total and trip values persist across a reset until other code writes them.
    ''' </summary>
    Public Shared G_uiTripOkCount As UInteger = 0                                    'トリップOK回数
    ' 作業時間積算
    Public Shared G_dTotalImpactTime As Double = 0                                   '安全作業時間累計(秒)
    Public Shared G_dTripImpactTime As Double = 0                                    '安全作業時間トリップ(秒)
    ''' <summary>
    ''' The selection values are strings that start as String.Empty rather than Nothing. String
    ''' members such as Length or Trim therefore work on them before the first assignment.
    ''' </summary>
    Public Shared G_strCountSelectMode As String = String.Empty                      'カウントモード選択値  
    Public Shared G_strCountSelectType As String = String.Empty                      'カウント形式選択値
    Public Shared G_uiCounterSettingMax As UInteger = 0                              'カウント設定 データ(現在値)
    Public Shared G_uiAlarmCountSetting As UInteger = 0                              '任意アラームカウンタ設定
    Public Shared G_uiStopCounterSetting As UInteger = 0                             'ストップカウンタ設定
    ''' <summary>
    ''' The count side keeps its limits as UInteger and the time side as Double, so time settings
    ''' can hold fractions of a unit.
    ''' </summary>
    Public Shared G_dTimeSettingMax As Double = 0                                    '時間設定(データ(現在値))
    Public Shared G_strTimeSelectMode As String = String.Empty                       '時間モード選択値
    Public Shared G_strTimeSelectType As String = String.Empty                       '時間形式選択値
    Public Shared G_dAlarmTimeSetting As Double = 0                                  '任意アラーム時間設定
    Public Shared G_dStopTimeSetting As Double = 0                                   'ストップ時間設定
    ''' <summary>
    ''' Only the time settings have this second, data-set copy of the alarm and stop values. The
    ''' count settings keep a single value each.
    ''' </summary>
    Public Shared G_dSetAlarmTimeSettingValue As Double = 0                          '任意アラーム時間設定(データセット)
    Public Shared G_dSetStopTimeSettingValue As Double = 0                           'ストップ時間設定(データセット)

    ''' <summary>
    ''' The date parts are three separate UInteger fields, with a parallel ...Clear set. This file
    ''' stores them without combining or validating them, and InitializeGlobalVar resets none of
    ''' them.
    ''' </summary>
    Public Shared G_uiLastMaintenanceYear As UInteger = 0                            'ツール設定(年)
    Public Shared G_uiLastMaintenanceMonth As UInteger = 0                           'ツール設定(月)
    Public Shared G_uiLastMaintenanceDay As UInteger = 0                             'ツール設定(日)
    Public Shared G_uiLastMaintenanceYearClear As UInteger = 0                       'ツール設定(年)
    Public Shared G_uiLastMaintenanceMonthClear As UInteger = 0                      'ツール設定(月)
    Public Shared G_uiLastMaintenanceDayClear As UInteger = 0                        'ツール設定(日)
    '初期設定
    Public Shared G_strInitLighting As String = String.Empty                         '初期設定_照明(データ(現在値))
    ''' <summary>
    ''' InitializeGlobalVar leaves the whole initial-setting block alone, including the Fw and Re
    ''' halves below. Its values therefore persist across a reset.
    ''' </summary>
    Public Shared G_strInitBuzzer As String = String.Empty                           '初期設定_ブザー(データ(現在値))
    Public Shared G_strInitTrigger As String = String.Empty                          '初期設定_トリガモード(データ(現在値))
    Public Shared G_strInitEnable As String = String.Empty                           '初期設定_トリガ有効時間(データ(現在値))
    Public Shared G_strInitIndication As String = String.Empty                       '初期設定_未完通知表示(データ(現在値))
    Public Shared G_strInitTiming As String = String.Empty                           '初期設定_未完通知発生タイミング(データ(現在値))
    Public Shared G_strInitDetect As String = String.Empty                           '初期設定_異常検出監視選択(データ(現在値))
    Public Shared G_strInitOnline As String = String.Empty                           '初期設定_オンライン設定(データ(現在値))
    '初期設定(保存用) 2019Ver1.1でControlMode2とControlMode別々に保存する為追加
    Public Shared G_strInitControlModeFw As String = String.Empty                    '初期設定_締付モードFW(データ(現在値))
    Public Shared G_strInitControlModeFw2 As String = String.Empty               　  '初期設定_締付モードFW入れ替え後保存
    ''' <summary>
    ''' The Fw block and the Re block below match field for field in name, type and order. They
    ''' differ only in the Fw or Re suffix.
    ''' </summary>
    Public Shared G_uiInitRundownLevelFw As UInteger = 0                             '初期設定_ランダウンFW(データ(現在値))
    Public Shared G_uiInitTorqueLevelFw As UInteger = 0                              '初期設定_締付トルクFW(データ(現在値))
    Public Shared G_strInitBitLengthFw As String = String.Empty                      '初期設定_ビットレングスFW(データ(現在値))
    Public Shared G_uiInitLooseSpeedFw As UInteger = 0                               '初期設定_アフターゆるめ速度FW(データ(現在値))
    Public Shared G_strInitLooseConditionFw As String = String.Empty                 '初期設定_アフターゆるめ条件FW(データ(現在値))
    Public Shared G_uiInitLooseAngleFw As UInteger = 0                               '初期設定_アフターゆるめ角度FW(データ(現在値))
    Public Shared G_dInitLooseTimeFw As Double = 0                                   '初期設定_アフターゆるめ時間FW(データ(現在値))

    ''' <summary>
    ''' Each optional setting is a pair: a ...Valid string for its enabled state and a Double for
    ''' its value. WorkableMin, WorkableMax and DetectCancel all follow this pattern.
    ''' </summary>
    Public Shared G_strInitWorkableMinValidFw As String = String.Empty               '初期設定_作業可能時間の有効無効FW(データ(現在値))
    Public Shared G_dInitWorkableMinFw As Double = 0                                 '初期設定_作業可能時間MINFW(データ(現在値)) 
    Public Shared G_strInitWorkableMaxValidFw As String = String.Empty               '初期設定_作業可能時間の有効無効FW(データ(現在値))
    Public Shared G_dInitWorkableMaxFw As Double = 0                                 '初期設定_作業可能時間MAXFW(データ(現在値)) 
    Public Shared G_strInitDetectCancelValidFw As String = String.Empty              '初期設定_未締解除METCの有効FW(データ(現在値))
    Public Shared G_dInitDetectCancelFw As Double = 0                                '初期設定_未締解除METCFW(データ(現在値)) 

    ''' <summary>
    ''' Pre-phase and post-phase each carry valid, direction and condition strings, plus a UInteger
    ''' speed, a UInteger angle and a Double time.
    ''' </summary>
    Public Shared G_strInitPrePhaseValidFw As String = String.Empty                  '初期設定_プレフェーズの有効無効
    Public Shared G_strInitPrePhaseDirectionFw As String = String.Empty              '初期設定_プレフェーズの方向
    Public Shared G_uiInitPrePhaseSpeedFw As UInteger = 0                            '初期設定_プレフェーズの速度MAXFW
    Public Shared G_strInitPrePhaseConditionFw As String = String.Empty              '初期設定_プレフェーズの終了条件FW
    Public Shared G_uiInitPrePhaseAngleFw As UInteger = 0                            '初期設定_プレフェーズの終了角度FW
    Public Shared G_dInitPrePhaseTimeFw As Double = 0                                '初期設定_プレフェーズの終了時間FW

    Public Shared G_strInitPostPhaseValidFw As String = String.Empty                 '初期設定_ポストフェーズの有効無効
    Public Shared G_strInitPostPhaseDirectionFw As String = String.Empty             '初期設定_ポストフェーズの方向
    Public Shared G_uiInitPostPhaseSpeedFw As UInteger = 0                           '初期設定_ポストフェーズの速度MAXFW
    Public Shared G_strInitPostPhaseConditionFw As String = String.Empty             '初期設定_ポストフェーズの終了条件FW
    Public Shared G_uiInitPostPhaseAngleFw As UInteger = 0                           '初期設定_ポストフェーズの終了角度FW
    Public Shared G_dInitPostPhaseTimeFw As Double = 0                               '初期設定_ポストフェーズの終了時間FW

    ''' <summary>
    ''' This is the Re counterpart of the Fw block above. It includes a separate ...Re2 copy that
    ''' matches ...Fw2.
    ''' </summary>
    Public Shared G_strInitControlModeRe As String = String.Empty                    '初期設定_締付モードRE(データ(現在値))
    Public Shared G_strInitControlModeRe2 As String = String.Empty               　  '初期設定_締付モードRE入れ替え後保存
    Public Shared G_uiInitRundownLevelRe As UInteger = 0                             '初期設定_ランダウンRE(データ(現在値))
    Public Shared G_uiInitTorqueLevelRe As UInteger = 0                              '初期設定_締付トルクRE(データ(現在値))
    Public Shared G_strInitBitLengthRe As String = String.Empty                      '初期設定_ビットレングスRE(データ(現在値))
    Public Shared G_uiInitLooseSpeedRe As UInteger = 0                               '初期設定_アフターゆるめ速度RE(データ(現在値))
    Public Shared G_strInitLooseConditionRe As String = String.Empty                 '初期設定_アフターゆるめ条件RE(データ(現在値))
    Public Shared G_uiInitLooseAngleRe As UInteger = 0                               '初期設定_アフターゆるめ角度RE(データ(現在値))
    Public Shared G_dInitLooseTimeRe As Double = 0                                   '初期設定_アフターゆるめ時間RE(データ(現在値))

    Public Shared G_strInitWorkableMinValidRe As String = String.Empty               '初期設定_作業可能時間の有効無効RE(データ(現在値))
    Public Shared G_dInitWorkableMinRe As Double = 0                                 '初期設定_作業可能時間MINRE(データ(現在値)) 
    Public Shared G_strInitWorkableMaxValidRe As String = String.Empty               '初期設定_作業可能時間の有効無効RE(データ(現在値))
    Public Shared G_dInitWorkableMaxRe As Double = 0                                 '初期設定_作業可能時間MAXRE(データ(現在値)) 
    Public Shared G_strInitDetectCancelValidRe As String = String.Empty              '初期設定_未締解除METCの有効RE(データ(現在値))
    Public Shared G_dInitDetectCancelRe As Double = 0                                '初期設定_未締解除METCRE(データ(現在値)) 

    Public Shared G_strInitPrePhaseValidRe As String = String.Empty                  '初期設定_プレフェーズの有効無効
    Public Shared G_strInitPrePhaseDirectionRe As String = String.Empty              '初期設定_プレフェーズの方向
    Public Shared G_uiInitPrePhaseSpeedRe As UInteger = 0                            '初期設定_プレフェーズの速度MAXRE
    Public Shared G_strInitPrePhaseConditionRe As String = String.Empty              '初期設定_プレフェーズの終了条件RE
    Public Shared G_uiInitPrePhaseAngleRe As UInteger = 0                            '初期設定_プレフェーズの終了角度RE
    Public Shared G_dInitPrePhaseTimeRe As Double = 0                                '初期設定_プレフェーズの終了時間RE

    Public Shared G_strInitPostPhaseValidRe As String = String.Empty                 '初期設定_ポストフェーズの有効無効
    Public Shared G_strInitPostPhaseDirectionRe As String = String.Empty             '初期設定_ポストフェーズの方向
    Public Shared G_uiInitPostPhaseSpeedRe As UInteger = 0                           '初期設定_ポストフェーズの速度MAXRE
    Public Shared G_strInitPostPhaseConditionRe As String = String.Empty             '初期設定_ポストフェーズの終了条件RE
    Public Shared G_uiInitPostPhaseAngleRe As UInteger = 0                           '初期設定_ポストフェーズの終了角度RE
    Public Shared G_dInitPostPhaseTimeRe As Double = 0                               '初期設定_ポストフェーズの終了時間RE

    '制限機能
    Public Shared G_strLightingDimValid As String = String.Empty                     '制限機能_調光の有効無効(データ(現在値))
    ''' <summary>
    ''' Like the initial settings, the limit-function enable flags are strings that default to
    ''' String.Empty. InitializeGlobalVar does not clear them.
    ''' </summary>
    Public Shared G_strIMpactDropWarningValid As String = String.Empty               '未締解除METC制限機能の有効(データ(現在値))
    Public Shared G_strCWCCWValid As String = String.Empty                           '制限機能_正逆の有効無効(データ(現在値))
    Public Shared G_strWorkabletimeValid As String = String.Empty                    '制限機能_作業可能時間の有効無効(データ(現在値))
    Public Shared G_strRundownLevelValid As String = String.Empty                    '制限機能_ランダウンの有効無効(データ(現在値))
    Public Shared G_strBitLengthLevelValid As String = String.Empty                  '制限機能_ビットレングスの有効無効(データ(現在値))
    Public Shared G_strImpactDetectCancelValid As String = String.Empty              '制限機能_未締解除METCの有効無効(データ(現在値))
    Public Shared G_strPrePhaseValid As String = String.Empty                        '制限機能_プレフェーズの有効無効
    Public Shared G_strPostPhaseValid As String = String.Empty                       '制限機能_ポストフェーズの有効無効
    Public Shared G_strPrePhaseConditionValid As String = String.Empty               '制限機能_プレフェーズの終了条件
    Public Shared G_strPostPhaseConditionValid As String = String.Empty              '制限機能_ポストフェーズの終了条件
    Public Shared G_strAfterlooseValid As String = String.Empty                      '制限機能_アフターゆるめの有効無効
    Public Shared G_strAfterlooseConditionValid As String = String.Empty             '制限機能_アフターゆるめ条件の有効無効(データ(現在値))

    '制限機能_回転速度MAX
    Public Shared G_uiImpactForceNormalSpeedMaxData As UInteger = 0                  '強打トルク出力速度MAX
    ''' <summary>
    ''' The ...SpeedMaxData trio here and the ...SpeedMax trio further down are distinct fields
    ''' covering the same three strength levels. Writing one trio does not change the other.
    ''' </summary>
    Public Shared G_uiImpactForceMiddleSpeedMaxData As UInteger = 0                  '標準トルク出力速度MAX
    Public Shared G_uiImpactForceSoftSpeedMaxData As UInteger = 0                    '弱打トルク出力速度MAX
    ''' <summary>
    ''' In the limit MIN and MAX pairs, times are Double while torque and rundown levels are
    ''' UInteger.
    ''' </summary>
    Public Shared G_dWorkabletimeMIN As Double = 0                                   '制限機能_作業可能時間MIN
    Public Shared G_dWorkabletimeMAX As Double = 0                                   '制限機能_作業可能時間MAX
    Public Shared G_dDetectCancelMIN As Double = 0                                   '制限機能_未締解除METC終了時間MIN
    Public Shared G_dDetectCancelMAX As Double = 0                                   '制限機能_未締解除METC終了時間MAX
    Public Shared G_uiTorqueLevelMAX As UInteger = 0                                 '制限機能_締め付けトルクMAX
    Public Shared G_uiRundownLevelMAX As UInteger = 0                                '制限機能_ランダウンMAX
    Public Shared G_uiImpactForceNormalSpeedMax As UInteger = 0                      '制限機能_強打トルク出力速度MAX(データ(現在値))
    Public Shared G_uiImpactForceMiddleSpeedMax As UInteger = 0                      '制限機能_標準トルク出力速度MAX(データ(現在値))
    Public Shared G_uiImpactForceSoftSpeedMax As UInteger = 0                        '制限機能_弱打トルク出力速度MAX(データ(現在値))
    Public Shared G_uiPrePhaseSpeedMAX As UInteger = 0                               '制限機能_プレフェーズの速度MAX
    Public Shared G_uiPrePhaseSpeedMIN As UInteger = 0                               '制限機能_プレフェーズの速度MIN
    Public Shared G_uiPrePhaseangleMAX As UInteger = 0                               '制限機能_プレフェーズの終了角度MAX
    Public Shared G_dPrePhasetimeMAX As Double = 0                                   '制限機能_プレフェーズの終了時間MAX
    Public Shared G_uiPostPhaseangleMAX As UInteger = 0                              '制限機能_ポストフェーズの終了角度MAX
    Public Shared G_dPostPhasetimeMAX As Double = 0                                  '制限機能_ポストフェーズの終了時間MAX
    Public Shared G_uiAfterlooseangleMAX As UInteger = 0                             '制限機能_アフターゆるめの角度MA
    Public Shared G_dAfterloosetimeMAX As Double = 0                                 '制限機能_アフターゆるめの終了時間MAX

    ' MHM(X4)用追加

    Public Shared G_uiTorqueLevelCW As UInteger = 0                                   '制限機能_締め付けトルクMAX(データ(現在値)) 正転 
    ''' <summary>
    ''' These are the per-direction current values, and each CW field has a CCW twin of the same
    ''' type. Together they cover torque, rundown, workable time MAX and MIN, detect-cancel,
    ''' pre-phase and post-phase angle and time, and after-loosen angle and time.
    ''' </summary>
    Public Shared G_uiTorqueLevelCCW As UInteger = 0                                 '制限機能_締め付けトルクMAX(データ(現在値))   逆転 
    Public Shared G_uiRundownLevelCW As UInteger = 0                                 '制限機能_ランダウンMAX(データ(現在値)) 正転
    Public Shared G_uiRundownLevelCCW As UInteger = 0                                '制限機能_ランダウンMAX(データ(現在値)) 逆転
    Public Shared G_dWorkabletimeMaxCW As Double = 0                                  '制限機能_作業可能時間MAX(データ(現在値))　正転
    Public Shared G_dWorkabletimeMaxCCW As Double = 0                                '制限機能_作業可能時間MAX(データ(現在値))  逆転
    Public Shared G_dWorkabletimeMinCW As Double = 0                                  '制限機能_作業可能時間MIN(データ(現在値))　正転
    Public Shared G_dWorkabletimeMinCCW As Double = 0                                '制限機能_作業可能時間MIN(データ(現在値))　逆転
    Public Shared G_dDetectCancelCW As Double = 0                                   '制限機能_未締解除METC(データ(現在値))　正転
    Public Shared G_dDetectCancelCCW As Double = 0                                  '制限機能_未締解除METC(データ(現在値))  逆転 
    Public Shared G_uiAnglePhaseCW As UInteger = 0                                     '制限機能_プレフェーズの終了角度MAX(データ(現在値)) 正転
    Public Shared G_uiAnglePhaseCCW As UInteger = 0                                 '制限機能_プレフェーズの終了角度MAX(データ(現在値))  逆転
    Public Shared G_dTimePhaseCW As Double = 0                                           '制限機能_プレフェーズの終了時間MAX(データ(現在値)) 正転
    Public Shared G_dTimePhaseCCW As Double = 0                                         '制限機能_プレフェーズの終了時間MAX(データ(現在値))   逆転
    Public Shared G_uiAnglePostCW As UInteger = 0                                       '制限機能_ポストフェーズの終了角度MAX(データ(現在値)) 正転
    Public Shared G_uiAnglePostCCW As UInteger = 0                                     '制限機能_ポストフェーズの終了角度MAX(データ(現在値))  逆転
    Public Shared G_dTimePostCW As Double = 0                                         '制限機能_ポストフェーズの終了時間MAX(データ(現在値))  正転
    Public Shared G_dTimePostCCW As Double = 0                                   '制限機能_ポストフェーズの終了時間MAX(データ(現在値)) 逆転
    Public Shared G_uiAngleLooseCW As UInteger = 0                                     '制限機能_アフターゆるめの角度MAX(データ(現在値))  正転
    Public Shared G_uiAngleLooseCCW As UInteger = 0                                 '制限機能_アフターゆるめの角度MAX(データ(現在値))  逆転
    Public Shared G_dTimeLooseCW As Double = 0                                  '制限機能_アフターゆるめの終了時間MAX(データ(現在値))  正転
    Public Shared G_dTimeLooseCCW As Double = 0                                '制限機能_アフターゆるめの終了時間MAX(データ(現在値))   逆転

    ''' <summary>
    ''' The gear ratio has current, previous, MAX and MIN fields. InitializeGlobalVar zeros the
    ''' current and previous values but keeps MAX and MIN.
    ''' </summary>
    Public Shared G_dGearRation As Double = 0                                        'ギヤ比
    Public Shared G_dGearRationOld As Double = 0                                     'ギヤ比設定前
    Public Shared G_dGearRationMax As Double = 0                                     'ギヤ比MAX
    Public Shared G_dGearRationMin As Double = 0                                     'ギヤ比MIN

    ''' <summary>
    ''' InitializeGlobalVar does not reset the retrigger delay bounds.
    ''' </summary>
    Public Shared G_dRetriggerDelayMax As Double = 0                                 'リトリガーディレイMAX
    Public Shared G_dRetriggerDelayMin As Double = 0                                 'リトリガーディレイMIN

    ''' <summary>
    ''' The angle step is UInteger and the time step is Double, and InitializeGlobalVar returns both
    ''' to 0.
    ''' </summary>
    Public Shared G_uiAngleIncrement As UInteger = 0                                 '角度増加幅値
    Public Shared G_dTimeIncrement As Double = 0 

    ''' <summary>
    ''' Every field and constant in this part is Shared, so an instance carries no state of its own
    ''' here. In this part, an instance is what gives access to the instance method
    ''' InitializeGlobalVar.
    ''' </summary>
    Public Sub New()

    End Sub

    '***************************************************************************
    '*関数名：InitializeGlobalVar()
    '*機能　：変数を初期化
    '*　　　：
    '*引数　：void
    '*　　　：
    '*返値　：なし
    '***************************************************************************
    Public Sub InitializeGlobalVar()    '2019Ver1.1で追加
        '変数を初期化
        G_dBasicGearRation = 0
        ' Each value written below equals the field's declared starting value: 0, or the type
        ' default for fields without an initializer. The reset fields therefore end in their
        ' program-start state. Because the fields are Shared, calling this on any instance resets
        ' them for every caller.
        G_uiRotationAngleBase = 0
        G_uiRotationAngle = 0
        G_uiRotationTimeBase = 0
        G_uiRotationCount = 0
        G_uiSamplingInterval = 0
        G_uiElecThresholdLevel1to2 = 0
        G_uiElecThresholdLevel2to3 = 0
        G_uiElecThresholdLevel3to4 = 0
        G_uiElecConversion = 0
        ' Running totals and trip totals are cleared in the same call. One reset therefore
        ' discards both the total and the trip drive counts and times.
        G_uiTotalElectricCurrent = 0
        G_uiTotalMotorDriveCount = 0
        G_dTotalMotorDriveTime = 0
        G_uiTripMotorDriveCount = 0
        G_dTripMotorDriveTime = 0
        G_dTotalElecDistLevel1 = 0
        G_dTotalElecDistLevel2 = 0
        G_dTotalElecDistLevel3 = 0
        G_dTotalElecDistLevel4 = 0
        G_dTotalElecSumLevelHi = 0
        G_dTotalElecSumLevelLow = 0
        G_dTripElecDistLevel1 = 0
        G_dTripElecDistLevel2 = 0
        G_dTripElecDistLevel3 = 0
        G_dTripElecDistLevel4 = 0
        G_dTripElecSumLevelHi = 0
        G_dTripElecSumLevelLow = 0
        ' After these six and the six below, all twelve speed fields read 0. A MAX and MIN drawn
        ' from them are equal until new values are stored.
        G_uiPrePhaseSpeedMAXData = 0
        G_uiPrePhaseSpeedMINData = 0
        G_uiPostPhaseSpeedMAXData = 0
        G_uiPostPhaseSpeedMINData = 0
        G_uiAfterLooseSpeedMAXData = 0
        G_uiAfterLooseSpeedMINData = 0

        G_PrePhaseSpeedMax = 0
        G_PrePhaseSpeedMin = 0
        G_PostPhaseSpeedMax = 0
        G_PostPhaseSpeedMin = 0
        G_AfterLooseSpeedMax = 0
        G_AfterLooseSpeedMin = 0

        ' Assigning Nothing gives each field its type's default value, the same state it had
        ' before any assignment.
        G_SpeedMax = Nothing
        G_SpeedMin = Nothing
        G_AngleMax = Nothing
        G_AngleMaxData = Nothing
        G_TimeMax = Nothing

        ' G_dGearRationMax and G_dGearRationMin are not reset. For example, if MIN holds 1.5, the
        ' current ratio of 0 after this call lies below it.
        G_dGearRation = 0  'ギヤ比
        G_dGearRationOld = 0  'ギヤ比設定前

        ' The step values are cleared last. No assignment in this method depends on another,
        ' because each writes its own field from a constant, so their order can change freely.
        G_uiAngleIncrement = 0  '角度増加幅値
        G_dTimeIncrement = 0   '時間増加幅値

    End Sub

End Class
