' Rebuilds the item lists of the form's drop-down boxes and puts each box back on the position it
' had before. Each box follows the same steps: read SelectedIndex, clear Items, add the labels in
' a fixed order, then write the saved index back. The boxes cover lighting, buzzer, brake,
' indication and rotation permission, then seven numbered sets for CW and seven for CCW. Each set
' has direction, OK indication, end condition, phase brake and wait condition. The shared flag
' gSetComboBoxFlg is True for the whole rebuild and is set False only after the last box. Within
' this method, only the lighting list changes length, and that depends on
' UserMode.G_strLightingDimValid.
Option Compare Text
Option Strict Off
Option Explicit On
Imports System.Management
Imports System.Environment
Imports System.Net.NetworkInformation

Partial Public Class RalsanexForm
    Inherits System.Windows.Forms.Form

#Region "共通処理"
#Region "コンボボックスセット"
    ''' <summary>
    ''' Keeps a selection by its number, not by its text, so the item order added here is part of
    ''' the meaning of each stored index. Any code that turns a box's SelectedIndex into a setting
    ''' has to use the same order. Reordering or inserting an item in any list below moves what the
    ''' existing indexes point to.
    ''' </summary>
    Private Sub SetComboBox()
        ' One variable serves every box in turn. Each block overwrites it with that box's own
        ' index before using it, so the starting 0 is never written to a box.
        Dim selectedIndex As Integer = 0

        ' Raised before the first Clear and held through every write-back below. Each Clear and
        ' each SelectedIndex write changes a box's selection, and all of those changes happen
        ' while the flag is True.
        gSetComboBoxFlg = True

        'ライティング
        selectedIndex = ComboBoxLighting.SelectedIndex  '選択対象のインデックスNo取得

        ' Clearing Items leaves the box with no selection (SelectedIndex -1). That is why every
        ' block reads the index first; reading after the Clear would always give -1.
        ComboBoxLighting.Items.Clear()      '一旦クリア
        ' String.Equals compares ordinally, so Option Compare Text does not apply here. The dim
        ' item is offered only for an exact, case-sensitive match; a value of "aa" gives the
        ' two-item list.
        If "AA".Equals(UserMode.G_strLightingDimValid) Then
            ComboBoxLighting.Items.Add(LIST_ITEM_BRIGHT)
            ComboBoxLighting.Items.Add(LIST_ITEM_DIM)      'ディム
            ComboBoxLighting.Items.Add(LIST_ITEM_LIGHT_OFF)
        Else
            ComboBoxLighting.Items.Add(LIST_ITEM_BRIGHT)
            ComboBoxLighting.Items.Add(LIST_ITEM_LIGHT_OFF)
        End If
        ' The index is restored by position, as a language change renames the items. In the
        ' three-item list 1 is dim and 2 is light off. In the two-item list 1 is light off, and an
        ' index past the list is not written back.
        If selectedIndex < ComboBoxLighting.Items.Count Then
            ' The Clear above has already left the box blank. When the check fails, for example a
            ' saved 2 against the two-item list, the box stays blank. A saved -1 passes the check
            ' and also leaves the box with no selection.
            ComboBoxLighting.SelectedIndex = selectedIndex  '選択対象のインデックスNo設定
        End If

        'ブザー
        selectedIndex = ComboBoxBuzzer.SelectedIndex  '選択対象のインデックスNo取得

        ' From the buzzer on, the index is written back with no count check. WinForms accepts -1
        ' but throws ArgumentOutOfRangeException for an index at or past Count. Each of these
        ' lists is built with the same length on every call, so an index this method left in the
        ' box fits the new list.
        ComboBoxBuzzer.Items.Clear()        '一旦クリア
        ' ON is index 0 and OFF is index 1. The brake list and every phase-brake list below use
        ' the same order.
        ComboBoxBuzzer.Items.Add(LIST_ITEM_ON)
        ComboBoxBuzzer.Items.Add(LIST_ITEM_OFF)                              '切
        ComboBoxBuzzer.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

        'ブレーキ
        selectedIndex = ComboBoxBrake.SelectedIndex  '選択対象のインデックスNo取得

        ' Same two-item ON/OFF order as the buzzer, so a saved 1 comes back as OFF.
        ComboBoxBrake.Items.Clear()         '一旦クリア
        ComboBoxBrake.Items.Add(LIST_ITEM_ON)                                '入
        ComboBoxBrake.Items.Add(LIST_ITEM_OFF)                               '切
        ComboBoxBrake.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

        'インジケーション
        selectedIndex = ComboBoxIndication.SelectedIndex  '選択対象のインデックスNo取得

        ' FWDREV is index 0, FWD is 1 and REV is 2, so a saved 2 comes back as REV.
        ComboBoxIndication.Items.Clear()    '一旦クリア
        ComboBoxIndication.Items.Add(LIST_ITEM_FWDREV)
        ComboBoxIndication.Items.Add(LIST_ITEM_FWD)                             '正
        ComboBoxIndication.Items.Add(LIST_ITEM_REV)                             '逆
        ComboBoxIndication.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

        '回転方向許可
        selectedIndex = ComboBoxEnableRotation.SelectedIndex  '選択対象のインデックスNo取得

        ' Built in the same order as the indication list, so both lists show the same item at each
        ' index.
        ComboBoxEnableRotation.Items.Clear()    '一旦クリア
        ComboBoxEnableRotation.Items.Add(LIST_ITEM_FWDREV)
        ComboBoxEnableRotation.Items.Add(LIST_ITEM_FWD)                             '正
        ComboBoxEnableRotation.Items.Add(LIST_ITEM_REV)                             '逆
        ComboBoxEnableRotation.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

