''' <summary>
''' Holds the characters of several user-interface strings, one per shared field, meant to be joined
''' in index order within each group. LinkFont and FormFont both spell the font family Tahoma.
''' LinkText is Hebrew text followed by an e-mail address, and ButtonText is a short Hebrew caption.
''' LabelKey spells Label1.Text and ImageKey spells PictureBox1.Image, the names of a label property
''' and a picture-box property. FormName and FormTitle hold the same five Hebrew letters. The fields
''' are Public Shared and not ReadOnly, so an assignment anywhere changes what later readers build.
''' </summary>
Public Class AboutFormText

    Public Shared LinkFont0 As String = "T"
    Public Shared LinkFont1 As String = "a"
    Public Shared LinkFont2 As String = "h"
    Public Shared LinkFont3 As String = "o"
    Public Shared LinkFont4 As String = "m"
    Public Shared LinkFont5 As String = "a"

    Public Shared LinkText00 As String = "צ"
    Public Shared LinkText01 As String = "ו"
    Public Shared LinkText02 As String = "ר"
    Public Shared LinkText03 As String = " "
    Public Shared LinkText04 As String = "ק"
    Public Shared LinkText05 As String = "ש"
    Public Shared LinkText06 As String = "ר"
    Public Shared LinkText07 As String = " "
    Public Shared LinkText08 As String = "ב"
    Public Shared LinkText09 As String = "ד"
    Public Shared LinkText10 As String = "ו"
    Public Shared LinkText11 As String = "א"
    Public Shared LinkText12 As String = "ר"
    Public Shared LinkText13 As String = " "
    Public Shared LinkText14 As String = "א"
    Public Shared LinkText15 As String = "ל"
    Public Shared LinkText16 As String = "ק"
    Public Shared LinkText17 As String = "ט"
    Public Shared LinkText18 As String = "ר"
    Public Shared LinkText19 As String = "ו"
    Public Shared LinkText20 As String = "נ"
    Public Shared LinkText21 As String = "י"
    Public Shared LinkText22 As String = " "
    Public Shared LinkText23 As String = "i"
    Public Shared LinkText24 As String = "n"
    Public Shared LinkText25 As String = "f"
    Public Shared LinkText26 As String = "o"
    Public Shared LinkText27 As String = "@"
    Public Shared LinkText28 As String = "s"
    Public Shared LinkText29 As String = "e"
    Public Shared LinkText30 As String = "a"
    Public Shared LinkText31 As String = "r"
    Public Shared LinkText32 As String = "c"
    Public Shared LinkText33 As String = "h"
    Public Shared LinkText34 As String = "e"
    Public Shared LinkText35 As String = "r"
    Public Shared LinkText36 As String = "."
    Public Shared LinkText37 As String = "e"
    Public Shared LinkText38 As String = "x"
    Public Shared LinkText39 As String = "a"
    Public Shared LinkText40 As String = "m"
    Public Shared LinkText41 As String = "p"
    Public Shared LinkText42 As String = "l"
    Public Shared LinkText43 As String = "e"

    Public Shared ButtonText0 As String = "ה"
    Public Shared ButtonText1 As String = "צ"
    Public Shared ButtonText2 As String = "ג"
    Public Shared ButtonText3 As String = " "
    Public Shared ButtonText4 As String = "ק"
    Public Shared ButtonText5 As String = "ט"
    Public Shared ButtonText6 As String = "ל"
    Public Shared ButtonText7 As String = "ו"
    Public Shared ButtonText8 As String = "ג"

    Public Shared LabelKey00 As String = "L"
    Public Shared LabelKey01 As String = "a"
    Public Shared LabelKey02 As String = "b"
    Public Shared LabelKey03 As String = "e"
    Public Shared LabelKey04 As String = "l"
    Public Shared LabelKey05 As String = "1"
    Public Shared LabelKey06 As String = "."
    Public Shared LabelKey07 As String = "T"
    Public Shared LabelKey08 As String = "e"
    Public Shared LabelKey09 As String = "x"
    Public Shared LabelKey10 As String = "t"

    Public Shared ImageKey00 As String = "P"
    Public Shared ImageKey01 As String = "i"
    Public Shared ImageKey02 As String = "c"
    Public Shared ImageKey03 As String = "t"
    Public Shared ImageKey04 As String = "u"
    Public Shared ImageKey05 As String = "r"
    Public Shared ImageKey06 As String = "e"
    Public Shared ImageKey07 As String = "B"
    Public Shared ImageKey08 As String = "o"
    Public Shared ImageKey09 As String = "x"
    Public Shared ImageKey10 As String = "1"
    Public Shared ImageKey11 As String = "."
    Public Shared ImageKey12 As String = "I"
    Public Shared ImageKey13 As String = "m"
    Public Shared ImageKey14 As String = "a"
    Public Shared ImageKey15 As String = "g"
    Public Shared ImageKey16 As String = "e"

    Public Shared FormFont0 As String = "T"
    Public Shared FormFont1 As String = "a"
    Public Shared FormFont2 As String = "h"
    Public Shared FormFont3 As String = "o"
    Public Shared FormFont4 As String = "m"
    Public Shared FormFont5 As String = "a"

    Public Shared FormName0 As String = "א"
    Public Shared FormName1 As String = "ו"
    Public Shared FormName2 As String = "ד"
    Public Shared FormName3 As String = "ו"
    Public Shared FormName4 As String = "ת"

    Public Shared FormTitle0 As String = "א"
    Public Shared FormTitle1 As String = "ו"
    Public Shared FormTitle2 As String = "ד"
    Public Shared FormTitle3 As String = "ו"
    Public Shared FormTitle4 As String = "ת"

End Class
