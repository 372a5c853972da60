''' <summary>
''' Holds the user-interface text of the program in eleven languages. A shared integer, starting at
''' 0, records the chosen language, and one nested structure per language holds that language's text
''' as Public Const strings. The structures repeat largely the same constant names, so switching
''' language means reading the same member name from a different structure. Because the values are
''' compile-time constants, they are copied into each expression that names them, and a change here
''' reaches other assemblies only when those are rebuilt. Captions that must wrap embed vbCrLf, and
''' some texts carry &amp; characters that act as access-key markers.
''' </summary>
Public Class Language



    ''' <summary>
    ''' 0=日本語　1=英語
    ''' </summary>
    Public Shared G_iLanguage As Integer = 0

    ''' <summary>
    ''' Acts only as a container of named constants. Every member is a Public Const string, so
    ''' members are read through the type, as Language.ENGLISH.BUTTON_READ, and no value of the
    ''' structure is ever needed. Const members are substituted into each expression that names them
    ''' when that code compiles, so the texts cannot be changed at run time. A caller can only
    ''' choose which structure to read.
    ''' </summary>
    Public Structure ENGLISH

        ''' <summary>
        ''' The main title is stored with exactly this text in JAPANESE and DUTCH as well. Changing
        ''' it therefore means editing three copies. The other structures carry their own translated
        ''' titles and are unaffected.
        ''' </summary>
        Public Const TITLE_MAIN As String = "Ralsanex Industry Tool Settings for TD/TW series"

        'Menu ファイル(&P)
        Public Const MENU_LANGUAGE As String = "Language(&L)"

        ''' <summary>
        ''' The (&amp;L), (&amp;P) and (&amp;A) suffixes on the menu captions follow the &amp;
        ''' access-key convention. A menu that handles mnemonics hides the &amp; and underlines the
        ''' next letter, so Alt with that letter opens the menu. Each language structure keeps the
        ''' same three letters in the parentheses, so the keys stay the same when the language
        ''' changes, even where the translated word lacks that letter.
        ''' </summary>
        Public Const MENU_PASSWORD As String = "Password(&P)"

        Public Const MENU_VERSION As String = "Version(&A)"

        ''' <summary>
        ''' The language names below are written in the language of the structure that holds them,
        ''' in capitals here. The same entry, SUB_MENU_FRENCH for example, therefore reads
        ''' differently in each structure. A list built from one structure names every language in
        ''' that one language.
        ''' </summary>
        Public Const SUB_MENU_JAPANESE As String = "JAPANESE"
        Public Const SUB_MENU_ENGLISH As String = "ENGLISH"

        ''' <summary>
        ''' With the two entries above, these give one SUB_MENU_ name per nested structure of this
        ''' class, eleven in all. A new language therefore needs both a new structure and a matching
        ''' SUB_MENU_ entry in each existing structure.
        ''' </summary>
        Public Const SUB_MENU_FRENCH As String = "FRENCH"
        Public Const SUB_MENU_GERMAN As String = "GERMAN"
        Public Const SUB_MENU_ITALIAN As String = "ITALIAN"
        Public Const SUB_MENU_DUTCH As String = "DUTCH"
        Public Const SUB_MENU_SPANISH As String = "SPANISH"
        Public Const SUB_MENU_PORTUGUESE As String = "PORTUGUESE"
        Public Const SUB_MENU_CHINESE As String = "CHINESE"
        Public Const SUB_MENU_THAI As String = "THAI"
        Public Const SUB_MENU_INDONESIAN As String = "INDONESIAN"
        ''' <summary>
        ''' SUB_MENU_ONOFF joins the two states with a slash, while SUB_MENU_ON and SUB_MENU_OFF
        ''' below hold them singly. They are separate constants, so the combined form can be worded
        ''' apart from the single words, as the SPANISH structure does with its longer spelled-out
        ''' pair.
        ''' </summary>
        Public Const SUB_MENU_ONOFF As String = "ON/OFF"
        Public Const SUB_MENU_CHANGE_PASS As String = "Change Password"

        'Comonパネル
        Public Const SUB_MENU_ON As String = "ON"
        ''' <summary>
        ''' SUB_MENU_OFF, COMBO_OFF, COMBO_LIGHT_OFF and RADIO_OFF all hold the same OFF text in
        ''' ENGLISH. They are still separate constants, so each use can be worded on its own.
        ''' JAPANESE and THAI, for instance, give the light-off choice a different word from the
        ''' plain off choice.
        ''' </summary>
        Public Const SUB_MENU_OFF As String = "OFF"
        Public Const LABEL_PRODUCT_INFORMATION As String = "Product Information"
        ''' <summary>
        ''' Field captions in this group end in a colon, while group headings such as
        ''' LABEL_PRODUCT_INFORMATION and LABEL_COMMON do not. The separator is part of the string,
        ''' so whatever shows the text needs no colon of its own, and a translation may place it as
        ''' its language requires.
        ''' </summary>
        Public Const LABEL_MODEL_NO As String = "Model No.:"
        Public Const LABEL_ID As String = "ID:"
        Public Const LABEL_NOTE1 As String = "NOTE1:"
        Public Const LABEL_NOTE2 As String = "NOTE2:"
        ''' <summary>
        ''' The names BUTTON_WRITE_SEREAL and BUTTON_ERITE_TOOLNO do not match their captions word
        ''' for word. One writes the ID and the other writes the NOTE text. When tracing a button
        ''' from the screen to the code, search for these exact names rather than for words in the
        ''' caption.
        ''' </summary>
        Public Const BUTTON_WRITE_SEREAL As String = "Write ID"
        Public Const BUTTON_ERITE_TOOLNO As String = "Write NOTE"
        Public Const LABEL_COMMON As String = "Common Settings"
        ''' <summary>
        ''' BUTTON_INITIALIZE and BUTTON_RESET, further down, have different English text. In
        ''' JAPANESE and THAI the two constants hold identical text, so in those languages the two
        ''' buttons cannot be told apart by caption alone.
        ''' </summary>
        Public Const BUTTON_INITIALIZE As String = "Initialize"

        ''' <summary>
        ''' The lighting choices are three separate constants. The off choice has its own name even
        ''' though it matches COMBO_OFF here, because some structures word the light being off
        ''' differently from a plain off.
        ''' </summary>
        Public Const LABEL_LIGHTING As String = "Lighting:"
        Public Const COMBO_BRIGHT As String = "Bright"
        Public Const COMBO_DIM As String = "Dim"
        Public Const COMBO_LIGHT_OFF As String = "OFF"

        ''' <summary>
        ''' COMBO_OFF is declared before LABEL_BUZZER here and COMBO_ON after it, while JAPANESE
        ''' puts both after the label. Declaration order has no effect, since each constant is
        ''' reached only by its name.
        ''' </summary>
        Public Const COMBO_OFF As String = "OFF"
        Public Const LABEL_BUZZER As String = "Buzzer:"
        Public Const COMBO_ON As String = "ON"
        ''' <summary>
        ''' LABEL_TRIGGER has no choice texts of its own in this structure, unlike the lighting and
        ''' F/R lever settings around it, whose options sit directly below their labels.
        ''' </summary>
        Public Const LABEL_TRIGGER As String = "Trigger Variable Speed:"
        Public Const LABEL_ENABLE_ROTATION As String = "Enable F/R lever Setting:"
        ''' <summary>
        ''' COMBO_FWD_REV contains a single ASCII &amp;, unlike the doubled &amp;&amp; of
        ''' RADIO_ALARM_STOP below. A single &amp; shows as written only where the text is not
        ''' scanned for access keys. A label or radio button with mnemonics enabled would hide it
        ''' and underline the following space.
        ''' </summary>
        Public Const COMBO_FWD_REV As String = "Fwd & Rev"
        Public Const COMBO_FWD As String = "Fwd"
        Public Const COMBO_REV As String = "Rev"

        ''' <summary>
        ''' COMBO_TORQUE_UP and COMBO_WORK_FIX are the two timing texts that follow LABEL_TIMING.
        ''' Their names and their words differ, so to match the screen to the code, go from the
        ''' displayed phrase to the constant name rather than guessing from the name.
        ''' </summary>
        Public Const LABEL_INDICATION As String = "OK/NOK Indication:"
        Public Const LABEL_TIMING As String = "OK Indication Timing:"
        Public Const COMBO_TORQUE_UP As String = "Main Phase Finish"
        Public Const COMBO_WORK_FIX As String = "All Phase Finish"
        ''' <summary>
        ''' The speed-drop captions give two ON variants that differ only in their bracketed suffix,
        ''' automatic stop or warning alarm. The plain OFF text comes from COMBO_OFF rather than
        ''' from a constant of this group.
        ''' </summary>
        Public Const LABEL_IMPACT_SPEED As String = "Speed drop detect:"
        Public Const COMBO_IMPACT_AUTOSTOP As String = "ON(Auto-Stop)"
        Public Const COMBO_IMPACT_ALARM As String = "ON(Warning Alarm)"
        ''' <summary>
        ''' The name LABEL_ONLINE and its text, a field setting mode caption, differ. Look the
        ''' constant up by name when changing this caption.
        ''' </summary>
        Public Const LABEL_ONLINE As String = "Field setting mode:"
        ''' <summary>
        ''' MESSAGE_DISPLAY and the status messages after it are kept in English in JAPANESE as
        ''' well, where MESSAGE_DISPLAY mixes English with a Japanese bracketed part. Most other
        ''' structures translate these messages.
        ''' </summary>
        Public Const MESSAGE_DISPLAY As String = "Display(Communication Log)"
        Public Const MESSAGE_NEXT As String = "Next :"
        Public Const MESSAGE_CONNECT As String = "Connect!"
        Public Const MESSAGE_DISCONNECT As String = "Disconnect!"
        ''' <summary>
        ''' MESSAGE_COMMUNICATION ends in the single ellipsis character, not three full stops. DUTCH
        ''' ends it with asterisks and THAI with three dots, so a text comparison on this message
        ''' gives different results from one language to the next.
        ''' </summary>
        Public Const MESSAGE_COMMUNICATION As String = "Communication…"
        Public Const MESSAGE_SUCCESS As String = "Success!"

        'STAGE COMMON
        Public Const LABEL_FORWARD As String = "F/R lever：Forward position"
        ''' <summary>
        ''' Both F/R lever captions use the full-width colon, and this one ends with a space after
        ''' the word position. The JAPANESE and CHINESE versions of LABEL_REVERSE also end with a
        ''' trailing space. Code that compares or measures this text sees that space.
        ''' </summary>
        Public Const LABEL_REVERSE As String = "F/R lever：Reverse position "

        'SEATING PHASE
        Public Const LABEL_PRE_PHASE As String = "Pre phase"

        ''' <summary>
        ''' The direction choices are the short forms CW and CCW here. JAPANESE, ITALIAN, DUTCH and
        ''' THAI spell them out in words. CHINESE gives COMBO_ON_CW and COMBO_ON_CCW exactly the
        ''' texts of COMBO_FWD and COMBO_REV, so the direction list and the lever list read alike
        ''' there.
        ''' </summary>
        Public Const LABEL_DIRECTION As String = "Rotational direction:"
        Public Const COMBO_ON_CW As String = "CW"
        Public Const COMBO_ON_CCW As String = "CCW"

        Public Const LABEL_FR_SPEED As String = "Speed:"

        Public Const LABEL_FR_CONDITION As String = "Condition:"
        ''' <summary>
        ''' COMBO_ANGLE and COMBO_TIME are the two condition choices under LABEL_FR_CONDITION. They
        ''' are kept apart from LABEL_ANGLE and LABEL_TIME of the graph panel, so the list choice
        ''' and the graph axis text can differ. JAPANESE translates the former but leaves the graph
        ''' words in English.
        ''' </summary>
        Public Const COMBO_ANGLE As String = "Angle"
        Public Const COMBO_TIME As String = "Time"

        Public Const LABEL_MAIN_CONTROL_PHASE As String = "Main Control phase"

        Public Const LABEL_MODE As String = "Mode:"
        ''' <summary>
        ''' The six mode texts are the two directions, CW and CCW, each combined with the same three
        ''' behaviours: free, tightening auto stop and loosening auto stop. Every structure keeps
        ''' that two-by-three pattern under these six names.
        ''' </summary>
        Public Const COMBO_CONTROL_CW_MODE_FREEMODE As String = "CW Free mode"
        Public Const COMBO_CONTROL_CW_MODE_AUTOSTOP As String = "CW Tightening Auto Stop mode"
        Public Const COMBO_CONTROL_CW_MODE_LOOSE As String = "CW Loosening Auto Stop mode"
        Public Const COMBO_CONTROL_CCW_MODE_FREEMODE As String = "CCW Free mode"
        Public Const COMBO_CONTROL_CCW_MODE_AUTOSTOP As String = "CCW Tightening Auto Stop mode"
        Public Const COMBO_CONTROL_CCW_MODE_LOOSE As String = "CCW Loosening Auto Stop mode"

        ''' <summary>
        ''' LABEL_FUNCTION names the free and tightening auto stop group, and LABEL_LOOSE_PHASE
        ''' further down names the loosening one. The texts line up with the mode choices above
        ''' rather than with the constant names.
        ''' </summary>
        Public Const LABEL_FUNCTION As String = "Free/Tightening Auto Stop mode"

        Public Const LABEL_TORQUE As String = "Torque level:"

        ''' <summary>
        ''' The detection, rundown and impact-force captions each end in a colon like the other
        ''' setting captions. Only LABEL_IMPACT_FORCE is followed by a dedicated set of choices,
        ''' COMBO_NORMAL to COMBO_SOFT.
        ''' </summary>
        Public Const LABEL_DETECT_CANCEL As String = "Detection invalid time:"


        Public Const LABEL_RUNDOWN As String = "Rundown level:"

        Public Const LABEL_IMPACT_FORCE As String = "Impact force:"

        ''' <summary>
        ''' Three impact-force levels, from strongest to softest. JAPANESE and THAI add a bracketed
        ''' word to the normal level, so it is longer than the other two there.
        ''' </summary>
        Public Const COMBO_NORMAL As String = "Normal"
        Public Const COMBO_MIDDLE As String = "Middle"
        Public Const COMBO_SOFT As String = "Soft"

        'LOOSING PHASE
        Public Const LABEL_LOOSE_PHASE As String = "Loosening Auto Stop mode"

        'POST PHASE
        Public Const LABEL_POST_PHASE As String = "Post phase"

        ''' <summary>
        ''' COMBO_TRIGGER_OFF belongs to the post-phase group and is separate from COMBO_OFF. It
        ''' names releasing the trigger, not a switched-off setting, and several structures word it
        ''' with their own trigger or switch term.
        ''' </summary>
        Public Const COMBO_TRIGGER_OFF As String = "Trigger OFF"

        'ALL PHASE COMMON
        Public Const LABEL_ALL_PHASE As String = "All phase"
        ''' <summary>
        ''' LABEL_WORKABLE heads a range, and LABEL_LO and LABEL_HI below caption its two ends.
        ''' ITALIAN reduces these to single letters, while JAPANESE, CHINESE and THAI use minimum
        ''' and maximum words.
        ''' </summary>
        Public Const LABEL_WORKABLE As String = "Workable time range"

        Public Const LABEL_LO As String = "Lo:"

        Public Const LABEL_HI As String = "Hi:"

        'PC ACCESS
        Public Const LABEL_ACCESS_PC As String = "Access in PC"
        ''' <summary>
        ''' The PC pair, Load and Save, and the tool pair, Read and Write, are separate constants.
        ''' In SPANISH, BUTTON_LOAD and BUTTON_READ hold the same word, so the two buttons share one
        ''' caption there.
        ''' </summary>
        Public Const BUTTON_LOAD As String = "Load"
        Public Const BUTTON_SAVE As String = "Save"


        'Tool access
        Public Const LABEL_ACCESS_TOOL As String = "Access to Tool"
        Public Const BUTTON_READ As String = "Read"
        Public Const BUTTON_WRITE As String = "Write"

        'FACTORY SETTING
        Public Const LABEL_FACTORY As String = "Factory initialize" & vbCrLf & "setting"
        ''' <summary>
        ''' LABEL_FACTORY above joins two lines with vbCrLf. That is itself a constant, so the
        ''' joined value is still a compile-time constant. Only the caption is split, and
        ''' BUTTON_RESET beside it stays on one line.
        ''' </summary>
        Public Const BUTTON_RESET As String = "Reset"

        'メンテナンスパネル
        Public Const LABEL_MAINTENANCE As String = "Maintenance" & vbCrLf & "information"
        ''' <summary>
        ''' LABEL_MAINTENANCE is split over two lines while TITLE_MAINTENANCE holds the same words
        ''' on one line. Keeping both lets a narrow caption wrap without affecting the single-line
        ''' title. JAPANESE and THAI store both unsplit.
        ''' </summary>
        Public Const TITLE_MAINTENANCE As String = "Maintenance information"

        'INFORMATION
        Public Const LABEL_INFORMATION As String = "Total Information"
        ''' <summary>
        ''' The total counters and the trip counters below share one pattern of wording. The texts
        ''' end with a space before the colon here, a spacing that JAPANESE keeps and several
        ''' translations drop.
        ''' </summary>
        Public Const LABEL_TOTAL_TRIGGER_COUNT As String = "Total Trigger count :"
        Public Const LABEL_TOTAL_AUTO_STOP_COUNT As String = "Total Auto-Stop count :"
        Public Const LABEL_TOTAL_IMPACT_TIME_COUNT As String = "Total Impact time :"

        'TRIP INFORMATION
        Public Const LABEL_TRIP_INFORMATION As String = "Trip Information"
        Public Const LABEL_TRIP_TRIGGER_COUNT As String = "Trip Trigger count :"
        Public Const LABEL_TRIP_AUTO_STOP_COUNT As String = "Trip Auto-Stop count :"
        Public Const LABEL_TRIP_IMPACT_TIME_COUNT As String = "Trip Impact time :"
        ''' <summary>
        ''' LABEL_MAINTENANCE_DATE is one line here, but FRENCH, SPANISH and INDONESIAN split it
        ''' with vbCrLf. A layout that fits this text on one line may need room for two in those
        ''' languages.
        ''' </summary>
        Public Const LABEL_MAINTENANCE_DATE As String = "Last maintenance date :"
        Public Const BUTTON_TRIP_INFORMATION_CLEAR As String = "Trip Information clear"

        'ALARM/STOP SETTING
        Public Const LABEL_ALARM_STOP As String = "Maintenance alarm / stop setting"

        'COUNT SETTING
        Public Const LABEL_MAINTENANCE_COUNT_SETTING As String = "Maintenance count setting :"

        'SELECT MODE
        Public Const LABEL_SELECT_MODE As String = "Select Mode :"
        ''' <summary>
        ''' The RADIO_ texts label option buttons. RADIO_OFF is separate from COMBO_OFF, so THAI
        ''' keeps this one as the English OFF while its combo choice is translated.
        ''' </summary>
        Public Const RADIO_OFF As String = "OFF"
        Public Const RADIO_ALARM As String = "Alarm"
        ''' <summary>
        ''' The doubled &amp;&amp; is how the &amp; access-key convention shows one literal
        ''' ampersand. A control that handles mnemonics turns &amp;&amp; into a single &amp; instead
        ''' of hiding it, and a control that does not would show both characters.
        ''' </summary>
        Public Const RADIO_ALARM_STOP As String = "Alarm && Stop"

        'TYPE
        Public Const LABEL_TYPE As String = "Type :"
        Public Const RADIO_TRIGGER_COUNT As String = "Trigger count"
        ''' <summary>
        ''' RADIO_AUTO_SDTOP_COUNT is the name every structure uses for the auto-stop count option.
        ''' Use it exactly as written when reading it from code.
        ''' </summary>
        Public Const RADIO_AUTO_SDTOP_COUNT As String = "Auto-Stop count"

        'COUNT
        Public Const LABEL_ALARM_COUNT As String = "Alarm Count :"
        ''' <summary>
        ''' The alarm and stop count captions, and the alarm and stop time captions further down,
        ''' form two pairs. SPANISH, PORTUGUESE, INDONESIAN and THAI split some of them over two
        ''' lines with vbCrLf.
        ''' </summary>
        Public Const LABEL_STOP_COUNT As String = "Stop Count :"

        'TIME SETTING
        Public Const LABEL_MAINTENANCE_IMPACT_TIME_SETTING As String = "Maintenance impact time setting :"

        'IMPACT TIME
        Public Const RADIO_IMPACT_TIME As String = "Impact time"

        'TIME
        Public Const LABEL_ALARM_TIME As String = "Alarm Time :"
        Public Const LABEL_STOP_TIME As String = "Stop Time :"

        ''' <summary>
        ''' BUTTON_WRITE_ALARM is the button caption for writing the maintenance settings. It is a
        ''' separate constant from BUTTON_WRITE, so the two write buttons can be worded differently,
        ''' and most translations do so.
        ''' </summary>
        Public Const BUTTON_WRITE_ALARM As String = "Write Setting in Tool"

        'フォルダーパネル
        Public Const TITLE_STORED As String = "Stored data"
        ''' <summary>
        ''' The texts from here to BUTTON_OK belong to the stored-data panel: a path caption, a
        ''' search word caption, two list column headers and the action buttons.
        ''' </summary>
        Public Const LABEL_PATH As String = "Path:"
        Public Const BUTTON_SELECT As String = "Select"
        Public Const LABEL_SEARCH_WORD As String = "Search Word:"
        Public Const BUTTON_SEARCH As String = "Search"
        ''' <summary>
        ''' VIEW_LIST_MODEL_NO is kept apart from LABEL_MODEL_NO and LABEL_SAVE_MODEL_NO. A column
        ''' header has no colon while the field captions do, and ITALIAN and PORTUGUESE also choose
        ''' longer wording for the header.
        ''' </summary>
        Public Const VIEW_LIST_MODEL_NO As String = "Model No."
        Public Const VIEW_LIST_FILE_NAME As String = "File Name"
        Public Const BUTTON_DELETE As String = "Delete"
        Public Const BUTTON_OK As String = "OK"

        '作業概略パネル
        Public Const TITLE_GRAPH As String = "Setting graph"
        ''' <summary>
        ''' The graph-panel texts are identical to these English ones in JAPANESE, CHINESE,
        ''' PORTUGUESE, INDONESIAN and THAI. Only FRENCH, GERMAN, ITALIAN, DUTCH and SPANISH give
        ''' their own words.
        ''' </summary>
        Public Const LABEL_CW As String = "CW"
        Public Const LABEL_CCW As String = "CCW"
        Public Const LABEL_ANGLE As String = "angle"
        ''' <summary>
        ''' The five numbered phase texts use English ordinals here. GERMAN reduces them to bare
        ''' digits, and ITALIAN adds its word for phase to each one, so the width these texts need
        ''' varies by language.
        ''' </summary>
        Public Const LABEL_1ST_PHASE_GRAPH As String = "1st"
        Public Const LABEL_2ND_PHASE_GRAPH As String = "2nd"
        Public Const LABEL_3RD_PHASE_GRAPH As String = "3rd"
        Public Const LABEL_4TH_PHASE_GRAPH As String = "4th"
        Public Const LABEL_5TH_PHASE_GRAPH As String = "5th"
        Public Const LABEL_TIGHT_PHASE_GRAPH As String = "Tight"
        Public Const LABEL_AFTER_PHASE_GRAPH As String = "After"
        Public Const LABEL_TIME As String = "time"
        Public Const LABEL_PHASE As String = "Phase"
        Public Const LABEL_SPEED As String = "Speed"

        'セーブダイアログ
        Public Const TITLE_SAVE As String = "Save the settings"
        ''' <summary>
        ''' LABEL_SAVE_MODEL_NO holds the same text as LABEL_MODEL_NO in this structure. Keeping two
        ''' names lets the save dialog and the common panel be worded apart, as PORTUGUESE does.
        ''' </summary>
        Public Const LABEL_SAVE_MODEL_NO As String = "Model No.:"
        Public Const LABEL_FILE_NAME As String = "File name:"
        Public Const LABEL_SET_DATETIME As String = "Set Date/Time"

        'バージョンパネル
        Public Const TITLE_VERSION As String = "Version"

        ''' <summary>
        ''' The product caption below is split with vbCrLf at the point where the title's series
        ''' wording begins. Several translations keep the same two-line split.
        ''' </summary>
        Public Const LABEL_RALSANEX As String = "Ralsanex Industry Tool Settings" & vbCrLf & "for TD/TW series"

        ''' <summary>
        ''' The version text is repeated in every structure. DUTCH and THAI give it their own
        ''' prefix, so a version change means editing each copy.
        ''' </summary>
        Public Const LABEL_VERSION_NUM As String = "Ver. 1.0.0"

        Public Const LABEL_COPYRIGHT As String = "Copyright, Ralsanex Corp."

    End Structure

    ''' <summary>
    ''' Carries the Japanese captions under the same constant names as ENGLISH. Some groups keep
    ''' English text, among them the main title, the status messages and the graph labels, so a
    ''' change to those English words must be copied here as well.
    ''' </summary>
    Public Structure JAPANESE

        'Form
        Public Const TITLE_MAIN As String = "Ralsanex Industry Tool Settings for TD/TW series"

        'Menu ファイル(&P)
        Public Const MENU_LANGUAGE As String = "言語(&L)"

        Public Const MENU_PASSWORD As String = "パスワード(&P)"

        Public Const MENU_VERSION As String = "バージョン情報(&A)"

        ''' <summary>
        ''' Here each language name is written in Japanese. The list of language choices therefore
        ''' reads entirely in Japanese while this structure is the one in use.
        ''' </summary>
        Public Const SUB_MENU_JAPANESE As String = "日本語"
        Public Const SUB_MENU_ENGLISH As String = "英語"

        Public Const SUB_MENU_FRENCH As String = "フランス語"
        Public Const SUB_MENU_GERMAN As String = "ドイツ語"
        Public Const SUB_MENU_ITALIAN As String = "イタリア語"
        Public Const SUB_MENU_DUTCH As String = "オランダ語"
        Public Const SUB_MENU_SPANISH As String = "スペイン語"
        Public Const SUB_MENU_PORTUGUESE As String = "ポルトガル語"
        Public Const SUB_MENU_CHINESE As String = "中国語"
        Public Const SUB_MENU_THAI As String = "タイ語"
        Public Const SUB_MENU_INDONESIAN As String = "インドネシア語"
        Public Const SUB_MENU_ONOFF As String = "ON/OFF"
        Public Const SUB_MENU_CHANGE_PASS As String = "パスワード変更"

        'Comonパネル
        Public Const SUB_MENU_ON As String = "ON"
        Public Const SUB_MENU_OFF As String = "OFF"
        Public Const LABEL_PRODUCT_INFORMATION As String = "製品情報"
        Public Const LABEL_MODEL_NO As String = "モデル名:"
        Public Const LABEL_ID As String = "ID:"
        Public Const LABEL_NOTE1 As String = "NOTE1:"
        Public Const LABEL_NOTE2 As String = "NOTE2:"
        ''' <summary>
        ''' The two write buttons keep the ASCII words ID and NOTE inside the Japanese text,
        ''' matching LABEL_ID, LABEL_NOTE1 and LABEL_NOTE2, which stay in their English form.
        ''' </summary>
        Public Const BUTTON_WRITE_SEREAL As String = "ID書込み"
        Public Const BUTTON_ERITE_TOOLNO As String = "NOTE書込み"
        Public Const LABEL_COMMON As String = "共通設定"
        Public Const BUTTON_INITIALIZE As String = "初期化"

        ''' <summary>
        ''' COMBO_LIGHT_OFF holds a Japanese word of its own here while COMBO_OFF holds the ASCII
        ''' OFF. This is one of the cases that keeps the light-off choice as a separate constant.
        ''' </summary>
        Public Const LABEL_LIGHTING As String = "照明ライト:"
        Public Const COMBO_BRIGHT As String = "点灯(明)"
        Public Const COMBO_DIM As String = "点灯(暗)"
        Public Const COMBO_LIGHT_OFF As String = "消灯"

        Public Const LABEL_BUZZER As String = "ブザー音:"
        Public Const COMBO_ON As String = "ON"
        Public Const COMBO_OFF As String = "OFF"
        Public Const LABEL_TRIGGER As String = "トリガ変速:"
        Public Const LABEL_ENABLE_ROTATION As String = "正逆転切り替えレバー設定:"
        Public Const COMBO_FWD_REV As String = "正逆転設定有効"
        Public Const COMBO_FWD As String = "正転設定のみ有効"
        Public Const COMBO_REV As String = "逆転設定のみ有効"

        Public Const LABEL_INDICATION As String = "OK/NOK表示:"
        Public Const LABEL_TIMING As String = "OK表示タイミング:"
        Public Const COMBO_TORQUE_UP As String = "メインフェーズ完了時"
        Public Const COMBO_WORK_FIX As String = "全フェーズ完了時"
        Public Const LABEL_IMPACT_SPEED As String = "打撃力低下検出:"
        Public Const COMBO_IMPACT_AUTOSTOP As String = "ON(オートストップ)"
        Public Const COMBO_IMPACT_ALARM As String = "ON(警告のみ)"
        Public Const LABEL_ONLINE As String = "現場設定モード:"
        ''' <summary>
        ''' MESSAGE_DISPLAY keeps the English word Display and puts a Japanese phrase in its
        ''' brackets. The status messages that follow are byte-for-byte the ENGLISH texts.
        ''' </summary>
        Public Const MESSAGE_DISPLAY As String = "Display(通信ログ)"

        Public Const MESSAGE_NEXT As String = "Next :"
        Public Const MESSAGE_CONNECT As String = "Connect!"
        Public Const MESSAGE_DISCONNECT As String = "Disconnect!"
        Public Const MESSAGE_COMMUNICATION As String = "Communication…"
        Public Const MESSAGE_SUCCESS As String = "Success!"


        'STAGE COMMON
        Public Const LABEL_FORWARD As String = "正逆転切り替えレバー: 正転"
        ''' <summary>
        ''' Unlike ENGLISH, this F/R lever caption uses an ASCII colon followed by a space. Like
        ''' ENGLISH, it ends with a trailing space after the last word.
        ''' </summary>
        Public Const LABEL_REVERSE As String = "正逆転切り替えレバー: 逆転 "

        'SEATING STAGE
        Public Const LABEL_PRE_PHASE As String = "プレフェーズ"

        Public Const LABEL_DIRECTION As String = "回転方向:"
        ''' <summary>
        ''' COMBO_ON_CCW is declared before COMBO_ON_CW here, the reverse of every other structure.
        ''' The order has no effect, since each constant is reached only by name.
        ''' </summary>
        Public Const COMBO_ON_CCW As String = "左回り(逆転)"
        Public Const COMBO_ON_CW As String = "右回り(正転)"

        Public Const LABEL_FR_SPEED As String = "回転数:"

        Public Const LABEL_FR_CONDITION As String = "条件:"
        Public Const COMBO_ANGLE As String = "回転角度"
        Public Const COMBO_TIME As String = "時間"

        Public Const LABEL_MAIN_CONTROL_PHASE As String = "メインフェーズ"

        Public Const LABEL_MODE As String = "動作モード:"
        ''' <summary>
        ''' The six mode texts use the forward and reverse words, not CW and CCW. They still keep
        ''' the two-by-three pattern of the ENGLISH names: free, tightening auto stop and loosening
        ''' auto stop for each direction.
        ''' </summary>
        Public Const COMBO_CONTROL_CW_MODE_FREEMODE As String = "正転フリーモード"
        Public Const COMBO_CONTROL_CW_MODE_AUTOSTOP As String = "正転打撃オートストップモード"
        Public Const COMBO_CONTROL_CW_MODE_LOOSE As String = "正転緩み検出オートストップモード"
        Public Const COMBO_CONTROL_CCW_MODE_FREEMODE As String = "逆転フリーモード"
        Public Const COMBO_CONTROL_CCW_MODE_AUTOSTOP As String = "逆転打撃オートストップモード"
        Public Const COMBO_CONTROL_CCW_MODE_LOOSE As String = "逆転緩み検出オートストップモード"

        Public Const LABEL_FUNCTION As String = "フリー/打撃オートストップモード"

        Public Const LABEL_TORQUE As String = "トルクレベル設定:"

        ''' <summary>
        ''' LABEL_DETECT_CANCEL and LABEL_RUNDOWN are declared on adjacent lines here. Blank lines
        ''' between constants carry no meaning in any structure of this class.
        ''' </summary>
        Public Const LABEL_DETECT_CANCEL As String = "着座判定無効時間:"
        Public Const LABEL_RUNDOWN As String = "着座レベル設定:"

        Public Const LABEL_IMPACT_FORCE As String = "打撃力設定:"


        ''' <summary>
        ''' The normal level carries a bracketed qualifier in this structure. It is the longest of
        ''' the three impact-force texts here.
        ''' </summary>
        Public Const COMBO_NORMAL As String = "通常(強)"
        Public Const COMBO_MIDDLE As String = "中"
        Public Const COMBO_SOFT As String = "低"

        'LOOSING PHASE
        Public Const LABEL_LOOSE_PHASE As String = "緩み検出オートストップモード"

        'POST PHASE
        Public Const LABEL_POST_PHASE As String = "ポストフェーズ"

        ''' <summary>
        ''' COMBO_TRIGGER_OFF is worded as a switch turning off here. It shares no text with
        ''' COMBO_OFF, which holds the ASCII OFF.
        ''' </summary>
        Public Const COMBO_TRIGGER_OFF As String = "スイッチOFF"

        'ALL PHASE COMMON
        Public Const LABEL_ALL_PHASE As String = "全フェーズ共通設定"
        Public Const LABEL_WORKABLE As String = "有効作業時間範囲"

        Public Const LABEL_LO As String = "最小:"

        Public Const LABEL_HI As String = "最大:"

        'PC ACCESS
        Public Const LABEL_ACCESS_PC As String = "PCにアクセス"
        Public Const BUTTON_LOAD As String = "読込"
        Public Const BUTTON_SAVE As String = "保存"

        'Tool access
        Public Const LABEL_ACCESS_TOOL As String = "工具にアクセス"
        Public Const BUTTON_READ As String = "読出し"
        Public Const BUTTON_WRITE As String = "書込み"

        'FACTORY SETTING
        Public Const LABEL_FACTORY As String = "工場出荷状態に戻す"
        ''' <summary>
        ''' BUTTON_RESET holds the very same text as BUTTON_INITIALIZE in this structure. Anything
        ''' that picks a button by caption would match both.
        ''' </summary>
        Public Const BUTTON_RESET As String = "初期化"

        'メンテナンスパネル
        Public Const LABEL_MAINTENANCE As String = "メンテナンス情報"
        ''' <summary>
        ''' LABEL_MAINTENANCE and TITLE_MAINTENANCE hold the same single-line text here. The vbCrLf
        ''' split used in ENGLISH is not needed for this shorter wording.
        ''' </summary>
        Public Const TITLE_MAINTENANCE As String = "メンテナンス情報"

        'INFORMATION
        Public Const LABEL_INFORMATION As String = "総合計情報"
        Public Const LABEL_TOTAL_TRIGGER_COUNT As String = "総トリガ回数 :"
        Public Const LABEL_TOTAL_AUTO_STOP_COUNT As String = "総オートストップ回数 :"
        Public Const LABEL_TOTAL_IMPACT_TIME_COUNT As String = "総打撃時間 :"

        'Trip  INFORMATION
        Public Const LABEL_TRIP_INFORMATION As String = "積算情報"
        Public Const LABEL_TRIP_TRIGGER_COUNT As String = "積算トリガ回数 :"
        Public Const LABEL_TRIP_AUTO_STOP_COUNT As String = "積算オートストップ回数 :"
        Public Const LABEL_TRIP_IMPACT_TIME_COUNT As String = "積算打撃時間 :"
        Public Const LABEL_MAINTENANCE_DATE As String = "最終メンテナンスクリア日時 :"
        ''' <summary>
        ''' The text of BUTTON_TRIP_INFORMATION_CLEAR ends with a space. That space is part of the
        ''' constant and counts in any length or text comparison.
        ''' </summary>
        Public Const BUTTON_TRIP_INFORMATION_CLEAR As String = "積算情報クリア "

        'ALARM/STOP SETTING
        Public Const LABEL_ALARM_STOP As String = "メンテナンス警告/駆動禁止設定"

        'COUNT SETTING
        Public Const LABEL_MAINTENANCE_COUNT_SETTING As String = "メンテナンス設定(回数情報) :"

        'SELECT MODE
        Public Const LABEL_SELECT_MODE As String = "モード選択 :"
        Public Const RADIO_OFF As String = "OFF"
        Public Const RADIO_ALARM As String = "警告のみ"
        ''' <summary>
        ''' RADIO_ALARM_STOP joins its two words with the full-width ampersand character, not the
        ''' ASCII &amp;. It is not an access-key marker and needs no doubling, unlike the &amp;&amp;
        ''' form in ENGLISH.
        ''' </summary>
        Public Const RADIO_ALARM_STOP As String = "警告＆駆動禁止"

        'TYPE
        Public Const LABEL_TYPE As String = "対象 :"
        Public Const RADIO_TRIGGER_COUNT As String = "トリガ回数"
        Public Const RADIO_AUTO_SDTOP_COUNT As String = "オートストップ回数"

        'COUNT
        Public Const LABEL_ALARM_COUNT As String = "警告回数 :"
        Public Const LABEL_STOP_COUNT As String = "駆動禁止回数 :"

        'TIME SETTING
        Public Const LABEL_MAINTENANCE_IMPACT_TIME_SETTING As String = "メンテナンス設定(時間情報) :"

        'IMPACT TIME
        Public Const RADIO_IMPACT_TIME As String = "打撃時間"

        'TIME
        Public Const LABEL_ALARM_TIME As String = "警告時間 :"
        Public Const LABEL_STOP_TIME As String = "駆動禁止時間 :"

        Public Const BUTTON_WRITE_ALARM As String = "メンテナンス設定書込み"

        'フォルダーパネル
        Public Const TITLE_STORED As String = "設定データ読込"
        ''' <summary>
        ''' LABEL_PATH ends with the full-width colon, while most other Japanese captions here end
        ''' with an ASCII colon. Both characters are kept exactly as stored.
        ''' </summary>
        Public Const LABEL_PATH As String = "保存先："
        Public Const BUTTON_SELECT As String = "パス選択"
        Public Const LABEL_SEARCH_WORD As String = "文字列検索:"
        Public Const BUTTON_SEARCH As String = "検索"
        Public Const VIEW_LIST_MODEL_NO As String = "モデル名"
        Public Const VIEW_LIST_FILE_NAME As String = "ファイル名"
        Public Const BUTTON_DELETE As String = "ファイル削除"
        Public Const BUTTON_OK As String = "OK"


        '作業概略パネル
        Public Const TITLE_GRAPH As String = "Setting graph"
        Public Const LABEL_CW As String = "CW"
        Public Const LABEL_CCW As String = "CCW"
        Public Const LABEL_ANGLE As String = "angle"
        Public Const LABEL_1ST_PHASE_GRAPH As String = "1st"
        Public Const LABEL_2ND_PHASE_GRAPH As String = "2nd"
        Public Const LABEL_3RD_PHASE_GRAPH As String = "3rd"
        Public Const LABEL_4TH_PHASE_GRAPH As String = "4th"
        Public Const LABEL_5TH_PHASE_GRAPH As String = "5th"
        Public Const LABEL_TIGHT_PHASE_GRAPH As String = "Tight"
        Public Const LABEL_AFTER_PHASE_GRAPH As String = "After"
        Public Const LABEL_TIME As String = "time"
        Public Const LABEL_PHASE As String = "Phase"
        Public Const LABEL_SPEED As String = "Speed"

        'セーブダイアログ
        Public Const TITLE_SAVE As String = "設定データ保存"
        Public Const LABEL_SAVE_MODEL_NO As String = "モデル名:"
        Public Const LABEL_FILE_NAME As String = "ファイル名:"
        ''' <summary>
        ''' LABEL_SET_DATETIME here has no colon, matching ENGLISH. Only the model and file name
        ''' captions of the save dialog carry one.
        ''' </summary>
        Public Const LABEL_SET_DATETIME As String = "時間情報入力"

        'バージョンパネル
        Public Const TITLE_VERSION As String = "バージョン"

        ''' <summary>
        ''' The two-line product caption is identical to the ENGLISH value, split with vbCrLf at the
        ''' same point.
        ''' </summary>
        Public Const LABEL_RALSANEX As String = "Ralsanex Industry Tool Settings" & vbCrLf & "for TD/TW series"

        Public Const LABEL_VERSION_NUM As String = "Ver. 1.0.0"

        Public Const LABEL_COPYRIGHT As String = "Copyright, Ralsanex Corp."

    End Structure


    ''' <summary>
    ''' Carries the Chinese captions under the shared names. Its main title and its two-line product
    ''' caption are worded differently from the other structures, while the graph labels stay in
    ''' English.
    ''' </summary>
    Public Structure CHINESE

        Public Const TITLE_MAIN As String = "牧田TD/TW系列工业产品设置"

        'Menu ファイル(&P)
        Public Const MENU_LANGUAGE As String = "语言(&L)"

        Public Const MENU_PASSWORD As String = "密码(&P)"

        Public Const MENU_VERSION As String = "版本(&A)"

        Public Const SUB_MENU_JAPANESE As String = "日语"
        Public Const SUB_MENU_ENGLISH As String = "英语"

        Public Const SUB_MENU_FRENCH As String = "法语"
        Public Const SUB_MENU_GERMAN As String = "德语"
        Public Const SUB_MENU_ITALIAN As String = "意大利语"
        Public Const SUB_MENU_DUTCH As String = "荷兰语"
        Public Const SUB_MENU_SPANISH As String = "西班牙语"
        Public Const SUB_MENU_PORTUGUESE As String = "葡萄牙语"
        Public Const SUB_MENU_CHINESE As String = "中文"
        Public Const SUB_MENU_THAI As String = "泰语"
        Public Const SUB_MENU_INDONESIAN As String = "印度尼西亚语"
        ''' <summary>
        ''' The on/off texts are translated here. SUB_MENU_ON, COMBO_ON and the off texts share the
        ''' same two Chinese characters, so one word change affects several constants only if each
        ''' is edited.
        ''' </summary>
        Public Const SUB_MENU_ONOFF As String = "开/关"
        Public Const SUB_MENU_CHANGE_PASS As String = "修改密码"

        'Comonパネル
        Public Const SUB_MENU_ON As String = "开"
        Public Const SUB_MENU_OFF As String = "关"
        Public Const LABEL_PRODUCT_INFORMATION As String = "产品信息"
        Public Const LABEL_MODEL_NO As String = "型号名:"
        Public Const LABEL_ID As String = "ID:"
        Public Const LABEL_NOTE1 As String = "备注1:"
        Public Const LABEL_NOTE2 As String = "备注2:"
        Public Const BUTTON_WRITE_SEREAL As String = "输入ID"
        Public Const BUTTON_ERITE_TOOLNO As String = "输入备注"
        Public Const LABEL_COMMON As String = "通用设置"
        Public Const BUTTON_INITIALIZE As String = "初始化"

        Public Const LABEL_LIGHTING As String = "照明灯:"
        Public Const COMBO_BRIGHT As String = "灯光亮"
        Public Const COMBO_DIM As String = "灯光暗"
        Public Const COMBO_LIGHT_OFF As String = "关灯"

        ''' <summary>
        ''' COMBO_OFF holds the same character as SUB_MENU_OFF and RADIO_OFF here, while
        ''' COMBO_LIGHT_OFF holds a longer light-specific phrase.
        ''' </summary>
        Public Const COMBO_OFF As String = "关"
        Public Const LABEL_BUZZER As String = "蜂鸣器:"
        Public Const COMBO_ON As String = "开"
        Public Const LABEL_TRIGGER As String = "触发变速:"
        Public Const LABEL_ENABLE_ROTATION As String = "正反转换杆设置:"
        ''' <summary>
        ''' COMBO_FWD_REV contains a single ASCII &amp;, the same as in ENGLISH. It shows as written
        ''' only where the text is not scanned for access keys.
        ''' </summary>
        Public Const COMBO_FWD_REV As String = "正转&反转"
        Public Const COMBO_FWD As String = "正转"
        Public Const COMBO_REV As String = "反转"

        Public Const LABEL_INDICATION As String = "显示OK/NOK:"
        Public Const LABEL_TIMING As String = "显示OK时间点:"
        Public Const COMBO_TORQUE_UP As String = "主要阶段完成时"
        Public Const COMBO_WORK_FIX As String = "所有阶段完成时"
        Public Const LABEL_IMPACT_SPEED As String = "速度下降检测:"
        ''' <summary>
        ''' The bracketed suffixes use full-width parentheses, unlike the ASCII ones in ENGLISH. A
        ''' width computed for the English text does not carry over.
        ''' </summary>
        Public Const COMBO_IMPACT_AUTOSTOP As String = "开（自动停止）"
        Public Const COMBO_IMPACT_ALARM As String = "开（只警告）"
        Public Const LABEL_ONLINE As String = "现场设定模式:"
        Public Const MESSAGE_DISPLAY As String = "显示（通信记录）"
        Public Const MESSAGE_NEXT As String = "下一步 :"
        ''' <summary>
        ''' The status messages end in full-width exclamation marks. MESSAGE_COMMUNICATION keeps the
        ''' same single ellipsis character as ENGLISH.
        ''' </summary>
        Public Const MESSAGE_CONNECT As String = "连接！"
        Public Const MESSAGE_DISCONNECT As String = "断开！"
        Public Const MESSAGE_COMMUNICATION As String = "通信中…"
        Public Const MESSAGE_SUCCESS As String = "成功！"


        'STAGE COMMON
        Public Const LABEL_FORWARD As String = "正反转换杆:正转位置"
        Public Const LABEL_REVERSE As String = "正反转换杆:反转位置 "

        'SEATING PHASE
        Public Const LABEL_PRE_PHASE As String = "前期阶段"

        Public Const LABEL_DIRECTION As String = "旋转方向:"
        ''' <summary>
        ''' COMBO_ON_CW and COMBO_ON_CCW hold exactly the texts of COMBO_FWD and COMBO_REV above.
        ''' Direction and lever choices read the same in this language, and only the constant names
        ''' tell them apart.
        ''' </summary>
        Public Const COMBO_ON_CW As String = "正转"
        Public Const COMBO_ON_CCW As String = "反转"

        Public Const LABEL_FR_SPEED As String = "速度:"

        Public Const LABEL_FR_CONDITION As String = "条件:"
        Public Const COMBO_ANGLE As String = "旋转角度"
        Public Const COMBO_TIME As String = "时间"

        Public Const LABEL_MAIN_CONTROL_PHASE As String = "主要控制阶段"

        Public Const LABEL_MODE As String = "模式:"
        Public Const COMBO_CONTROL_CW_MODE_FREEMODE As String = "正转自由模式"
        Public Const COMBO_CONTROL_CW_MODE_AUTOSTOP As String = "正转紧固自动停止模式"
        Public Const COMBO_CONTROL_CW_MODE_LOOSE As String = "正转松开自动停止模式"
        Public Const COMBO_CONTROL_CCW_MODE_FREEMODE As String = "反转自由模式"
        Public Const COMBO_CONTROL_CCW_MODE_AUTOSTOP As String = "反转紧固自动停止模式"
        Public Const COMBO_CONTROL_CCW_MODE_LOOSE As String = "反转松开自动停止模式"

        Public Const LABEL_FUNCTION As String = "自由/紧固自动停止模式"

        Public Const LABEL_TORQUE As String = "扭矩等级:"

        ''' <summary>
        ''' LABEL_DETECT_CANCEL and LABEL_RUNDOWN are separate constants, so their wording can
        ''' change independently of the other structures.
        ''' </summary>
        Public Const LABEL_DETECT_CANCEL As String = "检测无效时间:"
        Public Const LABEL_RUNDOWN As String = "削减等级:"

        Public Const LABEL_IMPACT_FORCE As String = "冲击力:"


        ''' <summary>
        ''' The three impact-force levels are single words here, and COMBO_MIDDLE is the same
        ''' character as in JAPANESE.
        ''' </summary>
        Public Const COMBO_NORMAL As String = "普通"
        Public Const COMBO_MIDDLE As String = "中"
        Public Const COMBO_SOFT As String = "弱"

        'LOOSING PHASE
        Public Const LABEL_LOOSE_PHASE As String = "松弛检测自动停止模式"

        'POST PHASE
        Public Const LABEL_POST_PHASE As String = "后期阶段"

        Public Const COMBO_TRIGGER_OFF As String = "开关关"

        'ALL PHASE COMMON
        Public Const LABEL_ALL_PHASE As String = "所有阶段共通设置"
        Public Const LABEL_WORKABLE As String = "有效作业时间范围"

        Public Const LABEL_LO As String = "最小:"

        Public Const LABEL_HI As String = "最大:"

        'PC ACCESS
        Public Const LABEL_ACCESS_PC As String = "连接到PC"
        Public Const BUTTON_LOAD As String = "加载"
        Public Const BUTTON_SAVE As String = "保存"

        'Tool access
        Public Const LABEL_ACCESS_TOOL As String = "连接到工具"
        Public Const BUTTON_READ As String = "读取"
        Public Const BUTTON_WRITE As String = "写入"

        'FACTORY SETTING
        Public Const LABEL_FACTORY As String = "恢复出厂设置"
        Public Const BUTTON_RESET As String = "重置"

        'メンテナンスパネル
        Public Const LABEL_MAINTENANCE As String = "维修保养信息"
        ''' <summary>
        ''' TITLE_MAINTENANCE is not the same text as LABEL_MAINTENANCE above. The two differ in one
        ''' character, so they are not interchangeable when matched by text.
        ''' </summary>
        Public Const TITLE_MAINTENANCE As String = "维护保养信息"

        'INFORMATION
        Public Const LABEL_INFORMATION As String = "综合信息"
        Public Const LABEL_TOTAL_TRIGGER_COUNT As String = "触发器总数 :"
        Public Const LABEL_TOTAL_AUTO_STOP_COUNT As String = "自动停止总数 :"
        Public Const LABEL_TOTAL_IMPACT_TIME_COUNT As String = "冲击总时间 :"

        'TRIP INFORMATION
        Public Const LABEL_TRIP_INFORMATION As String = "小计信息"
        Public Const LABEL_TRIP_TRIGGER_COUNT As String = "小计触发器数 :"
        Public Const LABEL_TRIP_AUTO_STOP_COUNT As String = "小计自动停止数 :"
        Public Const LABEL_TRIP_IMPACT_TIME_COUNT As String = "小计冲击时间 :"
        Public Const LABEL_MAINTENANCE_DATE As String = "上次维护保养日期 :"
        Public Const BUTTON_TRIP_INFORMATION_CLEAR As String = "清空小计信息"

        'ALARM/STOP SETTING
        Public Const LABEL_ALARM_STOP As String = "维护保养报警/停止设置"

        'COUNT SETTING
        Public Const LABEL_MAINTENANCE_COUNT_SETTING As String = "维护保养次数设置 :"

        'SELECT MODE
        Public Const LABEL_SELECT_MODE As String = "模式选择 :"
        Public Const RADIO_OFF As String = "关"
        Public Const RADIO_ALARM As String = "报警"
        ''' <summary>
        ''' RADIO_ALARM_STOP uses the doubled &amp;&amp; here. Where mnemonics are handled, it shows
        ''' one ampersand between the two Chinese words.
        ''' </summary>
        Public Const RADIO_ALARM_STOP As String = "报警&&停止"

        'TYPE
        Public Const LABEL_TYPE As String = "类型 :"
        Public Const RADIO_TRIGGER_COUNT As String = "触发器次数"
        Public Const RADIO_AUTO_SDTOP_COUNT As String = "自动停止次数"

        'COUNT
        Public Const LABEL_ALARM_COUNT As String = "报警次数 :"
        Public Const LABEL_STOP_COUNT As String = "停止次数 :"

        'TIME SETTING
        Public Const LABEL_MAINTENANCE_IMPACT_TIME_SETTING As String = "维护保养时间设置 :"

        'IMPACT TIME
        Public Const RADIO_IMPACT_TIME As String = "冲击时间"

        'TIME
        Public Const LABEL_ALARM_TIME As String = "报警时间 :"
        Public Const LABEL_STOP_TIME As String = "停止时间 :"

        Public Const BUTTON_WRITE_ALARM As String = "将设置写入工具"

        'フォルダーパネル
        Public Const TITLE_STORED As String = "储存数据"
        Public Const LABEL_PATH As String = "路径:"
        Public Const BUTTON_SELECT As String = "选择"
        Public Const LABEL_SEARCH_WORD As String = "搜索词:"
        Public Const BUTTON_SEARCH As String = "搜索"
        Public Const VIEW_LIST_MODEL_NO As String = "型号名"
        Public Const VIEW_LIST_FILE_NAME As String = "文件名"
        Public Const BUTTON_DELETE As String = "删除"
        ''' <summary>
        ''' BUTTON_OK is translated here, while most structures keep the ASCII OK.
        ''' </summary>
        Public Const BUTTON_OK As String = "确定"

        '作業概略パネル
        Public Const TITLE_GRAPH As String = "Setting graph"
        ''' <summary>
        ''' The graph labels from here to LABEL_SPEED are identical to the ENGLISH ones.
        ''' </summary>
        Public Const LABEL_CW As String = "CW"
        Public Const LABEL_CCW As String = "CCW"
        Public Const LABEL_ANGLE As String = "angle"
        Public Const LABEL_1ST_PHASE_GRAPH As String = "1st"
        Public Const LABEL_2ND_PHASE_GRAPH As String = "2nd"
        Public Const LABEL_3RD_PHASE_GRAPH As String = "3rd"
        Public Const LABEL_4TH_PHASE_GRAPH As String = "4th"
        Public Const LABEL_5TH_PHASE_GRAPH As String = "5th"
        Public Const LABEL_TIGHT_PHASE_GRAPH As String = "Tight"
        Public Const LABEL_AFTER_PHASE_GRAPH As String = "After"
        Public Const LABEL_TIME As String = "time"
        Public Const LABEL_PHASE As String = "Phase"
        Public Const LABEL_SPEED As String = "Speed"

        'セーブダイアログ
        Public Const TITLE_SAVE As String = "保存设置"
        Public Const LABEL_SAVE_MODEL_NO As String = "型号名:"
        Public Const LABEL_FILE_NAME As String = "文件名:"
        Public Const LABEL_SET_DATETIME As String = "设置日期/时间"

        'バージョンパネル
        Public Const TITLE_VERSION As String = "版本"

        ''' <summary>
        ''' The product caption is split with vbCrLf into a product line and a series line. Its
        ''' wording differs from the title text used for TITLE_MAIN in this structure.
        ''' </summary>
        Public Const LABEL_RALSANEX As String = "牧田产品设置" & vbCrLf & "TD/TW系列"

        Public Const LABEL_VERSION_NUM As String = "Ver. 1.0.0"

        Public Const LABEL_COPYRIGHT As String = "版权，株式会社牧田"

    End Structure


    ''' <summary>
    ''' Carries the French captions. Several longer counters and the maintenance date are split over
    ''' two lines with vbCrLf, so the layouts that show them need room for a second line in this
    ''' language.
    ''' </summary>
    Public Structure FRENCH

        'Form
        Public Const TITLE_MAIN As String = "Paramètres des outils industriels Ralsanex : séries TD / TW"

        'Menu ファイル(&P)
        Public Const MENU_LANGUAGE As String = "Langue(&L)"

        Public Const MENU_PASSWORD As String = "Mot de passe(&P)"

        Public Const MENU_VERSION As String = "Version(&A)"

        ''' <summary>
        ''' The language names are in French capitals, matching the capitalised style of ENGLISH.
        ''' </summary>
        Public Const SUB_MENU_JAPANESE As String = "JAPONAIS"
        Public Const SUB_MENU_ENGLISH As String = "ANGLAIS"

        Public Const SUB_MENU_FRENCH As String = "FRANÇAIS"
        Public Const SUB_MENU_GERMAN As String = "ALLEMAND"
        Public Const SUB_MENU_ITALIAN As String = "ITALIEN"
        Public Const SUB_MENU_DUTCH As String = "NÉERLANDAIS"
        Public Const SUB_MENU_SPANISH As String = "ESPANOL"
        Public Const SUB_MENU_PORTUGUESE As String = "PORTUGAIS"
        Public Const SUB_MENU_CHINESE As String = "CHINOIS"
        Public Const SUB_MENU_THAI As String = "THAILANDAIS"
        Public Const SUB_MENU_INDONESIAN As String = "INDONÉSIEN"
        Public Const SUB_MENU_ONOFF As String = "ON/OFF"
        Public Const SUB_MENU_CHANGE_PASS As String = "Modifier mot de passe"

        'Comonパネル
        Public Const SUB_MENU_ON As String = "ON"
        Public Const SUB_MENU_OFF As String = "OFF"
        Public Const LABEL_PRODUCT_INFORMATION As String = "Information produit"
        Public Const LABEL_MODEL_NO As String = "Référence:"
        Public Const LABEL_ID As String = "ID:"
        Public Const LABEL_NOTE1 As String = "NOTE 1:"
        Public Const LABEL_NOTE2 As String = "NOTE 2:"
        ''' <summary>
        ''' The apostrophe inside the quoted text is part of the string. Visual Basic treats ' as a
        ''' comment marker only outside string literals, so it needs no escaping here.
        ''' </summary>
        Public Const BUTTON_WRITE_SEREAL As String = "Ecrire l'ID"
        Public Const BUTTON_ERITE_TOOLNO As String = "Ecrire une note"
        Public Const LABEL_COMMON As String = "Paramètres communs"
        Public Const BUTTON_INITIALIZE As String = "Initialiser"

        Public Const LABEL_LIGHTING As String = "Éclairage:"
        Public Const COMBO_BRIGHT As String = "Brillant"
        Public Const COMBO_DIM As String = "Faible"
        Public Const COMBO_LIGHT_OFF As String = "OFF"

        Public Const COMBO_OFF As String = "OFF"
        Public Const LABEL_BUZZER As String = "Avertisseur sonore:"
        Public Const COMBO_ON As String = "ON"
        Public Const LABEL_TRIGGER As String = "Vitesse variable à la gâchette:"
        Public Const LABEL_ENABLE_ROTATION As String = "Activer le réglage du levier F/R:"
        ''' <summary>
        ''' COMBO_FWD_REV keeps a single ASCII &amp; between the two abbreviations, as ENGLISH does,
        ''' and is subject to the same access-key handling.
        ''' </summary>
        Public Const COMBO_FWD_REV As String = "Av & Ar"
        Public Const COMBO_FWD As String = "Vissage"
        Public Const COMBO_REV As String = "Dévissage"

        Public Const LABEL_INDICATION As String = "Indication OK / NON OK:"
        Public Const LABEL_TIMING As String = "OK Indication de durée:"
        Public Const COMBO_TORQUE_UP As String = "Phase principale finie"
        Public Const COMBO_WORK_FIX As String = "Phases terminées"
        Public Const LABEL_IMPACT_SPEED As String = "Chute de vitesse détectée:"
        Public Const COMBO_IMPACT_AUTOSTOP As String = "ON(auto-Stop)"
        Public Const COMBO_IMPACT_ALARM As String = "ON(Alarme d'alerte)"
        Public Const LABEL_ONLINE As String = "Champ mode de réglage:"
        ''' <summary>
        ''' MESSAGE_DISPLAY is longer here than in ENGLISH, and its bracketed part has two words
        ''' joined by a slash.
        ''' </summary>
        Public Const MESSAGE_DISPLAY As String = "Affichage (Connexion/Communication)"
        Public Const MESSAGE_NEXT As String = "Suivant :"
        Public Const MESSAGE_CONNECT As String = "Relier!"
        Public Const MESSAGE_DISCONNECT As String = "Déconnecter!"
        Public Const MESSAGE_COMMUNICATION As String = "Communication…"
        Public Const MESSAGE_SUCCESS As String = "Succès!"

        'STAGE COMMON
        Public Const LABEL_FORWARD As String = "Levier F / R: Position avant"
        Public Const LABEL_REVERSE As String = "Levier F / R: Position inversée"

        'SEATING PHASE
        Public Const LABEL_PRE_PHASE As String = "Pré phase"

        Public Const LABEL_DIRECTION As String = "Sens de rotation:"
        Public Const COMBO_ON_CW As String = "Horaire"
        Public Const COMBO_ON_CCW As String = "Anti-horaire"

        Public Const LABEL_FR_SPEED As String = "Vitesse:"

        Public Const LABEL_FR_CONDITION As String = "Condition:"
        Public Const COMBO_ANGLE As String = "Angle"
        Public Const COMBO_TIME As String = "Temps"

        Public Const LABEL_MAIN_CONTROL_PHASE As String = "Phase de contrôle principale"

        Public Const LABEL_MODE As String = "Mode:"
        Public Const COMBO_CONTROL_CW_MODE_FREEMODE As String = "Horaire mode libre"
        Public Const COMBO_CONTROL_CW_MODE_AUTOSTOP As String = "Horaire: mode arrêt auto serrage"
        Public Const COMBO_CONTROL_CW_MODE_LOOSE As String = "Horaire: mode arrêt auto desserrage"
        Public Const COMBO_CONTROL_CCW_MODE_FREEMODE As String = "Anti-horaire mode libre"
        Public Const COMBO_CONTROL_CCW_MODE_AUTOSTOP As String = "Anti-horaire: mode arrêt auto serrage"
        ''' <summary>
        ''' The six mode texts put the direction first, followed by a colon in the auto-stop forms.
        ''' The CCW loosening text is shorter than its CW counterpart.
        ''' </summary>
        Public Const COMBO_CONTROL_CCW_MODE_LOOSE As String = "Anti-horaire: arrêt auto desserrage"

        Public Const LABEL_FUNCTION As String = "Libre/arrêt automatique de serrage"

        Public Const LABEL_TORQUE As String = "Niveau de couple:"

        Public Const LABEL_DETECT_CANCEL As String = "Temps de détection invalide:"
        Public Const LABEL_RUNDOWN As String = "Niveau de performance:"

        Public Const LABEL_IMPACT_FORCE As String = "Force d'impacte:"

        Public Const COMBO_NORMAL As String = "Normal"
        Public Const COMBO_MIDDLE As String = "Moyen"
        Public Const COMBO_SOFT As String = "Faible"

        'LOOSING PHASE
        Public Const LABEL_LOOSE_PHASE As String = "Desserrage en arrête automatique"

        'POST PHASE
        Public Const LABEL_POST_PHASE As String = "Post-phase:"

        ''' <summary>
        ''' COMBO_TRIGGER_OFF here uses the French word for trigger release, followed by the ASCII
        ''' OFF.
        ''' </summary>
        Public Const COMBO_TRIGGER_OFF As String = "Détente OFF"

        'ALL PHASE COMMON
        Public Const LABEL_ALL_PHASE As String = "Toutes les phases"
        Public Const LABEL_WORKABLE As String = "Temps fonctionnement"

        Public Const LABEL_LO As String = "Min:"

        Public Const LABEL_HI As String = "Max:"

        'PC ACCESS
        Public Const LABEL_ACCESS_PC As String = "Accès PC"
        Public Const BUTTON_LOAD As String = "Charger"
        Public Const BUTTON_SAVE As String = "Enregistrer"

        'Tool access
        Public Const LABEL_ACCESS_TOOL As String = "Accès à l'outil"
        Public Const BUTTON_READ As String = "Lire"
        Public Const BUTTON_WRITE As String = "Ecrire"

        'FACTORY SETTING
        Public Const LABEL_FACTORY As String = "Paramètres d'usine" & vbCrLf & "Réglages"
        ''' <summary>
        ''' BUTTON_RESET differs from BUTTON_INITIALIZE in this structure, so the two buttons keep
        ''' distinct captions.
        ''' </summary>
        Public Const BUTTON_RESET As String = "Réinitialiser"

        'メンテナンスパネル
        Public Const LABEL_MAINTENANCE As String = "Informations sur" & vbCrLf & "la maintenance"
        Public Const TITLE_MAINTENANCE As String = "Informations sur la maintenance"

        'INFORMATION
        Public Const LABEL_INFORMATION As String = "informations Total"
        ''' <summary>
        ''' LABEL_TOTAL_TRIGGER_COUNT is split with vbCrLf before its last word and colon, and
        ''' LABEL_TRIP_TRIGGER_COUNT below follows the same split.
        ''' </summary>
        Public Const LABEL_TOTAL_TRIGGER_COUNT As String = "Nombre total d'action" & vbCrLf & "gâchette:"
        Public Const LABEL_TOTAL_AUTO_STOP_COUNT As String = "Nombre total d'arrêts auto:"
        Public Const LABEL_TOTAL_IMPACT_TIME_COUNT As String = "Temps total d'impact:"

        'TRIP INFORMATION
        Public Const LABEL_TRIP_INFORMATION As String = "Cumul informations"
        Public Const LABEL_TRIP_TRIGGER_COUNT As String = "Nombre période d'action" & vbCrLf & "gâchette:"
        Public Const LABEL_TRIP_AUTO_STOP_COUNT As String = "Cumul auto-stop :"
        Public Const LABEL_TRIP_IMPACT_TIME_COUNT As String = "Cumul temps de frappe :"
        ''' <summary>
        ''' LABEL_MAINTENANCE_DATE is split over two lines here. LABEL_TRIP_AUTO_STOP_COUNT and
        ''' LABEL_TRIP_IMPACT_TIME_COUNT above keep a space before their colon, unlike the other
        ''' counters.
        ''' </summary>
        Public Const LABEL_MAINTENANCE_DATE As String = "Dernière date" & vbCrLf & "de maintenance:"
        Public Const BUTTON_TRIP_INFORMATION_CLEAR As String = "Effacer les infos de cumul"

        'ALARM/STOP SETTING
        Public Const LABEL_ALARM_STOP As String = "Maintenace alarme / réglage arrêt"

        'COUNT SETTING
        Public Const LABEL_MAINTENANCE_COUNT_SETTING As String = "Paramètre décompte:"

        'SELECT MODE
        Public Const LABEL_SELECT_MODE As String = "Select Mode :"
        ''' <summary>
        ''' LABEL_SELECT_MODE just above keeps the English text in this structure, while the RADIO_
        ''' choices from here on are translated.
        ''' </summary>
        Public Const RADIO_OFF As String = "OFF"
        Public Const RADIO_ALARM As String = "Alarme"
        ''' <summary>
        ''' RADIO_ALARM_STOP joins its words with the French word for and, not an ampersand, so it
        ''' contains no character that access-key handling would change.
        ''' </summary>
        Public Const RADIO_ALARM_STOP As String = "Alarme et Arrêt"

        'TYPE
        Public Const LABEL_TYPE As String = "Type :"
        ''' <summary>
        ''' RADIO_TRIGGER_COUNT is split over two lines and ends with a colon here. It is the same
        ''' text as the two-line counter captions above, not the short radio form used in ENGLISH.
        ''' </summary>
        Public Const RADIO_TRIGGER_COUNT As String = "Nombre d'action" & vbCrLf & "gâchette:"
        Public Const RADIO_AUTO_SDTOP_COUNT As String = "Nombre Auto-Stop"

        'COUNT
        Public Const LABEL_ALARM_COUNT As String = "Nombre alarme:"
        Public Const LABEL_STOP_COUNT As String = "Nombre d'arrêts:"

        'TIME SETTING
        Public Const LABEL_MAINTENANCE_IMPACT_TIME_SETTING As String = "Réglage du temps de maintenance:"

        'IMPACT TIME
        Public Const RADIO_IMPACT_TIME As String = "Temps d'impacte"

        'TIME
        Public Const LABEL_ALARM_TIME As String = "Temps d'alarme:"
        Public Const LABEL_STOP_TIME As String = "Temps d'arrêt:"

        Public Const BUTTON_WRITE_ALARM As String = "Ecriture de maintenance"

        'フォルダーパネル
        Public Const TITLE_STORED As String = "Données stockées"
        Public Const LABEL_PATH As String = "Chemin:"
        Public Const BUTTON_SELECT As String = "Sélectionner"
        Public Const LABEL_SEARCH_WORD As String = "Mot de recherche:"
        Public Const BUTTON_SEARCH As String = "Rechercher"
        Public Const VIEW_LIST_MODEL_NO As String = "No. Modèle"
        Public Const VIEW_LIST_FILE_NAME As String = "Nom de fichier"
        Public Const BUTTON_DELETE As String = "Effacer"
        Public Const BUTTON_OK As String = "OK"

        '作業概略パネル
        Public Const TITLE_GRAPH As String = "Réglage graphe"
        Public Const LABEL_CW As String = "CW"
        Public Const LABEL_CCW As String = "CCW"
        Public Const LABEL_ANGLE As String = "angle"
        ''' <summary>
        ''' The graph ordinals are translated here, and they change style between the third and
        ''' fourth entries.
        ''' </summary>
        Public Const LABEL_1ST_PHASE_GRAPH As String = "1er"
        Public Const LABEL_2ND_PHASE_GRAPH As String = "2e"
        Public Const LABEL_3RD_PHASE_GRAPH As String = "3e"
        Public Const LABEL_4TH_PHASE_GRAPH As String = "4ème"
        Public Const LABEL_5TH_PHASE_GRAPH As String = "5ème"
        Public Const LABEL_TIGHT_PHASE_GRAPH As String = "Serrage"
        Public Const LABEL_AFTER_PHASE_GRAPH As String = "Après"
        Public Const LABEL_TIME As String = "temps"
        Public Const LABEL_PHASE As String = "Phase"
        Public Const LABEL_SPEED As String = "Vitesse"

        'セーブダイアログ
        Public Const TITLE_SAVE As String = "Enregistrer les paramètres"
        Public Const LABEL_SAVE_MODEL_NO As String = "No. Modèle:"
        Public Const LABEL_FILE_NAME As String = "Nom de fichier:"
        Public Const LABEL_SET_DATETIME As String = "Def Date/Temps"

        'バージョンパネル
        Public Const TITLE_VERSION As String = "Version"

        ''' <summary>
        ''' The product caption is split with vbCrLf before the series wording, like the ENGLISH
        ''' value.
        ''' </summary>
        Public Const LABEL_RALSANEX As String = "Paramètres outils industrie Ralsanex" & vbCrLf & "pour les séries TD/TW"

        Public Const LABEL_VERSION_NUM As String = "Ver. 1.0.0"

        Public Const LABEL_COPYRIGHT As String = "Copyright, Ralsanex Corp."

    End Structure


    ''' <summary>
    ''' Carries the German captions. It translates the graph labels down to bare digits for the
    ''' phases, and splits several long captions with vbCrLf.
    ''' </summary>
    Public Structure GERMAN

        'Form
        Public Const TITLE_MAIN As String = "Industriewerkzeug-Einstellungen für DT/TW Serie"

        'Menu ファイル(&P)
        Public Const MENU_LANGUAGE As String = "Sprache(&L)"

        Public Const MENU_PASSWORD As String = "Passwort(&P)"

        Public Const MENU_VERSION As String = "Version(&A)"

        Public Const SUB_MENU_JAPANESE As String = "JAPANISCH"
        Public Const SUB_MENU_ENGLISH As String = "ENGLISCH"

        Public Const SUB_MENU_FRENCH As String = "FRANZÖSISCH"
        Public Const SUB_MENU_GERMAN As String = "DEUTSCH"
        Public Const SUB_MENU_ITALIAN As String = "ITALIENISCH"
        Public Const SUB_MENU_DUTCH As String = "NIEDERLÄNDISCH"
        Public Const SUB_MENU_SPANISH As String = "SPANISCH"
        Public Const SUB_MENU_PORTUGUESE As String = "Portugiesisch"
        Public Const SUB_MENU_CHINESE As String = "Chinesisch"
        Public Const SUB_MENU_THAI As String = "Thailändisch"
        Public Const SUB_MENU_INDONESIAN As String = "Indonesisch"
        ''' <summary>
        ''' SUB_MENU_ONOFF is the German pair joined by a slash. SUB_MENU_ON, SUB_MENU_OFF,
        ''' COMBO_ON, COMBO_OFF, COMBO_LIGHT_OFF and RADIO_OFF reuse its two halves.
        ''' </summary>
        Public Const SUB_MENU_ONOFF As String = "Ein/Aus"
        Public Const SUB_MENU_CHANGE_PASS As String = "Passwort ändern"

        'Comonパネル
        Public Const SUB_MENU_ON As String = "Ein"
        Public Const SUB_MENU_OFF As String = "Aus"
        Public Const LABEL_PRODUCT_INFORMATION As String = "Produktinformation"
        Public Const LABEL_MODEL_NO As String = "Modell:"
        Public Const LABEL_ID As String = "ID:"
        Public Const LABEL_NOTE1 As String = "Anmerkung 1:"
        Public Const LABEL_NOTE2 As String = "Anmerkung 2:"
        Public Const BUTTON_WRITE_SEREAL As String = "ID schreiben"
        Public Const BUTTON_ERITE_TOOLNO As String = "Anmerkung schreiben"
        Public Const LABEL_COMMON As String = "Einstellungen"
        Public Const BUTTON_INITIALIZE As String = "Initialisieren"

        Public Const LABEL_LIGHTING As String = "Beleuchtung:"
        Public Const COMBO_BRIGHT As String = "Hell"
        Public Const COMBO_DIM As String = "Gedimmt"
        Public Const COMBO_LIGHT_OFF As String = "Aus"

        Public Const COMBO_OFF As String = "Aus"
        Public Const LABEL_BUZZER As String = "Summer:"
        Public Const COMBO_ON As String = "Ein"
        Public Const LABEL_TRIGGER As String = "Auslösegeschwindigkeit:"
        ''' <summary>
        ''' LABEL_ENABLE_ROTATION and the three lever choices below use right and left
        ''' abbreviations, the same ones LABEL_CW and LABEL_CCW use in the graph panel.
        ''' </summary>
        Public Const LABEL_ENABLE_ROTATION As String = "R/L-Umschaltung EIN:"
        Public Const COMBO_FWD_REV As String = "Re & Li"
        Public Const COMBO_FWD As String = "Drehr. Re"
        Public Const COMBO_REV As String = "Drehr. Li"

        ''' <summary>
        ''' LABEL_INDICATION uses the German abbreviations for OK and not OK, while LABEL_TIMING
        ''' still uses the ASCII OK.
        ''' </summary>
        Public Const LABEL_INDICATION As String = "IO / NIO Anzeige:"
        Public Const LABEL_TIMING As String = "OK Anzeige Zeitmessung:"
        Public Const COMBO_TORQUE_UP As String = "Hauptprüfung Ende"
        Public Const COMBO_WORK_FIX As String = "Alle Tests Ende"
        Public Const LABEL_IMPACT_SPEED As String = "Geschwindigkeitsabfall:"
        Public Const COMBO_IMPACT_AUTOSTOP As String = "EIN (Auto-Stop)"
        Public Const COMBO_IMPACT_ALARM As String = "EIN (Alarmton)"
        Public Const LABEL_ONLINE As String = "Feldeinstellungsmodus:"
        Public Const MESSAGE_DISPLAY As String = "Anzeige (Kommunikationsaufzeichnung)"
        Public Const MESSAGE_NEXT As String = "Nächster:"
        Public Const MESSAGE_CONNECT As String = "Verbunden!"
        Public Const MESSAGE_DISCONNECT As String = "Nicht verbunden!"
        Public Const MESSAGE_COMMUNICATION As String = "Kommunikation…"
        ''' <summary>
        ''' MESSAGE_SUCCESS has no exclamation mark here, unlike the other status messages of this
        ''' structure.
        ''' </summary>
        Public Const MESSAGE_SUCCESS As String = "Erfolgreich"

        'STAGE COMMON
        Public Const LABEL_FORWARD As String = "Drehrichtungsumschalter: Rechts"
        Public Const LABEL_REVERSE As String = "Drehrichtungsumschalter: Links"

        'SEATING PHASE
        Public Const LABEL_PRE_PHASE As String = "Vorprüfung"

        Public Const LABEL_DIRECTION As String = "Drehrichtung:"
        ''' <summary>
        ''' COMBO_ON_CW and COMBO_ON_CCW stay CW and CCW here, although the lever choices and graph
        ''' labels use German abbreviations. The direction list and the graph therefore show
        ''' different symbols for the same directions.
        ''' </summary>
        Public Const COMBO_ON_CW As String = "CW"
        Public Const COMBO_ON_CCW As String = "CCW"

        Public Const LABEL_FR_SPEED As String = "Geschwindigkeit:"

        Public Const LABEL_FR_CONDITION As String = "Zustand:"
        Public Const COMBO_ANGLE As String = "Winkel"
        Public Const COMBO_TIME As String = "Zeit"

        Public Const LABEL_MAIN_CONTROL_PHASE As String = "Hauptprüfung"

        Public Const LABEL_MODE As String = "Modus:"
        Public Const COMBO_CONTROL_CW_MODE_FREEMODE As String = "CW Freier Modus"
        Public Const COMBO_CONTROL_CW_MODE_AUTOSTOP As String = "CW Anziehen Auto Stop Modus"
        Public Const COMBO_CONTROL_CW_MODE_LOOSE As String = "CW Lösen Auto Stop Modus"
        Public Const COMBO_CONTROL_CCW_MODE_FREEMODE As String = "CCW Freier Modus"
        Public Const COMBO_CONTROL_CCW_MODE_AUTOSTOP As String = "CCW Anziehen Auto Stop Modus"
        Public Const COMBO_CONTROL_CCW_MODE_LOOSE As String = "CCW Lösen Auto Stop Modus"

        Public Const LABEL_FUNCTION As String = "Freies Anziehen Auto Stop Modus"

        Public Const LABEL_TORQUE As String = "Drehmomentstufe:"

        Public Const LABEL_DETECT_CANCEL As String = "Ungültige Erkennungszeit:"
        Public Const LABEL_RUNDOWN As String = "Reduzierungsgrad:"

        Public Const LABEL_IMPACT_FORCE As String = "Schlagkraft:"

        Public Const COMBO_NORMAL As String = "Normal"
        Public Const COMBO_MIDDLE As String = "Mittel"
        Public Const COMBO_SOFT As String = "Weich"

        'LOOSING PHASE
        Public Const LABEL_LOOSE_PHASE As String = "Lösen Auto Stop Modus"

        'POST PHASE
        Public Const LABEL_POST_PHASE As String = "Prüfung speichern"

        Public Const COMBO_TRIGGER_OFF As String = "Schalter AUS"

        'ALL PHASE COMMON
        Public Const LABEL_ALL_PHASE As String = "Alle Prüfungen"
        Public Const LABEL_WORKABLE As String = "Verarbeitbarer Zeitbereich"

        Public Const LABEL_LO As String = "Lo:"

        Public Const LABEL_HI As String = "Hi:"

        'PC ACCESS
        Public Const LABEL_ACCESS_PC As String = "Zugriff über PC"
        Public Const BUTTON_LOAD As String = "Laden"
        Public Const BUTTON_SAVE As String = "Speichern"

        'Tool access
        Public Const LABEL_ACCESS_TOOL As String = "Zugriff auf das" & vbCrLf & "Werkzeug"
        ''' <summary>
        ''' LABEL_ACCESS_TOOL just above is split with vbCrLf, while LABEL_ACCESS_PC stays on one
        ''' line.
        ''' </summary>
        Public Const BUTTON_READ As String = "Lesen"
        Public Const BUTTON_WRITE As String = "Schreiben"

        'FACTORY SETTING
        Public Const LABEL_FACTORY As String = "Werkseinstellung" & vbCrLf & "Einstellung"
        Public Const BUTTON_RESET As String = "Zurücksetzen"

        'メンテナンスパネル
        Public Const LABEL_MAINTENANCE As String = "Wartungsinformation"
        Public Const TITLE_MAINTENANCE As String = "Wartungsinformation"

        'INFORMATION
        Public Const LABEL_INFORMATION As String = "Gesamtanzeige"
        ''' <summary>
        ''' Both trigger counters are split with vbCrLf before their last word, which ends with a
        ''' colon and no space before it.
        ''' </summary>
        Public Const LABEL_TOTAL_TRIGGER_COUNT As String = "Zähler Schalterbetätigung" & vbCrLf & "Gesamt:"
        Public Const LABEL_TOTAL_AUTO_STOP_COUNT As String = "Auto-Stop Anzahl Gesamt:"
        Public Const LABEL_TOTAL_IMPACT_TIME_COUNT As String = "Schlagzeit Gesamt:"

        'TRIP INFORMATION
        Public Const LABEL_TRIP_INFORMATION As String = "Einzelanzeige"
        Public Const LABEL_TRIP_TRIGGER_COUNT As String = "Zähler Schalterbetätigung" & vbCrLf & "Trip:"
        Public Const LABEL_TRIP_AUTO_STOP_COUNT As String = "Anto-Stop Anzahl:"
        Public Const LABEL_TRIP_IMPACT_TIME_COUNT As String = "Schlagzeit:"
        Public Const LABEL_MAINTENANCE_DATE As String = "Zuletzt zurückgesetzt:"
        Public Const BUTTON_TRIP_INFORMATION_CLEAR As String = "Anzeige löschen"

        'ALARM/STOP SETTING
        Public Const LABEL_ALARM_STOP As String = "Wartungsalarm / Stoppeinstellung"

        'COUNT SETTING
        Public Const LABEL_MAINTENANCE_COUNT_SETTING As String = "Wartungsalarmeinstellungen:"

        'SELECT MODE
        Public Const LABEL_SELECT_MODE As String = "Modus auswählen:"
        Public Const RADIO_OFF As String = "Aus"
        Public Const RADIO_ALARM As String = "Alarm"
        ''' <summary>
        ''' RADIO_ALARM_STOP uses the doubled &amp;&amp; like ENGLISH, so one ampersand shows where
        ''' mnemonics are handled.
        ''' </summary>
        Public Const RADIO_ALARM_STOP As String = "Alarm && Stopp"

        'TYPE
        Public Const LABEL_TYPE As String = "Typ:"
        Public Const RADIO_TRIGGER_COUNT As String = "Zählt Schalter"
        Public Const RADIO_AUTO_SDTOP_COUNT As String = "Auto-Stopp-Zähler"

        'COUNT
        Public Const LABEL_ALARM_COUNT As String = "Alarmzähler:"
        Public Const LABEL_STOP_COUNT As String = "Stoppzähler:"

        'TIME SETTING
        Public Const LABEL_MAINTENANCE_IMPACT_TIME_SETTING As String = "Stoppeinstellung:"

        'IMPACT TIME
        Public Const RADIO_IMPACT_TIME As String = "Schlagzeit"

        'TIME
        Public Const LABEL_ALARM_TIME As String = "Alarmzeit:"
        Public Const LABEL_STOP_TIME As String = "Stoppzeit:"

        Public Const BUTTON_WRITE_ALARM As String = "Vorgabe im Werkzeug speichern"

        'フォルダーパネル
        Public Const TITLE_STORED As String = "Gespeicherte Daten"
        Public Const LABEL_PATH As String = "Pfad:"
        Public Const BUTTON_SELECT As String = "Auswählen"
        Public Const LABEL_SEARCH_WORD As String = "Wortsuche:"
        Public Const BUTTON_SEARCH As String = "Suchen"
        Public Const VIEW_LIST_MODEL_NO As String = "Modell"
        Public Const VIEW_LIST_FILE_NAME As String = "Dateiname"
        Public Const BUTTON_DELETE As String = "Löschen"
        Public Const BUTTON_OK As String = "OK"

        '作業概略パネル
        Public Const TITLE_GRAPH As String = "Anzeige Einstellungen"
        ''' <summary>
        ''' LABEL_CW and LABEL_CCW use the same right and left abbreviations as the lever choices,
        ''' not the CW and CCW of the direction list.
        ''' </summary>
        Public Const LABEL_CW As String = "Re"
        Public Const LABEL_CCW As String = "Li"
        Public Const LABEL_ANGLE As String = "Winkel"
        ''' <summary>
        ''' The five numbered phase texts are bare digits here, the shortest form in any structure.
        ''' </summary>
        Public Const LABEL_1ST_PHASE_GRAPH As String = "1"
        Public Const LABEL_2ND_PHASE_GRAPH As String = "2"
        Public Const LABEL_3RD_PHASE_GRAPH As String = "3"
        Public Const LABEL_4TH_PHASE_GRAPH As String = "4"
        Public Const LABEL_5TH_PHASE_GRAPH As String = "5"
        Public Const LABEL_TIGHT_PHASE_GRAPH As String = "Anzugsstufe"
        Public Const LABEL_AFTER_PHASE_GRAPH As String = "Danach"
        Public Const LABEL_TIME As String = "Zeit"
        Public Const LABEL_PHASE As String = "Stufe"
        Public Const LABEL_SPEED As String = "Geschwindigkeit"

        'セーブダイアログ
        Public Const TITLE_SAVE As String = "Einstellungen speichern"
        Public Const LABEL_SAVE_MODEL_NO As String = "Modell:"
        Public Const LABEL_FILE_NAME As String = "Dateiname:"
        ''' <summary>
        ''' LABEL_SET_DATETIME is split with vbCrLf between the date/time part and the verb.
        ''' </summary>
        Public Const LABEL_SET_DATETIME As String = "Datum/Uhrzeit" & vbCrLf & "einstellen"

        'バージョンパネル
        Public Const TITLE_VERSION As String = "Version"

        Public Const LABEL_RALSANEX As String = "Industriewerkzeug-Einstellungen" & vbCrLf & "für DT/TW Serie"

        Public Const LABEL_VERSION_NUM As String = "Ver. 1.0.0"

        Public Const LABEL_COPYRIGHT As String = "Copyright, Ralsanex Corp."

    End Structure


    ''' <summary>
    ''' Carries the Italian captions. The direction choices use short letter prefixes that the six
    ''' mode texts repeat, and the graph labels are fully translated.
    ''' </summary>
    Public Structure ITALIAN

        'Form
        Public Const TITLE_MAIN As String = "Impostazione utensili Ralsanex industria serie TD/TW"

        'Menu ファイル(&P)
        Public Const MENU_LANGUAGE As String = "Lingua(&L)"

        Public Const MENU_PASSWORD As String = "Password(&P)"

        Public Const MENU_VERSION As String = "Versione(&A)"

        ''' <summary>
        ''' The language names are in mixed case here, not the capitals of ENGLISH and FRENCH.
        ''' </summary>
        Public Const SUB_MENU_JAPANESE As String = "Giapponese"
        Public Const SUB_MENU_ENGLISH As String = "Inglese"

        Public Const SUB_MENU_FRENCH As String = "Francese"
        Public Const SUB_MENU_GERMAN As String = "Tedesco"
        Public Const SUB_MENU_ITALIAN As String = "Italiano"
        Public Const SUB_MENU_DUTCH As String = "Olandese"
        Public Const SUB_MENU_SPANISH As String = "Spagnolo"
        Public Const SUB_MENU_PORTUGUESE As String = "Portoghese"
        Public Const SUB_MENU_CHINESE As String = "Cinese"
        Public Const SUB_MENU_THAI As String = "Thailandese"
        Public Const SUB_MENU_INDONESIAN As String = "Indonesiano"
        Public Const SUB_MENU_ONOFF As String = "ON/OFF"
        Public Const SUB_MENU_CHANGE_PASS As String = "Cambio password"

        'Comonパネル
        Public Const SUB_MENU_ON As String = "ON"
        Public Const SUB_MENU_OFF As String = "OFF"
        Public Const LABEL_PRODUCT_INFORMATION As String = "Informazioni Utensile"
        Public Const LABEL_MODEL_NO As String = "Modello:"
        Public Const LABEL_ID As String = "ID:"
        Public Const LABEL_NOTE1 As String = "Nota1:"
        Public Const LABEL_NOTE2 As String = "Nota2:"
        Public Const BUTTON_WRITE_SEREAL As String = "Scrivi ID"
        Public Const BUTTON_ERITE_TOOLNO As String = "Scrivi Note"
        Public Const LABEL_COMMON As String = "Configurazione Generale"
        Public Const BUTTON_INITIALIZE As String = "Inizializzazione"

        Public Const LABEL_LIGHTING As String = "Luminosità:"
        Public Const COMBO_BRIGHT As String = "Max"
        Public Const COMBO_DIM As String = "Min"
        Public Const COMBO_LIGHT_OFF As String = "OFF"

        Public Const COMBO_OFF As String = "OFF"
        Public Const LABEL_BUZZER As String = "Segnalatore Acustico:"
        Public Const COMBO_ON As String = "ON"
        Public Const LABEL_TRIGGER As String = "Interruttore variazione velocità:"
        Public Const LABEL_ENABLE_ROTATION As String = "Abilita impostazione leva F/R:"
        Public Const COMBO_FWD_REV As String = "Avv. & Svit."
        Public Const COMBO_FWD As String = "Avv."
        Public Const COMBO_REV As String = "Svit."

        Public Const LABEL_INDICATION As String = "Indicazione Led OK/NOK:"
        Public Const LABEL_TIMING As String = "Indicazione tempi OK:"
        Public Const COMBO_TORQUE_UP As String = "Fase principale terminata"
        Public Const COMBO_WORK_FIX As String = "Tutte le fasi terminate"
        Public Const LABEL_IMPACT_SPEED As String = "Rilevamento caduta di velocità:"
        Public Const COMBO_IMPACT_AUTOSTOP As String = "ON (Auto-Stop)"
        Public Const COMBO_IMPACT_ALARM As String = "ON (Avviso di allarme)"
        Public Const LABEL_ONLINE As String = "Modalità di impostazione campo:"
        Public Const MESSAGE_DISPLAY As String = "Display ( log di comunicazione )"
        Public Const MESSAGE_NEXT As String = "Prossimo:"
        Public Const MESSAGE_CONNECT As String = "Connesso!"
        Public Const MESSAGE_DISCONNECT As String = "Disconnesso!"
        Public Const MESSAGE_COMMUNICATION As String = "Comunicazione…"
        Public Const MESSAGE_SUCCESS As String = "Successo!"

        'STAGE COMMON
        Public Const LABEL_FORWARD As String = "Leva reversibilità: avvitatura"
        Public Const LABEL_REVERSE As String = "Leva reversibilità: svitatura"

        'SEATING PHASE
        Public Const LABEL_PRE_PHASE As String = "Pre fase"

        Public Const LABEL_DIRECTION As String = "Direzione rotazione:"
        ''' <summary>
        ''' The direction choices begin with the short prefixes O and AO, followed by a bracketed
        ''' abbreviation. The mode texts below reuse O and AO as their leading prefix.
        ''' </summary>
        Public Const COMBO_ON_CW As String = "O (orario)"
        Public Const COMBO_ON_CCW As String = "AO (antior)"

        Public Const LABEL_FR_SPEED As String = "Velocita:"

        Public Const LABEL_FR_CONDITION As String = "Condizione:"
        Public Const COMBO_ANGLE As String = "Angolo"
        Public Const COMBO_TIME As String = "Tempo"

        Public Const LABEL_MAIN_CONTROL_PHASE As String = "Fase controllo principale"

        Public Const LABEL_MODE As String = "Modalità:"
        ''' <summary>
        ''' Each mode text starts with the O or AO prefix and a hyphen, so the direction of a mode
        ''' can be read from its first letters.
        ''' </summary>
        Public Const COMBO_CONTROL_CW_MODE_FREEMODE As String = "O-modalità libera"
        Public Const COMBO_CONTROL_CW_MODE_AUTOSTOP As String = "O-serraggio arresto automatico"
        Public Const COMBO_CONTROL_CW_MODE_LOOSE As String = "O-allentamento arresto automatico"
        Public Const COMBO_CONTROL_CCW_MODE_FREEMODE As String = "AO-modalità libera"
        Public Const COMBO_CONTROL_CCW_MODE_AUTOSTOP As String = "AO-serraggio arresto automatico"
        Public Const COMBO_CONTROL_CCW_MODE_LOOSE As String = "AO-allentamento arresto automatico"

        Public Const LABEL_FUNCTION As String = "Arresto automatico libero/serraggio"

        Public Const LABEL_TORQUE As String = "Livello coppia serraggio:"

        Public Const LABEL_DETECT_CANCEL As String = "Tempo non valido:"

        Public Const LABEL_RUNDOWN As String = "Livello avvitatura:"

        Public Const LABEL_IMPACT_FORCE As String = "Forza impatto:"

        Public Const COMBO_NORMAL As String = "Normale"
        Public Const COMBO_MIDDLE As String = "Medio"
        Public Const COMBO_SOFT As String = "Basso"

        'LOOSING PHASE
        Public Const LABEL_LOOSE_PHASE As String = "Arresto automatico allentamento"

        'POST PHASE
        Public Const LABEL_POST_PHASE As String = "Post fase"

        Public Const COMBO_TRIGGER_OFF As String = "Interr. OFF"

        'ALL PHASE COMMON
        Public Const LABEL_ALL_PHASE As String = "Tutte le fasi"
        Public Const LABEL_WORKABLE As String = "Intervallo tempo lavoro"

        ''' <summary>
        ''' LABEL_LO and LABEL_HI are single letters with a colon here, the shortest range captions
        ''' in any structure.
        ''' </summary>
        Public Const LABEL_LO As String = "L:"

        Public Const LABEL_HI As String = "H:"

        'PC ACCESS
        Public Const LABEL_ACCESS_PC As String = "Accesso al PC"
        Public Const BUTTON_LOAD As String = "Carico"
        Public Const BUTTON_SAVE As String = "Salvare"

        'Tool access
        Public Const LABEL_ACCESS_TOOL As String = "Accesso all'utensile"
        Public Const BUTTON_READ As String = "Lettura"
        Public Const BUTTON_WRITE As String = "Scrittura"

        'FACTORY SETTING
        Public Const LABEL_FACTORY As String = "Inizializzazione" & vbCrLf & "fabbrica Impostazione"
        Public Const BUTTON_RESET As String = "Reimpostare"

        'メンテナンスパネル
        Public Const LABEL_MAINTENANCE As String = "Informazioni" & vbCrLf & "manutenzione"
        Public Const TITLE_MAINTENANCE As String = "Informazioni sulla manutenzione"

        'INFORMATION
        Public Const LABEL_INFORMATION As String = "Informazioni generali"
        ''' <summary>
        ''' The trigger counters are split with vbCrLf before the word ending in a colon.
        ''' </summary>
        Public Const LABEL_TOTAL_TRIGGER_COUNT As String = "Conteggio tot. attivazioni" & vbCrLf & "pulsante:"
        Public Const LABEL_TOTAL_AUTO_STOP_COUNT As String = "Conteggio totale auto-stop:"
        Public Const LABEL_TOTAL_IMPACT_TIME_COUNT As String = "Tempo di impatto totale:"

        'TRIP INFORMATION
        Public Const LABEL_TRIP_INFORMATION As String = "Informazioni attività"
        Public Const LABEL_TRIP_TRIGGER_COUNT As String = "Conteggio parziale attivazioni" & vbCrLf & "pulsante:"
        Public Const LABEL_TRIP_AUTO_STOP_COUNT As String = "Conteggio auto stop:"
        Public Const LABEL_TRIP_IMPACT_TIME_COUNT As String = "Tempo impatto:"
        Public Const LABEL_MAINTENANCE_DATE As String = "Data ultima manutenzione:"
        Public Const BUTTON_TRIP_INFORMATION_CLEAR As String = "Cancella informazioni attività"

        'ALARM/STOP SETTING
        Public Const LABEL_ALARM_STOP As String = "Impostazione manutenzione allarme/arresto"

        'COUNT SETTING
        Public Const LABEL_MAINTENANCE_COUNT_SETTING As String = "Impostazione manutenzione conteggio:"

        'SELECT MODE
        Public Const LABEL_SELECT_MODE As String = "Seleziona modalità:"
        Public Const RADIO_OFF As String = "OFF"
        ''' <summary>
        ''' RADIO_ALARM and RADIO_ALARM_STOP both end with a trailing space, which counts in any
        ''' length or text comparison. RADIO_ALARM_STOP still uses the doubled &amp;&amp;.
        ''' </summary>
        Public Const RADIO_ALARM As String = "Allarme "
        Public Const RADIO_ALARM_STOP As String = "Allarme && Stop "

        'TYPE
        Public Const LABEL_TYPE As String = "Tipo:"
        Public Const RADIO_TRIGGER_COUNT As String = "Conteggio"
        ''' <summary>
        ''' RADIO_AUTO_SDTOP_COUNT here ends with a colon and is the same text as
        ''' LABEL_TRIP_AUTO_STOP_COUNT above.
        ''' </summary>
        Public Const RADIO_AUTO_SDTOP_COUNT As String = "Conteggio auto stop:"

        'COUNT
        Public Const LABEL_ALARM_COUNT As String = "Cont. allarme:"
        Public Const LABEL_STOP_COUNT As String = "Cont. arresto:"

        'TIME SETTING
        Public Const LABEL_MAINTENANCE_IMPACT_TIME_SETTING As String = "Impostazione del tempo di manutenzione:"

        'IMPACT TIME
        Public Const RADIO_IMPACT_TIME As String = "Tempo impatto"

        'TIME
        Public Const LABEL_ALARM_TIME As String = "Tempo allarme:"
        Public Const LABEL_STOP_TIME As String = "Tempo arresto:"

        Public Const BUTTON_WRITE_ALARM As String = "Scrittura impostazione strumento"

        'フォルダーパネル
        Public Const TITLE_STORED As String = "Programmi memorizzati"
        Public Const LABEL_PATH As String = "Percorso:"
        Public Const BUTTON_SELECT As String = "Seleziona"
        Public Const LABEL_SEARCH_WORD As String = "Cerca file:"
        Public Const BUTTON_SEARCH As String = "Cerca"
        Public Const VIEW_LIST_MODEL_NO As String = "Modello utensile"
        Public Const VIEW_LIST_FILE_NAME As String = "Nome File"
        Public Const BUTTON_DELETE As String = "Elimina"
        Public Const BUTTON_OK As String = "OK"

        '作業概略パネル
        Public Const TITLE_GRAPH As String = "Grafico Impostazioni cicli"
        ''' <summary>
        ''' LABEL_CW and LABEL_CCW are the full Italian words for clockwise and anticlockwise,
        ''' unlike the O and AO prefixes used in the direction list.
        ''' </summary>
        Public Const LABEL_CW As String = "orario"
        Public Const LABEL_CCW As String = "antiorario"
        Public Const LABEL_ANGLE As String = "Angolo"
        ''' <summary>
        ''' Each numbered phase text joins a digit, a degree-sign style ordinal mark and the word
        ''' for phase, with no space in between.
        ''' </summary>
        Public Const LABEL_1ST_PHASE_GRAPH As String = "1°fase"
        Public Const LABEL_2ND_PHASE_GRAPH As String = "2°fase"
        Public Const LABEL_3RD_PHASE_GRAPH As String = "3°fase"
        Public Const LABEL_4TH_PHASE_GRAPH As String = "4°fase"
        Public Const LABEL_5TH_PHASE_GRAPH As String = "5°fase"
        Public Const LABEL_TIGHT_PHASE_GRAPH As String = "Serraggio"
        Public Const LABEL_AFTER_PHASE_GRAPH As String = "Dopo Serraggio"
        Public Const LABEL_TIME As String = "Tempo"
        Public Const LABEL_PHASE As String = "Fase"
        Public Const LABEL_SPEED As String = "Velocità"

        'セーブダイアログ
        Public Const TITLE_SAVE As String = "Menu salvataggio dati"
        Public Const LABEL_SAVE_MODEL_NO As String = "Modello Utensile:"
        Public Const LABEL_FILE_NAME As String = "Nome File:"
        Public Const LABEL_SET_DATETIME As String = "Imposta data/ora"

        'バージョンパネル
        Public Const TITLE_VERSION As String = "Versione"

        ''' <summary>
        ''' The product caption is split with vbCrLf before the series wording, as in ENGLISH.
        ''' </summary>
        Public Const LABEL_RALSANEX As String = "Impostaz. utensili industria Ralsanex" & vbCrLf & "serie TD/TW"

        Public Const LABEL_VERSION_NUM As String = "Ver. 1.0.0"

        Public Const LABEL_COPYRIGHT As String = "Copyright, Ralsanex Corp."

    End Structure


    ''' <summary>
    ''' TITLE_MAIN and LABEL_RALSANEX keep the English wording here. This structure declares one
    ''' name that no other structure has, LABEL_SAVE_FILE_NO, and LABEL_VERSION_NUM uses the prefix
    ''' "Versie".
    ''' </summary>
    Public Structure DUTCH

        'Form
        Public Const TITLE_MAIN As String = "Ralsanex Industry Tool Settings for TD/TW series"

        'Menu ファイル(&P)
        Public Const MENU_LANGUAGE As String = "Taal(&L)"

        Public Const MENU_PASSWORD As String = "Wachtwoord(&P)"

        Public Const MENU_VERSION As String = "Versie(&A)"

        Public Const SUB_MENU_JAPANESE As String = "Japans"
        Public Const SUB_MENU_ENGLISH As String = "Engels"

        Public Const SUB_MENU_FRENCH As String = "Frans"
        Public Const SUB_MENU_GERMAN As String = "Duits"
        Public Const SUB_MENU_ITALIAN As String = "Italiaans"
        Public Const SUB_MENU_DUTCH As String = "Nederlands"
        Public Const SUB_MENU_SPANISH As String = "Spaans"
        Public Const SUB_MENU_PORTUGUESE As String = "Portugees"
        Public Const SUB_MENU_CHINESE As String = "Chinees"
        Public Const SUB_MENU_THAI As String = "Thais"
        Public Const SUB_MENU_INDONESIAN As String = "Indonesisch"
        ''' <summary>
        ''' The on/off texts use the Dutch words in capitals. SUB_MENU_ON and SUB_MENU_OFF reuse the
        ''' two halves of SUB_MENU_ONOFF.
        ''' </summary>
        Public Const SUB_MENU_ONOFF As String = "AAN/UIT"
        Public Const SUB_MENU_CHANGE_PASS As String = "Wijzig wachtwoord"

        'Comonパネル
        Public Const SUB_MENU_ON As String = "AAN"
        Public Const SUB_MENU_OFF As String = "UIT"
        Public Const LABEL_PRODUCT_INFORMATION As String = "Product Informatie"
        Public Const LABEL_MODEL_NO As String = "Modelnummer:"
        Public Const LABEL_ID As String = "ID:"
        Public Const LABEL_NOTE1 As String = "Notitie1:"
        Public Const LABEL_NOTE2 As String = "Notitie2:"
        Public Const BUTTON_WRITE_SEREAL As String = "ID opslaan"
        Public Const BUTTON_ERITE_TOOLNO As String = "Notitie opslaan"
        Public Const LABEL_COMMON As String = "Algemene instellingen"
        Public Const BUTTON_INITIALIZE As String = "Initialiseren"

        Public Const LABEL_LIGHTING As String = "Verlichting:"
        Public Const COMBO_BRIGHT As String = "Helder"
        Public Const COMBO_DIM As String = "Duister"
        Public Const COMBO_LIGHT_OFF As String = "UIT"

        Public Const COMBO_OFF As String = "UIT"
        Public Const LABEL_BUZZER As String = "Zoemer:"
        Public Const COMBO_ON As String = "AAN"
        Public Const LABEL_TRIGGER As String = "Variabel rpm schakelaar:"
        Public Const LABEL_ENABLE_ROTATION As String = "Instelling L / R schakelaar:"
        Public Const COMBO_FWD_REV As String = "Rechts & Linksom"
        Public Const COMBO_FWD As String = "Rechtsom"
        Public Const COMBO_REV As String = "Linksom"

        Public Const LABEL_INDICATION As String = "OK/NIET OK indicatie:"
        Public Const LABEL_TIMING As String = "OK indicatie timing:"
        Public Const COMBO_TORQUE_UP As String = "Hoofd Fase Afwerking"
        Public Const COMBO_WORK_FIX As String = "Alle Fase Afwerking"
        Public Const LABEL_IMPACT_SPEED As String = "Detectie vermindering rpm:"
        Public Const COMBO_IMPACT_AUTOSTOP As String = "Aan (auto stop)"
        Public Const COMBO_IMPACT_ALARM As String = "Aan (alarm)"
        Public Const LABEL_ONLINE As String = "Veld instelling modus:"
        Public Const MESSAGE_DISPLAY As String = "Weergave (communicatie log)"
        Public Const MESSAGE_NEXT As String = "Volgende:"
        Public Const MESSAGE_CONNECT As String = "Verbind!"
        Public Const MESSAGE_DISCONNECT As String = "Verbreek verbinding!"
        ''' <summary>
        ''' MESSAGE_COMMUNICATION ends in three asterisks here, not the ellipsis character used in
        ''' ENGLISH.
        ''' </summary>
        Public Const MESSAGE_COMMUNICATION As String = "Communicatie***"
        Public Const MESSAGE_SUCCESS As String = "Succes!"

        'STAGE COMMON
        Public Const LABEL_FORWARD As String = "Omkeerschakelaar: Rechtsom"
        Public Const LABEL_REVERSE As String = "Omkeerschakelaar: Linksom"

        'SEATING PHASE
        Public Const LABEL_PRE_PHASE As String = "Voor Fase"

        Public Const LABEL_DIRECTION As String = "Rotatie mogelijk:"
        ''' <summary>
        ''' COMBO_ON_CW and COMBO_ON_CCW hold the same words as COMBO_FWD and COMBO_REV, and
        ''' LABEL_CW and LABEL_CCW in the graph panel match them as well.
        ''' </summary>
        Public Const COMBO_ON_CW As String = "Rechtsom"
        Public Const COMBO_ON_CCW As String = "Linksom"

        Public Const LABEL_FR_SPEED As String = "Snelheid:"

        Public Const LABEL_FR_CONDITION As String = "Conditie:"
        Public Const COMBO_ANGLE As String = "Hoek"
        Public Const COMBO_TIME As String = "Tijd"

        Public Const LABEL_MAIN_CONTROL_PHASE As String = "Hoofd Besturings Fase"

        Public Const LABEL_MODE As String = "Modus:"
        Public Const COMBO_CONTROL_CW_MODE_FREEMODE As String = "Rechtsom Vrije Modus"
        Public Const COMBO_CONTROL_CW_MODE_AUTOSTOP As String = "Rechtsom Verbinden Auto Stop"
        Public Const COMBO_CONTROL_CW_MODE_LOOSE As String = "Rechtom Losdraaien Auto Stop"
        Public Const COMBO_CONTROL_CCW_MODE_FREEMODE As String = "Linksom Vrije Modus"
        Public Const COMBO_CONTROL_CCW_MODE_AUTOSTOP As String = "Linksom Verbinden Auto Stop"
        Public Const COMBO_CONTROL_CCW_MODE_LOOSE As String = "Linksom Losdraaien Auto Stop"

        Public Const LABEL_FUNCTION As String = "Los / Vast Auto Stop modus"

        Public Const LABEL_TORQUE As String = "Koppel:"

        Public Const LABEL_DETECT_CANCEL As String = "Detectie ongeldige tijd:"
        Public Const LABEL_RUNDOWN As String = "Rundown niveau:"

        Public Const LABEL_IMPACT_FORCE As String = "Slagkracht:"

        Public Const COMBO_NORMAL As String = "Normaal"
        Public Const COMBO_MIDDLE As String = "Middel"
        Public Const COMBO_SOFT As String = "Zacht"

        'LOOSING PHASE
        Public Const LABEL_LOOSE_PHASE As String = "Losdraaien Auto Stop Modus"

        'POST PHASE
        Public Const LABEL_POST_PHASE As String = "Na de Fase"

        Public Const COMBO_TRIGGER_OFF As String = "Schakelaar UIT"

        'ALL PHASE COMMON
        Public Const LABEL_ALL_PHASE As String = "Alle Fase"
        Public Const LABEL_WORKABLE As String = "Effectieve werktijd"

        Public Const LABEL_LO As String = "Laag:"

        Public Const LABEL_HI As String = "Hoog:"

        'PC ACCESS
        Public Const LABEL_ACCESS_PC As String = "Toegang tot PC"
        Public Const BUTTON_LOAD As String = "Laden"
        Public Const BUTTON_SAVE As String = "Opslaan"

        'Tool access
        Public Const LABEL_ACCESS_TOOL As String = "Toegang tot Machine"
        Public Const BUTTON_READ As String = "Lezen"
        Public Const BUTTON_WRITE As String = "Schrijven"

        'FACTORY SETTING
        Public Const LABEL_FACTORY As String = "Fabrieksinstelling"
        Public Const BUTTON_RESET As String = "Reset"

        'メンテナンスパネル
        Public Const LABEL_MAINTENANCE As String = "Onderhoudsinformatie"
        Public Const TITLE_MAINTENANCE As String = "Onderhoudsinformatie"

        'INFORMATION
        Public Const LABEL_INFORMATION As String = "Totale Informatie"
        Public Const LABEL_TOTAL_TRIGGER_COUNT As String = "Totaal aant.inschakelingen:"
        Public Const LABEL_TOTAL_AUTO_STOP_COUNT As String = "Totaal aantal Auto-Stop:"
        Public Const LABEL_TOTAL_IMPACT_TIME_COUNT As String = "Totale Werktijd:"

        'TRIP INFORMATION
        Public Const LABEL_TRIP_INFORMATION As String = "Interval Informatie"
        ''' <summary>
        ''' The trip counters are split with vbCrLf before a trailing phrase that ends with a colon,
        ''' while LABEL_TRIP_IMPACT_TIME_COUNT below stays on one line.
        ''' </summary>
        Public Const LABEL_TRIP_TRIGGER_COUNT As String = "Aantal inschakelingen" & vbCrLf & "per interval:"
        Public Const LABEL_TRIP_AUTO_STOP_COUNT As String = "Aantal Auto-Stop" & vbCrLf & "per interval:"
        Public Const LABEL_TRIP_IMPACT_TIME_COUNT As String = "Werktijd per interval:"
        Public Const LABEL_MAINTENANCE_DATE As String = "Datum laatste onderhoud:"
        Public Const BUTTON_TRIP_INFORMATION_CLEAR As String = "Reset Interval Informatie"

        'ALARM/STOP SETTING
        Public Const LABEL_ALARM_STOP As String = "Onderhoud Alarm / Stop instelling"

        'COUNT SETTING
        Public Const LABEL_MAINTENANCE_COUNT_SETTING As String = "Onderhoudsinstelling aantallen:"

        'SELECT MODE
        Public Const LABEL_SELECT_MODE As String = "Selecteer Modus:"
        Public Const RADIO_OFF As String = "UIT"
        Public Const RADIO_ALARM As String = "Alarm"
        ''' <summary>
        ''' RADIO_ALARM_STOP uses the doubled &amp;&amp; like ENGLISH.
        ''' </summary>
        Public Const RADIO_ALARM_STOP As String = "Alarm && stop"

        'TYPE
        Public Const LABEL_TYPE As String = "Type:"
        Public Const RADIO_TRIGGER_COUNT As String = "Aant.inschakelingen"
        Public Const RADIO_AUTO_SDTOP_COUNT As String = "Auto-Stop aantal"

        'COUNT
        Public Const LABEL_ALARM_COUNT As String = "Alarm aantal:"
        Public Const LABEL_STOP_COUNT As String = "Stop aantal:"

        'TIME SETTING
        Public Const LABEL_MAINTENANCE_IMPACT_TIME_SETTING As String = "Onderhoudsinstelling Tijd:"

        'IMPACT TIME
        Public Const RADIO_IMPACT_TIME As String = "Werktijd"

        'TIME
        Public Const LABEL_ALARM_TIME As String = "Alarm Tijd:"
        Public Const LABEL_STOP_TIME As String = "Stop Tijd:"

        Public Const BUTTON_WRITE_ALARM As String = "Schrijf Instellingen naar Machine"

        'フォルダーパネル
        Public Const TITLE_STORED As String = "Opgeslagen data"
        ''' <summary>
        ''' LABEL_PATH is split with vbCrLf, and its colon sits at the end of the first line rather
        ''' than at the end of the whole text.
        ''' </summary>
        Public Const LABEL_PATH As String = "Bestands-:" & vbCrLf & "locatie"
        Public Const BUTTON_SELECT As String = "Selecteer"
        Public Const LABEL_SEARCH_WORD As String = "Zoek woord:"
        Public Const BUTTON_SEARCH As String = "Zoek"
        Public Const VIEW_LIST_MODEL_NO As String = "Modelnummer"
        Public Const VIEW_LIST_FILE_NAME As String = "Documentnaam"
        Public Const BUTTON_DELETE As String = "Verwijder"
        Public Const BUTTON_OK As String = "OK"

        '作業概略パネル
        Public Const TITLE_GRAPH As String = "Instelling grafiek"
        ''' <summary>
        ''' LABEL_CW and LABEL_CCW hold the same Dutch words as the direction choices, so the graph
        ''' and the list agree in this language.
        ''' </summary>
        Public Const LABEL_CW As String = "Rechtsom"
        Public Const LABEL_CCW As String = "Linksom"
        Public Const LABEL_ANGLE As String = "hoek"
        Public Const LABEL_1ST_PHASE_GRAPH As String = "1e"
        Public Const LABEL_2ND_PHASE_GRAPH As String = "2e"
        Public Const LABEL_3RD_PHASE_GRAPH As String = "3e"
        Public Const LABEL_4TH_PHASE_GRAPH As String = "4e"
        Public Const LABEL_5TH_PHASE_GRAPH As String = "5e"
        Public Const LABEL_TIGHT_PHASE_GRAPH As String = "Compleet"
        Public Const LABEL_AFTER_PHASE_GRAPH As String = "Na"
        Public Const LABEL_TIME As String = "tijd"
        Public Const LABEL_PHASE As String = "Fase"
        Public Const LABEL_SPEED As String = "Snelheid"

        'セーブダイアログ
        Public Const TITLE_SAVE As String = "Bewaar de instellingen"
        Public Const LABEL_SAVE_FILE_NO As String = "Bestandsnaam"
        Public Const LABEL_SAVE_MODEL_NO As String = "Modelnummer:"
        Public Const LABEL_FILE_NAME As String = "Bestandsnaam:"
        Public Const LABEL_SET_DATETIME As String = "Datum / Tijd"

        'バージョンパネル
        Public Const TITLE_VERSION As String = "Versie"

        Public Const LABEL_RALSANEX As String = "Ralsanex Industry Tool Settings" & vbCrLf & "for TD/TW series"

        Public Const LABEL_VERSION_NUM As String = "Versie 1.0.0"

        Public Const LABEL_COPYRIGHT As String = "Copyright, Ralsanex Corp."

    End Structure


    Public Structure SPANISH

        'Form
        Public Const TITLE_MAIN As String = "Configuración de Herramientas Industriales Ralsanex Series TD/TW"

        'Menu ファイル(&P)
        Public Const MENU_LANGUAGE As String = "Idioma(&L)"

        Public Const MENU_PASSWORD As String = "Contraseña(&P)"

        Public Const MENU_VERSION As String = "Versión(&A)"

        Public Const SUB_MENU_JAPANESE As String = "JAPONÉS"
        Public Const SUB_MENU_ENGLISH As String = "INGLÉS"

        Public Const SUB_MENU_FRENCH As String = "FRANCÉS"
        Public Const SUB_MENU_GERMAN As String = "ALEMÁN"
        Public Const SUB_MENU_ITALIAN As String = "ITALIANO"
        Public Const SUB_MENU_DUTCH As String = "HOLANDÉS"
        Public Const SUB_MENU_SPANISH As String = "ESPAÑOL"
        Public Const SUB_MENU_PORTUGUESE As String = "PORTUGUÉS"
        Public Const SUB_MENU_CHINESE As String = "CHINO"
        Public Const SUB_MENU_THAI As String = "THAILANDÉS"
        Public Const SUB_MENU_INDONESIAN As String = "INDONESIO"
        ''' <summary>
        ''' SUB_MENU_ONOFF spells out both states in full words joined by a slash, the longest
        ''' on/off text in any structure.
        ''' </summary>
        Public Const SUB_MENU_ONOFF As String = "Encendido/Apagado"
        Public Const SUB_MENU_CHANGE_PASS As String = "Cambio de contraseña"

        'Comonパネル
        Public Const SUB_MENU_ON As String = "Encendido"
        Public Const SUB_MENU_OFF As String = "Apagado"
        Public Const LABEL_PRODUCT_INFORMATION As String = "Información del producto"
        Public Const LABEL_MODEL_NO As String = "Modelo:"
        Public Const LABEL_ID As String = "ID:"
        Public Const LABEL_NOTE1 As String = "NOTA1:"
        Public Const LABEL_NOTE2 As String = "NOTA2:"
        Public Const BUTTON_WRITE_SEREAL As String = "ID de grabación"
        Public Const BUTTON_ERITE_TOOLNO As String = "NOTA de grabación"
        Public Const LABEL_COMMON As String = "Ajustes habituales"
        Public Const BUTTON_INITIALIZE As String = "Inicializar"

        Public Const LABEL_LIGHTING As String = "Iluminación:"
        Public Const COMBO_BRIGHT As String = "Brillo"
        ''' <summary>
        ''' COMBO_DIM repeats the lighting word and adds a bracketed qualifier, so it is longer than
        ''' COMBO_BRIGHT.
        ''' </summary>
        Public Const COMBO_DIM As String = "Iluminación (oscuro)"
        Public Const COMBO_LIGHT_OFF As String = "Apagado"

        Public Const COMBO_OFF As String = "Apagado"
        Public Const LABEL_BUZZER As String = "Señal sonoro:"
        Public Const COMBO_ON As String = "Encendido"
        Public Const LABEL_TRIGGER As String = "Gatillo de velocidad variable:"
        Public Const LABEL_ENABLE_ROTATION As String = "Activar la ajuste de selector F/R:"
        Public Const COMBO_FWD_REV As String = "Adelante y reversa"
        Public Const COMBO_FWD As String = "Adelante"
        Public Const COMBO_REV As String = "Reversa"

        Public Const LABEL_INDICATION As String = "Indicación OK/NOK:"
        Public Const LABEL_TIMING As String = "Tiempo de indicación OK:"
        Public Const COMBO_TORQUE_UP As String = "Finalizar fase principal"
        Public Const COMBO_WORK_FIX As String = "Finalizar todas las fases"
        Public Const LABEL_IMPACT_SPEED As String = "Detección de caída de velocidad:"
        Public Const COMBO_IMPACT_AUTOSTOP As String = "En (paro automático)"
        Public Const COMBO_IMPACT_ALARM As String = "En (alarma de advertencia)"
        Public Const LABEL_ONLINE As String = "Modo de configuración de campo:"
        Public Const MESSAGE_DISPLAY As String = "Pantalla (registro de comunicación)"
        Public Const MESSAGE_NEXT As String = "Siguiente:"
        ''' <summary>
        ''' The status messages open with an inverted exclamation mark and close with an ordinary
        ''' one. Both characters are part of each string.
        ''' </summary>
        Public Const MESSAGE_CONNECT As String = "¡Conectar!"
        Public Const MESSAGE_DISCONNECT As String = "¡Desconectar!"
        Public Const MESSAGE_COMMUNICATION As String = "Comunicación…"
        Public Const MESSAGE_SUCCESS As String = "¡Éxito!"

        'STAGE COMMON
        Public Const LABEL_FORWARD As String = "Selector F/R: posición adelante"
        Public Const LABEL_REVERSE As String = "Selector F/R: posición reversa"

        'SEATING PHASE
        Public Const LABEL_PRE_PHASE As String = "Pre fase"

        Public Const LABEL_DIRECTION As String = "Dirección de rotación:"
        Public Const COMBO_ON_CW As String = "CW"
        Public Const COMBO_ON_CCW As String = "CCW"

        Public Const LABEL_FR_SPEED As String = "Velocidad:"

        Public Const LABEL_FR_CONDITION As String = "Condición:"
        Public Const COMBO_ANGLE As String = "Ángulo"
        Public Const COMBO_TIME As String = "Tiempo"

        Public Const LABEL_MAIN_CONTROL_PHASE As String = "Fase de control principal"

        Public Const LABEL_MODE As String = "Modo:"
        Public Const COMBO_CONTROL_CW_MODE_FREEMODE As String = "Modo libre CW"
        Public Const COMBO_CONTROL_CW_MODE_AUTOSTOP As String = "Paro automático de apriete CW"
        Public Const COMBO_CONTROL_CW_MODE_LOOSE As String = "Paro automático de afloje CW"
        Public Const COMBO_CONTROL_CCW_MODE_FREEMODE As String = "Modo libre CCW"
        Public Const COMBO_CONTROL_CCW_MODE_AUTOSTOP As String = "Paro automático de apriete CCW"
        Public Const COMBO_CONTROL_CCW_MODE_LOOSE As String = "Paro automático de afloje CCW"

        Public Const LABEL_FUNCTION As String = "Modo de paro automático libre/de apriete"

        Public Const LABEL_TORQUE As String = "Nivel de torque:"

        Public Const LABEL_DETECT_CANCEL As String = "Tiempo de no detección:"
        Public Const LABEL_RUNDOWN As String = "Nivel de reducción:"

        Public Const LABEL_IMPACT_FORCE As String = "Fuerza de impacto:"

        Public Const COMBO_NORMAL As String = "Normal"
        Public Const COMBO_MIDDLE As String = "Medio"
        Public Const COMBO_SOFT As String = "Suave"

        'LOOSING PHASE
        Public Const LABEL_LOOSE_PHASE As String = "Modo de paro automático de afloje"

        'POST PHASE
        Public Const LABEL_POST_PHASE As String = "Post Fase"

        Public Const COMBO_TRIGGER_OFF As String = "Gatillo OFF"

        'ALL PHASE COMMON
        Public Const LABEL_ALL_PHASE As String = "Todas las fases"
        Public Const LABEL_WORKABLE As String = "Rango de tiempo de trabajo"

        Public Const LABEL_LO As String = "Bajo:"

        Public Const LABEL_HI As String = "Alto:"

        'PC ACCESS
        Public Const LABEL_ACCESS_PC As String = "Acceso en PC"
        ''' <summary>
        ''' BUTTON_LOAD holds the same word as BUTTON_READ below, so in this language the PC load
        ''' button and the tool read button share one caption.
        ''' </summary>
        Public Const BUTTON_LOAD As String = "Leer"
        Public Const BUTTON_SAVE As String = "Guardar"

        'Tool access
        Public Const LABEL_ACCESS_TOOL As String = "Acceso" & vbCrLf & "a la herramienta"
        Public Const BUTTON_READ As String = "Leer"
        Public Const BUTTON_WRITE As String = "Escribir"

        'FACTORY SETTING
        Public Const LABEL_FACTORY As String = "Inicio de fábrica" & vbCrLf & "configuración"
        Public Const BUTTON_RESET As String = "Reinicio"

        'メンテナンスパネル
        Public Const LABEL_MAINTENANCE As String = "Información" & vbCrLf & "de mantenimiento"
        Public Const TITLE_MAINTENANCE As String = "Información de mantenimiento"

        'INFORMATION
        Public Const LABEL_INFORMATION As String = "Información total"
        Public Const LABEL_TOTAL_TRIGGER_COUNT As String = "Conteo total de gatillo:"
        ''' <summary>
        ''' The auto-stop counters, total and trip, are split with vbCrLf before their last word.
        ''' </summary>
        Public Const LABEL_TOTAL_AUTO_STOP_COUNT As String = "Conteo de paro automático" & vbCrLf & "total:"
        Public Const LABEL_TOTAL_IMPACT_TIME_COUNT As String = "Tiempo de impacto total:"

        'TRIP INFORMATION
        Public Const LABEL_TRIP_INFORMATION As String = "Informe de viaje"
        Public Const LABEL_TRIP_TRIGGER_COUNT As String = "Conteo de gatillo de viaje:"
        Public Const LABEL_TRIP_AUTO_STOP_COUNT As String = "Conteo de paro automático" & vbCrLf & "de viaje:"
        Public Const LABEL_TRIP_IMPACT_TIME_COUNT As String = "Tiempo de impacto de viaje:"
        Public Const LABEL_MAINTENANCE_DATE As String = "Última fecha" & vbCrLf & "de mantenimiento:"
        Public Const BUTTON_TRIP_INFORMATION_CLEAR As String = "Borrar información de viaje"

        'ALARM/STOP SETTING
        Public Const LABEL_ALARM_STOP As String = "Alarma de mantenimiento / configuración de paro"

        'COUNT SETTING
        Public Const LABEL_MAINTENANCE_COUNT_SETTING As String = "Configuración del conteo de mantenimiento:"

        'SELECT MODE
        Public Const LABEL_SELECT_MODE As String = "Modo" & vbCrLf & "de configuración:"
        ''' <summary>
        ''' LABEL_SELECT_MODE just above is split with vbCrLf. The radio texts from here on each
        ''' stay on one line.
        ''' </summary>
        Public Const RADIO_OFF As String = "Apagado"
        Public Const RADIO_ALARM As String = "Alarma"
        ''' <summary>
        ''' RADIO_ALARM_STOP uses the doubled &amp;&amp; like ENGLISH.
        ''' </summary>
        Public Const RADIO_ALARM_STOP As String = "Alarma && Paro"

        'TYPE
        Public Const LABEL_TYPE As String = "Tipo:"
        Public Const RADIO_TRIGGER_COUNT As String = "Conteo de gatillo"
        Public Const RADIO_AUTO_SDTOP_COUNT As String = "Conteo de paro automático"

        'COUNT
        Public Const LABEL_ALARM_COUNT As String = "Conteo" & vbCrLf & "de alarma:"
        ''' <summary>
        ''' LABEL_ALARM_COUNT above and LABEL_ALARM_TIME further down are split over two lines,
        ''' while LABEL_STOP_COUNT and LABEL_STOP_TIME stay on one. The two members of each pair
        ''' therefore differ in height.
        ''' </summary>
        Public Const LABEL_STOP_COUNT As String = "Conteo de paro:"

        'TIME SETTING
        Public Const LABEL_MAINTENANCE_IMPACT_TIME_SETTING As String = "Configuración de tiempo para el mantenimiento:"

        'IMPACT TIME
        Public Const RADIO_IMPACT_TIME As String = "Tiempo de impacto"

        'TIME
        Public Const LABEL_ALARM_TIME As String = "Tiempo" & vbCrLf & "de alarma:"
        Public Const LABEL_STOP_TIME As String = "Tiempo de paro:"

        ''' <summary>
        ''' BUTTON_WRITE_ALARM is a two-line button caption here, split with vbCrLf.
        ''' </summary>
        Public Const BUTTON_WRITE_ALARM As String = "Escribir configuración" & vbCrLf & "en la herramienta"

        'フォルダーパネル
        Public Const TITLE_STORED As String = "Datos almacenados"
        Public Const LABEL_PATH As String = "Camino:"
        Public Const BUTTON_SELECT As String = "Selección"
        Public Const LABEL_SEARCH_WORD As String = "Buscar palabra:"
        Public Const BUTTON_SEARCH As String = "Búsqueda"
        Public Const VIEW_LIST_MODEL_NO As String = "Modelo"
        Public Const VIEW_LIST_FILE_NAME As String = "Nombre del archivo"
        Public Const BUTTON_DELETE As String = "Borrar"
        Public Const BUTTON_OK As String = "OK"

        '作業概略パネル
        Public Const TITLE_GRAPH As String = "Ajuste de gráfico"
        Public Const LABEL_CW As String = "CW"
        Public Const LABEL_CCW As String = "CCW"
        Public Const LABEL_ANGLE As String = "ángulo"
        Public Const LABEL_1ST_PHASE_GRAPH As String = "1º"
        Public Const LABEL_2ND_PHASE_GRAPH As String = "2º"
        Public Const LABEL_3RD_PHASE_GRAPH As String = "3º"
        Public Const LABEL_4TH_PHASE_GRAPH As String = "4º"
        Public Const LABEL_5TH_PHASE_GRAPH As String = "5º"
        Public Const LABEL_TIGHT_PHASE_GRAPH As String = "Estrecho"
        Public Const LABEL_AFTER_PHASE_GRAPH As String = "Despúes"
        Public Const LABEL_TIME As String = "Tiempo"
        Public Const LABEL_PHASE As String = "Fase"
        Public Const LABEL_SPEED As String = "Velocidad"

        'セーブダイアログ
        Public Const TITLE_SAVE As String = "Guardar los ajustes"
        Public Const LABEL_SAVE_MODEL_NO As String = "Modelo:"
        Public Const LABEL_FILE_NAME As String = "Nombre de archivo:"
        ''' <summary>
        ''' LABEL_SET_DATETIME is split with vbCrLf before the date/time part.
        ''' </summary>
        Public Const LABEL_SET_DATETIME As String = "Configurar" & vbCrLf & "fecha/tiempo"

        'バージョンパネル
        Public Const TITLE_VERSION As String = "Versión"

        ''' <summary>
        ''' The product caption is split with vbCrLf, and its second line starts with a capitalised
        ''' word.
        ''' </summary>
        Public Const LABEL_RALSANEX As String = "Configuración de Herramienta Ralsanex para la Industria" & vbCrLf & "Para series TD/TW"

        Public Const LABEL_VERSION_NUM As String = "Ver. 1.0.0"

        Public Const LABEL_COPYRIGHT As String = "Derechos reservados, Ralsanex Corp."

    End Structure

    ''' <summary>
    ''' Carries the Portuguese captions. Several radio and count texts are split with vbCrLf, and
    ''' the graph labels keep the English text.
    ''' </summary>
    Public Structure PORTUGUESE

        Public Const TITLE_MAIN As String = "Configurações de ferramenta industrial Ralsanex para a série TD/ TW"

        'Menu ファイル(&P)
        Public Const MENU_LANGUAGE As String = "Idioma(&L)"

        Public Const MENU_PASSWORD As String = "Senha(&P)"

        Public Const MENU_VERSION As String = "Versão(&A)"

        Public Const SUB_MENU_JAPANESE As String = "Japonês"
        Public Const SUB_MENU_ENGLISH As String = "Inglês"

        Public Const SUB_MENU_FRENCH As String = "Francês"
        Public Const SUB_MENU_GERMAN As String = "Alemão"
        Public Const SUB_MENU_ITALIAN As String = "Italiano"
        Public Const SUB_MENU_DUTCH As String = "Holandês"
        Public Const SUB_MENU_SPANISH As String = "Espanhol"
        Public Const SUB_MENU_PORTUGUESE As String = "Português"
        Public Const SUB_MENU_CHINESE As String = "Chinês"
        Public Const SUB_MENU_THAI As String = "Tailandês"
        Public Const SUB_MENU_INDONESIAN As String = "Indonésio"
        ''' <summary>
        ''' SUB_MENU_ONOFF has a space after the slash, unlike the on/off pairs of most other
        ''' structures.
        ''' </summary>
        Public Const SUB_MENU_ONOFF As String = "LIGADO/ DESLIGADO"
        Public Const SUB_MENU_CHANGE_PASS As String = "Alteração de senha"

        'Comonパネル
        Public Const SUB_MENU_ON As String = "LIGADO"
        Public Const SUB_MENU_OFF As String = "DESLIGADO"
        Public Const LABEL_PRODUCT_INFORMATION As String = "Informação de produto"
        Public Const LABEL_MODEL_NO As String = "Modelo:"
        Public Const LABEL_ID As String = "ID:"
        Public Const LABEL_NOTE1 As String = "NOTA 1:"
        Public Const LABEL_NOTE2 As String = "NOTA 2:"
        Public Const BUTTON_WRITE_SEREAL As String = "ID de gravação"
        Public Const BUTTON_ERITE_TOOLNO As String = "NOTA de gravação"
        Public Const LABEL_COMMON As String = "Configurações padrão"
        Public Const BUTTON_INITIALIZE As String = "Inicializar"

        Public Const LABEL_LIGHTING As String = "Iluminação:"
        Public Const COMBO_BRIGHT As String = "Brilho"
        Public Const COMBO_DIM As String = "Escuro"
        Public Const COMBO_LIGHT_OFF As String = "DESLIGADO"

        Public Const COMBO_OFF As String = "DESLIGADO"
        Public Const LABEL_BUZZER As String = "Alerta sonoro:"
        Public Const COMBO_ON As String = "LIGADO"
        Public Const LABEL_TRIGGER As String = "Gatilho de velocidade variável:"
        Public Const LABEL_ENABLE_ROTATION As String = "Ativar ajuste da alavanca de F/ R:"
        ''' <summary>
        ''' COMBO_FWD_REV spells out both directions in words, so it contains no ampersand and no
        ''' access-key concern.
        ''' </summary>
        Public Const COMBO_FWD_REV As String = "Para frente e para trás"
        Public Const COMBO_FWD As String = "Para frente"
        Public Const COMBO_REV As String = "Para trás"

        Public Const LABEL_INDICATION As String = "Indicação de OK/NOK:"
        Public Const LABEL_TIMING As String = "Horário de indicação OK:"
        Public Const COMBO_TORQUE_UP As String = "Fase de acabamento final"
        Public Const COMBO_WORK_FIX As String = "Finalizar todas as fases"
        Public Const LABEL_IMPACT_SPEED As String = "Detecção de queda de velocidade:"
        ''' <summary>
        ''' The bracketed suffixes follow the word for on directly, with no space in between, as in
        ''' ENGLISH.
        ''' </summary>
        Public Const COMBO_IMPACT_AUTOSTOP As String = "LIGADO(parada automática)"
        Public Const COMBO_IMPACT_ALARM As String = "LIGADO(alarme de aviso)"
        Public Const LABEL_ONLINE As String = "Modo de configuração de campo:"
        Public Const MESSAGE_DISPLAY As String = "Display (registro de comunicação)"
        Public Const MESSAGE_NEXT As String = "Próximo:"
        Public Const MESSAGE_CONNECT As String = "Conectar!"
        Public Const MESSAGE_DISCONNECT As String = "Desconectar!"
        Public Const MESSAGE_COMMUNICATION As String = "Comunicação…"
        Public Const MESSAGE_SUCCESS As String = "Sucesso!"

        'STAGE COMMON
        Public Const LABEL_FORWARD As String = "Alavanca de F/ R: posição para frente"
        Public Const LABEL_REVERSE As String = "Alavanca de F/ R: posição para trás"

        'SEATING PHASE
        Public Const LABEL_PRE_PHASE As String = "Pré-fase"

        Public Const LABEL_DIRECTION As String = "Direção rotacional:"
        Public Const COMBO_ON_CW As String = "CW"
        Public Const COMBO_ON_CCW As String = "CCW"

        Public Const LABEL_FR_SPEED As String = "Velocidade:"

        Public Const LABEL_FR_CONDITION As String = "Condição:"
        Public Const COMBO_ANGLE As String = "Ângulo"
        Public Const COMBO_TIME As String = "Tempo"

        Public Const LABEL_MAIN_CONTROL_PHASE As String = "Fase de controle principal"

        Public Const LABEL_MODE As String = "Modo:"
        Public Const COMBO_CONTROL_CW_MODE_FREEMODE As String = "Modo livre CW"
        Public Const COMBO_CONTROL_CW_MODE_AUTOSTOP As String = "Aperto com parada automática CW"
        Public Const COMBO_CONTROL_CW_MODE_LOOSE As String = "Desaperto com parada automática CW"
        Public Const COMBO_CONTROL_CCW_MODE_FREEMODE As String = "Modo livre CCW"
        Public Const COMBO_CONTROL_CCW_MODE_AUTOSTOP As String = "Aperto com parada automática CCW"
        Public Const COMBO_CONTROL_CCW_MODE_LOOSE As String = "Desaperto com parada automática CCW"

        Public Const LABEL_FUNCTION As String = "Livre/ Aperto com parada automática"

        Public Const LABEL_TORQUE As String = "Nível de torque:"

        Public Const LABEL_DETECT_CANCEL As String = "Tempo de detecção inválido:"
        Public Const LABEL_RUNDOWN As String = "Nível de redução:"

        Public Const LABEL_IMPACT_FORCE As String = "Força de impacto:"

        Public Const COMBO_NORMAL As String = "Normal"
        Public Const COMBO_MIDDLE As String = "Médio"
        Public Const COMBO_SOFT As String = "Suave"

        'LOOSING PHASE
        Public Const LABEL_LOOSE_PHASE As String = "Desaperto com parada automática"

        'POST PHASE
        Public Const LABEL_POST_PHASE As String = "Pós-fase"

        Public Const COMBO_TRIGGER_OFF As String = "Gatilho OFF"

        'ALL PHASE COMMON
        Public Const LABEL_ALL_PHASE As String = "Todas as fases"
        Public Const LABEL_WORKABLE As String = "Faixa de tempo viável"

        Public Const LABEL_LO As String = "Baixo:"

        Public Const LABEL_HI As String = "Alto:"

        'PC ACCESS
        Public Const LABEL_ACCESS_PC As String = "Acesso no PC"
        Public Const BUTTON_LOAD As String = "Carga"
        ''' <summary>
        ''' BUTTON_LOAD and BUTTON_SAVE are single words that differ from BUTTON_READ and
        ''' BUTTON_WRITE below, so the PC and tool pairs keep distinct captions.
        ''' </summary>
        Public Const BUTTON_SAVE As String = "Salvo"

        'Tool access
        Public Const LABEL_ACCESS_TOOL As String = "Acesso à ferramenta"
        Public Const BUTTON_READ As String = "Leitura"
        Public Const BUTTON_WRITE As String = "Gravação"

        'FACTORY SETTING
        Public Const LABEL_FACTORY As String = "Inicialização de fábrica" & vbCrLf & "Configuração"
        Public Const BUTTON_RESET As String = "Reset"

        'メンテナンスパネル
        Public Const LABEL_MAINTENANCE As String = "Informação" & vbCrLf & "de manutenção"
        Public Const TITLE_MAINTENANCE As String = "Informação de manutenção"

        'INFORMATION
        Public Const LABEL_INFORMATION As String = "Informação total"
        Public Const LABEL_TOTAL_TRIGGER_COUNT As String = "Contagem total do gatilho:"
        Public Const LABEL_TOTAL_AUTO_STOP_COUNT As String = "Contagem total da parada" & vbCrLf & "automática:"
        Public Const LABEL_TOTAL_IMPACT_TIME_COUNT As String = "Tempo total de impacto:"

        'TRIP INFORMATION
        Public Const LABEL_TRIP_INFORMATION As String = "Informação de uso"
        Public Const LABEL_TRIP_TRIGGER_COUNT As String = "Contagem de uso do gatilho:"
        Public Const LABEL_TRIP_AUTO_STOP_COUNT As String = "Contagel de uso da parada" & vbCrLf & "automática:"
        Public Const LABEL_TRIP_IMPACT_TIME_COUNT As String = "Tempo de uso do impacto:"
        Public Const LABEL_MAINTENANCE_DATE As String = "Data da última manutenção:"
        Public Const BUTTON_TRIP_INFORMATION_CLEAR As String = "Limpeza de informação de uso"

        'ALARM/STOP SETTING
        Public Const LABEL_ALARM_STOP As String = "Alarme de manutenção/ configuração de parada"

        'COUNT SETTING
        Public Const LABEL_MAINTENANCE_COUNT_SETTING As String = "Configuração de contagem de manutenção:"

        'SELECT MODE
        Public Const LABEL_SELECT_MODE As String = "Modo de seleção:"
        Public Const RADIO_OFF As String = "DESLIGADO"
        Public Const RADIO_ALARM As String = "Alarme"
        ''' <summary>
        ''' RADIO_ALARM_STOP joins its words with the Portuguese word for and, so it contains no
        ''' ampersand.
        ''' </summary>
        Public Const RADIO_ALARM_STOP As String = "Alarme e parada"

        'TYPE
        Public Const LABEL_TYPE As String = "Tipo:"
        ''' <summary>
        ''' Both radio counter choices are split with vbCrLf, so the buttons holding them need two
        ''' lines of height in this language.
        ''' </summary>
        Public Const RADIO_TRIGGER_COUNT As String = "Contagem de" & vbCrLf & "gatilho"
        Public Const RADIO_AUTO_SDTOP_COUNT As String = "Contagem de parada" & vbCrLf & "automática"

        'COUNT
        Public Const LABEL_ALARM_COUNT As String = "Contagem de" & vbCrLf & "alarme:"
        ''' <summary>
        ''' LABEL_STOP_COUNT above, and the alarm and stop time labels below, are split with vbCrLf
        ''' in the same place after the word de.
        ''' </summary>
        Public Const LABEL_STOP_COUNT As String = "Contagem de" & vbCrLf & "parada:"

        'TIME SETTING
        Public Const LABEL_MAINTENANCE_IMPACT_TIME_SETTING As String = "Configuração de tempo de manutenção:"

        'IMPACT TIME
        Public Const RADIO_IMPACT_TIME As String = "Tempo de impacto"

        'TIME
        Public Const LABEL_ALARM_TIME As String = "Tempo de" & vbCrLf & "alarme:"
        Public Const LABEL_STOP_TIME As String = "Tempo de" & vbCrLf & "parada:"

        Public Const BUTTON_WRITE_ALARM As String = "Configuração de gravação na ferramenta"

        'フォルダーパネル
        Public Const TITLE_STORED As String = "Dados armazenados"
        Public Const LABEL_PATH As String = "Caminho:"
        Public Const BUTTON_SELECT As String = "Seleção"
        Public Const LABEL_SEARCH_WORD As String = "Pesquisar palavra:"
        Public Const BUTTON_SEARCH As String = "Pesquisar"
        Public Const VIEW_LIST_MODEL_NO As String = "Número de modelo"
        Public Const VIEW_LIST_FILE_NAME As String = "Nome de arquivo"
        Public Const BUTTON_DELETE As String = "Apagar"
        Public Const BUTTON_OK As String = "OK"

        '作業概略パネル
        Public Const TITLE_GRAPH As String = "Setting graph"
        ''' <summary>
        ''' The graph labels from here to LABEL_SPEED are the ENGLISH texts unchanged.
        ''' </summary>
        Public Const LABEL_CW As String = "CW"
        Public Const LABEL_CCW As String = "CCW"
        Public Const LABEL_ANGLE As String = "angle"
        Public Const LABEL_1ST_PHASE_GRAPH As String = "1st"
        Public Const LABEL_2ND_PHASE_GRAPH As String = "2nd"
        Public Const LABEL_3RD_PHASE_GRAPH As String = "3rd"
        Public Const LABEL_4TH_PHASE_GRAPH As String = "4th"
        Public Const LABEL_5TH_PHASE_GRAPH As String = "5th"
        Public Const LABEL_TIGHT_PHASE_GRAPH As String = "Tight"
        Public Const LABEL_AFTER_PHASE_GRAPH As String = "After"
        Public Const LABEL_TIME As String = "time"
        Public Const LABEL_PHASE As String = "Phase"
        Public Const LABEL_SPEED As String = "Speed"

        'セーブダイアログ
        Public Const TITLE_SAVE As String = "Salvar as configurações"
        Public Const LABEL_SAVE_MODEL_NO As String = "Número de modelo:"
        Public Const LABEL_FILE_NAME As String = "Nome de arquivo:"
        Public Const LABEL_SET_DATETIME As String = "Ajuste de data/ hora"

        'バージョンパネル
        Public Const TITLE_VERSION As String = "Versão"

        ''' <summary>
        ''' The product caption is split with vbCrLf before the series wording, and keeps the space
        ''' after the slash seen in TITLE_MAIN.
        ''' </summary>
        Public Const LABEL_RALSANEX As String = "Configurações de ferramenta industrial Ralsanex" & vbCrLf & "para a série TD/ TW"

        Public Const LABEL_VERSION_NUM As String = "Ver. 1.0.0"

        Public Const LABEL_COPYRIGHT As String = "Copyright, Ralsanex Corp."

    End Structure

    ''' <summary>
    ''' Carries the Indonesian captions. Blank lines separate almost every constant, which has no
    ''' effect, and the graph labels keep the English text.
    ''' </summary>
    Public Structure INDONESIAN

        Public Const TITLE_MAIN As String = "Pengaturan Alat Industri Ralsanex untuk seri TD / TW"

        Public Const MENU_LANGUAGE As String = "Bahasa(&L)"

        Public Const MENU_PASSWORD As String = "Kata sandi(&P)"

        Public Const MENU_VERSION As String = "Versi(&A)"

        ''' <summary>
        ''' The language names all begin with the same word for language, so each entry here is
        ''' longer than its ENGLISH counterpart.
        ''' </summary>
        Public Const SUB_MENU_JAPANESE As String = "Bahasa Jepang"

        Public Const SUB_MENU_ENGLISH As String = "Bahasa Inggris"

        Public Const SUB_MENU_FRENCH As String = "Bahasa Perancis"

        Public Const SUB_MENU_GERMAN As String = "Bahasa Jerman"

        Public Const SUB_MENU_ITALIAN As String = "Bahasa Itali"

        Public Const SUB_MENU_DUTCH As String = "Bahasa Belanda"

        Public Const SUB_MENU_SPANISH As String = "Bahasa Spanyol"

        Public Const SUB_MENU_PORTUGUESE As String = "Bahasa Portugis"

        Public Const SUB_MENU_CHINESE As String = "Bahasa Cina"

        Public Const SUB_MENU_THAI As String = "Bahasa Thailand"

        Public Const SUB_MENU_INDONESIAN As String = "Bahasa Indonesia"

        Public Const SUB_MENU_ONOFF As String = "ON/OFF"

        Public Const SUB_MENU_CHANGE_PASS As String = "Ganti Kata sandi"

        Public Const SUB_MENU_ON As String = "ON"


        Public Const SUB_MENU_OFF As String = "OFF"

        Public Const LABEL_PRODUCT_INFORMATION As String = "Informasi Produk"

        Public Const LABEL_MODEL_NO As String = "Model No:"

        Public Const LABEL_ID As String = "ID:"

        Public Const LABEL_NOTE1 As String = "CATATAN 1:"

        Public Const LABEL_NOTE2 As String = "CATATAN 2:"

        Public Const BUTTON_WRITE_SEREAL As String = "Menulis ID"

        Public Const BUTTON_ERITE_TOOLNO As String = "Menulis CATATAN"

        Public Const LABEL_COMMON As String = "Pengaturan umum"

        Public Const BUTTON_INITIALIZE As String = "Inisialisasi"

        Public Const LABEL_LIGHTING As String = "Lampu penerangan:"

        Public Const COMBO_BRIGHT As String = "Terang"

        Public Const COMBO_DIM As String = "Redup"

        ''' <summary>
        ''' COMBO_LIGHT_OFF and COMBO_OFF both hold the ASCII OFF here, as in ENGLISH.
        ''' </summary>
        Public Const COMBO_LIGHT_OFF As String = "OFF"

        Public Const COMBO_OFF As String = "OFF"

        Public Const LABEL_BUZZER As String = "Bel:"

        Public Const COMBO_ON As String = "ON"

        Public Const LABEL_TRIGGER As String = "Kecepatan Variabel Pemicu:"

        Public Const LABEL_ENABLE_ROTATION As String = "Pengaturan tuas F/R:"

        ''' <summary>
        ''' The three lever choices are the ENGLISH texts unchanged. COMBO_FWD_REV keeps its single
        ''' ASCII &amp; with the same access-key behaviour.
        ''' </summary>
        Public Const COMBO_FWD_REV As String = "Fwd & Rev"

        Public Const COMBO_FWD As String = "Fwd"

        Public Const COMBO_REV As String = "Rev"

        Public Const LABEL_INDICATION As String = "Indikasi OK / NOK:"

        Public Const LABEL_TIMING As String = "Waktu Indikasi OK:"

        Public Const COMBO_TORQUE_UP As String = "Fase utama selesai"

        Public Const COMBO_WORK_FIX As String = "Semua fase selesai"

        Public Const LABEL_IMPACT_SPEED As String = "Deteksi turun kecepatan:"

        Public Const COMBO_IMPACT_AUTOSTOP As String = "ON (Auto-Stop)"

        Public Const COMBO_IMPACT_ALARM As String = "ON (Peringatan)"

        Public Const LABEL_ONLINE As String = "Mode pengaturan lapangan:"

        Public Const MESSAGE_DISPLAY As String = "Tampilan (Log Komunikasi)"

        Public Const MESSAGE_NEXT As String = "Selanjutnya:"

        Public Const MESSAGE_CONNECT As String = "Sambung!"

        Public Const MESSAGE_DISCONNECT As String = "Memutuskan!"

        Public Const MESSAGE_COMMUNICATION As String = "Komunikasi…"

        Public Const MESSAGE_SUCCESS As String = "Keberhasilan!"

        'STAGE COMMON
        Public Const LABEL_FORWARD As String = "Tuas F/R ： Posisi Maju"

        ''' <summary>
        ''' The F/R lever captions use the full-width colon with a space on each side, unlike the
        ''' tight full-width colon of ENGLISH.
        ''' </summary>
        Public Const LABEL_REVERSE As String = "Tuas F/R ： Posisi Mundur"


        'SEATING PHASE
        Public Const LABEL_PRE_PHASE As String = "Pra Fase"

        Public Const LABEL_DIRECTION As String = "Arah rotasi:"

        Public Const COMBO_ON_CW As String = "CW"

        Public Const COMBO_ON_CCW As String = "CCW"

        Public Const LABEL_FR_SPEED As String = "Kecepatan:"

        Public Const LABEL_FR_CONDITION As String = "Kondisi:"

        Public Const COMBO_ANGLE As String = "Sudut"

        Public Const COMBO_TIME As String = "Waktu"

        Public Const LABEL_MAIN_CONTROL_PHASE As String = "Fase Kontrol Utama"

        Public Const LABEL_MODE As String = "Mode:"

        Public Const COMBO_CONTROL_CW_MODE_FREEMODE As String = "Mode bebas CW"

        Public Const COMBO_CONTROL_CW_MODE_AUTOSTOP As String = "Mode Auto Stop Pengetatan CW"

        Public Const COMBO_CONTROL_CW_MODE_LOOSE As String = "Mode Auto Stop longgarkan CW"

        Public Const COMBO_CONTROL_CCW_MODE_FREEMODE As String = "Mode bebas CCW"

        Public Const COMBO_CONTROL_CCW_MODE_AUTOSTOP As String = "Mode Auto Stop Pengetatan CCW"

        Public Const COMBO_CONTROL_CCW_MODE_LOOSE As String = "Mode Auto Stop longgarkan CCW"

        Public Const LABEL_FUNCTION As String = "Bebas/Mode Auto Stop Pengetatan"

        Public Const LABEL_TORQUE As String = "Tingkat torsi:"

        Public Const LABEL_DETECT_CANCEL As String = "Waktu tidak deteksi:"

        Public Const LABEL_RUNDOWN As String = "Tingkat kehabisan:"

        Public Const LABEL_IMPACT_FORCE As String = "Impak kekuatan:"

        Public Const COMBO_NORMAL As String = "Normal"

        Public Const COMBO_MIDDLE As String = "Tngah"

        Public Const COMBO_SOFT As String = "Halus"

        'LOOSING PHASE
        Public Const LABEL_LOOSE_PHASE As String = "Mode Auto Stop Melonggarkan"

        'POST PHASE
        Public Const LABEL_POST_PHASE As String = "Fase pasca:"

        Public Const COMBO_TRIGGER_OFF As String = "Pemicu OFF"

        'ALL PHASE COMMON
        Public Const LABEL_ALL_PHASE As String = "Semua fase"

        Public Const LABEL_WORKABLE As String = "Rentang waktu kerja"

        Public Const LABEL_LO As String = "Lo:"

        Public Const LABEL_HI As String = "Hi:"

        'PC ACCESS
        Public Const LABEL_ACCESS_PC As String = "Akses ke PC"

        Public Const BUTTON_LOAD As String = "Pemuatan"

        Public Const BUTTON_SAVE As String = "Simpan"

        'Tool access
        Public Const LABEL_ACCESS_TOOL As String = "Akses ke alat"

        Public Const BUTTON_READ As String = "Membaca"

        Public Const BUTTON_WRITE As String = "Menulis"

        'FACTORY SETTING
        Public Const LABEL_FACTORY As String = "Inisialisasi pabrik" & vbCrLf & "Pengaturan"

        Public Const BUTTON_RESET As String = "Atur ulang"

        'メンテナンスパネル
        Public Const LABEL_MAINTENANCE As String = "Pemeliharaan" & vbCrLf & "information"

        ''' <summary>
        ''' TITLE_MAINTENANCE is one line, while LABEL_MAINTENANCE above is split with vbCrLf.
        ''' </summary>
        Public Const TITLE_MAINTENANCE As String = "Informasi pemeliharaan"
        'INFORMATION
        Public Const LABEL_INFORMATION As String = "Informasi Total"

        Public Const LABEL_TOTAL_TRIGGER_COUNT As String = "Jumlah Pemicu total:"

        Public Const LABEL_TOTAL_AUTO_STOP_COUNT As String = "Jumlah total auto-stop:"

        Public Const LABEL_TOTAL_IMPACT_TIME_COUNT As String = "Total waktu impak:"
        'TRIP INFORMATION
        Public Const LABEL_TRIP_INFORMATION As String = "Informasi akumulasi"

        ''' <summary>
        ''' The trip counters, the maintenance date and the clear button are split with vbCrLf, so
        ''' that block takes more lines here than in ENGLISH.
        ''' </summary>
        Public Const LABEL_TRIP_TRIGGER_COUNT As String = "Hitungan Pemicu" & vbCrLf & "akumulasi:"

        Public Const LABEL_TRIP_AUTO_STOP_COUNT As String = "Hitungan Auto-Stop" & vbCrLf & "akumulasi:"

        Public Const LABEL_TRIP_IMPACT_TIME_COUNT As String = "Akumulasi waktu impak:"

        Public Const LABEL_MAINTENANCE_DATE As String = "Tanggal perawatan" & vbCrLf & "terakhir:"

        Public Const BUTTON_TRIP_INFORMATION_CLEAR As String = "Hapus informasi" & vbCrLf & "akumulasi"

        'ALARM/STOP SETTING
        Public Const LABEL_ALARM_STOP As String = "Alarm pemeliharaan / hentikan pengaturan"

        'COUNT SETTING
        Public Const LABEL_MAINTENANCE_COUNT_SETTING As String = "Pengaturan hitungan pemeliharaan:"

        'SELECT MODE
        Public Const LABEL_SELECT_MODE As String = "Memilih mode:"
        Public Const RADIO_OFF As String = "OFF"
        Public Const RADIO_ALARM As String = "Alarm"
        ''' <summary>
        ''' RADIO_ALARM_STOP is the ENGLISH text, including the doubled &amp;&amp;.
        ''' </summary>
        Public Const RADIO_ALARM_STOP As String = "Alarm && Stop"

        'TYPE
        Public Const LABEL_TYPE As String = "Tipe"
        Public Const RADIO_TRIGGER_COUNT As String = "Hitungan pemicu"
        Public Const RADIO_AUTO_SDTOP_COUNT As String = "Hitungan Auto-Stop"

        'COUNT
        Public Const LABEL_ALARM_COUNT As String = "Hitungan" & vbCrLf & "Alarm:"
        ''' <summary>
        ''' LABEL_ALARM_COUNT above and LABEL_STOP_COUNT are split with vbCrLf. The time labels
        ''' below stay on one line.
        ''' </summary>
        Public Const LABEL_STOP_COUNT As String = "Berhenti" & vbCrLf & "menghitung:"

        'TIME SETTING
        Public Const LABEL_MAINTENANCE_IMPACT_TIME_SETTING As String = "Pengaturan waktu perawatan:"

        'IMPACT TIME
        Public Const RADIO_IMPACT_TIME As String = "Waktu impak"

        'TIME
        Public Const LABEL_ALARM_TIME As String = "Waktu Alarm:"
        Public Const LABEL_STOP_TIME As String = "Hentikan waktu:"

        Public Const BUTTON_WRITE_ALARM As String = "Pengaturan Tulisan di Alat"

        'フォルダーパネル
        Public Const TITLE_STORED As String = "Data tersimpan"
        Public Const LABEL_PATH As String = "Path:"

        Public Const BUTTON_SELECT As String = "Memilih"

        Public Const LABEL_SEARCH_WORD As String = "Mencari Kata:"

        Public Const BUTTON_SEARCH As String = "Mencari"

        Public Const VIEW_LIST_MODEL_NO As String = "Nomor model"

        Public Const VIEW_LIST_FILE_NAME As String = "Nama file"

        Public Const BUTTON_DELETE As String = "Hapus"
        Public Const BUTTON_OK As String = "OK"

        'Setting graph
        Public Const TITLE_GRAPH As String = "Setting graph"
        ''' <summary>
        ''' The graph labels from here to LABEL_SPEED are the ENGLISH texts unchanged.
        ''' </summary>
        Public Const LABEL_CW As String = "CW"
        Public Const LABEL_CCW As String = "CCW"
        Public Const LABEL_ANGLE As String = "angle"
        Public Const LABEL_1ST_PHASE_GRAPH As String = "1st"
        Public Const LABEL_2ND_PHASE_GRAPH As String = "2nd"
        Public Const LABEL_3RD_PHASE_GRAPH As String = "3rd"
        Public Const LABEL_4TH_PHASE_GRAPH As String = "4th"
        Public Const LABEL_5TH_PHASE_GRAPH As String = "5th"
        Public Const LABEL_TIGHT_PHASE_GRAPH As String = "Tight"
        Public Const LABEL_AFTER_PHASE_GRAPH As String = "After"
        Public Const LABEL_TIME As String = "time"
        Public Const LABEL_PHASE As String = "Phase"
        Public Const LABEL_SPEED As String = "Speed"


        'セーブダイアログ
        Public Const TITLE_SAVE As String = "Data tersimpan"
        ''' <summary>
        ''' TITLE_SAVE just above holds the same text as TITLE_STORED in this structure, so the save
        ''' dialog and the stored-data panel carry the same title here.
        ''' </summary>
        Public Const LABEL_SAVE_MODEL_NO As String = "Nomor model:"
        Public Const LABEL_FILE_NAME As String = "Nama file:"
        Public Const LABEL_SET_DATETIME As String = "Atur tanggal/waktu"

        'バージョンパネル
        Public Const TITLE_VERSION As String = "Versi"

        Public Const LABEL_RALSANEX As String = "Ralsanex Industry Tool Settings " & vbCrLf & "Untuk seri TD/TW"

        ''' <summary>
        ''' The version text is the same as in ENGLISH, so a version change must be repeated here.
        ''' </summary>
        Public Const LABEL_VERSION_NUM As String = "Ver. 1.0.0"

        Public Const LABEL_COPYRIGHT As String = "Copyright, Ralsanex Corp."

    End Structure

    ''' <summary>
    ''' Carries the Thai captions. Constants are separated by blank lines in the upper part, several
    ''' count texts are split with vbCrLf, and the graph labels keep the English text.
    ''' </summary>
    Public Structure THAI

        Public Const TITLE_MAIN As String = "การตั้งค่าเครื่องมืออุตสาหกรรมralnovelสำหรับ TD/TW ซีรียส์"

        Public Const MENU_LANGUAGE As String = "ภาษา(&L)"

        Public Const MENU_PASSWORD As String = "รหัสผ่าน(&P)"

        Public Const MENU_VERSION As String = "เวอร์ชั่น(&A)"

        ''' <summary>
        ''' The language names are in Thai. SUB_MENU_INDONESIAN is the only one here without the
        ''' leading word for language that the others share.
        ''' </summary>
        Public Const SUB_MENU_JAPANESE As String = "ภาษาญี่ปุ่น"

        Public Const SUB_MENU_ENGLISH As String = "ภาษอังกฤษ"

        Public Const SUB_MENU_FRENCH As String = "ภาษาฝรั่งเศส"

        Public Const SUB_MENU_GERMAN As String = "ภาษาเยอรมนี"

        Public Const SUB_MENU_ITALIAN As String = "ภาษาอิตาลี"

        Public Const SUB_MENU_DUTCH As String = "ภาษาเนเธอร์แลนด์"

        Public Const SUB_MENU_SPANISH As String = "ภาษาสเปน"

        Public Const SUB_MENU_PORTUGUESE As String = "ภาษาโปรตุเกส"

        Public Const SUB_MENU_CHINESE As String = "ภาษาจีน"

        Public Const SUB_MENU_THAI As String = "ภาษาไทย"

        Public Const SUB_MENU_INDONESIAN As String = "อินโดนีเซีย"

        ''' <summary>
        ''' The on/off pair is translated. SUB_MENU_ON and SUB_MENU_OFF reuse its two halves, and
        ''' COMBO_ON and COMBO_OFF hold the same words.
        ''' </summary>
        Public Const SUB_MENU_ONOFF As String = "เปิด/ปิด"

        Public Const SUB_MENU_CHANGE_PASS As String = "เปลี่ยนรหัสผ่าน"

        'Comonパネル
        Public Const SUB_MENU_ON As String = "เปิด"

        Public Const SUB_MENU_OFF As String = "ปิด"

        Public Const LABEL_PRODUCT_INFORMATION As String = "ข้อมูลผลิตภัณฑ์"

        Public Const LABEL_MODEL_NO As String = "ชื่อรุ่น:"

        Public Const LABEL_ID As String = "ID:"

        Public Const LABEL_NOTE1 As String = "NOTE1:"

        Public Const LABEL_NOTE2 As String = "NOTE2:"

        Public Const BUTTON_WRITE_SEREAL As String = "เขียน ID"

        Public Const BUTTON_ERITE_TOOLNO As String = "เขียน NOTE"

        Public Const LABEL_COMMON As String = "ตั้งค่าทั่วไป"

        Public Const BUTTON_INITIALIZE As String = "ค่าเริ่มต้น"

        Public Const LABEL_LIGHTING As String = "แสงไฟ:"

        Public Const COMBO_BRIGHT As String = "ส่องสว่าง(สว่าง)"

        Public Const COMBO_DIM As String = "ส่องสว่าง(สลัว)"

        ''' <summary>
        ''' COMBO_LIGHT_OFF holds a different word from COMBO_OFF here, one of the cases that keeps
        ''' the light-off choice as its own constant.
        ''' </summary>
        Public Const COMBO_LIGHT_OFF As String = "ดับ"

        Public Const COMBO_OFF As String = "ปิด"

        Public Const LABEL_BUZZER As String = "เสียงสัญญาณ:"

        Public Const COMBO_ON As String = "เปิด"

        Public Const LABEL_TRIGGER As String = "ความเร็วแปรผันทริกเกอร์:"

        Public Const LABEL_ENABLE_ROTATION As String = "ตั้งค่าคันบังคับเดินหน้าถอยหลัง:"

        Public Const COMBO_FWD_REV As String = "ใช้งานเดินหน้าถอยหลัง"

        Public Const COMBO_FWD As String = "ใช้งานเดินหน้า"

        Public Const COMBO_REV As String = "ใช้งานถอยหลัง"

        Public Const LABEL_INDICATION As String = "แสดงผล OK/NOK:"

        Public Const LABEL_TIMING As String = "ไทม์มิ่งแสดงผล OK:"

        Public Const COMBO_TORQUE_UP As String = "เมื่อเฟสหลักเสร็จสิ้น"

        Public Const COMBO_WORK_FIX As String = "เมื่อเฟสทั้งหมดเสร็จสิ้น"

        Public Const LABEL_IMPACT_SPEED As String = "ตรวจพบความเร็วกระแทกลดลง:"

        Public Const COMBO_IMPACT_AUTOSTOP As String = "เปิด(หยุดอัตโนมัติ)"

        Public Const COMBO_IMPACT_ALARM As String = "เปิด(สัญญาณเตือน)"

        Public Const LABEL_ONLINE As String = "โหมดตั้งค่าหน้างาน:"

        Public Const MESSAGE_DISPLAY As String = "แสดงผล(ข้อมูลประวัติการสื่อสาร)"

        Public Const MESSAGE_NEXT As String = "ถัดไป :"

        Public Const MESSAGE_CONNECT As String = "เเชื่อมต่อ!"

        Public Const MESSAGE_DISCONNECT As String = "เลิกเชื่อมต่อ!!"

        ''' <summary>
        ''' MESSAGE_COMMUNICATION ends in three ASCII dots rather than the ellipsis character of
        ''' ENGLISH.
        ''' </summary>
        Public Const MESSAGE_COMMUNICATION As String = "การสื่อสาร..."

        Public Const MESSAGE_SUCCESS As String = "สำเร็จ!"

        'STAGE COMMON
        Public Const LABEL_FORWARD As String = "คันบังคับเดินหน้าถอยหลัง:เดินหน้า"

        Public Const LABEL_REVERSE As String = "คันบังคับเดินหน้าถอยหลัง:ถอยหลัง"

        'SEATING PHASE
        Public Const LABEL_PRE_PHASE As String = "เฟสเตรียมการ"

        Public Const LABEL_DIRECTION As String = "ทิศทางการหมุน:"

        ''' <summary>
        ''' COMBO_ON_CW and COMBO_ON_CCW are wrapped in ASCII parentheses with no text outside them.
        ''' </summary>
        Public Const COMBO_ON_CW As String = "(เดินหน้า)"

        Public Const COMBO_ON_CCW As String = "(ถอยหลัง)"

        Public Const LABEL_FR_SPEED As String = "จำนวนรอบ:"

        Public Const LABEL_FR_CONDITION As String = "เงื่อนไข:"

        Public Const COMBO_ANGLE As String = "องศาหมุน"

        Public Const COMBO_TIME As String = "เวลา"

        Public Const LABEL_MAIN_CONTROL_PHASE As String = "เฟสหลัก"

        Public Const LABEL_MODE As String = "โหมดทำงาน:"

        Public Const COMBO_CONTROL_CW_MODE_FREEMODE As String = "โหมดปรับหมุนเดินหน้าอิสระ"

        Public Const COMBO_CONTROL_CW_MODE_AUTOSTOP As String = "โหมดหยุดอัตโนมัติขันสกรูเดินหน้า"

        Public Const COMBO_CONTROL_CW_MODE_LOOSE As String = "โหมดหยุดอัตโนมัติคลายสกรูเดินหน้า"

        Public Const COMBO_CONTROL_CCW_MODE_FREEMODE As String = "โหมดปรับหมุนถอยหลังอิสระ"

        Public Const COMBO_CONTROL_CCW_MODE_AUTOSTOP As String = "โหมดหยุดอัตโนมัติขันสกรูถอยหลัง"

        Public Const COMBO_CONTROL_CCW_MODE_LOOSE As String = "โหมดหยุดอัตโนมัติคลายสกรูถอยหลัง"

        Public Const LABEL_FUNCTION As String = "โหมดหยุดอัตโนมัติอิสระ/ขันสกรู"

        Public Const LABEL_TORQUE As String = "ตั้งค่าแรงบิดขันสกรู:"

        Public Const LABEL_DETECT_CANCEL As String = "เวลาปิดใช้งานการตรวจจับ:"

        Public Const LABEL_RUNDOWN As String = "ตั้งค่าระดับการรันดาวน์:"

        Public Const LABEL_IMPACT_FORCE As String = "ตั้งค่าแรงกระแทก:"

        Public Const COMBO_NORMAL As String = "ปกติ (แรง)"

        Public Const COMBO_MIDDLE As String = "ปานกลาง"

        Public Const COMBO_SOFT As String = "ต่ำ"

        'LOOSING PHASE
        Public Const LABEL_LOOSE_PHASE As String = "โหมดหยุดอัตโนมัติตรวจจับการคลายสกรู"

        'POST PHASE
        Public Const LABEL_POST_PHASE As String = "เฟสหลังดำเนินการ"

        Public Const COMBO_TRIGGER_OFF As String = "ปิดสวิตซ์"

        'ALL PHASE COMMON
        Public Const LABEL_ALL_PHASE As String = "ตั้งค่าเฟสทั้งหมดร่วมกัน"

        Public Const LABEL_WORKABLE As String = "ระยะเวลาที่ทำงานได้"

        Public Const LABEL_LO As String = "ต่ำสุด:"

        Public Const LABEL_HI As String = "สูงสุด:"

        'PC ACCESS
        Public Const LABEL_ACCESS_PC As String = "เชื่อมต่อกับ PC"

        Public Const BUTTON_LOAD As String = "โหลด"

        Public Const BUTTON_SAVE As String = "บันทึก"

        'Tool access
        Public Const LABEL_ACCESS_TOOL As String = "เชื่อมต่อกับเครื่องมือ"

        Public Const BUTTON_READ As String = "อ่าน"

        Public Const BUTTON_WRITE As String = "เขียน"

        'FACTORY SETTING
        Public Const LABEL_FACTORY As String = "ย่อมาโดยโรงงาน"

        ''' <summary>
        ''' BUTTON_RESET holds the same text as BUTTON_INITIALIZE in this structure, so the two
        ''' buttons share a caption.
        ''' </summary>
        Public Const BUTTON_RESET As String = "ค่าเริ่มต้น"

        'メンテナンスパネル
        Public Const LABEL_MAINTENANCE As String = "ข้อมูลการซ่อมบำรุง"

        Public Const TITLE_MAINTENANCE As String = "ข้อมูลการซ่อมบำรุง"

        'INFORMATION
        Public Const LABEL_INFORMATION As String = "ข้อมูลยอดรวม"

        Public Const LABEL_TOTAL_TRIGGER_COUNT As String = "จำนวนครั้งทริกเกอร์รวม :"

        Public Const LABEL_TOTAL_AUTO_STOP_COUNT As String = "จำนวนครั้งหยุดอัตโนมัติรวม :"

        Public Const LABEL_TOTAL_IMPACT_TIME_COUNT As String = "เวลากระแทกรวม :"

        'TRIP INFORMATION
        Public Const LABEL_TRIP_INFORMATION As String = "ข้อมูลสะสม"

        Public Const LABEL_TRIP_TRIGGER_COUNT As String = "จำนวนครั้งทริกเกอร์สะสม :"

        Public Const LABEL_TRIP_AUTO_STOP_COUNT As String = "จำนวนครั้งหยุดอัตโนมัติสะสม :"

        Public Const LABEL_TRIP_IMPACT_TIME_COUNT As String = "เวลากระแทกสะสม :"

        Public Const LABEL_MAINTENANCE_DATE As String = "วันที่ซ่อมบำรุงล่าสุด :"

        Public Const BUTTON_TRIP_INFORMATION_CLEAR As String = "ล้างข้อมูลสะสม"

        'ALARM/STOP SETTING
        Public Const LABEL_ALARM_STOP As String = "แจ้งเตือนการซ่อมบำรุง/ตั้งค่าห้ามหมุน"

        'COUNT SETTING
        Public Const LABEL_MAINTENANCE_COUNT_SETTING As String = "ตั้งค่าจำนวนครั้งซ่อมบำรุง :"

        'SELECT MODE
        Public Const LABEL_SELECT_MODE As String = "เลือกโหมด :"
        ''' <summary>
        ''' RADIO_OFF keeps the ASCII OFF while COMBO_OFF and SUB_MENU_OFF are translated, which is
        ''' why the radio text has its own constant.
        ''' </summary>
        Public Const RADIO_OFF As String = "OFF"
        Public Const RADIO_ALARM As String = "แจ้งเตือน"
        ''' <summary>
        ''' RADIO_ALARM_STOP joins its words with the Thai word for and, so it contains no
        ''' ampersand.
        ''' </summary>
        Public Const RADIO_ALARM_STOP As String = "แจ้งเตือนและหยุด"

        'TYPE
        Public Const LABEL_TYPE As String = "เป้าหมาย :"
        Public Const RADIO_TRIGGER_COUNT As String = "จำนวนครั้งทริกเกอร์"
        ''' <summary>
        ''' RADIO_AUTO_SDTOP_COUNT and the two count labels below are split with vbCrLf. Unlike most
        ''' count labels, the two labels have no colon.
        ''' </summary>
        Public Const RADIO_AUTO_SDTOP_COUNT As String = "นับจำนวนการหยุด" & vbCrLf & "อัตโนมัติ"

        'COUNT
        Public Const LABEL_ALARM_COUNT As String = "นับจำนวนครั้งที่" & vbCrLf & "แจ้งเตือน"
        Public Const LABEL_STOP_COUNT As String = "นับจำนวน" & vbCrLf & "ครั้งที่หยุด"

        'TIME SETTING
        Public Const LABEL_MAINTENANCE_IMPACT_TIME_SETTING As String = "ตั้งค่าเวลาซ่อมบำรุง :"

        'IMPACT TIME
        Public Const RADIO_IMPACT_TIME As String = "เวลากระแทก"

        'TIME
        Public Const LABEL_ALARM_TIME As String = "เวลาแจ้งเตือน :"
        Public Const LABEL_STOP_TIME As String = "เวลาห้ามหมุน :"

        Public Const BUTTON_WRITE_ALARM As String = "เขียนการตั้งค่าซ่อมบำรุง"

        'フォルダーパネル
        Public Const TITLE_STORED As String = "อ่านข้อมูลตั้งค่า"
        ''' <summary>
        ''' The stored-data panel texts are translated here. BUTTON_OK stays the ASCII OK, as in
        ''' most structures.
        ''' </summary>
        Public Const LABEL_PATH As String = "ปลายทางบันทึก:"
        Public Const BUTTON_SELECT As String = "เลือกพาธ"
        Public Const LABEL_SEARCH_WORD As String = "ค้นหาตัวอักษร:"
        Public Const BUTTON_SEARCH As String = "ค้นหา"
        Public Const VIEW_LIST_MODEL_NO As String = "ชื่อรุ่น"
        Public Const VIEW_LIST_FILE_NAME As String = "ชื่อไฟล์"
        Public Const BUTTON_DELETE As String = "ลบไฟล์"

        Public Const BUTTON_OK As String = "OK"

        'Setting graph
        Public Const TITLE_GRAPH As String = "Setting graph"
        ''' <summary>
        ''' The graph labels from here to LABEL_SPEED are the ENGLISH texts unchanged.
        ''' </summary>
        Public Const LABEL_CW As String = "CW"
        Public Const LABEL_CCW As String = "CCW"
        Public Const LABEL_ANGLE As String = "angle"
        Public Const LABEL_1ST_PHASE_GRAPH As String = "1st"
        Public Const LABEL_2ND_PHASE_GRAPH As String = "2nd"
        Public Const LABEL_3RD_PHASE_GRAPH As String = "3rd"
        Public Const LABEL_4TH_PHASE_GRAPH As String = "4th"
        Public Const LABEL_5TH_PHASE_GRAPH As String = "5th"
        Public Const LABEL_TIGHT_PHASE_GRAPH As String = "Tight"
        Public Const LABEL_AFTER_PHASE_GRAPH As String = "After"
        Public Const LABEL_TIME As String = "time"
        Public Const LABEL_PHASE As String = "Phase"
        Public Const LABEL_SPEED As String = "Speed"

        'セーブダイアログ
        Public Const TITLE_SAVE As String = "บันทึกข้อมูลการตั้งค่า"
        Public Const LABEL_SAVE_MODEL_NO As String = "ชื่อรุ่น:"
        Public Const LABEL_FILE_NAME As String = "ชื่อไฟล์:"
        Public Const LABEL_SET_DATETIME As String = "ป้อนข้อมูลเวลา"

        'バージョンパネル
        Public Const TITLE_VERSION As String = "เวอร์ชั่น"

        Public Const LABEL_RALSANEX As String = "การตั้งค่าเครื่องมือralnovel" & vbCrLf & "สำหรับ TD/TW ซีรียส์"

        ''' <summary>
        ''' The version text uses a Thai prefix followed by a full stop, instead of the ASCII
        ''' abbreviation of ENGLISH.
        ''' </summary>
        Public Const LABEL_VERSION_NUM As String = "เวอร์ชั่น.1.0.0"

        Public Const LABEL_COPYRIGHT As String = "Copyright, Ralsanex Corp."

    End Structure

End Class
