Option Compare Text

''' <summary>
''' Holds the interface text for every supported language as string constants, plus the number of
''' the language in use. Option Compare Text at the top of this file governs only string comparisons
''' written in this file. This file contains none, so the setting has no effect on how callers
''' compare these strings; each calling file uses its own setting.
''' </summary>
Public Class Language
    '-----------------------------------------------------------------------------------------------------
    'Global Variable Declarations
    Public Shared G_iLanguage As Integer

    ''' <summary>
    ''' Each language structure exposes the same constant names, so the language is chosen by which
    ''' structure is read. For example, Language.CZECH.BUTTON_SAVE gives "Uložit" where
    ''' Language.ENGLISH.BUTTON_SAVE gives "Save". A name added to one structure and not the others
    ''' compiles only where it is read through that structure. Because these are Const, their values
    ''' are copied into every compiled caller, so an edited translation reaches another assembly
    ''' only after that assembly is rebuilt.
    ''' </summary>
    Public Structure CZECH
        ''' <summary>
        ''' Window caption text. A form caption shows a single line, so the caption constants carry
        ''' no line break, while several LABEL_ constants do.
        ''' </summary>
        Public Const TITLE_MAIN As String = "Nastavení Ralsanex Industry Tool pro stroje řady DFT/DFL"
        ''' <summary>
        ''' In a Windows Forms menu, "&amp;" before a letter marks the access key. This item shows
        ''' as "Jazyk(L)" with L underlined and opens on Alt+L. Every language uses the same four
        ''' keys, L, P, A and C, for the four top menus; keep them distinct from one another when
        ''' translating, or two menus would share a key.
        ''' </summary>
        Public Const MENU_LANGUAGE As String = "Jazyk(&L)"
        ''' <summary>
        ''' The access key sits in brackets after the word instead of being marked on one of its
        ''' letters, so the key letter need not occur in the word at all: "Heslo" has no P, yet
        ''' "(&amp;P)" still makes Alt+P open this menu. A translator can therefore replace the word
        ''' freely, as long as the bracketed part stays at the end unchanged.
        ''' </summary>
        Public Const MENU_PASSWORD As String = "Heslo(&P)"
        ''' <summary>
        ''' Every structure gives the version menu the key A, not V: "Verze", "Versie", "Wersja" and
        ''' the rest all end in "(&amp;A)". Anything that maps a pressed key to a menu through these
        ''' captions sees A for this menu in each language, whatever letter the translated word
        ''' starts with.
        ''' </summary>
        Public Const MENU_VERSION As String = "Verze(&A)"
        ''' <summary>
        ''' Each of the four top menu texts ends in exactly four characters of the form "(&amp;X)",
        ''' with nothing after them, in every structure. Dropping the last four characters therefore
        ''' leaves the bare word: "Změna verze softwaru(&amp;C)" becomes "Změna verze softwaru". A
        ''' translation that put anything after the bracket would no longer allow that.
        ''' </summary>
        Public Const MENU_CHANGE_APLI As String = "Změna verze softwaru(&C)"
        ''' <summary>
        ''' The language names are spelled in their own language and are identical in all eleven
        ''' structures. The language menu therefore reads the same whichever language is active, and
        ''' a user can always find their own.
        ''' </summary>
        Public Const SUB_MENU_JAPANESE As String = "日本語"
        Public Const SUB_MENU_ENGLISH As String = "ENGLISH"
        Public Const SUB_MENU_FRENCH As String = "FRANÇAIS"
        Public Const SUB_MENU_GERMAN As String = "DEUTSCH"
        ''' <summary>
        ''' "Italiano" and "Nederlands" are written in mixed case, while the other eight
        ''' Latin-script names are all capitals. A case-sensitive comparison of one of these items
        ''' against an upper-cased form such as "ITALIANO" does not match. Only a case-insensitive
        ''' comparison treats the two as equal, for example one made under Option Compare Text in
        ''' the comparing file.
        ''' </summary>
        Public Const SUB_MENU_ITALIAN As String = "Italiano"
        Public Const SUB_MENU_DUTCH As String = "Nederlands"
        Public Const SUB_MENU_SPANISH As String = "ESPAÑOL"
        ''' <summary>
        ''' Several names hold letters outside ASCII, such as Ç, Ñ, Č, Š and Ý, and the Japanese
        ''' name is written in Japanese characters. Converting any of these strings to ASCII, or to
        ''' a single-byte code page that lacks those letters, replaces or drops them. The names keep
        ''' their spelling only while they stay in Unicode strings.
        ''' </summary>
        Public Const SUB_MENU_CZECH As String = "ČEŠTINA"
        Public Const SUB_MENU_SLOVAK As String = "SLOVENSKÝ"
        Public Const SUB_MENU_HUNGARIAN As String = "MAGYAR"
        Public Const SUB_MENU_POLISH As String = "POLSKI"
        ''' <summary>
        ''' In Czech this text happens to equal SUB_MENU_ON &amp; "/" &amp; SUB_MENU_OFF, that is
        ''' "Zapnuto" + "/" + "Vypnuto", but it is its own constant and is not built from the two.
        ''' In other structures the join gives different text: SLOVAK shortens the words to ZAP and
        ''' VYP here, and HUNGARIAN lists the states in the opposite order. Read this constant
        ''' rather than rebuilding it.
        ''' </summary>
        Public Const SUB_MENU_ONOFF As String = "Zapnuto/Vypnuto"
        Public Const SUB_MENU_CHANGE_PASS As String = "Změna hesla"
        ''' <summary>
        ''' The Czech on and off words appear again as COMBO_ON and COMBO_OFF further down. The menu
        ''' and the combo lists read separate constants, so changing the menu wording here leaves
        ''' the combo items as they are. The two sets must be edited one by one to stay alike.
        ''' </summary>
        Public Const SUB_MENU_ON As String = "Zapnuto"
        Public Const SUB_MENU_OFF As String = "Vypnuto"

        ''' <summary>
        ''' Group heading for the model, ID and note fields that follow. Like the other group
        ''' headings in each structure, it has no trailing colon, while each field label under it
        ''' ends in one.
        ''' </summary>
        Public Const LABEL_PRODUCT_INFORMATION As String = "Informace o produktu"
        Public Const LABEL_MODEL_NO As String = "Model číslo:"
        ''' <summary>
        ''' "ID:" in all eleven structures. It is the only text in the product group that is
        ''' identical in every structure, so this field looks the same whichever language structure
        ''' a form reads it from.
        ''' </summary>
        Public Const LABEL_ID As String = "ID:"
        ''' <summary>
        ''' NOTE1 and NOTE2 differ only in their digit within each structure. FRENCH, GERMAN and
        ''' POLISH put a space before the digit ("NOTE 1:", "Anmerkung 1:", "NOTATKA 1:"); the other
        ''' eight structures do not. The two labels therefore have no fixed length across languages.
        ''' </summary>
        Public Const LABEL_NOTE1 As String = "POZNÁMKA1:"
        Public Const LABEL_NOTE2 As String = "POZNÁMKA2:"
        ''' <summary>
        ''' Button texts carry no colon, unlike the field labels above them. In every structure the
        ''' ID button and the note button share the same action word, for example "Zapište ID" and
        ''' "Zapište poznámku" here, and differ only in what is written.
        ''' </summary>
        Public Const BUTTON_WRITE_SEREAL As String = "Zapište ID"
        Public Const BUTTON_ERITE_TOOLNO As String = "Zapište poznámku"

        Public Const LABEL_COMMON As String = "Obecné nastavení"
        Public Const LABEL_LIGHTING As String = "Podsvícení:"
        Public Const LABEL_BUZZER As String = "Bzučák:"
        ''' <summary>
        ''' COMBO_BRIGHT, COMBO_DIM and COMBO_LIGHT_OFF are the texts of the three lighting choices,
        ''' while the buzzer and the other on/off settings use COMBO_ON and COMBO_OFF. These
        ''' constants fix only the text of each choice. The position an item takes in a list is set
        ''' wherever the list is filled.
        ''' </summary>
        Public Const COMBO_BRIGHT As String = "Jasné"
        Public Const COMBO_DIM As String = "Tlumené"
        ''' <summary>
        ''' COMBO_LIGHT_OFF and COMBO_OFF carry the same Czech text but are separate constants, so
        ''' the lighting list and the on/off lists can be translated independently; JAPANESE gives
        ''' them different text. Two entries with equal text cannot be told apart by their text
        ''' alone.
        ''' </summary>
        Public Const COMBO_LIGHT_OFF As String = "Vypnuto"
        Public Const COMBO_OFF As String = "Vypnuto"
        Public Const COMBO_ON As String = "Zapnuto"
        Public Const LABEL_BRAKE As String = "Brzda (vypínač vypnutý):"
        Public Const LABEL_ENABLE_FR_LEVER_SETTING As String = "Nastavení Vpřed/Zpět:"
        ''' <summary>
        ''' The ampersand is part of the visible text. Combo box items show it as written. A Windows
        ''' Forms Label or Button with UseMnemonic on would instead take it as an access-key marker,
        ''' hide it and underline the next character, here a space; showing a literal ampersand in
        ''' such a control takes "&amp;&amp;".
        ''' </summary>
        Public Const COMBO_FWD_REV As String = "Vpřed & Zpět"
        ''' <summary>
        ''' COMBO_FWD_REV is written out, not built from COMBO_FWD and COMBO_REV. In Czech it equals
        ''' COMBO_FWD &amp; " &amp; " &amp; COMBO_REV, "Vpřed &amp; Zpět". FRENCH, however, pairs
        ''' "Av &amp; Ar" with COMBO_FWD "Vissage" and COMBO_REV "Dévissage", so joining the two
        ''' single items would change the combined text there.
        ''' </summary>
        Public Const COMBO_FWD As String = "Vpřed"
        Public Const COMBO_REV As String = "Zpět"
        ''' <summary>
        ''' The word after the slash is the negative of OK, and each structure writes it the same
        ''' way here as in LABEL_RESTART_DELAY_NOK: "není OK" in Czech, "NOK" in ENGLISH and "NIO"
        ''' in GERMAN. Changing one of the pair without the other makes the two fields name the fail
        ''' state differently.
        ''' </summary>
        Public Const LABEL_INDICATION As String = "Indikace OK/není OK:"

        Public Const LABEL_GEAR_RATIO As String = "Převodový poměr"
        ''' <summary>
        ''' The ratio fields under the LABEL_GEAR_RATIO heading end in a colon and carry no unit in
        ''' brackets. The time fields elsewhere add "[s]" and the torque checks add "[%]".
        ''' </summary>
        Public Const LABEL_PLANETARY_GEAR_RATIO As String = "Převodovka:"
        Public Const LABEL_HEAD_GEAR_RATIO As String = "Hlava:"
        Public Const LABEL_KOUGU_GEAR_RATIO As String = "Poměr převodů:"
        Public Const LABEL_USER_GEAR_RATIO As String = "Uživatel:"
        Public Const LABEL_TOTAL_GEAR_RATIO As String = "Celkový poměr:"

        ''' <summary>
        ''' Group heading without a colon. Both fields under it carry the unit "[s]" in brackets in
        ''' every structure, so in each language these labels state seconds.
        ''' </summary>
        Public Const LABEL_RESTART_DELAY As String = "Odložení restartu"
        ''' <summary>
        ''' Ten structures write "OK [s]:" here; only GERMAN writes "IO [s]:". Looking for "OK" in a
        ''' label's text to find this field would miss the German one, while the constant name finds
        ''' it in every structure.
        ''' </summary>
        Public Const LABEL_RESTART_DELAY_OK As String = "OK [s]:"
        Public Const LABEL_RESTART_DELAY_NOK As String = "není OK [s]:"

        ''' <summary>
        ''' Heading of the communication log area, with the log named in brackets. ENGLISH and
        ''' JAPANESE put no space before the opening bracket, as in "Display(", while the other nine
        ''' structures do. The bracket therefore does not sit at a fixed position in the text across
        ''' languages.
        ''' </summary>
        Public Const MESSAGE_DISPLAY As String = "Displej (Log komunikace)"
        Public Const MESSAGE_NEXT As String = "Další:"
        ''' <summary>
        ''' MESSAGE_CONNECT and MESSAGE_DISCONNECT end in "!" in every structure. MESSAGE_SUCCESS
        ''' does too, except in GERMAN. Trimming a trailing "!" before showing or comparing these
        ''' texts would treat the German success text differently from the rest.
        ''' </summary>
        Public Const MESSAGE_CONNECT As String = "Připojit!"
        Public Const MESSAGE_DISCONNECT As String = "Odpojit!"
        ''' <summary>
        ''' Ends in the single ellipsis character, so "Komunikace…" is 11 characters: ten letters
        ''' and the ellipsis. DUTCH ends this text in three asterisks and HUNGARIAN in three full
        ''' stops. A test for a trailing "…" therefore matches most structures but not those two.
        ''' </summary>
        Public Const MESSAGE_COMMUNICATION As String = "Komunikace…"
        Public Const MESSAGE_SUCCESS As String = "Úspěch!"

        '================For Tab Common start=====================
        Public Const LABEL_FORWARD As String = "Přepínač F/R: Vpřed"
        ''' <summary>
        ''' The forward and reverse labels share all text up to and including the colon and differ
        ''' only after it, here "Vpřed" against "Zpět". That holds in every structure, so the two
        ''' labels always line up on their common prefix.
        ''' </summary>
        Public Const LABEL_REVERSE As String = "Přepínač F/R: Zpět"
        Public Const BUTTON_INITIALIZE As String = "Inicializace"
        '================For Tab Common end=======================

        Public Const LABEL_1ST_PHASE As String = "1. fáze"
        ''' <summary>
        ''' The seven Czech phase labels differ only in their leading digit, from "1. fáze" to "7.
        ''' fáze". ENGLISH, FRENCH and JAPANESE also change the ordinal ending from phase to phase
        ''' (1st, 2nd; 1ère, 2ème). A single pattern with the number filled in reproduces these
        ''' labels in Czech, but not in those three.
        ''' </summary>
        Public Const LABEL_2ND_PHASE As String = "2. fáze"
        Public Const LABEL_3RD_PHASE As String = "3. fáze"
        Public Const LABEL_4TH_PHASE As String = "4. fáze"
        Public Const LABEL_5TH_PHASE As String = "5. fáze"
        Public Const LABEL_6TH_PHASE As String = "6. fáze"
        Public Const LABEL_7TH_PHASE As String = "7. fáze"

        '================For Tab Phase 1st start==================
        Public Const LABEL_PHASE_PARAMETER As String = "Parametry fáze"
        ''' <summary>
        ''' Czech puts a space before the colon here, "Směr :", while neighbouring labels such as
        ''' "Rychlost [min   ]:" do not. The space is part of the text and of its length, so
        ''' trimming only a final colon leaves "Směr " with a trailing space.
        ''' </summary>
        Public Const LABEL_DIRECTION As String = "Směr :"
        ''' <summary>
        ''' Czech gives the direction as arrow characters rather than words, and LABEL_CW and
        ''' LABEL_CCW below repeat the same arrows. The font in use needs glyphs for U+2192 and
        ''' U+2190.
        ''' </summary>
        Public Const COMBO_ON_CW As String = "→"
        Public Const COMBO_ON_CCW As String = "←"
        ''' <summary>
        ''' Every language writes the unit as "[min" followed by exactly three spaces and "]". Keep
        ''' that run of spaces in a new translation so the unit has the same shape in each language.
        ''' </summary>
        Public Const LABEL_SPEED_PARAMETER As String = "Rychlost [min   ]:"
        Public Const LABEL_CURRENT_MASK_TIME As String = "Opomíjení momentu [s]:"
        ''' <summary>
        ''' Time fields carry the unit "[s]" before the colon, as LABEL_CURRENT_MASK_TIME above
        ''' does. The unit belongs to each constant's text, so a translation that leaves it out
        ''' removes the unit from the screen in that language.
        ''' </summary>
        Public Const LABEL_SLOWSTART As String = "Pomalý start [s]:"

        Public Const LABEL_PHASE_OK_CONDITION As String = "Kritéria schválení fáze"
        Public Const LABEL_CONDITION As String = "Podmínka:"
        ''' <summary>
        ''' COMBO_CLUTCH, COMBO_ANGLE, COMBO_TIME and the two torque items are the five
        ''' pass-condition choices. The failure criteria below also split angle and time into over
        ''' and under checks, giving seven CHECK_ texts against five combo texts. Only the CHECK_
        ''' forms add a unit.
        ''' </summary>
        Public Const COMBO_CLUTCH As String = "Spojka"
        Public Const COMBO_ANGLE As String = "Úhel"
        Public Const COMBO_TIME As String = "Čas"
        ''' <summary>
        ''' The leading &gt; and &lt; mark an over and an under limit. The same words return as
        ''' LABEL_OVER_CURRENT and LABEL_UNDER_CURRENT below, but those are separate constants, and
        ''' some languages write them differently from these, for instance in the spacing after the
        ''' sign.
        ''' </summary>
        Public Const COMBO_OVER_CURRENT As String = "> Moment"
        Public Const COMBO_UNDER_CURRENT As String = "< Moment"

        Public Const LABEL_NEXT_PAHSE As String = "Přejít na další fázi"
        ''' <summary>
        ''' The graph form LABEL_LAST_PHASE_PLUS is a different, shorter word, "Konec", not this
        ''' label without its colon. The graph text therefore cannot be derived by trimming this
        ''' one.
        ''' </summary>
        Public Const LABEL_LAST_PHASE As String = "Konečná féze:"
        Public Const LABEL_PHASE_BRAKE As String = "Fáze brzdy:"
        Public Const LABEL_WORK_OK_JUDGEMENT As String = "Vyhodnocení OK:"
        ''' <summary>
        ''' The graph shows the same idea as LABEL_WAIT_CONDITION_PLUS: this text without its colon,
        ''' wrapped in square brackets, so "Podmínka prodlevy:" becomes "[Podmínka prodlevy]". The
        ''' two are separate constants and must be edited together to stay alike.
        ''' </summary>
        Public Const LABEL_WAIT_CONDITION As String = "Podmínka prodlevy:"
        Public Const COMBO_SWITCH As String = "Vypínač"
        Public Const LABEL_PHASE_OK_INDICATE As String = "Indikace prodlevy:"
        ''' <summary>
        ''' COMBO_LIGHT has the same text as COMBO_ON in Czech. It is kept separate because JAPANESE
        ''' uses a different word for the indication choice than for the plain ON.
        ''' </summary>
        Public Const COMBO_LIGHT As String = "Zapnuto"
        Public Const COMBO_FLASH As String = "Bliká"

        Public Const LABEL_PHASE_NOK_CONDITION As String = "Kritéria selhání fáze"
        ''' <summary>
        ''' The check-box texts repeat the combo texts above with a unit added in brackets: degrees
        ''' for angle, seconds for time and percent for torque.
        ''' </summary>
        Public Const CHECK_CLUTCH As String = "Spojka"
        ''' <summary>
        ''' The "[°]" unit appears in the angle checks of every structure. The degree sign is not an
        ''' ASCII character, so, like the accented letters, it depends on this file staying in a
        ''' Unicode encoding and on a font that has the glyph.
        ''' </summary>
        Public Const CHECK_OVER_ANGLE As String = "> Úhel [°]:"
        Public Const CHECK_UNDER_ANGLE As String = "< Úhel [°]:"
        Public Const CHECK_OVER_TIME As String = "> Čas [s]:"
        Public Const CHECK_UNDER_TIME As String = "< Čas [s]:"
        ''' <summary>
        ''' Torque checks give their limit in percent, and they are the only check pair with "[%]".
        ''' The combo forms COMBO_OVER_CURRENT and COMBO_UNDER_CURRENT carry the same sign and word
        ''' without any unit.
        ''' </summary>
        Public Const CHECK_OVER_CURRENT As String = "> Moment [%]:"
        Public Const CHECK_UNDER_CURRENT As String = "< Moment [%]:"
        '================For Tab Phase 1st end====================

        '================For Tab Load/Save start==================
        Public Const LABEL_ACCESS_IN_PC As String = "Přístup do počítače"
        ''' <summary>
        ''' BUTTON_LOAD and BUTTON_SAVE sit under LABEL_ACCESS_IN_PC, while BUTTON_READ and
        ''' BUTTON_WRITE sit under LABEL_ACCESS_TO_TOOL. Translations keep the two pairs distinct in
        ''' most languages.
        ''' </summary>
        Public Const BUTTON_LOAD As String = "Načíst"
        Public Const BUTTON_SAVE As String = "Uložit"
        Public Const LABEL_ACCESS_TO_TOOL As String = "Přístup ke stroji"
        ''' <summary>
        ''' In Czech the PC pair ("Načíst", "Uložit") and the tool pair ("Číst", "Zapsat") use four
        ''' different words. SPANISH is the one structure where the same exact text appears in both
        ''' pairs.
        ''' </summary>
        Public Const BUTTON_READ As String = "Číst"
        Public Const BUTTON_WRITE As String = "Zapsat"

        ''' <summary>
        ''' One line in Czech. ENGLISH, HUNGARIAN and SLOVAK break this label over two lines, so the
        ''' control showing it needs room for two lines in those three languages.
        ''' </summary>
        Public Const LABEL_SETTING_GRAPH As String = "Zobrazit nastavení"
        Public Const BUTTON_VIEW As String = "Náhled"
        ''' <summary>
        ''' vbCrLf is itself a String constant, so joining it with &amp; still yields a compile-time
        ''' constant and the Const is legal. The break splits the label over two lines. Which
        ''' constants carry a break differs from language to language, so a control showing this
        ''' text needs room for two lines in any language where it has one.
        ''' </summary>
        Public Const LABEL_FACTORY As String = "Spustit tovární" & vbCrLf & "nastavení"
        ''' <summary>
        ''' Six structures keep the English word "Reset" for this button: CZECH, DUTCH, ENGLISH,
        ''' POLISH, SLOVAK and SPANISH. The other five translate it, and in JAPANESE the text is the
        ''' same as BUTTON_INITIALIZE.
        ''' </summary>
        Public Const BUTTON_RESET As String = "Reset"
        '================For Tab Load/Save end====================

        '================For Tab Maintenance start==================
        Public Const LABEL_MAINTENANCE As String = "Informace pro údržbu"
        ''' <summary>
        ''' Same text as LABEL_MAINTENANCE in Czech. In ENGLISH, FRENCH, HUNGARIAN, ITALIAN, POLISH
        ''' and SPANISH the label breaks over two lines while this title stays on one. The label
        ''' therefore cannot stand in for the title where a single-line caption is needed.
        ''' </summary>
        Public Const TITLE_MAINTENANCE As String = "Informace pro údržbu"
        Public Const LABEL_TOTAL_INFORMATION As String = "Celkové informace"
        Public Const LABEL_TOTAL_TRIGGER_COUNT As String = "Stisknutí spínače celkem:"
        ''' <summary>
        ''' The text is 30 characters: "Aktivace spojky celkem" (22), vbCrLf (2) and "počet:" (6).
        ''' Splitting on vbCrLf gives the two display lines of 22 and 6 characters. Splitting on
        ''' vbLf alone would leave a carriage return at the end of the first piece.
        ''' </summary>
        Public Const LABEL_TOTAL_CLUTCH_COUNT As String = "Aktivace spojky celkem" & vbCrLf & "počet:"
        Public Const LABEL_TOTAL_PROCESS_COUNT As String = "OK operace celkem:"
        Public Const LABEL_TRIP_INFORMATION As String = "Informace k aktuální operaci"
        Public Const LABEL_TRIP_TRIGGER_COUNT As String = "Počet stisknutí spínače:"
        ''' <summary>
        ''' Breaks before "počet:" like the total form, so in Czech both clutch counters need two
        ''' lines of height while the other four counters stay on one.
        ''' </summary>
        Public Const LABEL_TRIP_CLUTCH_COUNT As String = "Aktivace spojky" & vbCrLf & "počet:"
        Public Const LABEL_TRIP_PROCESS_COUNT As String = "Počet dokončených operací:"
        Public Const LABEL_MAINTENANCE_DATE As String = "Poslední data údržby:"
        Public Const BUTTON_TRIP_COUNT_CLEAR As String = "Vynulování počítadla"

        Public Const LABEL_ALARM_STOP As String = "Nastavení upozornění/zastavení při údržbě"
        Public Const LABEL_TRIGGER_COUNT_SETTING As String = "Počet nastavení spínače"
        Public Const LABEL_MODE As String = "Typ:"
        Public Const COMBO_ALARM As String = "Upozornění"
        ''' <summary>
        ''' Starts with the COMBO_ALARM text, "Upozornění", and adds the stop word after a spaced
        ''' ampersand. In every structure except JAPANESE this item begins with the COMBO_ALARM
        ''' text. A prefix test against COMBO_ALARM therefore matches both the alarm item and this
        ''' one, and only an exact comparison tells them apart.
        ''' </summary>
        Public Const COMBO_ALARM_STOP As String = "Upozornění & Zastavení"
        Public Const LABEL_ALARM_COUNT As String = "Počet upozornění:"
        Public Const LABEL_STOP_COUNT As String = "Počet zastavení:"
        Public Const LABEL_CLUTCH_COUNT_SETTING As String = "Nastavení záznamů aktivace spojky"
        Public Const LABEL_PROCESS_COUNT_SETTING As String = "Nastavení záznamů dokončených operací"
        Public Const BUTTON_WRITE_ALARM As String = "Zapsat nastavení do stroje"
        '================For Tab Maintenance end==================

        '================For Dialog of Load/Save start==================
        Public Const TITLE_STORED As String = "Uložená data"
        Public Const LABEL_PATH As String = "Cesta:"
        Public Const BUTTON_SELECT As String = "Vybrat"
        Public Const LABEL_SEARCH_WORD As String = "Hledané slovo:"
        Public Const BUTTON_SEARCH As String = "Vyhledávání"
        ''' <summary>
        ''' The VIEW_LIST_ texts are short column headings and have no trailing colon, unlike the
        ''' matching LABEL_MODEL_NO and LABEL_FILE_NAME fields.
        ''' </summary>
        Public Const VIEW_LIST_MODEL_NO As String = "Model č."
        ''' <summary>
        ''' Same as LABEL_FILE_NAME without its colon in Czech. DUTCH uses different words for the
        ''' column heading and the field label, so dropping the colon from LABEL_FILE_NAME does not
        ''' give the heading in every language.
        ''' </summary>
        Public Const VIEW_LIST_FILE_NAME As String = "Název souboru"
        Public Const BUTTON_DELETE As String = "Vymazat"
        ''' <summary>
        ''' "OK" in every language structure.
        ''' </summary>
        Public Const BUTTON_OK As String = "OK"
        '================For Dialog of Load/Save end==================

        Public Const TITLE_SAVE As String = "Uložit nastavení"
        Public Const LABEL_FILE_NAME As String = "Název souboru:"
        Public Const LABEL_SET_DATETIME As String = "Změnit datum/čas"


        ''' <summary>
        ''' Caption of the graph window. Czech uses different words here than in
        ''' LABEL_SETTING_GRAPH. FRENCH, GERMAN, ITALIAN and JAPANESE use one and the same text for
        ''' both, and SLOVAK's title is the two lines of its LABEL_SETTING_GRAPH joined by a space.
        ''' </summary>
        Public Const TITLE_GRAPH As String = "Nastavení grafu"
        Public Const LABEL_SPEED As String = "Speed:"
        ''' <summary>
        ''' The _PLUS forms wrap the condition headings in square brackets for the graph. They are
        ''' separate from LABEL_PHASE_OK_CONDITION and LABEL_PHASE_NOK_CONDITION used on the phase
        ''' tab, so the two places can differ.
        ''' </summary>
        Public Const LABEL_PHASE_OK_CONDITION_PLUS As String = "[Podmínky schválení]"
        Public Const LABEL_PHASE_NOK_CONDITION_PLUS As String = "[Podmínka selhání]"

        ''' <summary>
        ''' Holds the English word "Clutch", the same text as in ENGLISH, while COMBO_CLUTCH and
        ''' CHECK_CLUTCH in this structure read "Spojka". In Czech the graph and the phase tab
        ''' therefore show different words for the clutch condition.
        ''' </summary>
        Public Const LABEL_CLUTCH As String = "Clutch"
        ''' <summary>
        ''' Graph forms repeat the sign and word of the matching check texts and leave out the
        ''' bracketed unit and the colon, so "&gt; Úhel [°]:" becomes "&gt; Úhel". They are written
        ''' out separately rather than derived, so an edit to a check text does not reach them.
        ''' </summary>
        Public Const LABEL_OVER_ANGLE As String = "> Úhel"
        Public Const LABEL_UNDER_ANGLE As String = "< Úhel"
        Public Const LABEL_OVER_TIME As String = "> Čas"
        Public Const LABEL_UNDER_TIME As String = "< Čas"
        Public Const LABEL_OVER_CURRENT As String = "> Moment"
        Public Const LABEL_UNDER_CURRENT As String = "< Moment"
        Public Const LABEL_WAIT_CONDITION_PLUS As String = "[Podmínka prodlevy]"

        Public Const LABEL_CW As String = "→"
        Public Const LABEL_CCW As String = "←"

        ''' <summary>
        ''' Short phase numbers for the graph, one for each phase label above. Both sets stop at
        ''' seven, so adding another phase means adding a pair of constants to every structure.
        ''' </summary>
        Public Const LABEL_1ST_PHASE_GRAPH As String = "1."
        Public Const LABEL_2ND_PHASE_GRAPH As String = "2."
        Public Const LABEL_3RD_PHASE_GRAPH As String = "3."
        Public Const LABEL_4TH_PHASE_GRAPH As String = "4."
        Public Const LABEL_5TH_PHASE_GRAPH As String = "5."
        Public Const LABEL_6TH_PHASE_GRAPH As String = "6."
        Public Const LABEL_7TH_PHASE_GRAPH As String = "7."

        Public Const LABEL_LAST_PHASE_PLUS As String = "Konec"
        ''' <summary>
        ''' The _PLUS form drops the trailing colon of LABEL_WORK_OK_JUDGEMENT, e.g. "Vyhodnocení
        ''' OK" against "Vyhodnocení OK:".
        ''' </summary>
        Public Const LABEL_WORK_OK_JUDGEMENT_PLUS As String = "Vyhodnocení OK"

        ''' <summary>
        ''' Caption of the version dialog. In Czech it is MENU_VERSION without its "(&amp;A)", that
        ''' is "Verze". This does not hold in every structure: JAPANESE has a word in the menu text
        ''' that its caption lacks.
        ''' </summary>
        Public Const TITLE_VERSION As String = "Verze"
        ''' <summary>
        ''' Two-line form of the product text for the version dialog. The caption form in TITLE_MAIN
        ''' stays on one line.
        ''' </summary>
        Public Const LABEL_RALSANEX As String = "Nastavení Ralsanex Industry Tool" & vbCrLf & "pro stroje řady DFT/DFL"
        ''' <summary>
        ''' The version text is repeated in all eleven structures. Changing the version means
        ''' changing every copy; otherwise the dialog shows a different version depending on the
        ''' language.
        ''' </summary>
        Public Const LABEL_VERSION_NUM As String = "Ver. 2.0.0"
        Public Const LABEL_COPYRIGHT As String = "Copyright, Ralsanex Corp."
    End Structure

    ''' <summary>
    ''' Dutch text. TITLE_MAIN and LABEL_RALSANEX keep the English product wording here, where CZECH
    ''' translates the description.
    ''' </summary>
    Public Structure DUTCH
        Public Const TITLE_MAIN As String = "CalsaFen for DFT/DFL series"
        Public Const MENU_LANGUAGE As String = "Taal(&L)"
        Public Const MENU_PASSWORD As String = "Wachtwoord(&P)"
        Public Const MENU_VERSION As String = "Versie(&A)"
        Public Const MENU_CHANGE_APLI As String = "Schakel tussen app versies(&C)"
        Public Const SUB_MENU_JAPANESE As String = "日本語"
        Public Const SUB_MENU_ENGLISH As String = "ENGLISH"
        Public Const SUB_MENU_FRENCH As String = "FRANÇAIS"
        Public Const SUB_MENU_GERMAN As String = "DEUTSCH"
        Public Const SUB_MENU_ITALIAN As String = "Italiano"
        Public Const SUB_MENU_DUTCH As String = "Nederlands"
        Public Const SUB_MENU_SPANISH As String = "ESPAÑOL"
        Public Const SUB_MENU_CZECH As String = "ČEŠTINA"
        Public Const SUB_MENU_SLOVAK As String = "SLOVENSKÝ"
        Public Const SUB_MENU_HUNGARIAN As String = "MAGYAR"
        Public Const SUB_MENU_POLISH As String = "POLSKI"
        Public Const SUB_MENU_ONOFF As String = "AAN/UT"
        Public Const SUB_MENU_CHANGE_PASS As String = "Wijzig wachtwoord"
        ''' <summary>
        ''' Dutch writes the states in capitals, "AAN" and "UIT", and reuses exactly these texts for
        ''' COMBO_ON, COMBO_OFF, COMBO_LIGHT and COMBO_LIGHT_OFF. Because the strings are equal, the
        ''' text alone does not show which of these constants an item came from.
        ''' </summary>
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
        Public Const LABEL_LIGHTING As String = "Verlichting:"
        Public Const LABEL_BUZZER As String = "Zoemer:"
        Public Const COMBO_BRIGHT As String = "Helder"
        Public Const COMBO_DIM As String = "Duister"
        ''' <summary>
        ''' Equal to COMBO_OFF, as in ten of the eleven structures; only JAPANESE gives the lighting
        ''' choice its own word. Keeping the two constants separate lets that one language differ
        ''' without touching the other lists.
        ''' </summary>
        Public Const COMBO_LIGHT_OFF As String = "UIT"
        Public Const COMBO_OFF As String = "UIT"
        Public Const COMBO_ON As String = "AAN"
        Public Const LABEL_BRAKE As String = "Rem (schakelaar UIT):"
        Public Const LABEL_ENABLE_FR_LEVER_SETTING As String = "Instelling L / R schakelaar:"
        ''' <summary>
        ''' Here the ampersand sits directly before "l" with no space. Combo box items show it as
        ''' written. A Label or Button with UseMnemonic on would show "Rechtslinksom" with the l
        ''' underlined.
        ''' </summary>
        Public Const COMBO_FWD_REV As String = "Rechts&linksom"
        Public Const COMBO_FWD As String = "Rechtsom"
        Public Const COMBO_REV As String = "Linksom"
        Public Const LABEL_INDICATION As String = "OK/NIET OK indicatie:"

        Public Const LABEL_GEAR_RATIO As String = "Tandwielverhouding"
        Public Const LABEL_PLANETARY_GEAR_RATIO As String = "Planetair:"
        Public Const LABEL_HEAD_GEAR_RATIO As String = "Hoofd:"
        Public Const LABEL_KOUGU_GEAR_RATIO As String = "Machine:"
        Public Const LABEL_USER_GEAR_RATIO As String = "Gebruiker:"
        Public Const LABEL_TOTAL_GEAR_RATIO As String = "Totaal:"
        Public Const LABEL_RESTART_DELAY As String = "Herstart vertraging"
        Public Const LABEL_RESTART_DELAY_OK As String = "OK [s]:"
        Public Const LABEL_RESTART_DELAY_NOK As String = "NIET OK [s]:"

        Public Const MESSAGE_DISPLAY As String = "Weergave (communicatie log)"
        Public Const MESSAGE_NEXT As String = "Volgende:"
        Public Const MESSAGE_CONNECT As String = "Verbind!"
        Public Const MESSAGE_DISCONNECT As String = "Verbreek verbinding!"
        ''' <summary>
        ''' Ends in three asterisks, not the ellipsis character that most structures use.
        ''' "Communicatie***" is 15 characters: 12 letters and 3 asterisks. A test for a trailing
        ''' "…" does not match it.
        ''' </summary>
        Public Const MESSAGE_COMMUNICATION As String = "Communicatie***"
        Public Const MESSAGE_SUCCESS As String = "Succes!"

        '================For Tab Common start=====================
        Public Const LABEL_FORWARD As String = "Omkeerschakelaar: Rechtsom"
        ''' <summary>
        ''' The words after the colon are COMBO_FWD and COMBO_REV, "Rechtsom" and "Linksom". Dutch
        ''' also uses these two words for COMBO_ON_CW, COMBO_ON_CCW, LABEL_CW and LABEL_CCW, so in
        ''' this language the lever positions and the rotation directions share their text.
        ''' </summary>
        Public Const LABEL_REVERSE As String = "Omkeerschakelaar: Linksom"
        Public Const BUTTON_INITIALIZE As String = "Initialiseren"
        '================For Tab Common end=======================

        Public Const LABEL_1ST_PHASE As String = "1e fase"
        ''' <summary>
        ''' Dutch phase labels differ only in their digit. The graph forms below are these labels
        ''' with " fase" removed, so "2e fase" gives "2e".
        ''' </summary>
        Public Const LABEL_2ND_PHASE As String = "2e fase"
        Public Const LABEL_3RD_PHASE As String = "3e fase"
        Public Const LABEL_4TH_PHASE As String = "4e fase"
        Public Const LABEL_5TH_PHASE As String = "5e fase"
        Public Const LABEL_6TH_PHASE As String = "6e fase"
        Public Const LABEL_7TH_PHASE As String = "7e fase"

        '================For Tab Phase 1st start==================
        Public Const LABEL_PHASE_PARAMETER As String = "Fase instelling"
        Public Const LABEL_DIRECTION As String = "Draairichting:"
        ''' <summary>
        ''' Dutch gives the direction as words, and LABEL_CW and LABEL_CCW below use the same words.
        ''' </summary>
        Public Const COMBO_ON_CW As String = "Rechtsom"
        Public Const COMBO_ON_CCW As String = "Linksom"
        Public Const LABEL_SPEED_PARAMETER As String = "Toerental [min   ]:"
        Public Const LABEL_CURRENT_MASK_TIME As String = "Genegeerde koppel tijd [s]:"
        Public Const LABEL_SLOWSTART As String = "Softstart [s]:"

        Public Const LABEL_PHASE_OK_CONDITION As String = "Criterium voor passeren van fase"
        Public Const LABEL_CONDITION As String = "Voorwaarde:"
        Public Const COMBO_CLUTCH As String = "Koppeling"
        Public Const COMBO_ANGLE As String = "Hoek"
        Public Const COMBO_TIME As String = "Tijd"
        ''' <summary>
        ''' The combo form keeps a space after the sign, "&gt; Koppel", while CHECK_OVER_CURRENT and
        ''' LABEL_OVER_CURRENT in this structure drop it ("&gt;Koppel [%]:" and "&gt;Koppel").
        ''' Comparing a combo text with a check or graph text in Dutch therefore has to account for
        ''' that space.
        ''' </summary>
        Public Const COMBO_OVER_CURRENT As String = "> Koppel"
        Public Const COMBO_UNDER_CURRENT As String = "< Koppel"

        Public Const LABEL_NEXT_PAHSE As String = "Ga naar de volgende fase"
        Public Const LABEL_LAST_PHASE As String = "Laatste fase:"
        Public Const LABEL_PHASE_BRAKE As String = "Fase rem:"
        Public Const LABEL_WORK_OK_JUDGEMENT As String = "Oordeel OK:"
        Public Const LABEL_WAIT_CONDITION As String = "Standby voorwaarde:"
        Public Const COMBO_SWITCH As String = "Schakelaar"
        Public Const LABEL_PHASE_OK_INDICATE As String = "Standby indicatie:"
        Public Const COMBO_LIGHT As String = "AAN"
        Public Const COMBO_FLASH As String = "Knippert"
        Public Const LABEL_PHASE_NOK_CONDITION As String = "Criterium voor fasefout"
        Public Const CHECK_CLUTCH As String = "Koppeling"
        Public Const CHECK_OVER_ANGLE As String = ">Hoek [°]:"
        Public Const CHECK_UNDER_ANGLE As String = "<Hoek [°]:"
        Public Const CHECK_OVER_TIME As String = ">Tijd [s]:"
        Public Const CHECK_UNDER_TIME As String = "<Tijd [s]:"
        Public Const CHECK_OVER_CURRENT As String = ">Koppel [%]:"
        Public Const CHECK_UNDER_CURRENT As String = "<Koppel [%]:"
        '================For Tab Phase 1st end====================

        '================For Tab Load/Save start==================
        Public Const LABEL_ACCESS_IN_PC As String = "Toegang tot PC"
        Public Const BUTTON_LOAD As String = "Laden"
        Public Const BUTTON_SAVE As String = "Opslaan"
        Public Const LABEL_ACCESS_TO_TOOL As String = "Toegang tot Machine"
        Public Const BUTTON_READ As String = "Lezen"
        Public Const BUTTON_WRITE As String = "Schrijven"

        Public Const LABEL_SETTING_GRAPH As String = "Toon instellingen"
        Public Const BUTTON_VIEW As String = "Visie"
        ''' <summary>
        ''' One line in Dutch, while CZECH and ENGLISH break this label in two.
        ''' </summary>
        Public Const LABEL_FACTORY As String = "Fabrieksinstelling"
        Public Const BUTTON_RESET As String = "Reset"
        '================For Tab Load/Save end====================

        '================For Tab Maintenance start==================
        Public Const LABEL_MAINTENANCE As String = "Onderhoudsinformatie"
        ''' <summary>
        ''' Same text as LABEL_MAINTENANCE in Dutch, and neither is broken over two lines.
        ''' </summary>
        Public Const TITLE_MAINTENANCE As String = "Onderhoudsinformatie"

        Public Const LABEL_TOTAL_INFORMATION As String = "Totaal Informatie"
        ''' <summary>
        ''' Dutch uses the same text for each total counter as for its trip counterpart: "Aantal
        ''' inschakelingen:" appears for both LABEL_TOTAL_TRIGGER_COUNT and
        ''' LABEL_TRIP_TRIGGER_COUNT, and likewise for clutch and process counts. Within this
        ''' language the pairs differ only in the constant name.
        ''' </summary>
        Public Const LABEL_TOTAL_TRIGGER_COUNT As String = "Aantal inschakelingen:"
        Public Const LABEL_TOTAL_CLUTCH_COUNT As String = "Aantal aandraaimomenten:"
        Public Const LABEL_TOTAL_PROCESS_COUNT As String = "Aantal OK bevestigingen:"

        ''' <summary>
        ''' The Dutch total and trip blocks differ in their headings, "Totaal Informatie" and this
        ''' one, while the counter labels below the two headings carry identical text.
        ''' </summary>
        Public Const LABEL_TRIP_INFORMATION As String = "Periode Informatie"
        Public Const LABEL_TRIP_TRIGGER_COUNT As String = "Aantal inschakelingen:"
        Public Const LABEL_TRIP_CLUTCH_COUNT As String = "Aantal aandraaimomenten:"
        Public Const LABEL_TRIP_PROCESS_COUNT As String = "Aantal OK bevestigingen:"
        Public Const LABEL_MAINTENANCE_DATE As String = "Datum laatste onderhoud:"
        Public Const BUTTON_TRIP_COUNT_CLEAR As String = "Reset periode informatie"

        Public Const LABEL_ALARM_STOP As String = "Onderhoudsalarm / stop instelling"
        Public Const LABEL_TRIGGER_COUNT_SETTING As String = "Instelling aantal inschakelingen"
        Public Const LABEL_MODE As String = "Modus:"
        Public Const COMBO_ALARM As String = "Alarm"
        Public Const COMBO_ALARM_STOP As String = "Alarm & stop"
        Public Const LABEL_ALARM_COUNT As String = "Alarm aantal:"
        Public Const LABEL_STOP_COUNT As String = "Stop aantal:"
        Public Const LABEL_CLUTCH_COUNT_SETTING As String = "Instelling aantal aandraaimomenten"
        Public Const LABEL_PROCESS_COUNT_SETTING As String = "Instelling aantal OK bevestigingen"
        Public Const BUTTON_WRITE_ALARM As String = "Schrijf Instellingen naar Machine"
        '================For Tab Maintenance end==================

        '================For Dialog of Load/Save start==================
        Public Const TITLE_STORED As String = "Opgeslagen data"
        Public Const LABEL_PATH As String = "Bestands:"
        Public Const BUTTON_SELECT As String = "Selecteer"
        Public Const LABEL_SEARCH_WORD As String = "Zoek woord:"
        Public Const BUTTON_SEARCH As String = "Zoek"
        Public Const VIEW_LIST_MODEL_NO As String = "Modelnummer"
        ''' <summary>
        ''' Uses a different word than LABEL_FILE_NAME, "Documentnaam" against "Bestandsnaam:", so
        ''' in Dutch the column heading is not the field label without its colon.
        ''' </summary>
        Public Const VIEW_LIST_FILE_NAME As String = "Documentnaam"
        Public Const BUTTON_DELETE As String = "Verwijder"
        Public Const BUTTON_OK As String = "OK"
        '================For Dialog of Load/Save end==================

        Public Const TITLE_SAVE As String = "Bewaar de instellingen"
        Public Const LABEL_FILE_NAME As String = "Bestandsnaam:"
        Public Const LABEL_SET_DATETIME As String = "Datum / Tijd"

        Public Const TITLE_GRAPH As String = "Instelling grafiek"
        Public Const LABEL_SPEED As String = "Snelheid:"
        Public Const LABEL_PHASE_OK_CONDITION_PLUS As String = "[Passeer voorwaarde]"
        Public Const LABEL_PHASE_NOK_CONDITION_PLUS As String = "[Fout voorwaarde]"
        Public Const LABEL_CLUTCH As String = "Koppeling"
        Public Const LABEL_OVER_ANGLE As String = ">Hoek"
        Public Const LABEL_UNDER_ANGLE As String = "<Hoek"
        Public Const LABEL_OVER_TIME As String = ">Tijd"
        Public Const LABEL_UNDER_TIME As String = "<Tijd"
        Public Const LABEL_OVER_CURRENT As String = ">Koppel"
        Public Const LABEL_UNDER_CURRENT As String = "<Koppel"
        Public Const LABEL_WAIT_CONDITION_PLUS As String = "[Standby voorwaarde]"
        Public Const LABEL_CW As String = "Rechtsom"
        Public Const LABEL_CCW As String = "Linksom"

        Public Const LABEL_1ST_PHASE_GRAPH As String = "1e"
        Public Const LABEL_2ND_PHASE_GRAPH As String = "2e"
        Public Const LABEL_3RD_PHASE_GRAPH As String = "3e"
        Public Const LABEL_4TH_PHASE_GRAPH As String = "4e"
        Public Const LABEL_5TH_PHASE_GRAPH As String = "5e"
        Public Const LABEL_6TH_PHASE_GRAPH As String = "6e"
        Public Const LABEL_7TH_PHASE_GRAPH As String = "7e"

        Public Const LABEL_LAST_PHASE_PLUS As String = "Einde"
        Public Const LABEL_WORK_OK_JUDGEMENT_PLUS As String = "Oordeel OK"

        Public Const TITLE_VERSION As String = "Versie"
        ''' <summary>
        ''' Splits into two lines at the vbCrLf. Replacing the break with a space gives exactly
        ''' TITLE_MAIN above.
        ''' </summary>
        Public Const LABEL_RALSANEX As String = "CalsaFen" & vbCrLf & "for DFT/DFL series"
        Public Const LABEL_VERSION_NUM As String = "Ver. 2.0.0"
        Public Const LABEL_COPYRIGHT As String = "Copyright, Ralsanex Corp."
    End Structure
    ''' <summary>
    ''' English text. Where other structures keep an English word, such as LABEL_SPEED in CZECH or
    ''' LABEL_CW in FRENCH, it matches the text here.
    ''' </summary>
    Public Structure ENGLISH
        Public Const TITLE_MAIN As String = "CalsaFen for DFT/DFL series"
        Public Const MENU_LANGUAGE As String = "Language(&L)"
        Public Const MENU_PASSWORD As String = "Password(&P)"
        Public Const MENU_VERSION As String = "Version(&A)"
        Public Const MENU_CHANGE_APLI As String = "Change Software Version(&C)"
        Public Const SUB_MENU_JAPANESE As String = "日本語"
        Public Const SUB_MENU_ENGLISH As String = "ENGLISH"
        Public Const SUB_MENU_FRENCH As String = "FRANÇAIS"
        Public Const SUB_MENU_GERMAN As String = "DEUTSCH"
        Public Const SUB_MENU_ITALIAN As String = "Italiano"
        Public Const SUB_MENU_DUTCH As String = "Nederlands"
        Public Const SUB_MENU_SPANISH As String = "ESPAÑOL"
        Public Const SUB_MENU_CZECH As String = "ČEŠTINA"
        Public Const SUB_MENU_SLOVAK As String = "SLOVENSKÝ"
        Public Const SUB_MENU_HUNGARIAN As String = "MAGYAR"
        Public Const SUB_MENU_POLISH As String = "POLSKI"
        Public Const SUB_MENU_ONOFF As String = "ON/OFF"
        Public Const SUB_MENU_CHANGE_PASS As String = "Change Password"
        Public Const SUB_MENU_ON As String = "ON"
        Public Const SUB_MENU_OFF As String = "OFF"

        Public Const LABEL_PRODUCT_INFORMATION As String = "Product Information"
        ''' <summary>
        ''' "Model No.:" ends in both a full stop and a colon. VIEW_LIST_MODEL_NO keeps the full
        ''' stop and drops only the colon, giving "Model No.". Removing the single trailing colon
        ''' turns this label into the heading.
        ''' </summary>
        Public Const LABEL_MODEL_NO As String = "Model No.:"
        Public Const LABEL_ID As String = "ID:"
        Public Const LABEL_NOTE1 As String = "NOTE1:"
        Public Const LABEL_NOTE2 As String = "NOTE2:"
        Public Const BUTTON_WRITE_SEREAL As String = "Write ID"
        Public Const BUTTON_ERITE_TOOLNO As String = "Write NOTE"

        Public Const LABEL_COMMON As String = "Common Settings"
        Public Const LABEL_LIGHTING As String = "Lighting:"
        Public Const LABEL_BUZZER As String = "Buzzer:"
        Public Const COMBO_BRIGHT As String = "Bright"
        Public Const COMBO_DIM As String = "Dim"
        Public Const COMBO_LIGHT_OFF As String = "OFF"
        Public Const COMBO_OFF As String = "OFF"
        Public Const COMBO_ON As String = "ON"
        Public Const LABEL_BRAKE As String = "Brake (Switch OFF):"
        Public Const LABEL_ENABLE_FR_LEVER_SETTING As String = "Enable F/R lever Setting:"
        ''' <summary>
        ''' Ampersand with a space on each side. Combo box items show it as written; a
        ''' mnemonic-processing Label or Button would hide it and make the following space the
        ''' access key.
        ''' </summary>
        Public Const COMBO_FWD_REV As String = "Fwd & Rev"
        Public Const COMBO_FWD As String = "Fwd"
        Public Const COMBO_REV As String = "Rev"
        Public Const LABEL_INDICATION As String = "OK/NOK Indication:"

        Public Const LABEL_GEAR_RATIO As String = "Gear Ratio"
        Public Const LABEL_PLANETARY_GEAR_RATIO As String = "Planetary:"
        Public Const LABEL_HEAD_GEAR_RATIO As String = "Head:"
        Public Const LABEL_KOUGU_GEAR_RATIO As String = "Tool Gear Ratio:"
        Public Const LABEL_USER_GEAR_RATIO As String = "User:"
        Public Const LABEL_TOTAL_GEAR_RATIO As String = "Total Gear Ratio:"
        Public Const LABEL_RESTART_DELAY As String = "Restart Delay"
        Public Const LABEL_RESTART_DELAY_OK As String = "OK [s]:"
        Public Const LABEL_RESTART_DELAY_NOK As String = "NOK [s]:"

        Public Const MESSAGE_DISPLAY As String = "Display(Communication Log)"
        ''' <summary>
        ''' There is a space before the colon, "Next :", here and in the FRENCH, HUNGARIAN and
        ''' JAPANESE texts; the other structures put the colon straight after the word. Trimming
        ''' only the colon leaves a trailing space in those four.
        ''' </summary>
        Public Const MESSAGE_NEXT As String = "Next :"
        Public Const MESSAGE_CONNECT As String = "Connect!"
        Public Const MESSAGE_DISCONNECT As String = "Disconnect!"
        Public Const MESSAGE_COMMUNICATION As String = "Communication…"
        Public Const MESSAGE_SUCCESS As String = "Success!"

        '================For Tab Common start=====================
        Public Const LABEL_FORWARD As String = "F/R lever：Forward position"
        ''' <summary>
        ''' Both the forward and the reverse label use the full-width colon U+FF1A with no space
        ''' after it, as in "F/R lever：Reverse position". Every other structure uses an ASCII colon
        ''' followed by a space here, so splitting either English label on ":" finds no separator.
        ''' </summary>
        Public Const LABEL_REVERSE As String = "F/R lever：Reverse position"
        Public Const BUTTON_INITIALIZE As String = "Initialize"
        '================For Tab Common end=======================

        Public Const LABEL_1ST_PHASE As String = "1st. phase"
        Public Const LABEL_2ND_PHASE As String = "2nd. phase"
        Public Const LABEL_3RD_PHASE As String = "3rd. phase"
        Public Const LABEL_4TH_PHASE As String = "4th. phase"
        Public Const LABEL_5TH_PHASE As String = "5th. phase"
        Public Const LABEL_6TH_PHASE As String = "6th. phase"
        Public Const LABEL_7TH_PHASE As String = "7th. phase"

        '================For Tab Phase 1st start==================
        Public Const LABEL_PHASE_PARAMETER As String = "Phase Parameter"
        Public Const LABEL_DIRECTION As String = "Direction:"
        Public Const COMBO_ON_CW As String = "CW"
        Public Const COMBO_ON_CCW As String = "CCW"
        Public Const LABEL_SPEED_PARAMETER As String = "Speed [min   ]:"
        Public Const LABEL_CURRENT_MASK_TIME As String = "Ignored Torque Time [s]:"
        Public Const LABEL_SLOWSTART As String = "Slowstart [s]:"

        Public Const LABEL_PHASE_OK_CONDITION As String = "Pass Criteria for Phase"
        Public Const LABEL_CONDITION As String = "Condition:"
        Public Const COMBO_CLUTCH As String = "Clutch"
        Public Const COMBO_ANGLE As String = "Angle"
        Public Const COMBO_TIME As String = "Time"
        Public Const COMBO_OVER_CURRENT As String = "> Torque"
        Public Const COMBO_UNDER_CURRENT As String = "< Torque"

        Public Const LABEL_WORK_OK_JUDGEMENT As String = "OK Judgement:"
        Public Const LABEL_NEXT_PAHSE As String = "Shift to the next Phase"
        Public Const LABEL_LAST_PHASE As String = "Final Phase:"
        Public Const LABEL_PHASE_BRAKE As String = "Phase Brake:"
        Public Const LABEL_WAIT_CONDITION As String = "Waiting Condition:"
        Public Const COMBO_SWITCH As String = "Switch"
        Public Const LABEL_PHASE_OK_INDICATE As String = "Waiting Indication:"
        ''' <summary>
        ''' Same text as COMBO_ON in English. Only JAPANESE, POLISH and SPANISH give COMBO_LIGHT a
        ''' text different from their COMBO_ON, and POLISH and SPANISH use this English "ON" for it.
        ''' </summary>
        Public Const COMBO_LIGHT As String = "ON"
        ''' <summary>
        ''' POLISH uses this same English word for its flashing choice.
        ''' </summary>
        Public Const COMBO_FLASH As String = "Flashing"
        Public Const LABEL_PHASE_NOK_CONDITION As String = "Failure Criteria for Phase"
        Public Const CHECK_CLUTCH As String = "Clutch"
        Public Const CHECK_OVER_ANGLE As String = "> Angle [°]:"
        Public Const CHECK_UNDER_ANGLE As String = "< Angle [°]:"
        Public Const CHECK_OVER_TIME As String = "> Time [s]:"
        Public Const CHECK_UNDER_TIME As String = "< Time [s]:"
        Public Const CHECK_OVER_CURRENT As String = "> Torque [%]:"
        Public Const CHECK_UNDER_CURRENT As String = "< Torque [%]:"
        '================For Tab Phase 1st end====================

        '================For Tab Load/Save start==================
        Public Const LABEL_ACCESS_IN_PC As String = "Access in PC"
        Public Const BUTTON_LOAD As String = "Load"
        Public Const BUTTON_SAVE As String = "Save"
        Public Const LABEL_ACCESS_TO_TOOL As String = "Access to Tool"
        Public Const BUTTON_READ As String = "Read"
        Public Const BUTTON_WRITE As String = "Write"

        ''' <summary>
        ''' Two lines in English. Spanish, Polish and others keep this label on one.
        ''' </summary>
        Public Const LABEL_SETTING_GRAPH As String = "Graph Display" & vbCrLf & "of Settings"
        Public Const BUTTON_VIEW As String = "View"
        ''' <summary>
        ''' Breaks after "Factory initialize", giving lines of 18 and 7 characters. The longer line
        ''' sets the width the label needs, and the break adds a second line of height.
        ''' </summary>
        Public Const LABEL_FACTORY As String = "Factory initialize" & vbCrLf & "setting"
        Public Const BUTTON_RESET As String = "Reset"
        '================For Tab Load/Save end====================

        '================For Tab Maintenance start==================
        Public Const LABEL_MAINTENANCE As String = "Maintenance" & vbCrLf & "information"
        Public Const TITLE_MAINTENANCE As String = "Maintenance information"

        Public Const LABEL_TOTAL_INFORMATION As String = "Total Information"
        ''' <summary>
        ''' English counter labels put a space before the colon, "count :", and so does
        ''' LABEL_MAINTENANCE_DATE; the CZECH and DUTCH counters, for instance, do not. The space is
        ''' part of the text, so these labels are one character longer than the same words with a
        ''' plain colon.
        ''' </summary>
        Public Const LABEL_TOTAL_TRIGGER_COUNT As String = "Total Trigger count :"
        ''' <summary>
        ''' The clutch counters break before "count :" in both the total and the trip versions, so
        ''' both labels need two lines of height.
        ''' </summary>
        Public Const LABEL_TOTAL_CLUTCH_COUNT As String = "Total Clutch Activation" & vbCrLf & "count :"
        Public Const LABEL_TOTAL_PROCESS_COUNT As String = "Total OK Operations count :"

        Public Const LABEL_TRIP_INFORMATION As String = "Trip Information"
        Public Const LABEL_TRIP_TRIGGER_COUNT As String = "Trip Trigger count :"
        Public Const LABEL_TRIP_CLUTCH_COUNT As String = "Trip Clutch Activation" & vbCrLf & "count :"
        Public Const LABEL_TRIP_PROCESS_COUNT As String = "Trip OK Operations count :"
        Public Const LABEL_MAINTENANCE_DATE As String = "Last maintenance date :"
        Public Const BUTTON_TRIP_COUNT_CLEAR As String = "Clear Trip Information"

        Public Const LABEL_ALARM_STOP As String = "Maintenance alarm / stop settings"
        Public Const LABEL_TRIGGER_COUNT_SETTING As String = "Trigger count settings"
        Public Const LABEL_MODE As String = "Mode:"
        Public Const COMBO_ALARM As String = "Alarm"
        ''' <summary>
        ''' No spaces around the ampersand. In a control that processes mnemonics this would show as
        ''' "AlarmStop" with the S underlined; in combo box items it shows as written.
        ''' </summary>
        Public Const COMBO_ALARM_STOP As String = "Alarm&Stop"
        Public Const LABEL_ALARM_COUNT As String = "Alarm Count:"
        Public Const LABEL_STOP_COUNT As String = "Stop Count:"
        Public Const LABEL_CLUTCH_COUNT_SETTING As String = "Clutch Activation count settings"
        Public Const LABEL_PROCESS_COUNT_SETTING As String = "OK Operations count settings"
        Public Const BUTTON_WRITE_ALARM As String = "Write Setting in Tool"
        '================For Tab Maintenance end==================

        '================For Dialog of Load/Save start==================
        Public Const TITLE_STORED As String = "Stored data"
        Public Const LABEL_PATH As String = "Path:"
        Public Const BUTTON_SELECT As String = "Select"
        Public Const LABEL_SEARCH_WORD As String = "Search Word:"
        Public Const BUTTON_SEARCH As String = "Search"
        Public Const VIEW_LIST_MODEL_NO As String = "Model No."
        Public Const VIEW_LIST_FILE_NAME As String = "File Name"
        Public Const BUTTON_DELETE As String = "Delete"
        Public Const BUTTON_OK As String = "OK"
        '================For Dialog of Load/Save end==================

        Public Const TITLE_SAVE As String = "Saving the settings"
        ''' <summary>
        ''' Lower-case "name" here, while the column heading VIEW_LIST_FILE_NAME reads "File Name".
        ''' A case-sensitive comparison of the heading with this label minus its colon fails in
        ''' English.
        ''' </summary>
        Public Const LABEL_FILE_NAME As String = "File name:"
        Public Const LABEL_SET_DATETIME As String = "Set Date/Time"

        Public Const TITLE_GRAPH As String = "Graph Displayof Settings"
        Public Const LABEL_SPEED As String = "Speed:"
        Public Const LABEL_PHASE_OK_CONDITION_PLUS As String = "[Pass Condition]"
        Public Const LABEL_PHASE_NOK_CONDITION_PLUS As String = "[Failure Condition]"

        Public Const LABEL_CLUTCH As String = "Clutch"
        Public Const LABEL_OVER_ANGLE As String = "> Angle"
        Public Const LABEL_UNDER_ANGLE As String = "< Angle"
        Public Const LABEL_OVER_TIME As String = "> Time"
        Public Const LABEL_UNDER_TIME As String = "< Time"
        Public Const LABEL_OVER_CURRENT As String = "> Torque"
        Public Const LABEL_UNDER_CURRENT As String = "< Torque"
        Public Const LABEL_WAIT_CONDITION_PLUS As String = "[Waiting Condition]"

        ''' <summary>
        ''' English graph labels reuse the CW and CCW abbreviations of COMBO_ON_CW and COMBO_ON_CCW.
        ''' </summary>
        Public Const LABEL_CW As String = "CW"
        Public Const LABEL_CCW As String = "CCW"

        ''' <summary>
        ''' Graph ordinals are the phase labels with ". phase" removed, so "1st. phase" gives "1st".
        ''' JAPANESE uses the same seven texts.
        ''' </summary>
        Public Const LABEL_1ST_PHASE_GRAPH As String = "1st"
        Public Const LABEL_2ND_PHASE_GRAPH As String = "2nd"
        Public Const LABEL_3RD_PHASE_GRAPH As String = "3rd"
        Public Const LABEL_4TH_PHASE_GRAPH As String = "4th"
        Public Const LABEL_5TH_PHASE_GRAPH As String = "5th"
        Public Const LABEL_6TH_PHASE_GRAPH As String = "6th"
        Public Const LABEL_7TH_PHASE_GRAPH As String = "7th"

        ''' <summary>
        ''' End marker for the graph. Across languages its length runs from 3 characters here to 12
        ''' in SLOVAK.
        ''' </summary>
        Public Const LABEL_LAST_PHASE_PLUS As String = "Fin"
        Public Const LABEL_WORK_OK_JUDGEMENT_PLUS As String = "OK Judgement"

        Public Const TITLE_VERSION As String = "Version"
        Public Const LABEL_RALSANEX As String = "CalsaFen" & vbCrLf & "for DFT/DFL series"
        Public Const LABEL_VERSION_NUM As String = "Ver. 2.0.0"
        Public Const LABEL_COPYRIGHT As String = "Copyright, Ralsanex Corp."
    End Structure

    ''' <summary>
    ''' French text. Holds LABEL_SAVE_MODEL_NO, which no other structure defines.
    ''' </summary>
    Public Structure FRENCH
        Public Const TITLE_MAIN As String = "Paramètres des outils industriels Ralsanex : séries DFT / DFL"
        Public Const MENU_LANGUAGE As String = "Langue(&L)"
        Public Const MENU_PASSWORD As String = "Mot de passe(&P)"
        Public Const MENU_VERSION As String = "Version(&A)"
        Public Const MENU_CHANGE_APLI As String = "Changer la version du logiciel(&C)"
        Public Const SUB_MENU_JAPANESE As String = "日本語"
        Public Const SUB_MENU_ENGLISH As String = "ENGLISH"
        Public Const SUB_MENU_FRENCH As String = "FRANÇAIS"
        Public Const SUB_MENU_GERMAN As String = "DEUTSCH"
        Public Const SUB_MENU_ITALIAN As String = "Italiano"
        Public Const SUB_MENU_DUTCH As String = "Nederlands"
        Public Const SUB_MENU_SPANISH As String = "ESPAÑOL"
        Public Const SUB_MENU_CZECH As String = "ČEŠTINA"
        Public Const SUB_MENU_SLOVAK As String = "SLOVENSKÝ"
        Public Const SUB_MENU_HUNGARIAN As String = "MAGYAR"
        Public Const SUB_MENU_POLISH As String = "POLSKI"
        ''' <summary>
        ''' French, like ITALIAN, keeps the English ON and OFF for the menu states. It also uses the
        ''' same two words for COMBO_ON, COMBO_OFF, COMBO_LIGHT and COMBO_LIGHT_OFF.
        ''' </summary>
        Public Const SUB_MENU_ONOFF As String = "ON/OFF"
        Public Const SUB_MENU_CHANGE_PASS As String = "Modifier mot de passe"
        Public Const SUB_MENU_ON As String = "ON"
        Public Const SUB_MENU_OFF As String = "OFF"

        Public Const LABEL_PRODUCT_INFORMATION As String = "Information produit"
        ''' <summary>
        ''' French uses "Référence" both for this field and, without the colon, for
        ''' VIEW_LIST_MODEL_NO. LABEL_SAVE_MODEL_NO, the French-only constant further down, words
        ''' the model number differently.
        ''' </summary>
        Public Const LABEL_MODEL_NO As String = "Référence:"
        Public Const LABEL_ID As String = "ID:"
        Public Const LABEL_NOTE1 As String = "NOTE 1:"
        Public Const LABEL_NOTE2 As String = "NOTE 2:"
        Public Const BUTTON_WRITE_SEREAL As String = "Ecrire l'ID"
        Public Const BUTTON_ERITE_TOOLNO As String = "Ecrire une note"

        Public Const LABEL_COMMON As String = "Paramètres communs"
        Public Const LABEL_LIGHTING As String = "Éclairage:"
        Public Const LABEL_BUZZER As String = "Avertisseur sonore:"
        Public Const COMBO_BRIGHT As String = "Brillant"
        Public Const COMBO_DIM As String = "Faible"
        Public Const COMBO_LIGHT_OFF As String = "OFF"
        Public Const COMBO_OFF As String = "OFF"
        Public Const COMBO_ON As String = "ON"
        Public Const LABEL_BRAKE As String = "Frein (électrique):"
        Public Const LABEL_ENABLE_FR_LEVER_SETTING As String = "Activer le réglage du levier F/R:"
        ''' <summary>
        ''' The ampersand has a space on each side and shows as written in combo box items. In a
        ''' Label or Button that processes mnemonics, the ampersand would vanish and the space after
        ''' it would become the access key.
        ''' </summary>
        Public Const COMBO_FWD_REV As String = "Av & Ar"
        Public Const COMBO_FWD As String = "Vissage"
        Public Const COMBO_REV As String = "Dévissage"
        Public Const LABEL_INDICATION As String = "Indication OK / NON OK:"

        Public Const LABEL_GEAR_RATIO As String = "Rapport d'engrenages"
        Public Const LABEL_PLANETARY_GEAR_RATIO As String = "infos général:"
        Public Const LABEL_HEAD_GEAR_RATIO As String = "Tête:"
        Public Const LABEL_KOUGU_GEAR_RATIO As String = "Rapport pignon:"
        Public Const LABEL_USER_GEAR_RATIO As String = "Utilisateur:"
        Public Const LABEL_TOTAL_GEAR_RATIO As String = "Rapport total:"
        Public Const LABEL_RESTART_DELAY As String = "Délai de redémarrage"
        Public Const LABEL_RESTART_DELAY_OK As String = "OK [s]:"
        Public Const LABEL_RESTART_DELAY_NOK As String = "NON OK [s]:"

        Public Const MESSAGE_DISPLAY As String = "Affichage (Connexion/Communication)"
        Public Const MESSAGE_NEXT As String = "Suivant :"
        Public Const MESSAGE_CONNECT As String = "Relier!"
        Public Const MESSAGE_DISCONNECT As String = "Déconnecter!"
        Public Const MESSAGE_COMMUNICATION As String = "Communication…"
        Public Const MESSAGE_SUCCESS As String = "Succès!"

        '================For Tab Common start=====================
        Public Const LABEL_FORWARD As String = "Levier F / R: Position avant"
        Public Const LABEL_REVERSE As String = "Levier F / R: Position inversée"
        Public Const BUTTON_INITIALIZE As String = "Initialiser"
        '================For Tab Common end=======================

        Public Const LABEL_1ST_PHASE As String = "1ère. Phase"
        ''' <summary>
        ''' The first label uses the ending "ère" and the others "ème", each followed by a full stop
        ''' and " Phase". The graph forms below keep the digit and the ending and drop the rest, so
        ''' "2ème. Phase" gives "2ème".
        ''' </summary>
        Public Const LABEL_2ND_PHASE As String = "2ème. Phase"
        Public Const LABEL_3RD_PHASE As String = "3ème. Phase"
        Public Const LABEL_4TH_PHASE As String = "4ème. Phase"
        Public Const LABEL_5TH_PHASE As String = "5ème. Phase"
        Public Const LABEL_6TH_PHASE As String = "6ème. Phase"
        Public Const LABEL_7TH_PHASE As String = "7ème. Phase"

        '================For Tab Phase 1st start==================
        Public Const LABEL_PHASE_PARAMETER As String = "parametre de la phase"
        Public Const LABEL_DIRECTION As String = "sens de rotation:"
        ''' <summary>
        ''' French direction choices are words, while LABEL_CW and LABEL_CCW below stay "CW" and
        ''' "CCW". The phase tab and the graph therefore show different text for the same direction
        ''' in French.
        ''' </summary>
        Public Const COMBO_ON_CW As String = "Horaire"
        Public Const COMBO_ON_CCW As String = "Anti-horaire"
        Public Const LABEL_SPEED_PARAMETER As String = "Vitesse [min   ]:"
        Public Const LABEL_CURRENT_MASK_TIME As String = "durée perte travail [s]:"
        Public Const LABEL_SLOWSTART As String = "Démarrage progressif [s]:"

        Public Const LABEL_PHASE_OK_CONDITION As String = "Condition de la phase"
        Public Const LABEL_CONDITION As String = "Condition:"
        Public Const COMBO_CLUTCH As String = "Embrayage"
        Public Const COMBO_ANGLE As String = "Angle"
        Public Const COMBO_TIME As String = "Temps"
        Public Const COMBO_OVER_CURRENT As String = "> Couple"
        Public Const COMBO_UNDER_CURRENT As String = "< Couple"

        ''' <summary>
        ''' In French this label and its graph form LABEL_WORK_OK_JUDGEMENT_PLUS use different
        ''' words, "Enregistrement phase:" against "Validation phase". Here the _PLUS text is
        ''' therefore not this one without its colon.
        ''' </summary>
        Public Const LABEL_WORK_OK_JUDGEMENT As String = "Enregistrement phase:"
        Public Const LABEL_NEXT_PAHSE As String = "Phase suivante"
        Public Const LABEL_LAST_PHASE As String = "Phase final:"
        Public Const LABEL_PHASE_BRAKE As String = "phase de frein:"
        Public Const LABEL_WAIT_CONDITION As String = "attente de condition:"
        Public Const COMBO_SWITCH As String = "Gâchette"
        Public Const LABEL_PHASE_OK_INDICATE As String = "attente indication:"
        Public Const COMBO_LIGHT As String = "ON"
        Public Const COMBO_FLASH As String = "clignotant"
        Public Const LABEL_PHASE_NOK_CONDITION As String = "Critère d'échec de la phase"
        Public Const CHECK_CLUTCH As String = "Embrayage"
        Public Const CHECK_OVER_ANGLE As String = "> Angle [°]:"
        Public Const CHECK_UNDER_ANGLE As String = "< Angle [°]:"
        Public Const CHECK_OVER_TIME As String = "> Temps [s]:"
        Public Const CHECK_UNDER_TIME As String = "< Temps [s]:"
        Public Const CHECK_OVER_CURRENT As String = "> Couple [%]:"
        Public Const CHECK_UNDER_CURRENT As String = "< Couple [%]:"
        '================For Tab Phase 1st end====================

        '================For Tab Load/Save start==================
        Public Const LABEL_ACCESS_IN_PC As String = "Accès PC"
        Public Const BUTTON_LOAD As String = "Charger"
        Public Const BUTTON_SAVE As String = "Enregistrer"
        Public Const LABEL_ACCESS_TO_TOOL As String = "Accès à l'outil"
        Public Const BUTTON_READ As String = "Lire"
        Public Const BUTTON_WRITE As String = "Ecrire"

        Public Const LABEL_SETTING_GRAPH As String = "Réglage graphe"
        Public Const BUTTON_VIEW As String = "Vue"
        ''' <summary>
        ''' Two lines, with the second line repeating the idea of the first in another word.
        ''' </summary>
        Public Const LABEL_FACTORY As String = "Paramètres d'usine" & vbCrLf & "Réglages"
        Public Const BUTTON_RESET As String = "Réinitialiser"
        '================For Tab Load/Save end====================

        '================For Tab Maintenance start==================
        Public Const LABEL_MAINTENANCE As String = "Informations sur" & vbCrLf & "la maintenance"
        Public Const TITLE_MAINTENANCE As String = "Informations sur la maintenance"
        Public Const LABEL_TOTAL_INFORMATION As String = "informations Total"
        ''' <summary>
        ''' Seven of the labels in this block break over two lines in French (all but
        ''' LABEL_TOTAL_INFORMATION, LABEL_TRIP_INFORMATION and the clear button), more than in any
        ''' other language. Controls holding them need two lines of height.
        ''' </summary>
        Public Const LABEL_TOTAL_TRIGGER_COUNT As String = "Nombre total d'action" & vbCrLf & "gâchette :"
        Public Const LABEL_TOTAL_CLUTCH_COUNT As String = "Nombre total d'activation" & vbCrLf & "de l'embrayage :"
        Public Const LABEL_TOTAL_PROCESS_COUNT As String = "Nombre total" & vbCrLf & "d'opérations OK :"
        Public Const LABEL_TRIP_INFORMATION As String = "Cumul informations"
        Public Const LABEL_TRIP_TRIGGER_COUNT As String = "Nombre période d'action" & vbCrLf & "gâchette :"
        Public Const LABEL_TRIP_CLUTCH_COUNT As String = "Nb période d'activation" & vbCrLf & "de l'embrayage :"
        Public Const LABEL_TRIP_PROCESS_COUNT As String = "Nombre période" & vbCrLf & "d'opérations OK :"
        Public Const LABEL_MAINTENANCE_DATE As String = "Dernière date de" & vbCrLf & "maintenance :"
        Public Const BUTTON_TRIP_COUNT_CLEAR As String = "Effacer les infos de cumul"
        Public Const LABEL_ALARM_STOP As String = "Maintenace alarme / réglage arrêt"
        Public Const LABEL_TRIGGER_COUNT_SETTING As String = "Réglage nombre d'action gâchette"
        Public Const LABEL_MODE As String = "Mode:"
        Public Const COMBO_ALARM As String = "Alarme"
        ''' <summary>
        ''' French joins the two modes with "et" instead of an ampersand, so no part of this item is
        ''' taken as an access-key marker in any control. It still starts with the COMBO_ALARM text,
        ''' "Alarme".
        ''' </summary>
        Public Const COMBO_ALARM_STOP As String = "Alarme et Arrêt"
        Public Const LABEL_ALARM_COUNT As String = "Nombre alarme:"
        Public Const LABEL_STOP_COUNT As String = "Nombre d'arrêts:"
        Public Const LABEL_CLUTCH_COUNT_SETTING As String = "Réglage nombre d'activation embrayage"
        Public Const LABEL_PROCESS_COUNT_SETTING As String = "Réglage nombre d'opérations OK"
        Public Const BUTTON_WRITE_ALARM As String = "Ecriture de maintenance"
        '================For Tab Maintenance end==================

        '================For Dialog of Load/Save start==================
        Public Const TITLE_STORED As String = "Données stockées"
        Public Const LABEL_PATH As String = "Chemin:"
        Public Const BUTTON_SELECT As String = "Sélectionner"
        Public Const LABEL_SEARCH_WORD As String = "Mot de recherche:"
        Public Const BUTTON_SEARCH As String = "Rechercher"
        Public Const VIEW_LIST_MODEL_NO As String = "Référence"
        Public Const VIEW_LIST_FILE_NAME As String = "Nom de fichier"
        Public Const BUTTON_DELETE As String = "Effacer"
        Public Const BUTTON_OK As String = "OK"
        '================For Dialog of Load/Save end==================

        Public Const TITLE_SAVE As String = "Enregistrer les paramètres"
        ''' <summary>
        ''' Defined only in FRENCH, so it can be read only through this structure; reading it
        ''' through any other language structure does not compile.
        ''' </summary>
        Public Const LABEL_SAVE_MODEL_NO As String = "No. Modèle:"
        Public Const LABEL_FILE_NAME As String = "Nom de fichier:"
        Public Const LABEL_SET_DATETIME As String = "Def Date/Temps"

        Public Const TITLE_GRAPH As String = "Réglage graphe"
        Public Const LABEL_SPEED As String = "Vitesse:"
        Public Const LABEL_PHASE_OK_CONDITION_PLUS As String = "[Critère de la phase]"
        Public Const LABEL_PHASE_NOK_CONDITION_PLUS As String = "[condition d'erreur]"
        Public Const LABEL_CLUTCH As String = "Embrayage"
        Public Const LABEL_OVER_ANGLE As String = "> Angle"
        Public Const LABEL_UNDER_ANGLE As String = "< Angle"
        Public Const LABEL_OVER_TIME As String = "> Temps"
        Public Const LABEL_UNDER_TIME As String = "< Temps"
        Public Const LABEL_OVER_CURRENT As String = "> Couple"
        Public Const LABEL_UNDER_CURRENT As String = "< Couple"
        Public Const LABEL_WAIT_CONDITION_PLUS As String = "[attente de condition]"

        Public Const LABEL_CW As String = "CW"
        Public Const LABEL_CCW As String = "CCW"

        Public Const LABEL_1ST_PHASE_GRAPH As String = "1ère"
        Public Const LABEL_2ND_PHASE_GRAPH As String = "2ème"
        Public Const LABEL_3RD_PHASE_GRAPH As String = "3ème"
        Public Const LABEL_4TH_PHASE_GRAPH As String = "4ème"
        Public Const LABEL_5TH_PHASE_GRAPH As String = "5ème"
        Public Const LABEL_6TH_PHASE_GRAPH As String = "6ème"
        Public Const LABEL_7TH_PHASE_GRAPH As String = "7ème"

        ''' <summary>
        ''' Lower-case "validation" here, while LABEL_WORK_OK_JUDGEMENT_PLUS below starts
        ''' "Validation" with a capital. The two graph texts share the word but not its case, so
        ''' only a case-insensitive comparison treats them as the same word.
        ''' </summary>
        Public Const LABEL_LAST_PHASE_PLUS As String = "validation"
        Public Const LABEL_WORK_OK_JUDGEMENT_PLUS As String = "Validation phase"

        Public Const TITLE_VERSION As String = "Version"
        Public Const LABEL_RALSANEX As String = "Paramètres outils industriels" & vbCrLf & "Ralsanex : séries DFT / DFL"
        Public Const LABEL_VERSION_NUM As String = "Ver. 2.0.0"
        Public Const LABEL_COPYRIGHT As String = "Copyright, Ralsanex Corp."
    End Structure

    ''' <summary>
    ''' German text. LABEL_ACCESS_TO_TOOL and LABEL_SET_DATETIME break over two lines here, which
    ''' most languages do not.
    ''' </summary>
    Public Structure GERMAN
        Public Const TITLE_MAIN As String = "Industriewerkzeug-Einstellungen für DFT/DFL Serie"
        Public Const MENU_LANGUAGE As String = "Sprache(&L)"
        Public Const MENU_PASSWORD As String = "Passwort(&P)"
        Public Const MENU_VERSION As String = "Version(&A)"
        Public Const MENU_CHANGE_APLI As String = "Softwareversion ändern(&C)"
        Public Const SUB_MENU_JAPANESE As String = "日本語"
        Public Const SUB_MENU_ENGLISH As String = "ENGLISH"
        Public Const SUB_MENU_FRENCH As String = "FRANÇAIS"
        Public Const SUB_MENU_GERMAN As String = "DEUTSCH"
        Public Const SUB_MENU_ITALIAN As String = "Italiano"
        Public Const SUB_MENU_DUTCH As String = "Nederlands"
        Public Const SUB_MENU_SPANISH As String = "ESPAÑOL"
        Public Const SUB_MENU_CZECH As String = "ČEŠTINA"
        Public Const SUB_MENU_SLOVAK As String = "SLOVENSKÝ"
        Public Const SUB_MENU_HUNGARIAN As String = "MAGYAR"
        Public Const SUB_MENU_POLISH As String = "POLSKI"
        ''' <summary>
        ''' "Ein/Aus" is SUB_MENU_ON, a slash and SUB_MENU_OFF. The same "Ein" and "Aus" also serve
        ''' COMBO_ON, COMBO_OFF, COMBO_LIGHT and COMBO_LIGHT_OFF.
        ''' </summary>
        Public Const SUB_MENU_ONOFF As String = "Ein/Aus"
        Public Const SUB_MENU_CHANGE_PASS As String = "Passwort ändern"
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
        Public Const LABEL_LIGHTING As String = "Beleuchtung:"
        Public Const LABEL_BUZZER As String = "Summer:"
        Public Const COMBO_BRIGHT As String = "Hell"
        Public Const COMBO_DIM As String = "Gedimmt"
        Public Const COMBO_LIGHT_OFF As String = "Aus"
        Public Const COMBO_OFF As String = "Aus"
        Public Const COMBO_ON As String = "Ein"
        Public Const LABEL_BRAKE As String = "Motorbremse (abschalten):"
        Public Const LABEL_ENABLE_FR_LEVER_SETTING As String = "R/L-Umschaltung EIN:"
        ''' <summary>
        ''' Ampersand with spaces around it, shown as written in combo box items; a
        ''' mnemonic-processing control would hide it.
        ''' </summary>
        Public Const COMBO_FWD_REV As String = "Re & Li"
        ''' <summary>
        ''' The German direction items end in a colon, "Drehr. Re:" and "Drehr. Li:". The colon is
        ''' part of the item text and shows in the list. COMBO_FWD_REV above uses the bare
        ''' abbreviations, "Re &amp; Li", without the "Drehr." prefix.
        ''' </summary>
        Public Const COMBO_FWD As String = "Drehr. Re:"
        Public Const COMBO_REV As String = "Drehr. Li:"
        Public Const LABEL_INDICATION As String = "IO / NIO Anzeige:"

        Public Const LABEL_GEAR_RATIO As String = "Getriebeübersetzung"
        Public Const LABEL_PLANETARY_GEAR_RATIO As String = "Planetengetr:"
        Public Const LABEL_HEAD_GEAR_RATIO As String = "Winkelgetr.:"
        Public Const LABEL_KOUGU_GEAR_RATIO As String = "Werkzeug:"
        Public Const LABEL_USER_GEAR_RATIO As String = "Anwender:"
        Public Const LABEL_TOTAL_GEAR_RATIO As String = "Gesamt:"
        Public Const LABEL_RESTART_DELAY As String = "Anlaufverzögerung"
        ''' <summary>
        ''' German names the pass and fail states IO and NIO here and in LABEL_INDICATION, while
        ''' LABEL_WORK_OK_JUDGEMENT writes "Ok" and the process counters write "OK". A search for
        ''' "OK" in the German texts therefore finds some of these fields and not others.
        ''' </summary>
        Public Const LABEL_RESTART_DELAY_OK As String = "IO [s]:"
        Public Const LABEL_RESTART_DELAY_NOK As String = "NIO [s]:"


        Public Const MESSAGE_DISPLAY As String = "Anzeige (Kommunikationsaufzeichnung)"
        Public Const MESSAGE_NEXT As String = "Nächster:"
        Public Const MESSAGE_CONNECT As String = "Verbunden!"
        Public Const MESSAGE_DISCONNECT As String = "Nicht verbunden!"
        Public Const MESSAGE_COMMUNICATION As String = "Kommunikation…"
        ''' <summary>
        ''' The only MESSAGE_SUCCESS without a trailing "!"; in every other structure it ends in
        ''' one. Checking the last character of this text, or appending to it, sees a letter here
        ''' rather than "!".
        ''' </summary>
        Public Const MESSAGE_SUCCESS As String = "Erfolgreich"

        '================For Tab Common start=====================
        Public Const LABEL_FORWARD As String = "Drehrichtungsumschalter: Rechts"
        Public Const LABEL_REVERSE As String = "Drehrichtungsumschalter: Links"
        Public Const BUTTON_INITIALIZE As String = "Initialisieren"
        '================For Tab Common end=======================

        Public Const LABEL_1ST_PHASE As String = "1 Stufe"
        ''' <summary>
        ''' German phase labels use a bare digit, a space and "Stufe", with no ordinal mark. This
        ''' matches the bare digits of the German graph forms below.
        ''' </summary>
        Public Const LABEL_2ND_PHASE As String = "2 Stufe"
        Public Const LABEL_3RD_PHASE As String = "3 Stufe"
        Public Const LABEL_4TH_PHASE As String = "4 Stufe"
        Public Const LABEL_5TH_PHASE As String = "5 Stufe"
        Public Const LABEL_6TH_PHASE As String = "6 Stufe"
        Public Const LABEL_7TH_PHASE As String = "7 Stufe"

        '================For Tab Phase 1st start==================
        Public Const LABEL_PHASE_PARAMETER As String = "Parameter"
        Public Const LABEL_DIRECTION As String = "Drehrichtung:"
        Public Const COMBO_ON_CW As String = "CW"
        Public Const COMBO_ON_CCW As String = "CCW"
        Public Const LABEL_SPEED_PARAMETER As String = "Drehzahl [min   ]:"
        Public Const LABEL_CURRENT_MASK_TIME As String = "Drehmoment ignorieren [s]:"
        Public Const LABEL_SLOWSTART As String = "Langsamer Anlauf [s]:"

        Public Const LABEL_PHASE_OK_CONDITION As String = "Zielkriterium für Stufe"
        Public Const LABEL_CONDITION As String = "Zustand:"
        Public Const COMBO_CLUTCH As String = "Kupplung"
        Public Const COMBO_ANGLE As String = "Winkel"
        Public Const COMBO_TIME As String = "Zeit"
        ''' <summary>
        ''' German writes no space after the sign in any over or under text. The combo items, the
        ''' CHECK_ texts and the graph forms all join the sign directly to the word, as in
        ''' "&gt;Drehmoment".
        ''' </summary>
        Public Const COMBO_OVER_CURRENT As String = ">Drehmoment"
        Public Const COMBO_UNDER_CURRENT As String = "<Drehmoment"

        Public Const LABEL_WORK_OK_JUDGEMENT As String = "Ok Bewertung:"
        Public Const LABEL_NEXT_PAHSE As String = "Nächste Stufe"
        Public Const LABEL_LAST_PHASE As String = "Finale Stufe:"
        Public Const LABEL_PHASE_BRAKE As String = "Stop vor nächster Stufe:"
        Public Const LABEL_WAIT_CONDITION As String = "Unterbrechung:"
        Public Const COMBO_SWITCH As String = "Schalter"
        Public Const LABEL_PHASE_OK_INDICATE As String = "Standby Anzeige:"
        Public Const COMBO_LIGHT As String = "Ein"
        Public Const COMBO_FLASH As String = "Blinken"
        Public Const LABEL_PHASE_NOK_CONDITION As String = "Kriterium für Fehlerbewertung"

        Public Const CHECK_CLUTCH As String = "Kupplung"
        Public Const CHECK_OVER_ANGLE As String = ">Winkel [°]:"
        Public Const CHECK_UNDER_ANGLE As String = "<Winkel [°]:"
        Public Const CHECK_OVER_TIME As String = ">Zeit [s]:"
        Public Const CHECK_UNDER_TIME As String = "<Zeit [s]:"
        Public Const CHECK_OVER_CURRENT As String = ">Drehmoment [%]:"
        Public Const CHECK_UNDER_CURRENT As String = "<Drehmoment [%]:"
        '================For Tab Phase 1st end====================

        '================For Tab Load/Save start==================
        Public Const LABEL_ACCESS_IN_PC As String = "Zugriff über PC"
        Public Const BUTTON_LOAD As String = "Laden"
        Public Const BUTTON_SAVE As String = "Speichern"
        ''' <summary>
        ''' German and Spanish split this label over two lines; the other languages keep it on one.
        ''' </summary>
        Public Const LABEL_ACCESS_TO_TOOL As String = "Zugriff auf das" & vbCrLf & "Werkzeug"
        Public Const BUTTON_READ As String = "Lesen"
        Public Const BUTTON_WRITE As String = "Schreiben"

        Public Const LABEL_SETTING_GRAPH As String = "Anzeige Einstellungen"
        Public Const BUTTON_VIEW As String = "Aussicht"
        Public Const LABEL_FACTORY As String = "Werkseinstellung" & vbCrLf & "Einstellung"
        Public Const BUTTON_RESET As String = "Zurücksetzen"
        '================For Tab Load/Save end====================

        '================For Tab Maintenance start==================
        Public Const LABEL_MAINTENANCE As String = "Wartungsinformation"
        Public Const TITLE_MAINTENANCE As String = "Wartungsinformation"
        Public Const LABEL_TOTAL_INFORMATION As String = "Gesamtanzeige"
        ''' <summary>
        ''' Each counter label puts "Gesamt:" or "Trip:" on a second line, so the total and trip
        ''' labels share their first line and differ only on the second.
        ''' </summary>
        Public Const LABEL_TOTAL_TRIGGER_COUNT As String = "Zähler Schalterbetätigung" & vbCrLf & "Gesamt:"
        Public Const LABEL_TOTAL_CLUTCH_COUNT As String = "Zähler Kupplung" & vbCrLf & "Gesamt:"
        Public Const LABEL_TOTAL_PROCESS_COUNT As String = "Zähler OK Bewertung" & vbCrLf & "Gesamt:"
        Public Const LABEL_TRIP_INFORMATION As String = "Einzelanzeige"
        Public Const LABEL_TRIP_TRIGGER_COUNT As String = "Zähler Schalterbetätigung" & vbCrLf & "Trip:"
        Public Const LABEL_TRIP_CLUTCH_COUNT As String = "Zähler Kupplung" & vbCrLf & "Trip:"
        Public Const LABEL_TRIP_PROCESS_COUNT As String = "Zähler OK Bewertung" & vbCrLf & "Trip:"
        Public Const LABEL_MAINTENANCE_DATE As String = "Zuletzt zurückgesetzt:"
        Public Const BUTTON_TRIP_COUNT_CLEAR As String = "Anzeige löschen"

        Public Const LABEL_ALARM_STOP As String = "Wartungsalarm / Stoppeinstellung"
        Public Const LABEL_TRIGGER_COUNT_SETTING As String = "Einstellung"
        ''' <summary>
        ''' There is a space before the colon, "Modus :", whereas DUTCH writes the same word as
        ''' "Modus:". The two strings differ in length by that one space.
        ''' </summary>
        Public Const LABEL_MODE As String = "Modus :"
        Public Const COMBO_ALARM As String = "Alarm"
        Public Const COMBO_ALARM_STOP As String = "Alarm & Stopp"
        Public Const LABEL_ALARM_COUNT As String = "Alarmzähler:"
        Public Const LABEL_STOP_COUNT As String = "Stoppzähler:"
        Public Const LABEL_CLUTCH_COUNT_SETTING As String = "Zählereinstellung für Kupplungsauslösung"
        Public Const LABEL_PROCESS_COUNT_SETTING As String = "Zählereinstellung für OK Bewertung"
        Public Const BUTTON_WRITE_ALARM As String = "Vorgabe im Werkzeug speichern"
        '================For Tab Maintenance end==================

        '================For Dialog of Load/Save start==================
        Public Const TITLE_STORED As String = "Gespeicherte Daten"
        Public Const LABEL_PATH As String = "Pfad:"
        Public Const BUTTON_SELECT As String = "Auswählen"
        Public Const LABEL_SEARCH_WORD As String = "Wortsuche:"
        Public Const BUTTON_SEARCH As String = "Suchen"
        Public Const VIEW_LIST_MODEL_NO As String = "Modell"
        Public Const VIEW_LIST_FILE_NAME As String = "Dateiname"
        Public Const BUTTON_DELETE As String = "Löschen"
        Public Const BUTTON_OK As String = "OK"
        '================For Dialog of Load/Save end==================

        Public Const TITLE_SAVE As String = "Einstellungen speichern"
        Public Const LABEL_FILE_NAME As String = "Dateiname:"
        ''' <summary>
        ''' Only German splits LABEL_SET_DATETIME in two.
        ''' </summary>
        Public Const LABEL_SET_DATETIME As String = "Datum/Uhrzeit" & vbCrLf & "einstellen"

        Public Const TITLE_GRAPH As String = "Anzeige Einstellungen"
        Public Const LABEL_SPEED As String = "Drehzahl:"
        Public Const LABEL_PHASE_OK_CONDITION_PLUS As String = "[Zielwert]"
        Public Const LABEL_PHASE_NOK_CONDITION_PLUS As String = "[Fehlerbewertung]"
        Public Const LABEL_CLUTCH As String = "Kupplung"
        Public Const LABEL_OVER_ANGLE As String = ">Winkel"
        Public Const LABEL_UNDER_ANGLE As String = "<Winkel"
        Public Const LABEL_OVER_TIME As String = ">Zeit"
        Public Const LABEL_UNDER_TIME As String = "<Zeit"
        Public Const LABEL_OVER_CURRENT As String = ">Drehmoment"
        Public Const LABEL_UNDER_CURRENT As String = "<Drehmoment"
        Public Const LABEL_WAIT_CONDITION_PLUS As String = "[Unterbrechung]"
        ''' <summary>
        ''' German graph labels use the abbreviations Re and Li, while COMBO_ON_CW and COMBO_ON_CCW
        ''' above keep CW and CCW.
        ''' </summary>
        Public Const LABEL_CW As String = "Re"
        Public Const LABEL_CCW As String = "Li"

        ''' <summary>
        ''' German phase numbers in the graph are bare digits, without the ordinal mark or full stop
        ''' the other languages add.
        ''' </summary>
        Public Const LABEL_1ST_PHASE_GRAPH As String = "1"
        Public Const LABEL_2ND_PHASE_GRAPH As String = "2"
        Public Const LABEL_3RD_PHASE_GRAPH As String = "3"
        Public Const LABEL_4TH_PHASE_GRAPH As String = "4"
        Public Const LABEL_5TH_PHASE_GRAPH As String = "5"
        Public Const LABEL_6TH_PHASE_GRAPH As String = "6"
        Public Const LABEL_7TH_PHASE_GRAPH As String = "7"

        Public Const LABEL_LAST_PHASE_PLUS As String = "Fertig"
        Public Const LABEL_WORK_OK_JUDGEMENT_PLUS As String = "Ok Bewertung"

        Public Const TITLE_VERSION As String = "Version"
        Public Const LABEL_RALSANEX As String = "Industriewerkzeug-Einstellungen" & vbCrLf & "für DFT/DFL Serie"
        Public Const LABEL_VERSION_NUM As String = "Ver. 2.0.0"
        Public Const LABEL_COPYRIGHT As String = "Copyright, Ralsanex Corp."
    End Structure

    ''' <summary>
    ''' Hungarian text. Holds COMBO_MI_OFF, which no other structure defines.
    ''' </summary>
    Public Structure HUNGARIAN
        Public Const TITLE_MAIN As String = "Ralsanex ipari beállítások DFT/DFL gépekhez"
        Public Const MENU_LANGUAGE As String = "Nyelv(&L)"
        Public Const MENU_PASSWORD As String = "Jelszó(&P)"
        Public Const MENU_VERSION As String = "Verzió(&A)"
        Public Const MENU_CHANGE_APLI As String = "Szoftver verzió csere(&C)"
        Public Const SUB_MENU_JAPANESE As String = "日本語"
        Public Const SUB_MENU_ENGLISH As String = "ENGLISH"
        Public Const SUB_MENU_FRENCH As String = "FRANÇAIS"
        Public Const SUB_MENU_GERMAN As String = "DEUTSCH"
        Public Const SUB_MENU_ITALIAN As String = "Italiano"
        Public Const SUB_MENU_DUTCH As String = "Nederlands"
        Public Const SUB_MENU_SPANISH As String = "ESPAÑOL"
        Public Const SUB_MENU_CZECH As String = "ČEŠTINA"
        Public Const SUB_MENU_SLOVAK As String = "SLOVENSKÝ"
        Public Const SUB_MENU_HUNGARIAN As String = "MAGYAR"
        Public Const SUB_MENU_POLISH As String = "POLSKI"
        ''' <summary>
        ''' Lists off before on (KI/BE), the reverse of the ON/OFF order used in ENGLISH.
        ''' SUB_MENU_ON and SUB_MENU_OFF below keep their usual meanings.
        ''' </summary>
        Public Const SUB_MENU_ONOFF As String = "KI/BE"
        Public Const SUB_MENU_CHANGE_PASS As String = "Jelszó megváltoztatása"
        ''' <summary>
        ''' In this structure BE and KI also serve COMBO_ON, COMBO_LIGHT, COMBO_OFF and
        ''' COMBO_LIGHT_OFF. COMBO_MI_OFF further down is a longer, separate word.
        ''' </summary>
        Public Const SUB_MENU_ON As String = "BE"
        Public Const SUB_MENU_OFF As String = "KI"

        Public Const LABEL_PRODUCT_INFORMATION As String = "Termék információ"
        Public Const LABEL_MODEL_NO As String = "Model szám:"
        Public Const LABEL_ID As String = "ID:"
        Public Const LABEL_NOTE1 As String = "Megjegyzés1:"
        Public Const LABEL_NOTE2 As String = "Megjegyzés2:"
        Public Const BUTTON_WRITE_SEREAL As String = "Rögzítés ID"
        Public Const BUTTON_ERITE_TOOLNO As String = "Rögzítés megjegyzés"

        Public Const LABEL_COMMON As String = "általános beállítások"
        Public Const LABEL_LIGHTING As String = "Világítás:"
        Public Const LABEL_BUZZER As String = "Berregő:"
        Public Const COMBO_BRIGHT As String = "Fényes"
        Public Const COMBO_DIM As String = "Homályos"
        Public Const COMBO_LIGHT_OFF As String = "KI"
        Public Const COMBO_OFF As String = "KI"
        Public Const COMBO_ON As String = "BE"
        Public Const LABEL_BRAKE As String = "Fék (kikapcsolás):"
        Public Const LABEL_ENABLE_FR_LEVER_SETTING As String = "Előre/hátra beállítás eng:"
        ''' <summary>
        ''' Ampersand with spaces around it, shown as written in combo box items; a
        ''' mnemonic-processing control would hide it.
        ''' </summary>
        Public Const COMBO_FWD_REV As String = "Előre & Hátra"
        Public Const COMBO_FWD As String = "Előre"
        Public Const COMBO_REV As String = "Hátra"
        Public Const LABEL_INDICATION As String = "OK / NOK jelzése:"

        Public Const LABEL_GEAR_RATIO As String = "Áttétel"
        Public Const LABEL_PLANETARY_GEAR_RATIO As String = "Bolygó:"
        Public Const LABEL_HEAD_GEAR_RATIO As String = "Fej:"
        Public Const LABEL_KOUGU_GEAR_RATIO As String = "Szersz.hajt. Ar.:"
        Public Const LABEL_USER_GEAR_RATIO As String = "Felhasználó:"
        Public Const LABEL_TOTAL_GEAR_RATIO As String = "Telj hajtóm ar.:"
        Public Const LABEL_RESTART_DELAY As String = "Újraindítás késleltetés"
        Public Const LABEL_RESTART_DELAY_OK As String = "OK [s]:"
        Public Const LABEL_RESTART_DELAY_NOK As String = "NOK [s]:"

        Public Const MESSAGE_DISPLAY As String = "Kijelző (Kommunikációs napló)"
        Public Const MESSAGE_NEXT As String = "Következő :"
        Public Const MESSAGE_CONNECT As String = "Csatlakozás!"
        Public Const MESSAGE_DISCONNECT As String = "Húzza ki!"
        ''' <summary>
        ''' Three full stops rather than the single ellipsis character used elsewhere. The two look
        ''' alike but differ in length and in code points.
        ''' </summary>
        Public Const MESSAGE_COMMUNICATION As String = "Kommunikációs ..."
        Public Const MESSAGE_SUCCESS As String = "Siker!"

        '================For Tab Common start=====================
        Public Const LABEL_FORWARD As String = "F / R kar: Előre"
        Public Const LABEL_REVERSE As String = "F / R kar: Vissza"
        ''' <summary>
        ''' Starts with a lower-case letter, as does BUTTON_RESET, "inicializálás". The two button
        ''' texts differ only in the final "a" of this one, so a comparison must match that last
        ''' letter to tell the two buttons apart.
        ''' </summary>
        Public Const BUTTON_INITIALIZE As String = "inicializálása"
        '================For Tab Common end=======================

        Public Const LABEL_1ST_PHASE As String = "1. fázis"
        Public Const LABEL_2ND_PHASE As String = "2. fázis"
        Public Const LABEL_3RD_PHASE As String = "3. fázis"
        Public Const LABEL_4TH_PHASE As String = "4. fázis"
        Public Const LABEL_5TH_PHASE As String = "5. fázis"
        Public Const LABEL_6TH_PHASE As String = "6. fázis"
        Public Const LABEL_7TH_PHASE As String = "7. fázis"

        '================For Tab Phase 1st start==================
        Public Const LABEL_PHASE_PARAMETER As String = "Fázis jellemzők"
        Public Const LABEL_DIRECTION As String = "Irány:"
        Public Const COMBO_ON_CW As String = "CW"
        Public Const COMBO_ON_CCW As String = "CCW"
        Public Const LABEL_SPEED_PARAMETER As String = "Sebesség [min   ]:"
        Public Const LABEL_CURRENT_MASK_TIME As String = "Nem.nyomat.idő [s]:"
        Public Const LABEL_SLOWSTART As String = "Lassú indítás [s]:"

        Public Const LABEL_PHASE_OK_CONDITION As String = "Fázis továbbítás feltétel"
        Public Const LABEL_CONDITION As String = "Feltétel:"
        Public Const COMBO_CLUTCH As String = "Kuplung"
        Public Const COMBO_ANGLE As String = "Szög"
        Public Const COMBO_TIME As String = "Idő"
        ''' <summary>
        ''' Hungarian keeps the space after the sign for torque in the combo, check and graph forms
        ''' alike, as in "&gt; Nyomaték". The graph forms for angle and time drop it: the check
        ''' "&gt; Szög [°]:" has the space, but the graph form "&gt;Szög" does not.
        ''' </summary>
        Public Const COMBO_OVER_CURRENT As String = "> Nyomaték"
        Public Const COMBO_UNDER_CURRENT As String = "< Nyomaték"

        Public Const LABEL_NEXT_PAHSE As String = "Váltás a következő fázisra"
        Public Const LABEL_LAST_PHASE As String = "Végső fázis:"
        Public Const LABEL_PHASE_BRAKE As String = "Fázis fék:"
        Public Const LABEL_WORK_OK_JUDGEMENT As String = "OK eredmény:"
        Public Const LABEL_WAIT_CONDITION As String = "Várakozási feltétel:"
        Public Const COMBO_SWITCH As String = "Kapcsoló"
        ''' <summary>
        ''' Same text as LABEL_WAIT_CONDITION above, "Várakozási feltétel:". In Hungarian the two
        ''' neighbouring fields carry identical labels, and only the constant names tell them apart.
        ''' </summary>
        Public Const LABEL_PHASE_OK_INDICATE As String = "Várakozási feltétel:"
        Public Const COMBO_LIGHT As String = "BE"
        Public Const COMBO_FLASH As String = "Villanás"

        Public Const LABEL_PHASE_NOK_CONDITION As String = "Fázis hibás feltétel"
        Public Const CHECK_CLUTCH As String = "Kuplung"
        Public Const CHECK_OVER_ANGLE As String = "> Szög [°]:"
        Public Const CHECK_UNDER_ANGLE As String = "< Szög [°]:"
        Public Const CHECK_OVER_TIME As String = "> Idő [s]:"
        Public Const CHECK_UNDER_TIME As String = "< Idő [s]:"
        Public Const CHECK_OVER_CURRENT As String = "> Nyomaték [%]:"
        Public Const CHECK_UNDER_CURRENT As String = "< Nyomaték [%]:"
        '================For Tab Phase 1st end====================

        '================For Tab Load/Save start==================
        Public Const LABEL_ACCESS_IN_PC As String = "PC elérés"
        Public Const BUTTON_LOAD As String = "Betöltés"
        Public Const BUTTON_SAVE As String = "Mentés"
        Public Const LABEL_ACCESS_TO_TOOL As String = "Gép elérése"
        Public Const BUTTON_READ As String = "Olvasás"
        Public Const BUTTON_WRITE As String = "Írás"

        Public Const LABEL_SETTING_GRAPH As String = "A beállítások" & vbCrLf & "mutatása"
        Public Const BUTTON_VIEW As String = "Megtekintés"
        ''' <summary>
        ''' Two lines of 21 characters each, "Visszaállítás a gyári" and "alapértékre beállítás",
        ''' for 44 characters in all with the vbCrLf. The label therefore needs width for 21
        ''' characters and two lines of height.
        ''' </summary>
        Public Const LABEL_FACTORY As String = "Visszaállítás a gyári" & vbCrLf & "alapértékre beállítás"
        Public Const BUTTON_RESET As String = "inicializálás"
        '================For Tab Load/Save end====================

        '================For Tab Maintenance start==================
        Public Const LABEL_MAINTENANCE As String = "karbantartási" & vbCrLf & "információk"
        Public Const TITLE_MAINTENANCE As String = "Karbantartási információ"
        Public Const LABEL_TOTAL_INFORMATION As String = "Összes információ"
        ''' <summary>
        ''' Most counter labels here break before "száma:", the one exception being
        ''' LABEL_TOTAL_PROCESS_COUNT, which stays on one line.
        ''' </summary>
        Public Const LABEL_TOTAL_TRIGGER_COUNT As String = "Összes bekapcsolás" & vbCrLf & "száma:"
        Public Const LABEL_TOTAL_CLUTCH_COUNT As String = "Összes kuplungolás aktiválása" & vbCrLf & "száma:"
        Public Const LABEL_TOTAL_PROCESS_COUNT As String = "Összes OK művelet száma:"
        Public Const LABEL_TRIP_INFORMATION As String = "Információ keresés"
        Public Const LABEL_TRIP_TRIGGER_COUNT As String = "Folyamatos kapcsolás" & vbCrLf & "száma:"
        Public Const LABEL_TRIP_CLUTCH_COUNT As String = "Kuplungolás aktiválása" & vbCrLf & "száma:"
        Public Const LABEL_TRIP_PROCESS_COUNT As String = "OK elvégzett csavarozások" & vbCrLf & "száma:"
        ''' <summary>
        ''' Breaks before "dátuma:", so the date label needs two lines of height in Hungarian, as it
        ''' does in FRENCH and SPANISH. The other eight structures keep it on one line.
        ''' </summary>
        Public Const LABEL_MAINTENANCE_DATE As String = "Utolsó karbantartás" & vbCrLf & "dátuma:"
        Public Const BUTTON_TRIP_COUNT_CLEAR As String = "Számláló nullázásá"

        Public Const LABEL_ALARM_STOP As String = "Karbantartás figyelmeztetás/stop beállítás"
        Public Const LABEL_TRIGGER_COUNT_SETTING As String = "Csavarozások száma beállítás"
        Public Const LABEL_MODE As String = "Mód:"
        ''' <summary>
        ''' Defined only in HUNGARIAN; reading it through any other language structure does not
        ''' compile.
        ''' </summary>
        Public Const COMBO_MI_OFF As String = "KIKAPCSOLÁS"
        Public Const COMBO_ALARM As String = "Riasztás"
        ''' <summary>
        ''' The ampersand has spaces around it and shows as written in combo box items; a
        ''' mnemonic-processing control would hide it. Of the three combo texts declared together
        ''' here, only this one starts with another: it begins with the COMBO_ALARM text,
        ''' "Riasztás".
        ''' </summary>
        Public Const COMBO_ALARM_STOP As String = "Riasztás & Leállítás"
        ''' <summary>
        ''' The alarm count label breaks over two lines while the stop count label below does not,
        ''' so the two fields differ in height in Hungarian.
        ''' </summary>
        Public Const LABEL_ALARM_COUNT As String = "Figyelmeztetés" & vbCrLf & "száma:"
        Public Const LABEL_STOP_COUNT As String = "STOP száma:"
        Public Const LABEL_CLUTCH_COUNT_SETTING As String = "Tengelykapcsoló szám beállítása"
        Public Const LABEL_PROCESS_COUNT_SETTING As String = "A munka rendben van"
        Public Const BUTTON_WRITE_ALARM As String = "Beállítások szerszámra írása"
        '================For Tab Maintenance end==================

        '================For Dialog of Load/Save start==================
        Public Const TITLE_STORED As String = "Tárolt adatok"
        Public Const LABEL_PATH As String = "Elérési út:"
        Public Const BUTTON_SELECT As String = "Kiválasztás"
        Public Const LABEL_SEARCH_WORD As String = "Kereső szó:"
        Public Const BUTTON_SEARCH As String = "Keresés"
        Public Const VIEW_LIST_MODEL_NO As String = "Model szám"
        Public Const VIEW_LIST_FILE_NAME As String = "Fájl név"
        Public Const BUTTON_DELETE As String = "Törlés"
        Public Const BUTTON_OK As String = "OK"
        '================For Dialog of Load/Save end==================

        Public Const TITLE_SAVE As String = "Beállítások mentése"
        Public Const LABEL_FILE_NAME As String = "Fájl név:"
        Public Const LABEL_SET_DATETIME As String = "Idő/dátum beállítása"

        Public Const TITLE_GRAPH As String = "Beállíási ábra"
        Public Const LABEL_SPEED As String = "Sebesség:"
        Public Const LABEL_PHASE_OK_CONDITION_PLUS As String = "[Továbbítás feltétel]"
        Public Const LABEL_PHASE_NOK_CONDITION_PLUS As String = "[Hibás feltétel]"

        Public Const LABEL_CLUTCH As String = "Kuplung"
        Public Const LABEL_OVER_ANGLE As String = ">Szög"
        Public Const LABEL_UNDER_ANGLE As String = "<Szög"
        Public Const LABEL_OVER_TIME As String = ">Idő"
        Public Const LABEL_UNDER_TIME As String = "<Idő"
        Public Const LABEL_OVER_CURRENT As String = "> Nyomaték"
        Public Const LABEL_UNDER_CURRENT As String = "< Nyomaték"
        Public Const LABEL_WAIT_CONDITION_PLUS As String = "[Várakozási feltétel]"

        Public Const LABEL_CW As String = "CW"
        Public Const LABEL_CCW As String = "CCW"

        Public Const LABEL_1ST_PHASE_GRAPH As String = "1."
        Public Const LABEL_2ND_PHASE_GRAPH As String = "2."
        Public Const LABEL_3RD_PHASE_GRAPH As String = "3."
        Public Const LABEL_4TH_PHASE_GRAPH As String = "4."
        Public Const LABEL_5TH_PHASE_GRAPH As String = "5."
        Public Const LABEL_6TH_PHASE_GRAPH As String = "6."
        Public Const LABEL_7TH_PHASE_GRAPH As String = "7."

        Public Const LABEL_LAST_PHASE_PLUS As String = "Vége"
        Public Const LABEL_WORK_OK_JUDGEMENT_PLUS As String = "OK eredmény"

        Public Const TITLE_VERSION As String = "Verzió"
        Public Const LABEL_RALSANEX As String = "Ralsanex ipari gép beállítások" & vbCrLf & "DFT/DFL szériához"
        Public Const LABEL_VERSION_NUM As String = "Ver. 2.0.0"
        Public Const LABEL_COPYRIGHT As String = "Copyright, Ralsanex Corp."
    End Structure

    ''' <summary>
    ''' Italian text. Holds LABEL_MODEL_NO2, which no other structure defines.
    ''' </summary>
    Public Structure ITALIAN
        Public Const TITLE_MAIN As String = "Impostazione utensili Ralsanex industria serie DFT/DFL"
        Public Const MENU_LANGUAGE As String = "Lingua(&L)"
        Public Const MENU_PASSWORD As String = "Password(&P)"
        Public Const MENU_VERSION As String = "Versione(&A)"
        Public Const MENU_CHANGE_APLI As String = "Modifica versione software(&C)"
        Public Const SUB_MENU_JAPANESE As String = "日本語"
        Public Const SUB_MENU_ENGLISH As String = "ENGLISH"
        Public Const SUB_MENU_FRENCH As String = "FRANÇAIS"
        Public Const SUB_MENU_GERMAN As String = "DEUTSCH"
        Public Const SUB_MENU_ITALIAN As String = "Italiano"
        Public Const SUB_MENU_DUTCH As String = "Nederlands"
        Public Const SUB_MENU_SPANISH As String = "ESPAÑOL"
        Public Const SUB_MENU_CZECH As String = "ČEŠTINA"
        Public Const SUB_MENU_SLOVAK As String = "SLOVENSKÝ"
        Public Const SUB_MENU_HUNGARIAN As String = "MAGYAR"
        Public Const SUB_MENU_POLISH As String = "POLSKI"
        Public Const SUB_MENU_ONOFF As String = "ON/OFF"
        Public Const SUB_MENU_CHANGE_PASS As String = "Cambio password"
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
        Public Const LABEL_LIGHTING As String = "Luminosità:"
        Public Const LABEL_BUZZER As String = "Segnalatore Acustico:"
        ''' <summary>
        ''' Italian uses Max and Min for the two lighting levels, shorter than in most languages.
        ''' </summary>
        Public Const COMBO_BRIGHT As String = "Max"
        Public Const COMBO_DIM As String = "Min"
        Public Const COMBO_LIGHT_OFF As String = "OFF"
        Public Const COMBO_OFF As String = "OFF"
        Public Const COMBO_ON As String = "ON"
        Public Const LABEL_BRAKE As String = "Freno (Interruttore OFF):"
        Public Const LABEL_ENABLE_FR_LEVER_SETTING As String = "Abilita impostazione leva F/R:"
        ''' <summary>
        ''' Ampersand between abbreviations, shown as written in combo box items; a
        ''' mnemonic-processing control would hide it.
        ''' </summary>
        Public Const COMBO_FWD_REV As String = "Avv. & Svit."
        Public Const COMBO_FWD As String = "Avv."
        Public Const COMBO_REV As String = "Svit."
        Public Const LABEL_INDICATION As String = "Indicazione Led OK/NOK:"

        Public Const LABEL_GEAR_RATIO As String = "Rapporto riduzione ingranaggi"
        Public Const LABEL_PLANETARY_GEAR_RATIO As String = "Planetario:"
        Public Const LABEL_HEAD_GEAR_RATIO As String = "Testa:"
        Public Const LABEL_KOUGU_GEAR_RATIO As String = "Rapporto ingr.:"
        Public Const LABEL_USER_GEAR_RATIO As String = "Utilizzatore:"
        Public Const LABEL_TOTAL_GEAR_RATIO As String = "Rapp. ingr. tot.:"
        Public Const LABEL_RESTART_DELAY As String = "Tempo anti riavvio"
        Public Const LABEL_RESTART_DELAY_OK As String = "OK [s]:"
        Public Const LABEL_RESTART_DELAY_NOK As String = "NOK [s]:"

        Public Const MESSAGE_DISPLAY As String = "Display (log di comunicazione)"
        Public Const MESSAGE_NEXT As String = "Prossimo:"
        Public Const MESSAGE_CONNECT As String = "Connesso!"
        Public Const MESSAGE_DISCONNECT As String = "Disconnesso!"
        Public Const MESSAGE_COMMUNICATION As String = "Comunicazione…"
        Public Const MESSAGE_SUCCESS As String = "Successo!"

        '================For Tab Common start=====================
        Public Const LABEL_FORWARD As String = "Leva reversibilità: avvitatura"
        Public Const LABEL_REVERSE As String = "Leva reversibilità: svitatura"
        Public Const BUTTON_INITIALIZE As String = "Inizializzazione"
        '================For Tab Common end=======================

        Public Const LABEL_1ST_PHASE As String = "1° Fase"
        ''' <summary>
        ''' Italian phase labels put the ordinal mark straight after the digit. The graph forms
        ''' below are these labels with " Fase" removed, so "2° Fase" gives "2°".
        ''' </summary>
        Public Const LABEL_2ND_PHASE As String = "2° Fase"
        Public Const LABEL_3RD_PHASE As String = "3° Fase"
        Public Const LABEL_4TH_PHASE As String = "4° Fase"
        Public Const LABEL_5TH_PHASE As String = "5° Fase"
        Public Const LABEL_6TH_PHASE As String = "6° Fase"
        Public Const LABEL_7TH_PHASE As String = "7° Fase"

        '================For Tab Phase 1st start==================
        Public Const LABEL_PHASE_PARAMETER As String = "Parametro di fase"
        Public Const LABEL_DIRECTION As String = "Direzione:"
        ''' <summary>
        ''' The direction choices carry an abbreviation and a word, while LABEL_CW and LABEL_CCW
        ''' below carry only the word.
        ''' </summary>
        Public Const COMBO_ON_CW As String = "O (orario)"
        Public Const COMBO_ON_CCW As String = "AO (antior)"
        Public Const LABEL_SPEED_PARAMETER As String = "Velocita [min   ]:"
        Public Const LABEL_CURRENT_MASK_TIME As String = "Tempo coppia ignor. [s]:"
        Public Const LABEL_SLOWSTART As String = "Avviamento lento [s]:"

        Public Const LABEL_PHASE_OK_CONDITION As String = "Criteri passo per la fase"
        Public Const LABEL_CONDITION As String = "Condizione:"
        Public Const COMBO_CLUTCH As String = "Frizione"
        Public Const COMBO_ANGLE As String = "Angolo"
        Public Const COMBO_TIME As String = "Tempo"
        ''' <summary>
        ''' As in DUTCH, the combo form keeps a space after the sign, "&gt; Coppia", while
        ''' CHECK_OVER_CURRENT and the graph form LABEL_OVER_CURRENT drop it ("&gt;Coppia [%]:" and
        ''' "&gt;Coppia").
        ''' </summary>
        Public Const COMBO_OVER_CURRENT As String = "> Coppia"
        Public Const COMBO_UNDER_CURRENT As String = "< Coppia"

        Public Const LABEL_WORK_OK_JUDGEMENT As String = "Giudizio OK:"
        Public Const LABEL_NEXT_PAHSE As String = "Passa alla fase succes."
        Public Const LABEL_LAST_PHASE As String = "Fase finale:"
        Public Const LABEL_PHASE_BRAKE As String = "Fase freno:"
        Public Const LABEL_WAIT_CONDITION As String = "Condizione di attesa:"
        Public Const COMBO_SWITCH As String = "Interruttore"
        Public Const LABEL_PHASE_OK_INDICATE As String = "Indicazione di attesa:"
        Public Const COMBO_LIGHT As String = "ON"
        Public Const COMBO_FLASH As String = "Lampeggio"

        Public Const LABEL_PHASE_NOK_CONDITION As String = "Criteri di errore per la fase"
        Public Const CHECK_CLUTCH As String = "Frizione"
        Public Const CHECK_OVER_ANGLE As String = ">Angolo [°]:"
        Public Const CHECK_UNDER_ANGLE As String = "<Angolo [°]:"
        Public Const CHECK_OVER_TIME As String = ">Tempo [s]:"
        Public Const CHECK_UNDER_TIME As String = "<Tempo [s]:"
        Public Const CHECK_OVER_CURRENT As String = ">Coppia [%]:"
        Public Const CHECK_UNDER_CURRENT As String = "<Coppia [%]:"
        '================For Tab Phase 1st end====================

        '================For Tab Load/Save start==================
        Public Const LABEL_ACCESS_IN_PC As String = "Accesso al PC"
        Public Const BUTTON_LOAD As String = "Carico"
        Public Const BUTTON_SAVE As String = "Salvare"
        Public Const LABEL_ACCESS_TO_TOOL As String = "Accesso all'utensile"
        Public Const BUTTON_READ As String = "Lettura"
        Public Const BUTTON_WRITE As String = "Scrittura"

        Public Const LABEL_SETTING_GRAPH As String = "Grafico Dispaly"
        Public Const BUTTON_VIEW As String = "Vista"
        Public Const LABEL_FACTORY As String = "Inizializzazione" & vbCrLf & "fabbrica Impostazione"
        Public Const BUTTON_RESET As String = "Reimpostare"
        '================For Tab Load/Save end====================

        '================For Tab Maintenance start==================
        Public Const LABEL_MAINTENANCE As String = "Informazioni" & vbCrLf & "manutenzione"
        Public Const TITLE_MAINTENANCE As String = "Informazioni sulla manutenzione"
        Public Const LABEL_TOTAL_INFORMATION As String = "Informazioni generali"
        ''' <summary>
        ''' The first line, "Conteggio parziale", is the same as the first line of
        ''' LABEL_TRIP_TRIGGER_COUNT. In Italian the two trigger counters therefore differ only on
        ''' their second lines.
        ''' </summary>
        Public Const LABEL_TOTAL_TRIGGER_COUNT As String = "Conteggio parziale" & vbCrLf & "pulsante:"
        Public Const LABEL_TOTAL_CLUTCH_COUNT As String = "Attivazione totale della" & vbCrLf & "frizione Conteggio:"
        Public Const LABEL_TOTAL_PROCESS_COUNT As String = "Conteggio totale" & vbCrLf & "operazioni OK:"
        Public Const LABEL_TRIP_INFORMATION As String = "Informazioni attività"
        Public Const LABEL_TRIP_TRIGGER_COUNT As String = "Conteggio parziale" & vbCrLf & "attivazioni pulsante:"
        Public Const LABEL_TRIP_CLUTCH_COUNT As String = "Percorso attivazione della" & vbCrLf & "frizione conteggio:"
        Public Const LABEL_TRIP_PROCESS_COUNT As String = "Percorso conteggio" & vbCrLf & "operazioni OK:"
        Public Const LABEL_MAINTENANCE_DATE As String = "Data ultima manutenzione:"
        Public Const BUTTON_TRIP_COUNT_CLEAR As String = "Cancella informazioni attività"

        Public Const LABEL_ALARM_STOP As String = "Impostazione manutenzione allarme/arresto"
        Public Const LABEL_TRIGGER_COUNT_SETTING As String = "Impostazioni conteggio pulsante"
        Public Const LABEL_MODE As String = "Modalità:"
        Public Const COMBO_ALARM As String = "Allarme"
        Public Const COMBO_ALARM_STOP As String = "Allarme & Stop"
        Public Const LABEL_ALARM_COUNT As String = "Cont. allarme:"
        Public Const LABEL_STOP_COUNT As String = "Cont. arresto:"
        Public Const LABEL_CLUTCH_COUNT_SETTING As String = "Impostazioni conteggio attivazione frizione"
        Public Const LABEL_PROCESS_COUNT_SETTING As String = "Impostazioni conteggio operazioni OK"
        Public Const BUTTON_WRITE_ALARM As String = "Scrittura impostazione strumento"
        '================For Tab Maintenance end==================

        '================For Dialog of Load/Save start==================
        Public Const TITLE_STORED As String = "Programmi memorizzati"
        Public Const LABEL_PATH As String = "Percorso:"
        Public Const BUTTON_SELECT As String = "Seleziona"
        Public Const LABEL_SEARCH_WORD As String = "Cerca file:"
        ''' <summary>
        ''' The value ends in a space. The space is part of the displayed text and of its length,
        ''' and any comparison or trim sees it.
        ''' </summary>
        Public Const BUTTON_SEARCH As String = "Cerca "
        ''' <summary>
        ''' Matches LABEL_MODEL_NO2 without its colon, "Modello utensile", and not LABEL_MODEL_NO,
        ''' which is the shorter "Modello:".
        ''' </summary>
        Public Const VIEW_LIST_MODEL_NO As String = "Modello utensile"
        Public Const VIEW_LIST_FILE_NAME As String = "Nome File"
        Public Const BUTTON_DELETE As String = "Elimina"
        Public Const BUTTON_OK As String = "OK"
        '================For Dialog of Load/Save end==================

        Public Const TITLE_SAVE As String = "Menu salvataggio dati"
        ''' <summary>
        ''' Defined only in ITALIAN; reading it through any other language structure does not
        ''' compile.
        ''' </summary>
        Public Const LABEL_MODEL_NO2 As String = "Modello utensile:"
        Public Const LABEL_FILE_NAME As String = "Nome File:"
        Public Const LABEL_SET_DATETIME As String = "Imposta data/ora"

        '================For Dialog of Graph start==================
        Public Const TITLE_GRAPH As String = "Grafico Dispaly"
        Public Const LABEL_SPEED As String = "Velocita:"
        Public Const LABEL_PHASE_OK_CONDITION_PLUS As String = "[Condizioni passo]"
        Public Const LABEL_PHASE_NOK_CONDITION_PLUS As String = "[Condizione di errore]"
        Public Const LABEL_CLUTCH As String = "Frizione"
        Public Const LABEL_OVER_ANGLE As String = ">Angolo"
        Public Const LABEL_UNDER_ANGLE As String = "<Angolo"
        Public Const LABEL_OVER_TIME As String = ">Tempo"
        Public Const LABEL_UNDER_TIME As String = "<Tempo"
        Public Const LABEL_OVER_CURRENT As String = ">Coppia"
        Public Const LABEL_UNDER_CURRENT As String = "<Coppia"
        Public Const LABEL_WAIT_CONDITION_PLUS As String = "[Condizione di attesa:]"
        Public Const LABEL_CW As String = "orario"
        Public Const LABEL_CCW As String = "antiorario"

        Public Const LABEL_1ST_PHASE_GRAPH As String = "1°"
        Public Const LABEL_2ND_PHASE_GRAPH As String = "2°"
        Public Const LABEL_3RD_PHASE_GRAPH As String = "3°"
        Public Const LABEL_4TH_PHASE_GRAPH As String = "4°"
        Public Const LABEL_5TH_PHASE_GRAPH As String = "5°"
        Public Const LABEL_6TH_PHASE_GRAPH As String = "6°"
        Public Const LABEL_7TH_PHASE_GRAPH As String = "7°"

        Public Const LABEL_LAST_PHASE_PLUS As String = "Fine"
        Public Const LABEL_WORK_OK_JUDGEMENT_PLUS As String = "Giudizio OK"
        '================For Dialog of Graph end==================

        Public Const TITLE_VERSION As String = "Versione"
        Public Const LABEL_RALSANEX As String = "Impostazione utensili Ralsanex" & vbCrLf & "industria serie DFT/DFL"
        Public Const LABEL_VERSION_NUM As String = "Ver. 2.0.0"
        Public Const LABEL_COPYRIGHT As String = "Copyright, Ralsanex Corp."
    End Structure

    ''' <summary>
    ''' Japanese text. This file mixes characters from several scripts, e.g. Japanese here,
    ''' Hungarian ő and Czech ř, that no single Windows code page holds. It must stay saved in a
    ''' Unicode encoding such as UTF-8 with a byte order mark so the compiler reads these strings as
    ''' written.
    ''' </summary>
    Public Structure JAPANESE
        Public Const TITLE_MAIN As String = "CalsaFen for FT/FL series"
        ''' <summary>
        ''' A Japanese word has no Latin letter to underline, so the access key has to follow in
        ''' brackets. The other languages use the same bracket form and the same keys.
        ''' </summary>
        Public Const MENU_LANGUAGE As String = "言語(&L)"
        Public Const MENU_PASSWORD As String = "パスワード(&P)"
        Public Const MENU_VERSION As String = "バージョン情報(&A)"
        Public Const MENU_CHANGE_APLI As String = "アプリバージョン切替(&C)"
        Public Const SUB_MENU_JAPANESE As String = "日本語"
        Public Const SUB_MENU_ENGLISH As String = "ENGLISH"
        Public Const SUB_MENU_FRENCH As String = "FRANÇAIS"
        Public Const SUB_MENU_GERMAN As String = "DEUTSCH"
        Public Const SUB_MENU_ITALIAN As String = "Italiano"
        Public Const SUB_MENU_DUTCH As String = "Nederlands"
        Public Const SUB_MENU_SPANISH As String = "ESPAÑOL"
        Public Const SUB_MENU_CZECH As String = "ČEŠTINA"
        Public Const SUB_MENU_SLOVAK As String = "SLOVENSKÝ"
        Public Const SUB_MENU_HUNGARIAN As String = "MAGYAR"
        Public Const SUB_MENU_POLISH As String = "POLSKI"
        Public Const SUB_MENU_ONOFF As String = "ON/OFF"
        Public Const SUB_MENU_CHANGE_PASS As String = "パスワード変更"
        ''' <summary>
        ''' Japanese keeps ON and OFF in Latin letters for SUB_MENU_ON, SUB_MENU_OFF, COMBO_ON and
        ''' COMBO_OFF, the same text as ENGLISH. COMBO_LIGHT and COMBO_LIGHT_OFF use Japanese words.
        ''' </summary>
        Public Const SUB_MENU_ON As String = "ON"
        Public Const SUB_MENU_OFF As String = "OFF"

        Public Const LABEL_PRODUCT_INFORMATION As String = "製品情報"
        Public Const LABEL_MODEL_NO As String = "モデル名:"
        Public Const LABEL_ID As String = "ID:"
        Public Const LABEL_NOTE1 As String = "NOTE1:"
        Public Const LABEL_NOTE2 As String = "NOTE2:"
        Public Const BUTTON_WRITE_SEREAL As String = "ID書込み"
        Public Const BUTTON_ERITE_TOOLNO As String = "NOTE書込み"

        Public Const LABEL_COMMON As String = "共通設定"
        ''' <summary>
        ''' The buzzer label sits among the lighting choices here, unlike in the other structures.
        ''' The order of Const declarations has no effect; each name is found wherever it stands.
        ''' </summary>
        Public Const LABEL_LIGHTING As String = "照明ライト:"
        ''' <summary>
        ''' Both lighting levels share their first two characters, 点灯, and differ only in the single
        ''' character inside the brackets.
        ''' </summary>
        Public Const COMBO_BRIGHT As String = "点灯(明)"
        Public Const COMBO_DIM As String = "点灯(暗)"
        ''' <summary>
        ''' Here COMBO_LIGHT_OFF differs from COMBO_OFF, which is the case the separate constants
        ''' allow for.
        ''' </summary>
        Public Const COMBO_LIGHT_OFF As String = "消灯"
        Public Const LABEL_BUZZER As String = "ブザー音:"
        Public Const COMBO_ON As String = "ON"
        Public Const COMBO_OFF As String = "OFF"
        Public Const LABEL_BRAKE As String = "ブレーキ(スイッチOFF時):"
        Public Const LABEL_ENABLE_FR_LEVER_SETTING As String = "正逆転切り替えレバー設定:"
        ''' <summary>
        ''' There is no ampersand here, so the item reads the same in any control, whatever its
        ''' mnemonic setting. COMBO_FWD and COMBO_REV below differ only in their first character and
        ''' share the rest.
        ''' </summary>
        Public Const COMBO_FWD_REV As String = "正逆転設定有効"
        Public Const COMBO_FWD As String = "正転設定のみ有効"
        Public Const COMBO_REV As String = "逆転設定のみ有効"
        Public Const LABEL_INDICATION As String = "OK/NOK表示:"

        Public Const LABEL_GEAR_RATIO As String = "ギヤ比"
        Public Const LABEL_PLANETARY_GEAR_RATIO As String = "プラネタリ:"
        Public Const LABEL_HEAD_GEAR_RATIO As String = "ヘッド:"
        Public Const LABEL_KOUGU_GEAR_RATIO As String = "工具ギヤ比:"
        Public Const LABEL_USER_GEAR_RATIO As String = "ユーザー:"
        Public Const LABEL_TOTAL_GEAR_RATIO As String = "総ギヤ比:"
        Public Const LABEL_RESTART_DELAY As String = "再駆動許可時間"
        Public Const LABEL_RESTART_DELAY_OK As String = "OK [s]:"
        Public Const LABEL_RESTART_DELAY_NOK As String = "NOK [s]:"

        ''' <summary>
        ''' The connection messages stay in English in the Japanese set, apart from the bracketed
        ''' part of MESSAGE_DISPLAY.
        ''' </summary>
        Public Const MESSAGE_DISPLAY As String = "Display(通信ログ)"
        Public Const MESSAGE_NEXT As String = "Next :"
        Public Const MESSAGE_CONNECT As String = "Connect!"
        Public Const MESSAGE_DISCONNECT As String = "Disconnect!"
        Public Const MESSAGE_COMMUNICATION As String = "Communication…"
        Public Const MESSAGE_SUCCESS As String = "Success!"


        '================For Tab Common start=====================
        Public Const LABEL_FORWARD As String = "正逆転切り替えレバー: 正転"
        ''' <summary>
        ''' Both lever labels start with the wording of LABEL_ENABLE_FR_LEVER_SETTING, 正逆転切り替えレバー,
        ''' and end in 正転 or 逆転. These are the same characters that COMBO_ON_CW and COMBO_ON_CCW
        ''' hold in their brackets.
        ''' </summary>
        Public Const LABEL_REVERSE As String = "正逆転切り替えレバー: 逆転"
        Public Const BUTTON_INITIALIZE As String = "初期化"
        '================For Tab Common end=======================

        Public Const LABEL_1ST_PHASE As String = "1st フェーズ"
        ''' <summary>
        ''' An English ordinal, a space and フェーズ. The graph forms below are the ordinal alone, the
        ''' same texts as in ENGLISH.
        ''' </summary>
        Public Const LABEL_2ND_PHASE As String = "2nd フェーズ"
        Public Const LABEL_3RD_PHASE As String = "3rd フェーズ"
        Public Const LABEL_4TH_PHASE As String = "4th フェーズ"
        Public Const LABEL_5TH_PHASE As String = "5th フェーズ"
        Public Const LABEL_6TH_PHASE As String = "6th フェーズ"
        Public Const LABEL_7TH_PHASE As String = "7th フェーズ"

        '================For Tab Phase 1st start==================
        Public Const LABEL_PHASE_PARAMETER As String = "フェーズ設定"
        Public Const LABEL_DIRECTION As String = "回転方向:"
        ''' <summary>
        ''' Same text as LABEL_CW, and COMBO_ON_CCW is the same as LABEL_CCW, so in Japanese the
        ''' phase tab and the graph name the directions identically.
        ''' </summary>
        Public Const COMBO_ON_CW As String = "右回り(正転)"
        Public Const COMBO_ON_CCW As String = "左回り(逆転)"
        Public Const LABEL_SPEED_PARAMETER As String = "回転数 [min   ]:"
        Public Const LABEL_CURRENT_MASK_TIME As String = "トルク設定無効時間 [s]:"
        Public Const LABEL_SLOWSTART As String = "スロースタート [s]:"

        Public Const LABEL_PHASE_OK_CONDITION As String = "フェーズパス判定条件"
        Public Const LABEL_CONDITION As String = "条件:"
        Public Const COMBO_CLUTCH As String = "クラッチ"
        ''' <summary>
        ''' 回転角度 is reused unchanged in the angle check and graph texts below, after &gt; or &lt;
        ''' with no space, as in "&gt;回転角度 [°]:" and "&gt;回転角度".
        ''' </summary>
        Public Const COMBO_ANGLE As String = "回転角度"
        Public Const COMBO_TIME As String = "時間"
        Public Const COMBO_OVER_CURRENT As String = ">トルク"
        Public Const COMBO_UNDER_CURRENT As String = "<トルク"

        Public Const LABEL_WORK_OK_JUDGEMENT As String = "OK判定:"
        Public Const LABEL_NEXT_PAHSE As String = "次フェーズに移行"
        Public Const LABEL_LAST_PHASE As String = "最終フェーズ:"
        Public Const LABEL_PHASE_BRAKE As String = "フェーズブレーキ:"
        Public Const LABEL_WAIT_CONDITION As String = "待機条件:"
        Public Const COMBO_SWITCH As String = "スイッチ操作"
        Public Const LABEL_PHASE_OK_INDICATE As String = "待機中表示:"
        ''' <summary>
        ''' COMBO_LIGHT differs from COMBO_ON in Japanese, which is why the indication choice has
        ''' its own constant.
        ''' </summary>
        Public Const COMBO_LIGHT As String = "点灯"
        Public Const COMBO_FLASH As String = "点滅"
        Public Const LABEL_PHASE_NOK_CONDITION As String = "フェーズエラー判定条件"
        Public Const CHECK_CLUTCH As String = "クラッチ"
        Public Const CHECK_OVER_ANGLE As String = ">回転角度 [°]:"
        Public Const CHECK_UNDER_ANGLE As String = "<回転角度 [°]:"
        Public Const CHECK_OVER_TIME As String = ">時間 [s]:"
        Public Const CHECK_UNDER_TIME As String = "<時間 [s]:"
        Public Const CHECK_OVER_CURRENT As String = ">トルク [%]:"
        Public Const CHECK_UNDER_CURRENT As String = "<トルク [%]:"
        '================For Tab Phase 1st end====================

        '================For Tab Load/Save start==================
        Public Const LABEL_ACCESS_IN_PC As String = "PCにアクセス"
        Public Const BUTTON_LOAD As String = "読込"
        Public Const BUTTON_SAVE As String = "保存"
        Public Const LABEL_ACCESS_TO_TOOL As String = "工具にアクセス"
        Public Const BUTTON_READ As String = "読出し"
        Public Const BUTTON_WRITE As String = "書込み"

        Public Const LABEL_SETTING_GRAPH As String = "グラフ表示"
        Public Const BUTTON_VIEW As String = "表示"
        ''' <summary>
        ''' One line in Japanese, as in DUTCH and POLISH. The other eight structures break this
        ''' label in two.
        ''' </summary>
        Public Const LABEL_FACTORY As String = "工場出荷状態に戻す"
        ''' <summary>
        ''' Same text as BUTTON_INITIALIZE, 初期化. In Japanese the reset and initialize buttons carry
        ''' the same word, and only the constant names tell them apart.
        ''' </summary>
        Public Const BUTTON_RESET As String = "初期化"
        '================For Tab Load/Save end====================

        '================For Tab Maintenance start==================
        Public Const LABEL_MAINTENANCE As String = "メンテナンス情報"
        Public Const TITLE_MAINTENANCE As String = "メンテナンス情報"
        Public Const LABEL_TOTAL_INFORMATION As String = "総合計情報"
        ''' <summary>
        ''' Japanese counter labels fit on one line and put a space before the colon. The total and
        ''' trip labels differ only at the start, 総 against 積算, as in "総トリガ回数 :" and "積算トリガ回数 :".
        ''' </summary>
        Public Const LABEL_TOTAL_TRIGGER_COUNT As String = "総トリガ回数 :"
        Public Const LABEL_TOTAL_CLUTCH_COUNT As String = "総クラッチ回数 :"
        Public Const LABEL_TOTAL_PROCESS_COUNT As String = "総OK回数 :"

        Public Const LABEL_TRIP_INFORMATION As String = "積算情報"
        Public Const LABEL_TRIP_TRIGGER_COUNT As String = "積算トリガ回数 :"
        Public Const LABEL_TRIP_CLUTCH_COUNT As String = "積算クラッチ回数 :"
        Public Const LABEL_TRIP_PROCESS_COUNT As String = "積算OK回数 :"
        Public Const LABEL_MAINTENANCE_DATE As String = "最終メンテナンスクリア日時 :"
        ''' <summary>
        ''' The value ends in a space, which is part of the displayed text and of its length.
        ''' </summary>
        Public Const BUTTON_TRIP_COUNT_CLEAR As String = "積算情報クリア "

        Public Const LABEL_ALARM_STOP As String = "メンテナンス警告/駆動禁止設定"
        Public Const LABEL_TRIGGER_COUNT_SETTING As String = "トリガ回数設定"
        Public Const LABEL_MODE As String = "モード :"
        Public Const COMBO_ALARM As String = "警告のみ"
        ''' <summary>
        ''' The ampersand is the full-width form U+FF06, which Windows Forms does not treat as an
        ''' access-key marker, so it shows as written in any control.
        ''' </summary>
        Public Const COMBO_ALARM_STOP As String = "警告＆駆動禁止"
        Public Const LABEL_ALARM_COUNT As String = "警告回数 :"
        Public Const LABEL_STOP_COUNT As String = "駆動禁止回数 :"
        Public Const LABEL_CLUTCH_COUNT_SETTING As String = "クラッチ回数設定"
        Public Const LABEL_PROCESS_COUNT_SETTING As String = "OK回数設定"
        Public Const BUTTON_WRITE_ALARM As String = "メンテナンス設定書込み"
        '================For Tab Maintenance end==================

        '================For Dialog of Load/Save start==================
        Public Const TITLE_STORED As String = "設定データ読込"
        ''' <summary>
        ''' Ends in the full-width colon U+FF1A rather than the ASCII ":", so a search or split on
        ''' ":" does not match it.
        ''' </summary>
        Public Const LABEL_PATH As String = "保存先："
        Public Const BUTTON_SELECT As String = "パス選択"
        ''' <summary>
        ''' Ends in an ASCII colon, unlike LABEL_PATH just above with its full-width colon. A test
        ''' for ":" matches this label but not that one.
        ''' </summary>
        Public Const LABEL_SEARCH_WORD As String = "文字列検索:"
        Public Const BUTTON_SEARCH As String = "検索"
        Public Const VIEW_LIST_MODEL_NO As String = "モデル名"
        Public Const VIEW_LIST_FILE_NAME As String = "ファイル名"
        Public Const BUTTON_DELETE As String = "ファイル削除"
        Public Const BUTTON_OK As String = "OK"
        '================For Dialog of Load/Save end==================

        Public Const TITLE_SAVE As String = "設定データ保存"
        Public Const LABEL_FILE_NAME As String = "ファイル名:"
        Public Const LABEL_SET_DATETIME As String = "時間情報入力"

        Public Const TITLE_GRAPH As String = "グラフ表示"
        Public Const LABEL_SPEED As String = "回転数:"
        Public Const LABEL_PHASE_OK_CONDITION_PLUS As String = "[パス条件]"
        Public Const LABEL_PHASE_NOK_CONDITION_PLUS As String = "[エラー条件]"
        Public Const LABEL_CLUTCH As String = "クラッチ"
        Public Const LABEL_OVER_ANGLE As String = ">回転角度"
        Public Const LABEL_UNDER_ANGLE As String = "<回転角度"
        Public Const LABEL_OVER_TIME As String = ">時間"
        Public Const LABEL_UNDER_TIME As String = "<時間"
        Public Const LABEL_OVER_CURRENT As String = ">トルク"
        Public Const LABEL_UNDER_CURRENT As String = "<トルク"
        Public Const LABEL_WAIT_CONDITION_PLUS As String = "[待機条件]"
        Public Const LABEL_CW As String = "右回り(正転)"
        Public Const LABEL_CCW As String = "左回り(逆転)"

        ''' <summary>
        ''' Japanese graph phase labels use the English ordinals, the same as ENGLISH.
        ''' </summary>
        Public Const LABEL_1ST_PHASE_GRAPH As String = "1st"
        Public Const LABEL_2ND_PHASE_GRAPH As String = "2nd"
        Public Const LABEL_3RD_PHASE_GRAPH As String = "3rd"
        Public Const LABEL_4TH_PHASE_GRAPH As String = "4th"
        Public Const LABEL_5TH_PHASE_GRAPH As String = "5th"
        Public Const LABEL_6TH_PHASE_GRAPH As String = "6th"
        Public Const LABEL_7TH_PHASE_GRAPH As String = "7th"

        Public Const LABEL_LAST_PHASE_PLUS As String = "最終"
        Public Const LABEL_WORK_OK_JUDGEMENT_PLUS As String = "OK判定"

        ''' <summary>
        ''' Shorter than the word in MENU_VERSION, which adds 情報 before the access key. In Japanese
        ''' the dialog caption is therefore not the menu text with "(&amp;A)" removed.
        ''' </summary>
        Public Const TITLE_VERSION As String = "バージョン"
        Public Const LABEL_RALSANEX As String = "CalsaFen" & vbCrLf & "for FT/FL series"
        Public Const LABEL_VERSION_NUM As String = "Ver. 2.0.0"
        Public Const LABEL_COPYRIGHT As String = "Copyright, Ralsanex Corp."
    End Structure

    ''' <summary>
    ''' Polish text.
    ''' </summary>
    Public Structure POLISH
        Public Const TITLE_MAIN As String = "Ralsanex Industry - Utawienia narzędzia dla serii DFT./DFL"
        Public Const MENU_LANGUAGE As String = "Język(&L)"
        Public Const MENU_PASSWORD As String = "Hasło(&P)"
        Public Const MENU_VERSION As String = "Wersja(&A)"
        Public Const MENU_CHANGE_APLI As String = "Zmień wersję oprogramowania(&C)"
        Public Const SUB_MENU_JAPANESE As String = "日本語"
        Public Const SUB_MENU_ENGLISH As String = "ENGLISH"
        Public Const SUB_MENU_FRENCH As String = "FRANÇAIS"
        Public Const SUB_MENU_GERMAN As String = "DEUTSCH"
        Public Const SUB_MENU_ITALIAN As String = "Italiano"
        Public Const SUB_MENU_DUTCH As String = "Nederlands"
        Public Const SUB_MENU_SPANISH As String = "ESPAÑOL"
        Public Const SUB_MENU_CZECH As String = "ČEŠTINA"
        Public Const SUB_MENU_SLOVAK As String = "SLOVENSKÝ"
        Public Const SUB_MENU_HUNGARIAN As String = "MAGYAR"
        Public Const SUB_MENU_POLISH As String = "POLSKI"
        ''' <summary>
        ''' The on/off pair keeps the full stops of the Polish abbreviations and puts spaces around
        ''' the slash; SUB_MENU_ON and SUB_MENU_OFF below use the same abbreviations.
        ''' </summary>
        Public Const SUB_MENU_ONOFF As String = "WŁ. / WYŁ."
        Public Const SUB_MENU_CHANGE_PASS As String = "Zmień hasło"
        ''' <summary>
        ''' WŁ. and WYŁ. also serve COMBO_ON, COMBO_OFF and COMBO_LIGHT_OFF; only COMBO_LIGHT uses
        ''' the English "ON".
        ''' </summary>
        Public Const SUB_MENU_ON As String = "WŁ."
        Public Const SUB_MENU_OFF As String = "WYŁ."

        Public Const LABEL_PRODUCT_INFORMATION As String = "Informacje o produkcie"
        Public Const LABEL_MODEL_NO As String = "Nr. modelu:"
        Public Const LABEL_ID As String = "ID:"
        Public Const LABEL_NOTE1 As String = "NOTATKA 1:"
        Public Const LABEL_NOTE2 As String = "NOTATKA 2:"
        Public Const BUTTON_WRITE_SEREAL As String = "Wpisz ID"
        Public Const BUTTON_ERITE_TOOLNO As String = "Wpisz NOTATKĘ"

        Public Const LABEL_COMMON As String = "Podstawowe ustawienia"
        Public Const LABEL_LIGHTING As String = "Oświetlenie:"
        Public Const LABEL_BUZZER As String = "Brzęczyk:"
        Public Const COMBO_BRIGHT As String = "Jasne"
        Public Const COMBO_DIM As String = "Ciemne"
        Public Const COMBO_LIGHT_OFF As String = "WYŁ."
        Public Const COMBO_OFF As String = "WYŁ."
        Public Const COMBO_ON As String = "WŁ."
        Public Const LABEL_BRAKE As String = "Hamulec (Przełącznik OFF):"
        Public Const LABEL_ENABLE_FR_LEVER_SETTING As String = "Włącz ustawienia kierunku obrotu:"
        ''' <summary>
        ''' Polish joins the two directions with a word instead of an ampersand, so mnemonic
        ''' handling does not affect it.
        ''' </summary>
        Public Const COMBO_FWD_REV As String = "Prawo i Lewo"
        Public Const COMBO_FWD As String = "Prawo"
        Public Const COMBO_REV As String = "Lewo"
        Public Const LABEL_INDICATION As String = "Wskaźnik OK/NOK:"

        Public Const LABEL_GEAR_RATIO As String = "Przełożenie"
        Public Const LABEL_PLANETARY_GEAR_RATIO As String = "Obiegowej:"
        Public Const LABEL_HEAD_GEAR_RATIO As String = "Głowicy:"
        Public Const LABEL_KOUGU_GEAR_RATIO As String = "Narzędzia:"
        Public Const LABEL_USER_GEAR_RATIO As String = "Użytkownika:"
        Public Const LABEL_TOTAL_GEAR_RATIO As String = "Całkowite:"
        Public Const LABEL_RESTART_DELAY As String = "Opóźnienie restartu"
        Public Const LABEL_RESTART_DELAY_OK As String = "OK [s]:"
        Public Const LABEL_RESTART_DELAY_NOK As String = "NOK [s]:"

        Public Const MESSAGE_DISPLAY As String = "Wyświetlanie (Rejestr komunikacjii)"
        Public Const MESSAGE_NEXT As String = "Następny:"
        Public Const MESSAGE_CONNECT As String = "Połącz!"
        Public Const MESSAGE_DISCONNECT As String = "Rozłącz!"
        Public Const MESSAGE_COMMUNICATION As String = "Komunikacja…"
        Public Const MESSAGE_SUCCESS As String = "Sukces!"

        '================For Tab Common start=====================
        Public Const LABEL_FORWARD As String = "Dźwignia P/L: Prawo"
        Public Const LABEL_REVERSE As String = "Dźwignia P/L: Lewo"
        Public Const BUTTON_INITIALIZE As String = "Zainicjuj"
        '================For Tab Common end=======================

        Public Const LABEL_1ST_PHASE As String = "1. Faza"
        ''' <summary>
        ''' Polish phase labels differ only in their digit. The graph forms below keep just the
        ''' digit and full stop, as in CZECH, HUNGARIAN and SLOVAK.
        ''' </summary>
        Public Const LABEL_2ND_PHASE As String = "2. Faza"
        Public Const LABEL_3RD_PHASE As String = "3. Faza"
        Public Const LABEL_4TH_PHASE As String = "4. Faza"
        Public Const LABEL_5TH_PHASE As String = "5. Faza"
        Public Const LABEL_6TH_PHASE As String = "6. Faza"
        Public Const LABEL_7TH_PHASE As String = "7. Faza"

        '================For Tab Phase 1st start==================
        Public Const LABEL_PHASE_PARAMETER As String = "Ustawienia fazy"
        Public Const LABEL_DIRECTION As String = "Kierunek:"
        Public Const COMBO_ON_CW As String = "CW"
        Public Const COMBO_ON_CCW As String = "CCW"
        Public Const LABEL_SPEED_PARAMETER As String = "Prędkość [min   ]:"
        Public Const LABEL_CURRENT_MASK_TIME As String = "Pomijany czas mom. obr. [s]:"
        Public Const LABEL_SLOWSTART As String = "Wolny rozruch [s]:"

        Public Const LABEL_PHASE_OK_CONDITION As String = "Kryteria zaliczenia dla fazy"
        Public Const LABEL_CONDITION As String = "Warunek:"
        Public Const COMBO_CLUTCH As String = "Sprzęgło"
        Public Const COMBO_ANGLE As String = "Kąt"
        Public Const COMBO_TIME As String = "Czas"
        ''' <summary>
        ''' The torque word is the abbreviation "Mom. obr.", with two full stops. The check and
        ''' graph forms repeat it, and LABEL_CURRENT_MASK_TIME has it in lower case, "mom. obr.". A
        ''' split on "." would cut these texts inside the word.
        ''' </summary>
        Public Const COMBO_OVER_CURRENT As String = "> Mom. obr."
        Public Const COMBO_UNDER_CURRENT As String = "< Mom. obr."

        Public Const LABEL_NEXT_PAHSE As String = "Zmiana do następnej fazy"
        Public Const LABEL_LAST_PHASE As String = "Ostatnia faza:"
        Public Const LABEL_PHASE_BRAKE As String = "Hamulec fazy:"
        Public Const LABEL_WORK_OK_JUDGEMENT As String = "Ocena OK:"
        Public Const LABEL_WAIT_CONDITION As String = "Warunki oczekiwania:"
        Public Const COMBO_SWITCH As String = "Przełącznik"
        Public Const LABEL_PHASE_OK_INDICATE As String = "Wskaźnik oczekiwania:"
        ''' <summary>
        ''' Uses the English "ON", not the "WŁ." of COMBO_ON. COMBO_FLASH below has the same text as
        ''' ENGLISH, "Flashing".
        ''' </summary>
        Public Const COMBO_LIGHT As String = "ON"
        Public Const COMBO_FLASH As String = "Flashing"

        Public Const LABEL_PHASE_NOK_CONDITION As String = "Kryteria niepowodzenia dla fazy"
        Public Const CHECK_CLUTCH As String = "Sprzęgło"
        Public Const CHECK_OVER_ANGLE As String = "> Kąt [°]:"
        Public Const CHECK_UNDER_ANGLE As String = "< Kąt [°]:"
        Public Const CHECK_OVER_TIME As String = "> Czas [s]:"
        Public Const CHECK_UNDER_TIME As String = "< Czas [s]:"
        Public Const CHECK_OVER_CURRENT As String = "> Mom. obr. [%]:"
        Public Const CHECK_UNDER_CURRENT As String = "< Mom. obr. [%]:"
        '================For Tab Phase 1st end====================

        '================For Tab Load/Save start==================
        Public Const LABEL_ACCESS_IN_PC As String = "Dostęp w PC"
        Public Const BUTTON_LOAD As String = "Ładuj"
        Public Const BUTTON_SAVE As String = "Zapisz"
        Public Const LABEL_ACCESS_TO_TOOL As String = "Dostęp do narzędzia"
        Public Const BUTTON_READ As String = "Czytaj"
        Public Const BUTTON_WRITE As String = "Pisz"

        Public Const LABEL_SETTING_GRAPH As String = "Pokaż grafikę ustawień"
        Public Const BUTTON_VIEW As String = "Zobacz"
        Public Const LABEL_FACTORY As String = "Ustawienia fabryczne"
        Public Const BUTTON_RESET As String = "Reset"
        '================For Tab Load/Save end====================

        '================For Tab Maintenance start==================
        Public Const LABEL_MAINTENANCE As String = "Informacje o" & vbCrLf & "konserwacji"
        Public Const TITLE_MAINTENANCE As String = "Informacje o konserwacji"
        Public Const LABEL_TOTAL_INFORMATION As String = "Informacje zbiorcze"
        Public Const LABEL_TOTAL_TRIGGER_COUNT As String = "Łączny licznik spustu:"
        Public Const LABEL_TOTAL_CLUTCH_COUNT As String = "Łączna aktywacja sprzęgła" & vbCrLf & "ilość:"
        Public Const LABEL_TOTAL_PROCESS_COUNT As String = "Łączna ilość operacji OK:"
        Public Const LABEL_TRIP_INFORMATION As String = "Informacja o turze"
        Public Const LABEL_TRIP_TRIGGER_COUNT As String = "Licznik tury spustu:"
        Public Const LABEL_TRIP_CLUTCH_COUNT As String = "Aktywacja tury sprzęgła" & vbCrLf & "licznik:"
        Public Const LABEL_TRIP_PROCESS_COUNT As String = "Licznik operacji tury OK:"
        Public Const LABEL_MAINTENANCE_DATE As String = "Data ostatniej konserwacji:"
        Public Const BUTTON_TRIP_COUNT_CLEAR As String = "Resetowanie licznika tury"

        Public Const LABEL_ALARM_STOP As String = "Ustawienia alarmu / zatrzymania konserwacji"
        Public Const LABEL_TRIGGER_COUNT_SETTING As String = "Ustawienia licznika spustu"
        Public Const LABEL_MODE As String = "Tryb:"
        Public Const COMBO_ALARM As String = "Alarm"
        ''' <summary>
        ''' Ampersand with spaces around it, shown as written in combo box items; a
        ''' mnemonic-processing control would hide it.
        ''' </summary>
        Public Const COMBO_ALARM_STOP As String = "Alarm & Stop"
        Public Const LABEL_ALARM_COUNT As String = "Licznik alarmu:"
        Public Const LABEL_STOP_COUNT As String = "Licznik zatrzymania:"
        Public Const LABEL_CLUTCH_COUNT_SETTING As String = "Ustawienia licznikia aktywacji sprzęgła"
        Public Const LABEL_PROCESS_COUNT_SETTING As String = "Ustawienia licznika operacji ok"
        Public Const BUTTON_WRITE_ALARM As String = "Zapisz ustawienia w narzędziu"
        '================For Tab Maintenance end==================

        '================For Dialog of Load/Save start==================
        Public Const TITLE_STORED As String = "Zachowane dane"
        Public Const LABEL_PATH As String = "Ścieżka:"
        Public Const BUTTON_SELECT As String = "Wybierz"
        Public Const LABEL_SEARCH_WORD As String = "Wyszukiwane słowo:"
        Public Const BUTTON_SEARCH As String = "Szukaj"
        Public Const VIEW_LIST_MODEL_NO As String = "Nr. modelu"
        Public Const VIEW_LIST_FILE_NAME As String = "Nazwa pliku"
        Public Const BUTTON_DELETE As String = "Usuń"
        Public Const BUTTON_OK As String = "OK"
        '================For Dialog of Load/Save end==================

        Public Const TITLE_SAVE As String = "Zapisz ustawienia"
        Public Const LABEL_FILE_NAME As String = "Nazwa pliku:"
        Public Const LABEL_SET_DATETIME As String = "Ustaw Datę/Czas"

        Public Const TITLE_GRAPH As String = "Ustawienia wykresu"
        Public Const LABEL_SPEED As String = "Prędkość:"
        Public Const LABEL_PHASE_OK_CONDITION_PLUS As String = "[Warunki zaliczenia]"
        Public Const LABEL_PHASE_NOK_CONDITION_PLUS As String = "[Kryterium niepowodzenia]"
        Public Const LABEL_CLUTCH As String = "Sprzęgło"
        Public Const LABEL_OVER_ANGLE As String = "> Kąt"
        Public Const LABEL_UNDER_ANGLE As String = "< Kąt"
        Public Const LABEL_OVER_TIME As String = "> Czas"
        Public Const LABEL_UNDER_TIME As String = "< Czas"
        Public Const LABEL_OVER_CURRENT As String = "> Mom. obr."
        Public Const LABEL_UNDER_CURRENT As String = "< Mom. obr."
        Public Const LABEL_WAIT_CONDITION_PLUS As String = "[Warunki oczekiwania]"

        Public Const LABEL_CW As String = "CW"
        Public Const LABEL_CCW As String = "CCW"

        Public Const LABEL_1ST_PHASE_GRAPH As String = "1."
        Public Const LABEL_2ND_PHASE_GRAPH As String = "2."
        Public Const LABEL_3RD_PHASE_GRAPH As String = "3."
        Public Const LABEL_4TH_PHASE_GRAPH As String = "4."
        Public Const LABEL_5TH_PHASE_GRAPH As String = "5."
        Public Const LABEL_6TH_PHASE_GRAPH As String = "6."
        Public Const LABEL_7TH_PHASE_GRAPH As String = "7."

        Public Const LABEL_LAST_PHASE_PLUS As String = "Koniec"
        Public Const LABEL_WORK_OK_JUDGEMENT_PLUS As String = "Ocena OK"

        Public Const TITLE_VERSION As String = "Wersja"
        Public Const LABEL_RALSANEX As String = "Ralsanex Industry - Utawienia narzędzia" & vbCrLf & "dla serii DFT./DFL"
        Public Const LABEL_VERSION_NUM As String = "Ver. 2.0.0"
        Public Const LABEL_COPYRIGHT As String = "Prawa autorskie, Ralsanex Corp."
    End Structure

    ''' <summary>
    ''' Slovak text.
    ''' </summary>
    Public Structure SLOVAK
        Public Const TITLE_MAIN As String = "Nastavenie náradia Ralsanex pre série DFT/DFL"
        ''' <summary>
        ''' Same text as the CZECH MENU_LANGUAGE, and MENU_PASSWORD below also matches CZECH. These
        ''' two captions alone therefore do not show whether the Czech or the Slovak structure was
        ''' read.
        ''' </summary>
        Public Const MENU_LANGUAGE As String = "Jazyk(&L)"
        Public Const MENU_PASSWORD As String = "Heslo(&P)"
        Public Const MENU_VERSION As String = "Verzia(&A)"
        Public Const MENU_CHANGE_APLI As String = "Zmena verzie softvéru(&C)"
        Public Const SUB_MENU_JAPANESE As String = "日本語"
        Public Const SUB_MENU_ENGLISH As String = "ENGLISH"
        Public Const SUB_MENU_FRENCH As String = "FRANÇAIS"
        Public Const SUB_MENU_GERMAN As String = "DEUTSCH"
        Public Const SUB_MENU_ITALIAN As String = "Italiano"
        Public Const SUB_MENU_DUTCH As String = "Nederlands"
        Public Const SUB_MENU_SPANISH As String = "ESPAÑOL"
        Public Const SUB_MENU_CZECH As String = "ČEŠTINA"
        Public Const SUB_MENU_SLOVAK As String = "SLOVENSKÝ"
        Public Const SUB_MENU_HUNGARIAN As String = "MAGYAR"
        Public Const SUB_MENU_POLISH As String = "POLSKI"
        ''' <summary>
        ''' Shortens the states to ZAP and VYP, while SUB_MENU_ON and SUB_MENU_OFF below spell them
        ''' out. Joining those two with a slash would not give this text.
        ''' </summary>
        Public Const SUB_MENU_ONOFF As String = "ZAP/VYP"
        Public Const SUB_MENU_CHANGE_PASS As String = "Zmeniť heslo"
        ''' <summary>
        ''' Slovak uses ZAPNÚŤ and VYPNÚŤ for the menu states, and the same text again for COMBO_ON,
        ''' COMBO_OFF, COMBO_LIGHT and COMBO_LIGHT_OFF.
        ''' </summary>
        Public Const SUB_MENU_ON As String = "ZAPNÚŤ"
        Public Const SUB_MENU_OFF As String = "VYPNÚŤ"

        Public Const LABEL_PRODUCT_INFORMATION As String = "Informácie o produkte"
        Public Const LABEL_MODEL_NO As String = "Č. modelu:"
        Public Const LABEL_ID As String = "ID:"
        Public Const LABEL_NOTE1 As String = "POZNÁMKA1:"
        Public Const LABEL_NOTE2 As String = "POZNÁMKA2:"
        Public Const BUTTON_WRITE_SEREAL As String = "Zapísať ID"
        Public Const BUTTON_ERITE_TOOLNO As String = "Zapísať POZNÁMKU"

        Public Const LABEL_COMMON As String = "Bežné nastavenia"
        Public Const LABEL_LIGHTING As String = "Osvetlenie:"
        Public Const LABEL_BUZZER As String = "Bzučiak:"
        Public Const COMBO_BRIGHT As String = "Jasné"
        Public Const COMBO_DIM As String = "Tlmené"
        Public Const COMBO_LIGHT_OFF As String = "VYPNÚŤ"
        Public Const COMBO_OFF As String = "VYPNÚŤ"
        Public Const COMBO_ON As String = "ZAPNÚŤ"
        ''' <summary>
        ''' The brackets hold "VYP", the short form used in SUB_MENU_ONOFF, not the full "VYPNÚŤ" of
        ''' SUB_MENU_OFF.
        ''' </summary>
        Public Const LABEL_BRAKE As String = "Brzda (spínač VYP):"
        Public Const LABEL_ENABLE_FR_LEVER_SETTING As String = "Umožniť nastavenie vpred/späť:"
        ''' <summary>
        ''' Slovak joins the two directions with a word instead of an ampersand, so mnemonic
        ''' handling does not affect it.
        ''' </summary>
        Public Const COMBO_FWD_REV As String = "Vpred a Vzad"
        Public Const COMBO_FWD As String = "Vpred"
        Public Const COMBO_REV As String = "Vzad"
        Public Const LABEL_INDICATION As String = "Indikácia OK / nie OK:"

        Public Const LABEL_GEAR_RATIO As String = "Prevodový pomer"
        Public Const LABEL_PLANETARY_GEAR_RATIO As String = "Planétová:"
        Public Const LABEL_HEAD_GEAR_RATIO As String = "Hlava:"
        Public Const LABEL_KOUGU_GEAR_RATIO As String = "náradia:"
        Public Const LABEL_USER_GEAR_RATIO As String = "Používateľ:"
        Public Const LABEL_TOTAL_GEAR_RATIO As String = "Celková:"
        Public Const LABEL_RESTART_DELAY As String = "Oneskorenie reštartu"
        Public Const LABEL_RESTART_DELAY_OK As String = "OK [s]:"
        Public Const LABEL_RESTART_DELAY_NOK As String = "nie OK [s]:"

        Public Const MESSAGE_DISPLAY As String = "Displej (záznam komunikácie)"
        Public Const MESSAGE_NEXT As String = "Ďalej:"
        Public Const MESSAGE_CONNECT As String = "Pripojte!"
        Public Const MESSAGE_DISCONNECT As String = "Odpojte!"
        Public Const MESSAGE_COMMUNICATION As String = "Komunikácia…"
        Public Const MESSAGE_SUCCESS As String = "Úspech!"

        '================For Tab Common start=====================
        Public Const LABEL_FORWARD As String = "Prepínač Vpred/Vzad: Vpred"
        ''' <summary>
        ''' After the colon stands COMBO_REV, "Vzad". Before the colon, both positions are named as
        ''' COMBO_FWD and COMBO_REV joined by a slash, "Vpred/Vzad".
        ''' </summary>
        Public Const LABEL_REVERSE As String = "Prepínač Vpred/Vzad: Vzad"
        Public Const BUTTON_INITIALIZE As String = "Inicializovať"
        '================For Tab Common end=======================

        Public Const LABEL_1ST_PHASE As String = "1. fáza"
        Public Const LABEL_2ND_PHASE As String = "2. fáza"
        Public Const LABEL_3RD_PHASE As String = "3. fáza"
        Public Const LABEL_4TH_PHASE As String = "4. fáza"
        Public Const LABEL_5TH_PHASE As String = "5. fáza"
        Public Const LABEL_6TH_PHASE As String = "6. fáza"
        Public Const LABEL_7TH_PHASE As String = "7. fáza"

        '================For Tab Phase 1st start==================
        Public Const LABEL_PHASE_PARAMETER As String = "Parameter fázy"
        Public Const LABEL_DIRECTION As String = "Smer:"
        ''' <summary>
        ''' Arrow characters, as in CZECH; LABEL_CW and LABEL_CCW below repeat them.
        ''' </summary>
        Public Const COMBO_ON_CW As String = "→"
        Public Const COMBO_ON_CCW As String = "←"
        Public Const LABEL_SPEED_PARAMETER As String = "Rýchlosť [min   ]:"
        ''' <summary>
        ''' Slovak and Spanish put the unit of this label on a second line, so the field needs two
        ''' lines of height in those languages.
        ''' </summary>
        Public Const LABEL_CURRENT_MASK_TIME As String = "Ignorovaný čas momentu" & vbCrLf & "[s]:"
        Public Const LABEL_SLOWSTART As String = "Pomalý štart [s]:"

        Public Const LABEL_PHASE_OK_CONDITION As String = "Splnenie kritérií pre fázu"
        Public Const LABEL_CONDITION As String = "Stav:"
        Public Const COMBO_CLUTCH As String = "Spojka"
        Public Const COMBO_ANGLE As String = "Uhol"
        Public Const COMBO_TIME As String = "Čas"
        ''' <summary>
        ''' Lower-case "moment" in both combo items, while CHECK_OVER_CURRENT and LABEL_OVER_CURRENT
        ''' write "Moment". In Slovak a case-sensitive comparison between the combo text and the
        ''' check or graph word fails.
        ''' </summary>
        Public Const COMBO_OVER_CURRENT As String = "> moment"
        Public Const COMBO_UNDER_CURRENT As String = "< moment"

        Public Const LABEL_NEXT_PAHSE As String = "Presun na ďalšiu fázu"
        Public Const LABEL_LAST_PHASE As String = "Finálna fáza:"
        Public Const LABEL_PHASE_BRAKE As String = "Fázová brzda:"
        Public Const LABEL_WORK_OK_JUDGEMENT As String = "Posúdenie OK:"
        Public Const LABEL_WAIT_CONDITION As String = "Stav čakania:"
        Public Const COMBO_SWITCH As String = "Spínač"
        Public Const LABEL_PHASE_OK_INDICATE As String = "Indikácia čakania:"
        Public Const COMBO_LIGHT As String = "ZAPNÚŤ"
        Public Const COMBO_FLASH As String = "Bliká"
        Public Const LABEL_PHASE_NOK_CONDITION As String = "Zlyhanie kritérií pre fázu"
        Public Const CHECK_CLUTCH As String = "Spojka"
        Public Const CHECK_OVER_ANGLE As String = "> Uhol [°]:"
        Public Const CHECK_UNDER_ANGLE As String = "< Uhol [°]:"
        Public Const CHECK_OVER_TIME As String = "> Čas [s]:"
        Public Const CHECK_UNDER_TIME As String = "< Čas [s]:"
        Public Const CHECK_OVER_CURRENT As String = "> Moment [%]:"
        Public Const CHECK_UNDER_CURRENT As String = "< Moment [%]:"
        '================For Tab Phase 1st end====================

        '================For Tab Load/Save start==================
        Public Const LABEL_ACCESS_IN_PC As String = "Prístup v PC"
        Public Const BUTTON_LOAD As String = "Načítať"
        Public Const BUTTON_SAVE As String = "Uložiť"
        Public Const LABEL_ACCESS_TO_TOOL As String = "Prístup k náradiu"
        Public Const BUTTON_READ As String = "Načítanie"
        Public Const BUTTON_WRITE As String = "Zápis"

        Public Const LABEL_SETTING_GRAPH As String = "Grafické zobrazenie" & vbCrLf & "nastavení"
        Public Const BUTTON_VIEW As String = "Náhľad"
        Public Const LABEL_FACTORY As String = "Nastavenie inicializácie" & vbCrLf & "z výroby"
        Public Const BUTTON_RESET As String = "Reset"
        '================For Tab Load/Save end====================

        '================For Tab Maintenance start==================
        Public Const LABEL_MAINTENANCE As String = "Informácia o údržbe"
        Public Const TITLE_MAINTENANCE As String = "Informácie o údržbe"
        Public Const LABEL_TOTAL_INFORMATION As String = "Celkové informácie"
        Public Const LABEL_TOTAL_TRIGGER_COUNT As String = "Celkový počet spustení:"
        Public Const LABEL_TOTAL_CLUTCH_COUNT As String = "Celkový počet aktivácií" & vbCrLf & "spojky:"
        Public Const LABEL_TOTAL_PROCESS_COUNT As String = "Celkový počet OK operácií:"
        Public Const LABEL_TRIP_INFORMATION As String = "Informácie o vypnutí"
        Public Const LABEL_TRIP_TRIGGER_COUNT As String = "Počet vypnutí vypínača:"
        Public Const LABEL_TRIP_CLUTCH_COUNT As String = "Počet aktivácií vypínacej" & vbCrLf & "spojky:"
        Public Const LABEL_TRIP_PROCESS_COUNT As String = "Počet OK operácií vypnutia:"
        Public Const LABEL_MAINTENANCE_DATE As String = "Dátum poslednej údržby:"
        Public Const BUTTON_TRIP_COUNT_CLEAR As String = "Vymazanie počtu vypnutí"

        Public Const LABEL_ALARM_STOP As String = "Alarm údržby / nastavenia zastavenia"
        Public Const LABEL_TRIGGER_COUNT_SETTING As String = "Nastavenia počtu zapnutí"
        Public Const LABEL_MODE As String = "Režim:"
        Public Const COMBO_ALARM As String = "Alarm"
        ''' <summary>
        ''' Slovak joins the two modes with the word "a" instead of an ampersand, so no control
        ''' takes any part of it as an access-key marker. It still starts with the COMBO_ALARM text.
        ''' </summary>
        Public Const COMBO_ALARM_STOP As String = "Alarm a zastavenie"
        Public Const LABEL_ALARM_COUNT As String = "Počet alarmov:"
        Public Const LABEL_STOP_COUNT As String = "Počet zastavení:"
        Public Const LABEL_CLUTCH_COUNT_SETTING As String = "Nastavenia počtu aktivácií spojky"
        Public Const LABEL_PROCESS_COUNT_SETTING As String = "Nastavenia počtu operácií"
        Public Const BUTTON_WRITE_ALARM As String = "Nastavenie zápisu v náradí"
        '================For Tab Maintenance end==================

        '================For Dialog of Load/Save start==================
        Public Const TITLE_STORED As String = "Uložené dáta"
        Public Const LABEL_PATH As String = "Cesta:"
        Public Const BUTTON_SELECT As String = "Zvoliť"
        Public Const LABEL_SEARCH_WORD As String = "Vyhľadávané slovo:"
        Public Const BUTTON_SEARCH As String = "Vyhľadávanie"
        Public Const VIEW_LIST_MODEL_NO As String = "Č. modelu"
        Public Const VIEW_LIST_FILE_NAME As String = "Názov súboru"
        Public Const BUTTON_DELETE As String = "Vymazať"
        Public Const BUTTON_OK As String = "OK"
        '================For Dialog of Load/Save end==================

        Public Const TITLE_SAVE As String = "Uložiť nastavenia"
        Public Const LABEL_FILE_NAME As String = "Názov súboru:"
        Public Const LABEL_SET_DATETIME As String = "Nastavenie dátumu/času"

        Public Const TITLE_GRAPH As String = "Grafické zobrazenie nastavení"
        Public Const LABEL_SPEED As String = "Rýchlosť:"
        Public Const LABEL_PHASE_OK_CONDITION_PLUS As String = "[Stav splnenia]"
        Public Const LABEL_PHASE_NOK_CONDITION_PLUS As String = "[Stav zlyhania]"
        Public Const LABEL_CLUTCH As String = "Spojka"
        Public Const LABEL_OVER_ANGLE As String = "> Uhol"
        Public Const LABEL_UNDER_ANGLE As String = "< Uhol"
        Public Const LABEL_OVER_TIME As String = "> Čas"
        Public Const LABEL_UNDER_TIME As String = "< Čas"
        Public Const LABEL_OVER_CURRENT As String = "> Moment"
        Public Const LABEL_UNDER_CURRENT As String = "< Moment"
        Public Const LABEL_WAIT_CONDITION_PLUS As String = "[Stav čakania]"

        Public Const LABEL_CW As String = "→"
        Public Const LABEL_CCW As String = "←"

        Public Const LABEL_1ST_PHASE_GRAPH As String = "1."
        Public Const LABEL_2ND_PHASE_GRAPH As String = "2."
        Public Const LABEL_3RD_PHASE_GRAPH As String = "3."
        Public Const LABEL_4TH_PHASE_GRAPH As String = "4."
        Public Const LABEL_5TH_PHASE_GRAPH As String = "5."
        Public Const LABEL_6TH_PHASE_GRAPH As String = "6."
        Public Const LABEL_7TH_PHASE_GRAPH As String = "7."

        ''' <summary>
        ''' The graph end marker runs to 12 characters here against 3 for "Fin" in ENGLISH.
        ''' </summary>
        Public Const LABEL_LAST_PHASE_PLUS As String = "Finálna fáza"
        Public Const LABEL_WORK_OK_JUDGEMENT_PLUS As String = "Posúdenie OK"

        Public Const TITLE_VERSION As String = "Verzia"
        Public Const LABEL_RALSANEX As String = "Nastavenia priemyslového náradia Ralsanex" & vbCrLf & "pre série DFT/DFL"
        Public Const LABEL_VERSION_NUM As String = "Ver. 2.0.0"
        Public Const LABEL_COPYRIGHT As String = "Copyright, Ralsanex Corp."
    End Structure

    ''' <summary>
    ''' Spanish text. Several maintenance labels and one button break over two lines here.
    ''' </summary>
    Public Structure SPANISH
        Public Const TITLE_MAIN As String = "Configuración de Herramientas Industriales Ralsanex Series DFT/DFL"
        Public Const MENU_LANGUAGE As String = "Idioma(&L)"
        Public Const MENU_PASSWORD As String = "Contraseña(&P)"
        Public Const MENU_VERSION As String = "Versión(&A)"
        Public Const MENU_CHANGE_APLI As String = "Cambiar la versión de software(&C)"
        Public Const SUB_MENU_JAPANESE As String = "日本語"
        Public Const SUB_MENU_ENGLISH As String = "ENGLISH"
        Public Const SUB_MENU_FRENCH As String = "FRANÇAIS"
        Public Const SUB_MENU_GERMAN As String = "DEUTSCH"
        Public Const SUB_MENU_ITALIAN As String = "Italiano"
        Public Const SUB_MENU_DUTCH As String = "Nederlands"
        Public Const SUB_MENU_SPANISH As String = "ESPAÑOL"
        Public Const SUB_MENU_CZECH As String = "ČEŠTINA"
        Public Const SUB_MENU_SLOVAK As String = "SLOVENSKÝ"
        Public Const SUB_MENU_HUNGARIAN As String = "MAGYAR"
        Public Const SUB_MENU_POLISH As String = "POLSKI"
        ''' <summary>
        ''' "Encendido/Apagado" is exactly SUB_MENU_ON, a slash and SUB_MENU_OFF: 9 + 1 + 7 = 17
        ''' characters, the longest on/off text of the eleven structures.
        ''' </summary>
        Public Const SUB_MENU_ONOFF As String = "Encendido/Apagado"
        Public Const SUB_MENU_CHANGE_PASS As String = "Cambio de contraseña"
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
        Public Const LABEL_LIGHTING As String = "Iluminación:"
        Public Const LABEL_BUZZER As String = "Señal sonoro:"
        Public Const COMBO_BRIGHT As String = "Brillo"
        Public Const COMBO_DIM As String = "Oscuridad"
        Public Const COMBO_LIGHT_OFF As String = "Apagado"
        Public Const COMBO_OFF As String = "Apagado"
        Public Const COMBO_ON As String = "Encendido"
        Public Const LABEL_BRAKE As String = "Freno (Interruptor apagado):"
        Public Const LABEL_ENABLE_FR_LEVER_SETTING As String = "Activar la ajuste de selector F/R:"
        ''' <summary>
        ''' Ampersand with spaces around it, shown as written in combo box items; a
        ''' mnemonic-processing control would hide it.
        ''' </summary>
        Public Const COMBO_FWD_REV As String = "Adelante & Atrás"
        Public Const COMBO_FWD As String = "Adelante"
        Public Const COMBO_REV As String = "Atrás"
        Public Const LABEL_INDICATION As String = "Indicación OK/NOK:"

        Public Const LABEL_GEAR_RATIO As String = "Relación de transmisión"
        Public Const LABEL_PLANETARY_GEAR_RATIO As String = "Planetario:"
        Public Const LABEL_HEAD_GEAR_RATIO As String = "Cabezal:"
        Public Const LABEL_KOUGU_GEAR_RATIO As String = "Herramienta:"
        Public Const LABEL_USER_GEAR_RATIO As String = "Usuario:"
        Public Const LABEL_TOTAL_GEAR_RATIO As String = "Total:"
        Public Const LABEL_RESTART_DELAY As String = "Retraso de inicio"
        Public Const LABEL_RESTART_DELAY_OK As String = "OK [s]:"
        Public Const LABEL_RESTART_DELAY_NOK As String = "NOK [s]:"

        Public Const MESSAGE_DISPLAY As String = "Pantalla (registro de comunicación)"
        Public Const MESSAGE_NEXT As String = "Siguiente:"
        Public Const MESSAGE_CONNECT As String = "Conectar!"
        Public Const MESSAGE_DISCONNECT As String = "Disconectar!"
        Public Const MESSAGE_COMMUNICATION As String = "Comunicación…"
        Public Const MESSAGE_SUCCESS As String = "Éxito!"

        '================For Tab Common start=====================
        Public Const LABEL_FORWARD As String = "Selector F/R: posición adelante"
        Public Const LABEL_REVERSE As String = "Selector F/R: posición reversa"
        Public Const BUTTON_INITIALIZE As String = "Inicializar"
        '================For Tab Common end=======================

        Public Const LABEL_1ST_PHASE As String = "1ª fase"
        ''' <summary>
        ''' The ordinal mark follows the digit directly. The graph forms below are these labels with
        ''' " fase" removed, so "2ª fase" gives "2ª".
        ''' </summary>
        Public Const LABEL_2ND_PHASE As String = "2ª fase"
        Public Const LABEL_3RD_PHASE As String = "3ª fase"
        Public Const LABEL_4TH_PHASE As String = "4ª fase"
        Public Const LABEL_5TH_PHASE As String = "5ª fase"
        Public Const LABEL_6TH_PHASE As String = "6ª fase"
        Public Const LABEL_7TH_PHASE As String = "7ª fase"

        '================For Tab Phase 1st start==================
        Public Const LABEL_PHASE_PARAMETER As String = "Parámetro de fase"
        Public Const LABEL_DIRECTION As String = "Dirección:"
        Public Const COMBO_ON_CW As String = "CW"
        Public Const COMBO_ON_CCW As String = "CCW"
        Public Const LABEL_SPEED_PARAMETER As String = "Velocidad [min   ]:"
        Public Const LABEL_CURRENT_MASK_TIME As String = "Tiempo de torque ignorado" & vbCrLf & "[s]:"
        Public Const LABEL_SLOWSTART As String = "Arranque lento [s]:"

        Public Const LABEL_PHASE_OK_CONDITION As String = "Criterios de aprobación para la fase"
        Public Const LABEL_CONDITION As String = "Condición:"
        Public Const COMBO_CLUTCH As String = "Embrague"
        Public Const COMBO_ANGLE As String = "Ángulo"
        Public Const COMBO_TIME As String = "Tiempo"
        Public Const COMBO_OVER_CURRENT As String = "> Torque"
        Public Const COMBO_UNDER_CURRENT As String = "< Torque"

        Public Const LABEL_NEXT_PAHSE As String = "Pasar a la siguiente fase"
        Public Const LABEL_LAST_PHASE As String = "Fase final:"
        Public Const LABEL_PHASE_BRAKE As String = "Fase de freno:"
        Public Const LABEL_WORK_OK_JUDGEMENT As String = "Funcionamiento OK:"
        Public Const LABEL_WAIT_CONDITION As String = "Condición de espera:"
        Public Const COMBO_SWITCH As String = "Interruptor"
        Public Const LABEL_PHASE_OK_INDICATE As String = "Indicación de espera:"
        Public Const COMBO_LIGHT As String = "ON"
        Public Const COMBO_FLASH As String = "Intermitente"

        Public Const LABEL_PHASE_NOK_CONDITION As String = "Criterios de falla para la fase"
        Public Const CHECK_CLUTCH As String = "Embrague"
        Public Const CHECK_OVER_ANGLE As String = "> Ángulo [°]:"
        Public Const CHECK_UNDER_ANGLE As String = "< Ángulo [°]:"
        Public Const CHECK_OVER_TIME As String = "> Tiempo [s]:"
        Public Const CHECK_UNDER_TIME As String = "< Tiempo [s]:"
        Public Const CHECK_OVER_CURRENT As String = "> Torque [%]:"
        Public Const CHECK_UNDER_CURRENT As String = "< Torque [%]:"
        '================For Tab Phase 1st end====================

        '================For Tab Load/Save start==================
        Public Const LABEL_ACCESS_IN_PC As String = "Acceso en PC"
        ''' <summary>
        ''' BUTTON_LOAD has the same text as BUTTON_READ in Spanish, so the load and read buttons
        ''' show the same word.
        ''' </summary>
        Public Const BUTTON_LOAD As String = "Leer"
        Public Const BUTTON_SAVE As String = "Guardar"
        ''' <summary>
        ''' Two lines, as in GERMAN.
        ''' </summary>
        Public Const LABEL_ACCESS_TO_TOOL As String = "Acceso" & vbCrLf & "a la herramienta"
        Public Const BUTTON_READ As String = "Leer"
        Public Const BUTTON_WRITE As String = "Escribir"

        Public Const LABEL_SETTING_GRAPH As String = "Mostrar el ajuste"
        Public Const BUTTON_VIEW As String = "Vista"
        Public Const LABEL_FACTORY As String = "Inicio de fábrica" & vbCrLf & "configuración"
        Public Const BUTTON_RESET As String = "Reset"
        '================For Tab Load/Save end====================

        '================For Tab Maintenance start==================
        Public Const LABEL_MAINTENANCE As String = "Información" & vbCrLf & "de mantenimiento"
        Public Const TITLE_MAINTENANCE As String = "Información de mantenimiento"
        Public Const LABEL_TOTAL_INFORMATION As String = "Información total"
        Public Const LABEL_TOTAL_TRIGGER_COUNT As String = "Conteo total de gatillo:"
        Public Const LABEL_TOTAL_CLUTCH_COUNT As String = "Conteo total de activación" & vbCrLf & "de embrague:"
        Public Const LABEL_TOTAL_PROCESS_COUNT As String = "Conteo total de operaciones" & vbCrLf & "correctas:"
        Public Const LABEL_TRIP_INFORMATION As String = "Informe de viaje"
        Public Const LABEL_TRIP_TRIGGER_COUNT As String = "Conteo de gatillo de viaje:"
        Public Const LABEL_TRIP_CLUTCH_COUNT As String = "Conteo de activación" & vbCrLf & "de embrague de viaje:"
        Public Const LABEL_TRIP_PROCESS_COUNT As String = "Conteo de operaciones" & vbCrLf & "de viaje correctas:"
        Public Const LABEL_MAINTENANCE_DATE As String = "Última fecha" & vbCrLf & "de mantenimiento:"
        Public Const BUTTON_TRIP_COUNT_CLEAR As String = "Borrar información de viaje"
        ''' <summary>
        ''' A group heading split over two lines, which only Spanish does for this constant.
        ''' </summary>
        Public Const LABEL_ALARM_STOP As String = "Alarma de mantenimiento / configuración" & vbCrLf & "de paro"
        Public Const LABEL_TRIGGER_COUNT_SETTING As String = "Configuración de conteo de gatillo"
        Public Const LABEL_MODE As String = "Modo:"
        Public Const COMBO_ALARM As String = "Alarma"
        Public Const COMBO_ALARM_STOP As String = "Alarma & Paro"
        Public Const LABEL_ALARM_COUNT As String = "Conteo de alarma:"
        Public Const LABEL_STOP_COUNT As String = "Conteo de paro:"
        ''' <summary>
        ''' This heading stays on one line at 49 characters, while LABEL_ALARM_STOP above breaks
        ''' after its first 39. In Spanish this unbroken group heading is therefore wider than
        ''' either line of the broken one.
        ''' </summary>
        Public Const LABEL_CLUTCH_COUNT_SETTING As String = "Configuración de conteo de activación de embrague"
        Public Const LABEL_PROCESS_COUNT_SETTING As String = "Configuración de conteo de operaciones correctas"
        ''' <summary>
        ''' Button text with a line break. The button needs two lines of height in Spanish, where
        ''' the other languages fit on one.
        ''' </summary>
        Public Const BUTTON_WRITE_ALARM As String = "Escribir configuración" & vbCrLf & "en la herramienta"
        '================For Tab Maintenance end==================

        '================For Dialog of Load/Save start==================
        Public Const TITLE_STORED As String = "Datos almacenados"
        Public Const LABEL_PATH As String = "Camino:"
        Public Const BUTTON_SELECT As String = "Selección"
        Public Const LABEL_SEARCH_WORD As String = "Buscar palabra:"
        Public Const BUTTON_SEARCH As String = "Búsqueda"
        Public Const VIEW_LIST_MODEL_NO As String = "Modelo"
        Public Const VIEW_LIST_FILE_NAME As String = "Nombre de archivo"
        Public Const BUTTON_DELETE As String = "Borrar"
        Public Const BUTTON_OK As String = "OK"
        '================For Dialog of Load/Save end==================

        Public Const TITLE_SAVE As String = "Guardar los ajustes"
        Public Const LABEL_FILE_NAME As String = "Nombre de archivo:"
        Public Const LABEL_SET_DATETIME As String = "Fecha/tiempo"

        Public Const TITLE_GRAPH As String = "Ajuste de gráfico"
        Public Const LABEL_SPEED As String = "Velocidad:"
        Public Const LABEL_PHASE_OK_CONDITION_PLUS As String = "[Condición de aprobación]"
        Public Const LABEL_PHASE_NOK_CONDITION_PLUS As String = "[Condición de falla]"
        Public Const LABEL_CLUTCH As String = "Embrague"
        Public Const LABEL_OVER_ANGLE As String = "> Ángulo"
        Public Const LABEL_UNDER_ANGLE As String = "< Ángulo"
        Public Const LABEL_OVER_TIME As String = "> Tiempo"
        Public Const LABEL_UNDER_TIME As String = "< Tiempo"
        Public Const LABEL_OVER_CURRENT As String = "> Torque"
        Public Const LABEL_UNDER_CURRENT As String = "< Torque"
        Public Const LABEL_WAIT_CONDITION_PLUS As String = "[Condición de espera]"

        Public Const LABEL_CW As String = "CW"
        Public Const LABEL_CCW As String = "CCW"

        Public Const LABEL_1ST_PHASE_GRAPH As String = "1ª"
        Public Const LABEL_2ND_PHASE_GRAPH As String = "2ª"
        Public Const LABEL_3RD_PHASE_GRAPH As String = "3ª"
        Public Const LABEL_4TH_PHASE_GRAPH As String = "4ª"
        Public Const LABEL_5TH_PHASE_GRAPH As String = "5ª"
        Public Const LABEL_6TH_PHASE_GRAPH As String = "6ª"
        Public Const LABEL_7TH_PHASE_GRAPH As String = "7ª"

        ''' <summary>
        ''' Same text as the ENGLISH end marker, "Fin", so this graph label alone does not show
        ''' which of the two structures was read.
        ''' </summary>
        Public Const LABEL_LAST_PHASE_PLUS As String = "Fin"
        Public Const LABEL_WORK_OK_JUDGEMENT_PLUS As String = "Funcionamiento OK"

        Public Const TITLE_VERSION As String = "Versión"
        ''' <summary>
        ''' The longest version-dialog text here, broken after the first part.
        ''' </summary>
        Public Const LABEL_RALSANEX As String = "Configuración de Herramienta Ralsanex para la Industria" & vbCrLf & "Para series DFT/DFL"
        Public Const LABEL_VERSION_NUM As String = "Ver. 2.0.0"
        Public Const LABEL_COPYRIGHT As String = "Derechos reservados, Ralsanex Corp."
    End Structure
End Class
