''' <summary>
''' Holds single-character strings as public shared fields, each a Hebrew letter, a space or a
''' colon, with a name made of the character plus a running count for that character. Names that
''' differ only in their count hold the same value: Space1 through Space14 are all a space, and Vav1
''' through Vav8 are all the same letter. The fields are Shared but not ReadOnly, so any code can
''' reassign one, and every later reader anywhere in the program sees the new value. The class has
''' no methods and no instance state, so no call order or setup is needed before reading a field.
''' </summary>
Public Class HebrewChars

    Public Shared Space1 As String = " "
    Public Shared Gimel1 As String = "ג"
    Public Shared Shin1 As String = "ש"
    Public Shared He1 As String = "ה"
    Public Shared Alef1 As String = "א"
    Public Shared Space2 As String = " "
    Public Shared Space3 As String = " "
    Public Shared Vav1 As String = "ו"
    Public Shared Vav2 As String = "ו"
    Public Shared Vav3 As String = "ו"
    Public Shared Space4 As String = " "
    Public Shared Space5 As String = " "
    Public Shared Het1 As String = "ח"
    Public Shared Dalet1 As String = "ד"
    Public Shared Pe1 As String = "פ"
    Public Shared Shin2 As String = "ש"
    Public Shared Space6 As String = " "
    Public Shared He2 As String = "ה"
    Public Shared Vav4 As String = "ו"
    Public Shared FinalMem1 As String = "ם"
    Public Shared He3 As String = "ה"
    Public Shared Space7 As String = " "
    Public Shared Gimel2 As String = "ג"
    Public Shared Colon1 As String = ":"
    Public Shared Bet1 As String = "ב"
    Public Shared Pe2 As String = "פ"
    Public Shared FinalNun1 As String = "ן"
    Public Shared Resh1 As String = "ר"
    Public Shared FinalNun2 As String = "ן"
    Public Shared Space8 As String = " "
    Public Shared Lamed1 As String = "ל"
    Public Shared He4 As String = "ה"
    Public Shared Gimel3 As String = "ג"
    Public Shared Space9 As String = " "
    Public Shared Pe3 As String = "פ"
    Public Shared Nun1 As String = "נ"
    Public Shared Het2 As String = "ח"
    Public Shared He5 As String = "ה"
    Public Shared Space10 As String = " "
    Public Shared Gimel4 As String = "ג"
    Public Shared Colon2 As String = ":"
    Public Shared Space11 As String = " "
    Public Shared Space12 As String = " "
    Public Shared Vav5 As String = "ו"
    Public Shared Vav6 As String = "ו"
    Public Shared Pe4 As String = "פ"
    Public Shared Vav7 As String = "ו"
    Public Shared Vav8 As String = "ו"
    Public Shared Alef2 As String = "א"
    Public Shared Dalet2 As String = "ד"
    Public Shared Lamed2 As String = "ל"
    Public Shared FinalNun3 As String = "ן"
    Public Shared Colon3 As String = ":"
    Public Shared He6 As String = "ה"
    Public Shared Resh2 As String = "ר"
    Public Shared Gimel5 As String = "ג"
    Public Shared Space13 As String = " "
    Public Shared Gimel6 As String = "ג"
    Public Shared Nun2 As String = "נ"
    Public Shared Colon4 As String = ":"
    Public Shared Colon5 As String = ":"
    Public Shared FinalNun4 As String = "ן"
    Public Shared FinalMem2 As String = "ם"
    Public Shared Bet2 As String = "ב"
    Public Shared Space14 As String = " "
    Public Shared Colon6 As String = ":"

End Class
