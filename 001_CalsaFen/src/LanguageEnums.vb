''' <summary>
''' Language numbers as Language.G_iLanguage holds them (RalsanexForm_Load: 0 ja-JP ... 10 pl-PL).
''' </summary>
Public Enum eLanguage
    Japanese = 0
    English = 1
    French = 2
    German = 3
    Italian = 4
    Dutch = 5
    Spanish = 6
    Czech = 7
    Slovak = 8
    Hungarian = 9
    Polish = 10
End Enum

''' <summary>
''' Language numbers of the version dialog, the same as eLanguage.
''' </summary>
Public Enum itemListLanguage
    Japanese = 0
    English = 1
    French = 2
    German = 3
    Italian = 4
    Dutch = 5
    Spanish = 6
    Czech = 7
    Slovak = 8
    Hungarian = 9
    Polish = 10
End Enum

''' <summary>
''' Language numbers of the model list, the same as eLanguage.
''' </summary>
Public Enum LanguageList
    japanese = 0
    english = 1
    french = 2
    german = 3
    italian = 4
    dutch = 5
    spanish = 6
    czech = 7
    slovak = 8
    hungarian = 9
    polish = 10
End Enum

''' <summary>
''' Language numbers of DisplayID, the same as eLanguage. G_iLanguage has no number for Chinese,
''' so CHINESE takes one past the last.
''' </summary>
Public Enum LanguageCode
    ENGLISH = 1
    FRENCH = 2
    GERMAN = 3
    ITALIAN = 4
    DUTCH = 5
    SPANISH = 6
    CZECH = 7
    SLOVAK = 8
    HUNGARIAN = 9
    POLAND = 10
    CHINESE = 11
End Enum