#Region "CWの設定"
        '━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
        '　　　　　1st
        '━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
        '正転常逆転
        selectedIndex = ComboBoxCW1stDirection.SelectedIndex  '選択対象のインデックスNo取得

		' The 1st CW direction list has only two items and no OFF. Only the 2nd to 7th sets get
		' the OFF entry.
		ComboBoxCW1stDirection.Items.Clear()    '一旦クリア
		' In the CW sets, CW is index 0 and CCW is index 1.
		ComboBoxCW1stDirection.Items.Add(LIST_ITEM_CW)
		ComboBoxCW1stDirection.Items.Add(LIST_ITEM_CCW)
		ComboBoxCW1stDirection.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'OKインジケーション
		selectedIndex = ComboBoxCW1stOKIndicate.SelectedIndex  '選択対象のインデックスNo取得

		' LIGHT is 0, FLASH is 1 and OFF is 2. OFF comes last here, unlike the wait-condition
		' list.
		ComboBoxCW1stOKIndicate.Items.Clear()   '一旦クリア
		ComboBoxCW1stOKIndicate.Items.Add(LIST_ITEM_LIGHT)
		ComboBoxCW1stOKIndicate.Items.Add(LIST_ITEM_FLASH)
		ComboBoxCW1stOKIndicate.Items.Add(LIST_ITEM_OFF)
		ComboBoxCW1stOKIndicate.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'終了条件
		selectedIndex = ComboBoxCW1stCondition.SelectedIndex  '選択対象のインデックスNo取得

		' Five end conditions, indexed 0 to 4: CLUTCH 0, ANGLE 1, TIME 2, OVER_CURRENT 3,
		' UNDER_CURRENT 4. For example, a saved 3 comes back as the over-current condition.
		ComboBoxCW1stCondition.Items.Clear()    '一旦クリア
		ComboBoxCW1stCondition.Items.Add(LIST_ITEM_CLUTCH)
		ComboBoxCW1stCondition.Items.Add(LIST_ITEM_ANGLE)
		ComboBoxCW1stCondition.Items.Add(LIST_ITEM_TIME)
		ComboBoxCW1stCondition.Items.Add(LIST_ITEM_OVER_CURRENT)
		ComboBoxCW1stCondition.Items.Add(LIST_ITEM_UNDER_CURRENT)
		' The list length is always five, so any index from -1 to 4 saved from this box is written
		' back as it was.
		ComboBoxCW1stCondition.SelectedIndex = selectedIndex

		'逆相ブレーキ
		selectedIndex = ComboBoxCW1stPhaseBrake.SelectedIndex  '選択対象のインデックスNo取得

		' Same ON/OFF order as the brake and buzzer lists.
		ComboBoxCW1stPhaseBrake.Items.Clear()   '一旦クリア
		ComboBoxCW1stPhaseBrake.Items.Add(LIST_ITEM_ON)
		ComboBoxCW1stPhaseBrake.Items.Add(LIST_ITEM_OFF)
		ComboBoxCW1stPhaseBrake.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'待機解除条件
		selectedIndex = ComboBoxCW1stWaitCondition.SelectedIndex  '選択対象のインデックスNo取得

		' OFF is index 0 here, SWITCH is 1 and TIME is 2. Index 0 means OFF in this list but LIGHT
		' in the OK-indication list, and CLUTCH in the end-condition list.
		ComboBoxCW1stWaitCondition.Items.Clear()    '一旦クリア
		ComboBoxCW1stWaitCondition.Items.Add(LIST_ITEM_OFF)
		ComboBoxCW1stWaitCondition.Items.Add(LIST_ITEM_SWITCH)
		ComboBoxCW1stWaitCondition.Items.Add(LIST_ITEM_TIME)
		ComboBoxCW1stWaitCondition.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
		'　　　　　2nd
		'━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
		'正転常逆転
		selectedIndex = ComboBoxCW2ndDirection.SelectedIndex  '選択対象のインデックスNo取得

		' From the 2nd set on, the direction list gains OFF at index 2. A saved 2 is valid here
		' but would throw if written to a 1st-set direction box.
		ComboBoxCW2ndDirection.Items.Clear()    '一旦クリア
		ComboBoxCW2ndDirection.Items.Add(LIST_ITEM_CW)
		ComboBoxCW2ndDirection.Items.Add(LIST_ITEM_CCW)
		ComboBoxCW2ndDirection.Items.Add(LIST_ITEM_OFF)
		ComboBoxCW2ndDirection.SelectedIndex = selectedIndex

		'OKインジケーション
		selectedIndex = ComboBoxCW2ndOKIndicate.SelectedIndex  '選択対象のインデックスNo取得

		' Same LIGHT, FLASH, OFF order as the 1st set, so the index meanings match across sets.
		ComboBoxCW2ndOKIndicate.Items.Clear()   '一旦クリア
		ComboBoxCW2ndOKIndicate.Items.Add(LIST_ITEM_LIGHT)
		ComboBoxCW2ndOKIndicate.Items.Add(LIST_ITEM_FLASH)
		ComboBoxCW2ndOKIndicate.Items.Add(LIST_ITEM_OFF)
		ComboBoxCW2ndOKIndicate.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'終了条件
		selectedIndex = ComboBoxCW2ndCondition.SelectedIndex  '選択対象のインデックスNo取得

		' Same five end conditions, in the same order as the 1st set.
		ComboBoxCW2ndCondition.Items.Clear()    '一旦クリア
		ComboBoxCW2ndCondition.Items.Add(LIST_ITEM_CLUTCH)
		ComboBoxCW2ndCondition.Items.Add(LIST_ITEM_ANGLE)
		ComboBoxCW2ndCondition.Items.Add(LIST_ITEM_TIME)
		ComboBoxCW2ndCondition.Items.Add(LIST_ITEM_OVER_CURRENT)
		ComboBoxCW2ndCondition.Items.Add(LIST_ITEM_UNDER_CURRENT)
		ComboBoxCW2ndCondition.SelectedIndex = selectedIndex

		'逆相ブレーキ
		selectedIndex = ComboBoxCW2ndPhaseBrake.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCW2ndPhaseBrake.Items.Clear()   '一旦クリア
		ComboBoxCW2ndPhaseBrake.Items.Add(LIST_ITEM_ON)
		ComboBoxCW2ndPhaseBrake.Items.Add(LIST_ITEM_OFF)
		ComboBoxCW2ndPhaseBrake.SelectedIndex = selectedIndex

		'待機解除条件
		selectedIndex = ComboBoxCW2ndWaitCondition.SelectedIndex  '選択対象のインデックスNo取得

		' OFF is first again, so a saved 0 is OFF and a saved 2 is TIME.
		ComboBoxCW2ndWaitCondition.Items.Clear()    '一旦クリア
		ComboBoxCW2ndWaitCondition.Items.Add(LIST_ITEM_OFF)
		ComboBoxCW2ndWaitCondition.Items.Add(LIST_ITEM_SWITCH)
		ComboBoxCW2ndWaitCondition.Items.Add(LIST_ITEM_TIME)
		ComboBoxCW2ndWaitCondition.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
		'　　　　　3rd
		'━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
		'正転常逆転
		selectedIndex = ComboBoxCW3rdDirection.SelectedIndex  '選択対象のインデックスNo取得

		' The 3rd set repeats the 2nd set's five lists item for item, so each field has the same
		' length and order.
		ComboBoxCW3rdDirection.Items.Clear()    '一旦クリア
		ComboBoxCW3rdDirection.Items.Add(LIST_ITEM_CW)
		ComboBoxCW3rdDirection.Items.Add(LIST_ITEM_CCW)
		ComboBoxCW3rdDirection.Items.Add(LIST_ITEM_OFF)
		ComboBoxCW3rdDirection.SelectedIndex = selectedIndex

		'OKインジケーション
		selectedIndex = ComboBoxCW3rdOKIndicate.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCW3rdOKIndicate.Items.Clear()   '一旦クリア
		ComboBoxCW3rdOKIndicate.Items.Add(LIST_ITEM_LIGHT)
		ComboBoxCW3rdOKIndicate.Items.Add(LIST_ITEM_FLASH)
		ComboBoxCW3rdOKIndicate.Items.Add(LIST_ITEM_OFF)
		ComboBoxCW3rdOKIndicate.SelectedIndex = selectedIndex

		'終了条件
		selectedIndex = ComboBoxCW3rdCondition.SelectedIndex  '選択対象のインデックスNo取得

		' TIME is index 2 in this list and also in the wait-condition list; ANGLE is index 1 here,
		' while index 1 in the wait list is SWITCH.
		ComboBoxCW3rdCondition.Items.Clear()    '一旦クリア
		ComboBoxCW3rdCondition.Items.Add(LIST_ITEM_CLUTCH)
		ComboBoxCW3rdCondition.Items.Add(LIST_ITEM_ANGLE)
		ComboBoxCW3rdCondition.Items.Add(LIST_ITEM_TIME)
		ComboBoxCW3rdCondition.Items.Add(LIST_ITEM_OVER_CURRENT)
		ComboBoxCW3rdCondition.Items.Add(LIST_ITEM_UNDER_CURRENT)
		ComboBoxCW3rdCondition.SelectedIndex = selectedIndex

		'逆相ブレーキ
		selectedIndex = ComboBoxCW3rdPhaseBrake.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCW3rdPhaseBrake.Items.Clear()   '一旦クリア
		ComboBoxCW3rdPhaseBrake.Items.Add(LIST_ITEM_ON)
		ComboBoxCW3rdPhaseBrake.Items.Add(LIST_ITEM_OFF)
		ComboBoxCW3rdPhaseBrake.SelectedIndex = selectedIndex

		'待機解除条件
		selectedIndex = ComboBoxCW3rdWaitCondition.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCW3rdWaitCondition.Items.Clear()    '一旦クリア
		ComboBoxCW3rdWaitCondition.Items.Add(LIST_ITEM_OFF)
		ComboBoxCW3rdWaitCondition.Items.Add(LIST_ITEM_SWITCH)
		ComboBoxCW3rdWaitCondition.Items.Add(LIST_ITEM_TIME)
		ComboBoxCW3rdWaitCondition.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
		'　　　　　4th
		'━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
		'正転常逆転
		selectedIndex = ComboBoxCW4thDirection.SelectedIndex  '選択対象のインデックスNo取得

		' The 4th set also repeats the 2nd set's lists unchanged, including OFF at index 2 for
		' direction.
		ComboBoxCW4thDirection.Items.Clear()    '一旦クリア
		ComboBoxCW4thDirection.Items.Add(LIST_ITEM_CW)
		ComboBoxCW4thDirection.Items.Add(LIST_ITEM_CCW)
		ComboBoxCW4thDirection.Items.Add(LIST_ITEM_OFF)
		ComboBoxCW4thDirection.SelectedIndex = selectedIndex

		'OKインジケーション
		selectedIndex = ComboBoxCW4thOKIndicate.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCW4thOKIndicate.Items.Clear()   '一旦クリア
		ComboBoxCW4thOKIndicate.Items.Add(LIST_ITEM_LIGHT)
		ComboBoxCW4thOKIndicate.Items.Add(LIST_ITEM_FLASH)
		ComboBoxCW4thOKIndicate.Items.Add(LIST_ITEM_OFF)
		ComboBoxCW4thOKIndicate.SelectedIndex = selectedIndex

		'終了条件
		selectedIndex = ComboBoxCW4thCondition.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCW4thCondition.Items.Clear()    '一旦クリア
		ComboBoxCW4thCondition.Items.Add(LIST_ITEM_CLUTCH)
		ComboBoxCW4thCondition.Items.Add(LIST_ITEM_ANGLE)
		ComboBoxCW4thCondition.Items.Add(LIST_ITEM_TIME)
		ComboBoxCW4thCondition.Items.Add(LIST_ITEM_OVER_CURRENT)
		ComboBoxCW4thCondition.Items.Add(LIST_ITEM_UNDER_CURRENT)
		ComboBoxCW4thCondition.SelectedIndex = selectedIndex

		'逆相ブレーキ
		selectedIndex = ComboBoxCW4thPhaseBrake.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCW4thPhaseBrake.Items.Clear()   '一旦クリア
		ComboBoxCW4thPhaseBrake.Items.Add(LIST_ITEM_ON)
		ComboBoxCW4thPhaseBrake.Items.Add(LIST_ITEM_OFF)
		ComboBoxCW4thPhaseBrake.SelectedIndex = selectedIndex

		'待機解除条件
		selectedIndex = ComboBoxCW4thWaitCondition.SelectedIndex  '選択対象のインデックスNo取得

		' A three-item list, so only -1, 0, 1 or 2 from this box can be written back.
		ComboBoxCW4thWaitCondition.Items.Clear()    '一旦クリア
		ComboBoxCW4thWaitCondition.Items.Add(LIST_ITEM_OFF)
		ComboBoxCW4thWaitCondition.Items.Add(LIST_ITEM_SWITCH)
		ComboBoxCW4thWaitCondition.Items.Add(LIST_ITEM_TIME)
		ComboBoxCW4thWaitCondition.SelectedIndex = selectedIndex

		'━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
		'　　　　　5th
		'━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
		'正転常逆転
		selectedIndex = ComboBoxCW5thDirection.SelectedIndex  '選択対象のインデックスNo取得

		' The 5th set has the same five lists as the 2nd to 4th sets.
		ComboBoxCW5thDirection.Items.Clear()    '一旦クリア
		ComboBoxCW5thDirection.Items.Add(LIST_ITEM_CW)
		ComboBoxCW5thDirection.Items.Add(LIST_ITEM_CCW)
		ComboBoxCW5thDirection.Items.Add(LIST_ITEM_OFF)
		ComboBoxCW5thDirection.SelectedIndex = selectedIndex

		'OKインジケーション
		selectedIndex = ComboBoxCW5thOKIndicate.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCW5thOKIndicate.Items.Clear()   '一旦クリア
		ComboBoxCW5thOKIndicate.Items.Add(LIST_ITEM_LIGHT)
		ComboBoxCW5thOKIndicate.Items.Add(LIST_ITEM_FLASH)
		ComboBoxCW5thOKIndicate.Items.Add(LIST_ITEM_OFF)
		ComboBoxCW5thOKIndicate.SelectedIndex = selectedIndex

		'終了条件
		selectedIndex = ComboBoxCW5thCondition.SelectedIndex  '選択対象のインデックスNo取得

		' Under current is the last item, index 4.
		ComboBoxCW5thCondition.Items.Clear()    '一旦クリア
		ComboBoxCW5thCondition.Items.Add(LIST_ITEM_CLUTCH)
		ComboBoxCW5thCondition.Items.Add(LIST_ITEM_ANGLE)
		ComboBoxCW5thCondition.Items.Add(LIST_ITEM_TIME)
		ComboBoxCW5thCondition.Items.Add(LIST_ITEM_OVER_CURRENT)
		ComboBoxCW5thCondition.Items.Add(LIST_ITEM_UNDER_CURRENT)
		ComboBoxCW5thCondition.SelectedIndex = selectedIndex

		'逆相ブレーキ
		selectedIndex = ComboBoxCW5thPhaseBrake.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCW5thPhaseBrake.Items.Clear()   '一旦クリア
		ComboBoxCW5thPhaseBrake.Items.Add(LIST_ITEM_ON)
		ComboBoxCW5thPhaseBrake.Items.Add(LIST_ITEM_OFF)
		ComboBoxCW5thPhaseBrake.SelectedIndex = selectedIndex

		'待機解除条件
		selectedIndex = ComboBoxCW5thWaitCondition.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCW5thWaitCondition.Items.Clear()    '一旦クリア
		ComboBoxCW5thWaitCondition.Items.Add(LIST_ITEM_OFF)
		ComboBoxCW5thWaitCondition.Items.Add(LIST_ITEM_SWITCH)
		ComboBoxCW5thWaitCondition.Items.Add(LIST_ITEM_TIME)
		ComboBoxCW5thWaitCondition.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
		'　　　　　6th
		'━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
		'正転常逆転
		selectedIndex = ComboBoxCW6thDirection.SelectedIndex  '選択対象のインデックスNo取得

		' The 6th set has the same layout as the 2nd set.
		ComboBoxCW6thDirection.Items.Clear()    '一旦クリア
		ComboBoxCW6thDirection.Items.Add(LIST_ITEM_CW)
		ComboBoxCW6thDirection.Items.Add(LIST_ITEM_CCW)
		ComboBoxCW6thDirection.Items.Add(LIST_ITEM_OFF)
		ComboBoxCW6thDirection.SelectedIndex = selectedIndex

		'OKインジケーション
		selectedIndex = ComboBoxCW6thOKIndicate.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCW6thOKIndicate.Items.Clear()   '一旦クリア
		ComboBoxCW6thOKIndicate.Items.Add(LIST_ITEM_LIGHT)
		ComboBoxCW6thOKIndicate.Items.Add(LIST_ITEM_FLASH)
		ComboBoxCW6thOKIndicate.Items.Add(LIST_ITEM_OFF)
		ComboBoxCW6thOKIndicate.SelectedIndex = selectedIndex

		'終了条件
		selectedIndex = ComboBoxCW6thCondition.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCW6thCondition.Items.Clear()    '一旦クリア
		ComboBoxCW6thCondition.Items.Add(LIST_ITEM_CLUTCH)
		ComboBoxCW6thCondition.Items.Add(LIST_ITEM_ANGLE)
		ComboBoxCW6thCondition.Items.Add(LIST_ITEM_TIME)
		ComboBoxCW6thCondition.Items.Add(LIST_ITEM_OVER_CURRENT)
		ComboBoxCW6thCondition.Items.Add(LIST_ITEM_UNDER_CURRENT)
		ComboBoxCW6thCondition.SelectedIndex = selectedIndex

		'逆相ブレーキ
		selectedIndex = ComboBoxCW6thPhaseBrake.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCW6thPhaseBrake.Items.Clear()   '一旦クリア
		ComboBoxCW6thPhaseBrake.Items.Add(LIST_ITEM_ON)
		ComboBoxCW6thPhaseBrake.Items.Add(LIST_ITEM_OFF)
		ComboBoxCW6thPhaseBrake.SelectedIndex = selectedIndex

		'待機解除条件
		selectedIndex = ComboBoxCW6thWaitCondition.SelectedIndex  '選択対象のインデックスNo取得

		' OFF at index 0, as in every wait-condition list in both groups.
		ComboBoxCW6thWaitCondition.Items.Clear()    '一旦クリア
		ComboBoxCW6thWaitCondition.Items.Add(LIST_ITEM_OFF)
		ComboBoxCW6thWaitCondition.Items.Add(LIST_ITEM_SWITCH)
		ComboBoxCW6thWaitCondition.Items.Add(LIST_ITEM_TIME)
		ComboBoxCW6thWaitCondition.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
		'　　　　　7th
		'━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
		'正転常逆転
		selectedIndex = ComboBoxCW7thDirection.SelectedIndex  '選択対象のインデックスNo取得

		' The 7th set is the last CW set and repeats the same five lists.
		ComboBoxCW7thDirection.Items.Clear()    '一旦クリア
		ComboBoxCW7thDirection.Items.Add(LIST_ITEM_CW)
		ComboBoxCW7thDirection.Items.Add(LIST_ITEM_CCW)
		ComboBoxCW7thDirection.Items.Add(LIST_ITEM_OFF)
		ComboBoxCW7thDirection.SelectedIndex = selectedIndex

		'OKインジケーション
		selectedIndex = ComboBoxCW7thOKIndicate.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCW7thOKIndicate.Items.Clear()   '一旦クリア
		ComboBoxCW7thOKIndicate.Items.Add(LIST_ITEM_LIGHT)
		ComboBoxCW7thOKIndicate.Items.Add(LIST_ITEM_FLASH)
		ComboBoxCW7thOKIndicate.Items.Add(LIST_ITEM_OFF)
		ComboBoxCW7thOKIndicate.SelectedIndex = selectedIndex

		'終了条件
		selectedIndex = ComboBoxCW7thCondition.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCW7thCondition.Items.Clear()    '一旦クリア
		ComboBoxCW7thCondition.Items.Add(LIST_ITEM_CLUTCH)
		ComboBoxCW7thCondition.Items.Add(LIST_ITEM_ANGLE)
		ComboBoxCW7thCondition.Items.Add(LIST_ITEM_TIME)
		ComboBoxCW7thCondition.Items.Add(LIST_ITEM_OVER_CURRENT)
		ComboBoxCW7thCondition.Items.Add(LIST_ITEM_UNDER_CURRENT)
		ComboBoxCW7thCondition.SelectedIndex = selectedIndex

		'逆相ブレーキ
		selectedIndex = ComboBoxCW7thPhaseBrake.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCW7thPhaseBrake.Items.Clear()   '一旦クリア
		ComboBoxCW7thPhaseBrake.Items.Add(LIST_ITEM_ON)
		ComboBoxCW7thPhaseBrake.Items.Add(LIST_ITEM_OFF)
		ComboBoxCW7thPhaseBrake.SelectedIndex = selectedIndex

		'待機解除条件
		selectedIndex = ComboBoxCW7thWaitCondition.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCW7thWaitCondition.Items.Clear()    '一旦クリア
		ComboBoxCW7thWaitCondition.Items.Add(LIST_ITEM_OFF)
		ComboBoxCW7thWaitCondition.Items.Add(LIST_ITEM_SWITCH)
		ComboBoxCW7thWaitCondition.Items.Add(LIST_ITEM_TIME)
		' This ends the CW group; the CCW group below follows the same five-field pattern for
		' seven sets.
		ComboBoxCW7thWaitCondition.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

