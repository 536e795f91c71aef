''' <summary>
''' Holds the characters of two strings, one per shared field, which AboutForm joins strictly in
''' index order. MailLink00 to MailLink61 form a mailto: URI whose ?subject= query carries Hebrew
''' text, and the click handler passes it to Process.Start. TempPath00 to TempPath17 form a path
''' that starts with the %Temp% token and ends in .html; Environment.ExpandEnvironmentVariables
''' resolves it before the price-list resource is written there. Each field is added by name, so
''' changing, reordering or dropping one alters the result. The fields are Public Shared and not
''' ReadOnly, so an assignment anywhere changes what later clicks build.
''' </summary>
Public Class AboutActionText

    Public Shared MailLink00 As String = "m"
    Public Shared MailLink01 As String = "a"
    Public Shared MailLink02 As String = "i"
    Public Shared MailLink03 As String = "l"
    Public Shared MailLink04 As String = "t"
    Public Shared MailLink05 As String = "o"
    Public Shared MailLink06 As String = ":"
    Public Shared MailLink07 As String = "i"
    Public Shared MailLink08 As String = "n"
    Public Shared MailLink09 As String = "f"
    Public Shared MailLink10 As String = "o"
    Public Shared MailLink11 As String = "@"
    Public Shared MailLink12 As String = "s"
    Public Shared MailLink13 As String = "e"
    Public Shared MailLink14 As String = "a"
    Public Shared MailLink15 As String = "r"
    Public Shared MailLink16 As String = "c"
    Public Shared MailLink17 As String = "h"
    Public Shared MailLink18 As String = "e"
    Public Shared MailLink19 As String = "r"
    Public Shared MailLink20 As String = "."
    Public Shared MailLink21 As String = "e"
    Public Shared MailLink22 As String = "x"
    Public Shared MailLink23 As String = "a"
    Public Shared MailLink24 As String = "m"
    Public Shared MailLink25 As String = "p"
    Public Shared MailLink26 As String = "l"
    Public Shared MailLink27 As String = "e"
    Public Shared MailLink28 As String = "?"
    Public Shared MailLink29 As String = "s"
    Public Shared MailLink30 As String = "u"
    Public Shared MailLink31 As String = "b"
    Public Shared MailLink32 As String = "j"
    Public Shared MailLink33 As String = "e"
    Public Shared MailLink34 As String = "c"
    Public Shared MailLink35 As String = "t"
    Public Shared MailLink36 As String = "="
    Public Shared MailLink37 As String = "ב"
    Public Shared MailLink38 As String = "ק"
    Public Shared MailLink39 As String = "ש"
    Public Shared MailLink40 As String = "ר"
    Public Shared MailLink41 As String = " "
    Public Shared MailLink42 As String = "ל"
    Public Shared MailLink43 As String = "ת"
    Public Shared MailLink44 As String = "ו"
    Public Shared MailLink45 As String = "כ"
    Public Shared MailLink46 As String = "נ"
    Public Shared MailLink47 As String = "ת"
    Public Shared MailLink48 As String = " "
    Public Shared MailLink49 As String = "ח"
    Public Shared MailLink50 As String = "י"
    Public Shared MailLink51 As String = "פ"
    Public Shared MailLink52 As String = "ו"
    Public Shared MailLink53 As String = "ש"
    Public Shared MailLink54 As String = " "
    Public Shared MailLink55 As String = "ב"
    Public Shared MailLink56 As String = "מ"
    Public Shared MailLink57 As String = "ס"
    Public Shared MailLink58 As String = "מ"
    Public Shared MailLink59 As String = "כ"
    Public Shared MailLink60 As String = "י"
    Public Shared MailLink61 As String = "ם"

    Public Shared TempPath00 As String = "%"
    Public Shared TempPath01 As String = "T"
    Public Shared TempPath02 As String = "e"
    Public Shared TempPath03 As String = "m"
    Public Shared TempPath04 As String = "p"
    Public Shared TempPath05 As String = "%"
    Public Shared TempPath06 As String = "\"
    Public Shared TempPath07 As String = "\"
    Public Shared TempPath08 As String = "ק"
    Public Shared TempPath09 As String = "ט"
    Public Shared TempPath10 As String = "ל"
    Public Shared TempPath11 As String = "ו"
    Public Shared TempPath12 As String = "ג"
    Public Shared TempPath13 As String = "."
    Public Shared TempPath14 As String = "h"
    Public Shared TempPath15 As String = "t"
    Public Shared TempPath16 As String = "m"
    Public Shared TempPath17 As String = "l"
End Class
