''' <summary>
''' Holds single-character strings that Module1 joins into its data-file names and into its
''' separator, letter, prefix, suffix, niqqud and final-letter tables. It also declares an empty
''' class with no members. Module1 reads these shared fields when it first initializes, so changing
''' one afterwards leaves already-built arrays and paths as they were. The values and their grouping
''' decide which word forms the expansion routines produce.
''' </summary>
Public Class EmptyHolder
End Class

Public Class TextParts
    ''' <summary>
    ''' Joined in order by Module1.HitsPath into \hits.html.
    ''' </summary>
    Public Shared HitsFile1 As String = "\"
    Public Shared HitsFile2 As String = "h"
    Public Shared HitsFile3 As String = "i"
    Public Shared HitsFile4 As String = "t"
    Public Shared HitsFile5 As String = "s"
    Public Shared HitsFile6 As String = "."
    Public Shared HitsFile7 As String = "h"
    Public Shared HitsFile8 As String = "t"
    Public Shared HitsFile9 As String = "m"
    Public Shared HitsFile10 As String = "l"

    ''' <summary>
    ''' Joined by HistoryPath into \his.dat.
    ''' </summary>
    Public Shared HistoryFile1 As String = "\"
    Public Shared HistoryFile2 As String = "h"
    Public Shared HistoryFile3 As String = "i"
    Public Shared HistoryFile4 As String = "s"
    Public Shared HistoryFile5 As String = "."
    Public Shared HistoryFile6 As String = "d"
    Public Shared HistoryFile7 As String = "a"
    Public Shared HistoryFile8 As String = "t"

    ''' <summary>
    ''' Joined by IndexListPath into \inds.dat.
    ''' </summary>
    Public Shared IndsFile1 As String = "\"
    Public Shared IndsFile2 As String = "i"
    Public Shared IndsFile3 As String = "n"
    Public Shared IndsFile4 As String = "d"
    Public Shared IndsFile5 As String = "s"
    Public Shared IndsFile6 As String = "."
    Public Shared IndsFile7 As String = "d"
    Public Shared IndsFile8 As String = "a"
    Public Shared IndsFile9 As String = "t"

    ''' <summary>
    ''' Joined by IndexScPath into \indsc.dat.
    ''' </summary>
    Public Shared IndscFile1 As String = "\"
    Public Shared IndscFile2 As String = "i"
    Public Shared IndscFile3 As String = "n"
    Public Shared IndscFile4 As String = "d"
    Public Shared IndscFile5 As String = "s"
    Public Shared IndscFile6 As String = "c"
    Public Shared IndscFile7 As String = "."
    Public Shared IndscFile8 As String = "d"
    Public Shared IndscFile9 As String = "a"
    Public Shared IndscFile10 As String = "t"

    ''' <summary>
    ''' Joined by SIndexPath into \sinds.dat.
    ''' </summary>
    Public Shared SindsFile1 As String = "\"
    Public Shared SindsFile2 As String = "s"
    Public Shared SindsFile3 As String = "i"
    Public Shared SindsFile4 As String = "n"
    Public Shared SindsFile5 As String = "d"
    Public Shared SindsFile6 As String = "s"
    Public Shared SindsFile7 As String = "."
    Public Shared SindsFile8 As String = "d"
    Public Shared SindsFile9 As String = "a"
    Public Shared SindsFile10 As String = "t"

    ''' <summary>
    ''' Punctuation characters placed first in Module1.Separators, which then adds newline,
    ''' character code 160 and tab.
    ''' </summary>
    Public Shared Separator1 As String = "."
    Public Shared Separator2 As String = ","
    Public Shared Separator3 As String = "?"
    Public Shared Separator4 As String = "!"
    Public Shared Separator5 As String = "]"
    Public Shared Separator6 As String = "-"
    Public Shared Separator7 As String = "["
    Public Shared Separator8 As String = "}"
    Public Shared Separator9 As String = "{"
    Public Shared Separator10 As String = "("
    Public Shared Separator11 As String = ")"
    Public Shared Separator12 As String = ":"
    Public Shared Separator13 As String = ">"
    Public Shared Separator14 As String = "<"
    Public Shared Separator15 As String = "&"
    Public Shared Separator16 As String = "@"
    Public Shared Separator17 As String = "~"
    Public Shared Separator18 As String = "*"
    Public Shared Separator19 As String = "="
    Public Shared Separator20 As String = "+"
    Public Shared Separator21 As String = "#"
    Public Shared Separator22 As String = "%"
    Public Shared Separator23 As String = ";"
    Public Shared Separator24 As String = "\"
    Public Shared Separator25 As String = "/"
    Public Shared Separator26 As String = "$"
    Public Shared Separator27 As String = "^"

    ''' <summary>
    ''' Letter1 to Letter22 are the 22 Hebrew letters in alphabet order, each its own HebrewLetters
    ''' entry; Letter23 to Letter25 are concatenated into one last entry.
    ''' </summary>
    Public Shared Letter1 As String = "א"
    Public Shared Letter2 As String = "ב"
    Public Shared Letter3 As String = "ג"
    Public Shared Letter4 As String = "ד"
    Public Shared Letter5 As String = "ה"
    Public Shared Letter6 As String = "ו"
    Public Shared Letter7 As String = "ז"
    Public Shared Letter8 As String = "ח"
    Public Shared Letter9 As String = "ט"
    Public Shared Letter10 As String = "י"
    Public Shared Letter11 As String = "כ"
    Public Shared Letter12 As String = "ל"
    Public Shared Letter13 As String = "מ"
    Public Shared Letter14 As String = "נ"
    Public Shared Letter15 As String = "ס"
    Public Shared Letter16 As String = "ע"
    Public Shared Letter17 As String = "פ"
    Public Shared Letter18 As String = "צ"
    Public Shared Letter19 As String = "ק"
    Public Shared Letter20 As String = "ר"
    Public Shared Letter21 As String = "ש"
    Public Shared Letter22 As String = "ת"
    Public Shared Letter23 As String = "ס"
    Public Shared Letter24 As String = "ו"
    Public Shared Letter25 As String = "ף"

    ''' <summary>
    ''' Prefix1 to Prefix7 become single-letter prefixes; Module1 concatenates the rest in runs of
    ''' two or three, e.g. Prefix8 &amp; Prefix9 into one two-letter prefix, giving 21 prefixes.
    ''' Adding or renaming a piece here means editing that array expression as well.
    ''' </summary>
    Public Shared Prefix1 As String = "כ"
    Public Shared Prefix2 As String = "ל"
    Public Shared Prefix3 As String = "ב"
    Public Shared Prefix4 As String = "ו"
    Public Shared Prefix5 As String = "מ"
    Public Shared Prefix6 As String = "ש"
    Public Shared Prefix7 As String = "ה"
    Public Shared Prefix8 As String = "ו"
    Public Shared Prefix9 As String = "ב"
    Public Shared Prefix10 As String = "ו"
    Public Shared Prefix11 As String = "כ"
    Public Shared Prefix12 As String = "ש"
    Public Shared Prefix13 As String = "ל"
    Public Shared Prefix14 As String = "כ"
    Public Shared Prefix15 As String = "ש"
    Public Shared Prefix16 As String = "כ"
    Public Shared Prefix17 As String = "ש"
    Public Shared Prefix18 As String = "ו"
    Public Shared Prefix19 As String = "ל"
    Public Shared Prefix20 As String = "ו"
    Public Shared Prefix21 As String = "ה"
    Public Shared Prefix22 As String = "ו"
    Public Shared Prefix23 As String = "ש"
    Public Shared Prefix24 As String = "ו"
    Public Shared Prefix25 As String = "מ"
    Public Shared Prefix26 As String = "ו"
    Public Shared Prefix27 As String = "כ"
    Public Shared Prefix28 As String = "א"
    Public Shared Prefix29 As String = "ד"
    Public Shared Prefix30 As String = "ד"
    Public Shared Prefix31 As String = "א"
    Public Shared Prefix32 As String = "ו"
    Public Shared Prefix33 As String = "ד"
    Public Shared Prefix34 As String = "ל"
    Public Shared Prefix35 As String = "ה"

    ''' <summary>
    ''' Combined the same way into 15 suffixes. Several end in a final-form letter: the expansion
    ''' routines turn the word's own final letters into regular ones first, so the suffix supplies
    ''' the word's last letter.
    ''' </summary>
    Public Shared Suffix1 As String = "ם"
    Public Shared Suffix2 As String = "ן"
    Public Shared Suffix3 As String = "י"
    Public Shared Suffix4 As String = "כ"
    Public Shared Suffix5 As String = "ם"
    Public Shared Suffix6 As String = "י"
    Public Shared Suffix7 As String = "י"
    Public Shared Suffix8 As String = "ה"
    Public Shared Suffix9 As String = "ן"
    Public Shared Suffix10 As String = "י"
    Public Shared Suffix11 As String = "ה"
    Public Shared Suffix12 As String = "ם"
    Public Shared Suffix13 As String = "ך"
    Public Shared Suffix14 As String = "ו"
    Public Shared Suffix15 As String = "ה"
    Public Shared Suffix16 As String = "נ"
    Public Shared Suffix17 As String = "ו"
    Public Shared Suffix18 As String = "י"
    Public Shared Suffix19 As String = "ם"
    Public Shared Suffix20 As String = "ו"
    Public Shared Suffix21 As String = "ת"
    Public Shared Suffix22 As String = "י"
    Public Shared Suffix23 As String = "כ"
    Public Shared Suffix24 As String = "ן"
    Public Shared Suffix25 As String = "י"
    Public Shared Suffix26 As String = "ו"
    Public Shared Suffix27 As String = "י"
    Public Shared Suffix28 As String = "ה"

    ''' <summary>
    ''' Fourteen Hebrew vowel points and marks, each a lone combining character, listed in
    ''' Module1.NiqqudMarks.
    ''' </summary>
    Public Shared Niqqud1 As String = "ֻ"
    Public Shared Niqqud2 As String = "ֱ"
    Public Shared Niqqud3 As String = "ְ"
    Public Shared Niqqud4 As String = "ֲ"
    Public Shared Niqqud5 As String = "ֳ"
    Public Shared Niqqud6 As String = "ִ"
    Public Shared Niqqud7 As String = "ֵ"
    Public Shared Niqqud8 As String = "ֶ"
    Public Shared Niqqud9 As String = "ַ"
    Public Shared Niqqud10 As String = "ָ"
    Public Shared Niqqud11 As String = "ׂ"
    Public Shared Niqqud12 As String = "ׁ"
    Public Shared Niqqud13 As String = "ֹ"
    Public Shared Niqqud14 As String = "ּ"

    ''' <summary>
    ''' Paired by number with RegularLetter1 to RegularLetter5: FinalLetterN is the end-of-word form
    ''' of RegularLetterN, and the expansion routines rely on that index alignment.
    ''' </summary>
    Public Shared FinalLetter1 As String = "ם"
    Public Shared FinalLetter2 As String = "ן"
    Public Shared FinalLetter3 As String = "ך"
    Public Shared FinalLetter4 As String = "ף"
    Public Shared FinalLetter5 As String = "ץ"

    Public Shared RegularLetter1 As String = "מ"
    Public Shared RegularLetter2 As String = "נ"
    Public Shared RegularLetter3 As String = "כ"
    Public Shared RegularLetter4 As String = "פ"
    Public Shared RegularLetter5 As String = "צ"
End Class