#End Region

#Region "CCWの設定"
		'━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
		'　　　　　1st
		'━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
		'逆転常正転
		selectedIndex = ComboBoxCCW1stDirection.SelectedIndex  '選択対象のインデックスNo取得

		' The CCW sets list CCW first: CCW is index 0 and CW is index 1. Index 0 therefore names
		' the group's own direction, so the same index in a CW box and a CCW box means opposite
		' directions; index 1 in a CCW box is CW.
		ComboBoxCCW1stDirection.Items.Clear()   '一旦クリア
		ComboBoxCCW1stDirection.Items.Add(LIST_ITEM_CCW)
		ComboBoxCCW1stDirection.Items.Add(LIST_ITEM_CW)
		' Two items, like the 1st CW set, so this box has no OFF entry.
		ComboBoxCCW1stDirection.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'OKインジケーション
		selectedIndex = ComboBoxCCW1stOKIndicate.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCCW1stOKIndicate.Items.Clear()  '一旦クリア
		ComboBoxCCW1stOKIndicate.Items.Add(LIST_ITEM_LIGHT)
		ComboBoxCCW1stOKIndicate.Items.Add(LIST_ITEM_FLASH)
		ComboBoxCCW1stOKIndicate.Items.Add(LIST_ITEM_OFF)
		ComboBoxCCW1stOKIndicate.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'終了条件
		selectedIndex = ComboBoxCCW1stCondition.SelectedIndex  '選択対象のインデックスNo取得

		' The CCW end-condition lists use the same five items in the same order as the CW lists.
		ComboBoxCCW1stCondition.Items.Clear()   '一旦クリア
		ComboBoxCCW1stCondition.Items.Add(LIST_ITEM_CLUTCH)
		ComboBoxCCW1stCondition.Items.Add(LIST_ITEM_ANGLE)
		ComboBoxCCW1stCondition.Items.Add(LIST_ITEM_TIME)
		ComboBoxCCW1stCondition.Items.Add(LIST_ITEM_OVER_CURRENT)
		ComboBoxCCW1stCondition.Items.Add(LIST_ITEM_UNDER_CURRENT)
		ComboBoxCCW1stCondition.SelectedIndex = selectedIndex

		'逆相ブレーキ
		selectedIndex = ComboBoxCCW1stPhaseBrake.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCCW1stPhaseBrake.Items.Clear()  '一旦クリア
		ComboBoxCCW1stPhaseBrake.Items.Add(LIST_ITEM_ON)
		ComboBoxCCW1stPhaseBrake.Items.Add(LIST_ITEM_OFF)
		ComboBoxCCW1stPhaseBrake.SelectedIndex = selectedIndex

		'待機解除条件
		selectedIndex = ComboBoxCCW1stWaitCondition.SelectedIndex    '選択対象のインデックスNo取得

		' Same OFF, SWITCH, TIME order as the CW wait lists.
		ComboBoxCCW1stWaitCondition.Items.Clear()   '一旦クリア
		ComboBoxCCW1stWaitCondition.Items.Add(LIST_ITEM_OFF)
		ComboBoxCCW1stWaitCondition.Items.Add(LIST_ITEM_SWITCH)
		ComboBoxCCW1stWaitCondition.Items.Add(LIST_ITEM_TIME)
		ComboBoxCCW1stWaitCondition.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
		'　　　　　2nd
		'━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
		'逆転常正転
		selectedIndex = ComboBoxCCW2ndDirection.SelectedIndex  '選択対象のインデックスNo取得

		' From the 2nd CCW set on, OFF is added at index 2 after CCW and CW, as in the CW group.
		ComboBoxCCW2ndDirection.Items.Clear()   '一旦クリア
		ComboBoxCCW2ndDirection.Items.Add(LIST_ITEM_CCW)
		ComboBoxCCW2ndDirection.Items.Add(LIST_ITEM_CW)
		ComboBoxCCW2ndDirection.Items.Add(LIST_ITEM_OFF)
		ComboBoxCCW2ndDirection.SelectedIndex = selectedIndex

		'OKインジケーション
		selectedIndex = ComboBoxCCW2ndOKIndicate.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCCW2ndOKIndicate.Items.Clear()  '一旦クリア
		ComboBoxCCW2ndOKIndicate.Items.Add(LIST_ITEM_LIGHT)
		ComboBoxCCW2ndOKIndicate.Items.Add(LIST_ITEM_FLASH)
		ComboBoxCCW2ndOKIndicate.Items.Add(LIST_ITEM_OFF)
		ComboBoxCCW2ndOKIndicate.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'終了条件
		selectedIndex = ComboBoxCCW2ndCondition.SelectedIndex  '選択対象のインデックスNo取得

		' A saved 0 comes back as CLUTCH, as in the CW group.
		ComboBoxCCW2ndCondition.Items.Clear()   '一旦クリア
		ComboBoxCCW2ndCondition.Items.Add(LIST_ITEM_CLUTCH)
		ComboBoxCCW2ndCondition.Items.Add(LIST_ITEM_ANGLE)
		ComboBoxCCW2ndCondition.Items.Add(LIST_ITEM_TIME)
		ComboBoxCCW2ndCondition.Items.Add(LIST_ITEM_OVER_CURRENT)
		ComboBoxCCW2ndCondition.Items.Add(LIST_ITEM_UNDER_CURRENT)
		ComboBoxCCW2ndCondition.SelectedIndex = selectedIndex

		'逆相ブレーキ
		selectedIndex = ComboBoxCCW2ndPhaseBrake.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCCW2ndPhaseBrake.Items.Clear()  '一旦クリア
		ComboBoxCCW2ndPhaseBrake.Items.Add(LIST_ITEM_ON)
		ComboBoxCCW2ndPhaseBrake.Items.Add(LIST_ITEM_OFF)
		ComboBoxCCW2ndPhaseBrake.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'待機解除条件
		selectedIndex = ComboBoxCCW2ndWaitCondition.SelectedIndex  '選択対象のインデックスNo取得

		' Index 1 here is SWITCH.
		ComboBoxCCW2ndWaitCondition.Items.Clear()   '一旦クリア
		ComboBoxCCW2ndWaitCondition.Items.Add(LIST_ITEM_OFF)
		ComboBoxCCW2ndWaitCondition.Items.Add(LIST_ITEM_SWITCH)
		ComboBoxCCW2ndWaitCondition.Items.Add(LIST_ITEM_TIME)
		ComboBoxCCW2ndWaitCondition.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
		'　　　　　3rd
		'━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
		'逆転常正転
		selectedIndex = ComboBoxCCW3rdDirection.SelectedIndex  '選択対象のインデックスNo取得

		' The 3rd CCW set has the same lists as the 2nd CCW set.
		ComboBoxCCW3rdDirection.Items.Clear()   '一旦クリア
		ComboBoxCCW3rdDirection.Items.Add(LIST_ITEM_CCW)
		ComboBoxCCW3rdDirection.Items.Add(LIST_ITEM_CW)
		ComboBoxCCW3rdDirection.Items.Add(LIST_ITEM_OFF)
		ComboBoxCCW3rdDirection.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'OKインジケーション
		selectedIndex = ComboBoxCCW3rdOKIndicate.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCCW3rdOKIndicate.Items.Clear()  '一旦クリア
		ComboBoxCCW3rdOKIndicate.Items.Add(LIST_ITEM_LIGHT)
		ComboBoxCCW3rdOKIndicate.Items.Add(LIST_ITEM_FLASH)
		ComboBoxCCW3rdOKIndicate.Items.Add(LIST_ITEM_OFF)
		ComboBoxCCW3rdOKIndicate.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'終了条件
		selectedIndex = ComboBoxCCW3rdCondition.SelectedIndex  '選択対象のインデックスNo取得

		' The five-item end-condition order is unchanged.
		ComboBoxCCW3rdCondition.Items.Clear()   '一旦クリア
		ComboBoxCCW3rdCondition.Items.Add(LIST_ITEM_CLUTCH)
		ComboBoxCCW3rdCondition.Items.Add(LIST_ITEM_ANGLE)
		ComboBoxCCW3rdCondition.Items.Add(LIST_ITEM_TIME)
		ComboBoxCCW3rdCondition.Items.Add(LIST_ITEM_OVER_CURRENT)
		ComboBoxCCW3rdCondition.Items.Add(LIST_ITEM_UNDER_CURRENT)
		ComboBoxCCW3rdCondition.SelectedIndex = selectedIndex

		'逆相ブレーキ
		selectedIndex = ComboBoxCCW3rdPhaseBrake.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCCW3rdPhaseBrake.Items.Clear()  '一旦クリア
		ComboBoxCCW3rdPhaseBrake.Items.Add(LIST_ITEM_ON)
		ComboBoxCCW3rdPhaseBrake.Items.Add(LIST_ITEM_OFF)
		ComboBoxCCW3rdPhaseBrake.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'待機解除条件
		selectedIndex = ComboBoxCCW3rdWaitCondition.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCCW3rdWaitCondition.Items.Clear()   '一旦クリア
		ComboBoxCCW3rdWaitCondition.Items.Add(LIST_ITEM_OFF)
		ComboBoxCCW3rdWaitCondition.Items.Add(LIST_ITEM_SWITCH)
		ComboBoxCCW3rdWaitCondition.Items.Add(LIST_ITEM_TIME)
		ComboBoxCCW3rdWaitCondition.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
		'　　　　　4th
		'━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
		'逆転常正転
		selectedIndex = ComboBoxCCW4thDirection.SelectedIndex  '選択対象のインデックスNo取得

		' The 4th CCW set has the same layout, with direction CCW 0, CW 1, OFF 2.
		ComboBoxCCW4thDirection.Items.Clear()   '一旦クリア
		ComboBoxCCW4thDirection.Items.Add(LIST_ITEM_CCW)
		ComboBoxCCW4thDirection.Items.Add(LIST_ITEM_CW)
		ComboBoxCCW4thDirection.Items.Add(LIST_ITEM_OFF)
		ComboBoxCCW4thDirection.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'OKインジケーション
		selectedIndex = ComboBoxCCW4thOKIndicate.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCCW4thOKIndicate.Items.Clear()  '一旦クリア
		ComboBoxCCW4thOKIndicate.Items.Add(LIST_ITEM_LIGHT)
		ComboBoxCCW4thOKIndicate.Items.Add(LIST_ITEM_FLASH)
		ComboBoxCCW4thOKIndicate.Items.Add(LIST_ITEM_OFF)
		ComboBoxCCW4thOKIndicate.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'終了条件
		selectedIndex = ComboBoxCCW4thCondition.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCCW4thCondition.Items.Clear()   '一旦クリア
		ComboBoxCCW4thCondition.Items.Add(LIST_ITEM_CLUTCH)
		ComboBoxCCW4thCondition.Items.Add(LIST_ITEM_ANGLE)
		ComboBoxCCW4thCondition.Items.Add(LIST_ITEM_TIME)
		ComboBoxCCW4thCondition.Items.Add(LIST_ITEM_OVER_CURRENT)
		ComboBoxCCW4thCondition.Items.Add(LIST_ITEM_UNDER_CURRENT)
		ComboBoxCCW4thCondition.SelectedIndex = selectedIndex

		'逆相ブレーキ
		selectedIndex = ComboBoxCCW4thPhaseBrake.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCCW4thPhaseBrake.Items.Clear()  '一旦クリア
		ComboBoxCCW4thPhaseBrake.Items.Add(LIST_ITEM_ON)
		ComboBoxCCW4thPhaseBrake.Items.Add(LIST_ITEM_OFF)
		ComboBoxCCW4thPhaseBrake.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'待機解除条件
		selectedIndex = ComboBoxCCW4thWaitCondition.SelectedIndex  '選択対象のインデックスNo取得

		' The wait condition again starts with OFF.
		ComboBoxCCW4thWaitCondition.Items.Clear()   '一旦クリア
		ComboBoxCCW4thWaitCondition.Items.Add(LIST_ITEM_OFF)
		ComboBoxCCW4thWaitCondition.Items.Add(LIST_ITEM_SWITCH)
		ComboBoxCCW4thWaitCondition.Items.Add(LIST_ITEM_TIME)
		ComboBoxCCW4thWaitCondition.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
		'　　　　　5th
		'━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
		'逆転常正転
		selectedIndex = ComboBoxCCW5thDirection.SelectedIndex  '選択対象のインデックスNo取得

		' The 5th CCW set has the same lists as the other CCW sets from the 2nd on.
		ComboBoxCCW5thDirection.Items.Clear()   '一旦クリア
		ComboBoxCCW5thDirection.Items.Add(LIST_ITEM_CCW)
		ComboBoxCCW5thDirection.Items.Add(LIST_ITEM_CW)
		ComboBoxCCW5thDirection.Items.Add(LIST_ITEM_OFF)
		ComboBoxCCW5thDirection.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'OKインジケーション
		selectedIndex = ComboBoxCCW5thOKIndicate.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCCW5thOKIndicate.Items.Clear()  '一旦クリア
		ComboBoxCCW5thOKIndicate.Items.Add(LIST_ITEM_LIGHT)
		ComboBoxCCW5thOKIndicate.Items.Add(LIST_ITEM_FLASH)
		ComboBoxCCW5thOKIndicate.Items.Add(LIST_ITEM_OFF)
		ComboBoxCCW5thOKIndicate.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'終了条件
		selectedIndex = ComboBoxCCW5thCondition.SelectedIndex  '選択対象のインデックスNo取得

		' Indexes 0 to 4, as in every end-condition list.
		ComboBoxCCW5thCondition.Items.Clear()   '一旦クリア
		ComboBoxCCW5thCondition.Items.Add(LIST_ITEM_CLUTCH)
		ComboBoxCCW5thCondition.Items.Add(LIST_ITEM_ANGLE)
		ComboBoxCCW5thCondition.Items.Add(LIST_ITEM_TIME)
		ComboBoxCCW5thCondition.Items.Add(LIST_ITEM_OVER_CURRENT)
		ComboBoxCCW5thCondition.Items.Add(LIST_ITEM_UNDER_CURRENT)
		ComboBoxCCW5thCondition.SelectedIndex = selectedIndex

		'逆相ブレーキ
		selectedIndex = ComboBoxCCW5thPhaseBrake.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCCW5thPhaseBrake.Items.Clear()  '一旦クリア
		ComboBoxCCW5thPhaseBrake.Items.Add(LIST_ITEM_ON)
		ComboBoxCCW5thPhaseBrake.Items.Add(LIST_ITEM_OFF)
		ComboBoxCCW5thPhaseBrake.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'待機解除条件
		selectedIndex = ComboBoxCCW5thWaitCondition.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCCW5thWaitCondition.Items.Clear()   '一旦クリア
		ComboBoxCCW5thWaitCondition.Items.Add(LIST_ITEM_OFF)
		ComboBoxCCW5thWaitCondition.Items.Add(LIST_ITEM_SWITCH)
		ComboBoxCCW5thWaitCondition.Items.Add(LIST_ITEM_TIME)
		ComboBoxCCW5thWaitCondition.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
		'　　　　　6th
		'━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
		'逆転常正転
		selectedIndex = ComboBoxCCW6thDirection.SelectedIndex  '選択対象のインデックスNo取得

		' The 6th CCW set has the same layout as the 2nd CCW set.
		ComboBoxCCW6thDirection.Items.Clear()   '一旦クリア
		ComboBoxCCW6thDirection.Items.Add(LIST_ITEM_CCW)
		ComboBoxCCW6thDirection.Items.Add(LIST_ITEM_CW)
		ComboBoxCCW6thDirection.Items.Add(LIST_ITEM_OFF)
		ComboBoxCCW6thDirection.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'OKインジケーション
		selectedIndex = ComboBoxCCW6thOKIndicate.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCCW6thOKIndicate.Items.Clear()  '一旦クリア
		ComboBoxCCW6thOKIndicate.Items.Add(LIST_ITEM_LIGHT)
		ComboBoxCCW6thOKIndicate.Items.Add(LIST_ITEM_FLASH)
		ComboBoxCCW6thOKIndicate.Items.Add(LIST_ITEM_OFF)
		ComboBoxCCW6thOKIndicate.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'終了条件
		selectedIndex = ComboBoxCCW6thCondition.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCCW6thCondition.Items.Clear()   '一旦クリア
		ComboBoxCCW6thCondition.Items.Add(LIST_ITEM_CLUTCH)
		ComboBoxCCW6thCondition.Items.Add(LIST_ITEM_ANGLE)
		ComboBoxCCW6thCondition.Items.Add(LIST_ITEM_TIME)
		ComboBoxCCW6thCondition.Items.Add(LIST_ITEM_OVER_CURRENT)
		ComboBoxCCW6thCondition.Items.Add(LIST_ITEM_UNDER_CURRENT)
		ComboBoxCCW6thCondition.SelectedIndex = selectedIndex

		'逆相ブレーキ
		selectedIndex = ComboBoxCCW6thPhaseBrake.SelectedIndex  '選択対象のインデックスNo取得

		' ON is 0 and OFF is 1, as in the brake list.
		ComboBoxCCW6thPhaseBrake.Items.Clear()  '一旦クリア
		ComboBoxCCW6thPhaseBrake.Items.Add(LIST_ITEM_ON)
		ComboBoxCCW6thPhaseBrake.Items.Add(LIST_ITEM_OFF)
		ComboBoxCCW6thPhaseBrake.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'待機解除条件
		selectedIndex = ComboBoxCCW6thWaitCondition.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCCW6thWaitCondition.Items.Clear()   '一旦クリア
		ComboBoxCCW6thWaitCondition.Items.Add(LIST_ITEM_OFF)
		ComboBoxCCW6thWaitCondition.Items.Add(LIST_ITEM_SWITCH)
		ComboBoxCCW6thWaitCondition.Items.Add(LIST_ITEM_TIME)
		ComboBoxCCW6thWaitCondition.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
		'　　　　　7th
		'━━━━━━━━━━━━━━━━━━━━━━━━━━━━━
		'逆転常正転
		selectedIndex = ComboBoxCCW7thDirection.SelectedIndex  '選択対象のインデックスNo取得

		' The 7th CCW set is the last group of boxes rebuilt.
		ComboBoxCCW7thDirection.Items.Clear()   '一旦クリア
		ComboBoxCCW7thDirection.Items.Add(LIST_ITEM_CCW)
		ComboBoxCCW7thDirection.Items.Add(LIST_ITEM_CW)
		ComboBoxCCW7thDirection.Items.Add(LIST_ITEM_OFF)
		ComboBoxCCW7thDirection.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'OKインジケーション
		selectedIndex = ComboBoxCCW7thOKIndicate.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCCW7thOKIndicate.Items.Clear()  '一旦クリア
		ComboBoxCCW7thOKIndicate.Items.Add(LIST_ITEM_LIGHT)
		ComboBoxCCW7thOKIndicate.Items.Add(LIST_ITEM_FLASH)
		ComboBoxCCW7thOKIndicate.Items.Add(LIST_ITEM_OFF)
		ComboBoxCCW7thOKIndicate.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'終了条件
		selectedIndex = ComboBoxCCW7thCondition.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCCW7thCondition.Items.Clear()   '一旦クリア
		ComboBoxCCW7thCondition.Items.Add(LIST_ITEM_CLUTCH)
		ComboBoxCCW7thCondition.Items.Add(LIST_ITEM_ANGLE)
		ComboBoxCCW7thCondition.Items.Add(LIST_ITEM_TIME)
		ComboBoxCCW7thCondition.Items.Add(LIST_ITEM_OVER_CURRENT)
		ComboBoxCCW7thCondition.Items.Add(LIST_ITEM_UNDER_CURRENT)
		ComboBoxCCW7thCondition.SelectedIndex = selectedIndex

		'逆相ブレーキ
		selectedIndex = ComboBoxCCW7thPhaseBrake.SelectedIndex  '選択対象のインデックスNo取得

		ComboBoxCCW7thPhaseBrake.Items.Clear()  '一旦クリア
		ComboBoxCCW7thPhaseBrake.Items.Add(LIST_ITEM_ON)
		ComboBoxCCW7thPhaseBrake.Items.Add(LIST_ITEM_OFF)
		ComboBoxCCW7thPhaseBrake.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

		'待機解除条件
		selectedIndex = ComboBoxCCW7thWaitCondition.SelectedIndex  '選択対象のインデックスNo取得

		' This is the last box rebuilt. Once it has its index back, every list has been cleared,
		' refilled and restored.
		ComboBoxCCW7thWaitCondition.Items.Clear()   '一旦クリア
		ComboBoxCCW7thWaitCondition.Items.Add(LIST_ITEM_OFF)
		ComboBoxCCW7thWaitCondition.Items.Add(LIST_ITEM_SWITCH)
		ComboBoxCCW7thWaitCondition.Items.Add(LIST_ITEM_TIME)
		ComboBoxCCW7thWaitCondition.SelectedIndex = selectedIndex    '選択対象のインデックスNo設定

#End Region

		' Cleared only here, after the final write-back, so the flag is True through every Clear
		' and SelectedIndex write above.
		gSetComboBoxFlg = False
	End Sub
#End Region

#End Region
End Class
