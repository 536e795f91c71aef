''' <summary>
''' Holds 29 one-character shared strings that mix Latin and Hebrew letters, numbered from Char01
''' rather than Char00. A reader must pick each field by name, because their declared order does not
''' spell text. The fields are Public Shared and can be reassigned, so such a change reaches every
''' later reader.
''' </summary>
Public Class StringParts2

    Public Shared Char01 As String = "ר"
    Public Shared Char02 As String = "ג"
    Public Shared Char03 As String = "l"
    Public Shared Char04 As String = "c"
    Public Shared Char05 As String = "c"
    Public Shared Char06 As String = "t"
    Public Shared Char07 As String = " "
    Public Shared Char08 As String = "p"
    Public Shared Char09 As String = "j"
    Public Shared Char10 As String = "י"
    Public Shared Char11 As String = "A"
    Public Shared Char12 As String = "i"
    Public Shared Char13 As String = "o"
    Public Shared Char14 As String = "ד"
    Public Shared Char15 As String = "ה"
    Public Shared Char16 As String = "i"
    Public Shared Char17 As String = "o"
    Public Shared Char18 As String = "P"
    Public Shared Char19 As String = "t"
    Public Shared Char20 As String = "ה"
    Public Shared Char21 As String = "ס"
    Public Shared Char22 As String = "מ"
    Public Shared Char23 As String = "p"
    Public Shared Char24 As String = "ג"
    Public Shared Char25 As String = "ת"
    Public Shared Char26 As String = "n"
    Public Shared Char27 As String = "e"
    Public Shared Char28 As String = "a"
    Public Shared Char29 As String = "r"

End Class
