' Holds program-wide settings and helpers for Hebrew words and the program's data files. It builds
' data-file paths from TextParts pieces under the startup folder, along with separator, letter,
' prefix, suffix and final-letter tables. The expansion routines use these tables to turn one word
' into many prefixed and suffixed forms. The tables are built once from TextParts when the module
' first initializes. LoadIndexList, SaveObject and LoadObject read and write binary files, and
' WaitMilliseconds pauses while keeping the window's message loop running.
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports Microsoft.VisualBasic.ApplicationServices
Module Module1
    ''' <summary>
    ''' Win32 values for EnableMenuItem on a window's system menu: MF_BYCOMMAND selects an item by
    ''' command ID, and SC_CLOSE (hex F060) is the Close command's ID.
    ''' </summary>
    Public Const MF_BYCOMMAND As Integer = 0
    Public Const MF_DISABLED As Integer = 2
    Public Const MF_ENABLED As Long = 0
    Public Const SC_CLOSE As Integer = 61536
    Public IsBusy As Boolean = False
    Public SharedData As Search
    Public HitsSortOrder As Short
    Public ExtensionSortOrder As Short
    Public SearchWatch As New Stopwatch
    Public StopRequested As Boolean = False
    ''' <summary>
    ''' Evaluated once at module initialization; with the TextParts pieces this is the startup
    ''' folder followed by \hits.html.
    ''' </summary>
    Public HitsPath As String = Application.StartupPath & TextParts.HitsFile1 & TextParts.HitsFile2 & TextParts.HitsFile3 & TextParts.HitsFile4 & TextParts.HitsFile5 & TextParts.HitsFile6 & TextParts.HitsFile7 & TextParts.HitsFile8 & TextParts.HitsFile9 & TextParts.HitsFile10
    ''' <summary>
    ''' On .NET Framework Encoding.Default is the system ANSI code page; the index list file must
    ''' have been written with the same encoding for ReadString to give back the same text.
    ''' </summary>
    Public FileEncoding As System.Text.Encoding = System.Text.Encoding.Default
    ''' <summary>
    ''' The other data-file paths follow the same pattern, giving \his.dat, \inds.dat, \indsc.dat
    ''' and \sinds.dat under the startup folder.
    ''' </summary>
    Public Property HistoryPath() As String = Application.StartupPath & TextParts.HistoryFile1 & TextParts.HistoryFile2 & TextParts.HistoryFile3 & TextParts.HistoryFile4 & TextParts.HistoryFile5 & TextParts.HistoryFile6 & TextParts.HistoryFile7 & TextParts.HistoryFile8
    Public Property IndexListPath() As String = Application.StartupPath & TextParts.IndsFile1 & TextParts.IndsFile2 & TextParts.IndsFile3 & TextParts.IndsFile4 & TextParts.IndsFile5 & TextParts.IndsFile6 & TextParts.IndsFile7 & TextParts.IndsFile8 & TextParts.IndsFile9
    Public Property IndexScPath() As String = Application.StartupPath & TextParts.IndscFile1 & TextParts.IndscFile2 & TextParts.IndscFile3 & TextParts.IndscFile4 & TextParts.IndscFile5 & TextParts.IndscFile6 & TextParts.IndscFile7 & TextParts.IndscFile8 & TextParts.IndscFile9 & TextParts.IndscFile10
    Public Property SIndexPath() As String = Application.StartupPath & TextParts.SindsFile1 & TextParts.SindsFile2 & TextParts.SindsFile3 & TextParts.SindsFile4 & TextParts.SindsFile5 & TextParts.SindsFile6 & TextParts.SindsFile7 & TextParts.SindsFile8 & TextParts.SindsFile9 & TextParts.SindsFile10
    ''' <summary>
    ''' Each name carries a leading backslash so it can be appended directly to a folder path.
    ''' </summary>
    Public Const TsumFileName As String = "\tsum.dat"
    Public Const Tsum2FileName As String = "\tsum2.dat"
    Public Const SunFileName As String = "\sun.dat"
    Public Const Sum2FileName As String = "\sum2.dat"
    Public Const IndlFileName As String = "\indl.dat"
    ''' <summary>
    ''' Thirty separator strings: the 27 TextParts separators, plus newline, character code 160 and
    ''' tab.
    ''' </summary>
    Public Separators() As String = New String() { _
    TextParts.Separator1, TextParts.Separator2, TextParts.Separator3, TextParts.Separator4, vbNewLine, Chr(160), TextParts.Separator5, TextParts.Separator6, TextParts.Separator7, TextParts.Separator8, TextParts.Separator9, TextParts.Separator10, TextParts.Separator11, TextParts.Separator12, TextParts.Separator13, TextParts.Separator14, TextParts.Separator15, TextParts.Separator16, TextParts.Separator17, TextParts.Separator18, TextParts.Separator19, TextParts.Separator20, TextParts.Separator21, TextParts.Separator22, TextParts.Separator23, TextParts.Separator24, TextParts.Separator25, TextParts.Separator26, TextParts.Separator27, vbTab}
    ''' <summary>
    ''' Twenty-three entries: the 22 letters in order, then one three-letter string joined from
    ''' Letter23 to Letter25.
    ''' </summary>
    Public HebrewLetters() As String = New String() { _
    TextParts.Letter1, TextParts.Letter2, TextParts.Letter3, TextParts.Letter4, TextParts.Letter5, TextParts.Letter6, TextParts.Letter7, TextParts.Letter8, TextParts.Letter9, TextParts.Letter10, TextParts.Letter11, TextParts.Letter12, TextParts.Letter13, TextParts.Letter14, TextParts.Letter15, TextParts.Letter16, TextParts.Letter17, TextParts.Letter18, TextParts.Letter19, TextParts.Letter20, TextParts.Letter21, TextParts.Letter22, TextParts.Letter23 + TextParts.Letter24 + TextParts.Letter25}
    ''' <summary>
    ''' 21 entries: single letters first, then two- or three-letter prefixes joined from consecutive
    ''' TextParts pieces.
    ''' </summary>
    Public Prefixes() As String = New String() { _
    TextParts.Prefix1, TextParts.Prefix2, TextParts.Prefix3, TextParts.Prefix4, TextParts.Prefix5, TextParts.Prefix6, TextParts.Prefix7, TextParts.Prefix8 + TextParts.Prefix9, TextParts.Prefix10 + TextParts.Prefix11 + TextParts.Prefix12, TextParts.Prefix13 + TextParts.Prefix14 + TextParts.Prefix15, TextParts.Prefix16 + TextParts.Prefix17, TextParts.Prefix18 + TextParts.Prefix19, TextParts.Prefix20 + TextParts.Prefix21, TextParts.Prefix22 + TextParts.Prefix23, TextParts.Prefix24 + TextParts.Prefix25, TextParts.Prefix26 + TextParts.Prefix27, TextParts.Prefix28, TextParts.Prefix29, TextParts.Prefix30 + TextParts.Prefix31, TextParts.Prefix32 + TextParts.Prefix33, TextParts.Prefix34 + TextParts.Prefix35}
    ''' <summary>
    ''' 15 entries built the same way; none is empty, so the expansion routines never add the bare
    ''' word itself.
    ''' </summary>
    Public Suffixes() As String = New String() { _
    TextParts.Suffix1, TextParts.Suffix2, TextParts.Suffix3 + TextParts.Suffix4 + TextParts.Suffix5, TextParts.Suffix6, TextParts.Suffix7 + TextParts.Suffix8 + TextParts.Suffix9, TextParts.Suffix10 + TextParts.Suffix11 + TextParts.Suffix12, TextParts.Suffix13, TextParts.Suffix14, TextParts.Suffix15, TextParts.Suffix16 + TextParts.Suffix17, TextParts.Suffix18 + TextParts.Suffix19, TextParts.Suffix20 + TextParts.Suffix21, TextParts.Suffix22 + TextParts.Suffix23 + TextParts.Suffix24, TextParts.Suffix25 + TextParts.Suffix26, TextParts.Suffix27 + TextParts.Suffix28}
    Public NiqqudMarks() As String = New String() { _
    TextParts.Niqqud1, TextParts.Niqqud2, TextParts.Niqqud3, TextParts.Niqqud4, TextParts.Niqqud5, TextParts.Niqqud6, TextParts.Niqqud7, TextParts.Niqqud8, TextParts.Niqqud9, TextParts.Niqqud10, TextParts.Niqqud11, TextParts.Niqqud12, TextParts.Niqqud13, TextParts.Niqqud14}
    ''' <summary>
    ''' FinalLetters(i) and RegularLetters(i) are the end-of-word and ordinary forms of one letter;
    ''' both must hold exactly five items because the loops below run 0 To 4.
    ''' </summary>
    Public FinalLetters() As String = New String() { _
    TextParts.FinalLetter1, TextParts.FinalLetter2, TextParts.FinalLetter3, TextParts.FinalLetter4, TextParts.FinalLetter5}
    Public RegularLetters() As String = New String() { _
    TextParts.RegularLetter1, TextParts.RegularLetter2, TextParts.RegularLetter3, TextParts.RegularLetter4, TextParts.RegularLetter5}
    ''' <summary>
    ''' A Windows Forms timer raises Tick through the message loop, which is why WaitMilliseconds
    ''' keeps pumping messages while it waits.
    ''' </summary>
    Private WithEvents WaitTimer As New Timer()
    Private TimerElapsed As Boolean = False

    Private Sub WaitTimer_Tick() Handles WaitTimer.Tick
        TimerElapsed = True
    End Sub
    Public Declare Function GetSystemMenu Lib "user32" (ByVal hWnd As IntPtr, ByVal bRevert As Boolean) As IntPtr
    Public Declare Function EnableMenuItem Lib "user32" (ByVal hMenu As IntPtr, ByVal uIDEnableItem As UInt32, ByVal uEnable As UInt32) As Boolean
    ''' <summary>
    ''' Blocks the caller for about interval milliseconds while still processing window messages, so
    ''' other UI event handlers can run during the wait. interval must be at least 1 because
    ''' Timer.Interval rejects smaller values. TimerElapsed is cleared after stopping so the next
    ''' call waits again instead of returning at once.
    ''' </summary>
    Public Sub WaitMilliseconds(ByVal interval As Integer)
        WaitTimer.Interval = interval
        WaitTimer.Start()
        Do Until TimerElapsed
            Application.DoEvents()
        Loop
        WaitTimer.Stop()
        TimerElapsed = False
    End Sub
    ''' <summary>
    ''' Fills list with length-prefixed strings read from the index list file. list is any object
    ''' with Items.Clear and Items.Add, such as a ListBox, resolved at run time. If the file is
    ''' missing, the list keeps its old items; a truncated last string throws EndOfStreamException.
    ''' </summary>
    Public Sub LoadIndexList(ByRef list As Object)
        If Not System.IO.File.Exists(IndexListPath) Then Exit Sub
        list.Items.Clear()
        Using reader As New BinaryReader(System.IO.File.Open(IndexListPath, System.IO.FileMode.Open), FileEncoding)
            Do While reader.BaseStream.Position < reader.BaseStream.Length
                list.Items.Add(reader.ReadString)
            Loop
        End Using
    End Sub
    ''' <summary>
    ''' Adds every prefix-and-suffix combination of word to words: 21 prefixes times 15 suffixes
    ''' gives 315 strings per call, grouped by suffix. Final letters are first changed to their
    ''' ordinary forms everywhere in the word, not only at its end, because a suffix will follow
    ''' them.
    ''' </summary>
    Public Sub AddAllForms(ByRef words As List(Of String), ByVal word As String)
        For i = 0 To 4
            word = Replace(word, FinalLetters(i), RegularLetters(i))
        Next
        For s = 0 To Suffixes.Length - 1
            For p = 0 To Prefixes.Length - 1
                words.Add(Prefixes(p) & word & Suffixes(s))
            Next
        Next

    End Sub
    ''' <summary>
    ''' Same final-letter change, then one entry per suffix (15 strings) and no prefixes.
    ''' </summary>
    Public Sub AddSuffixForms(ByRef words As List(Of String), ByVal word As String)
        For i = 0 To 4
            word = Replace(word, FinalLetters(i), RegularLetters(i))
        Next
        For s = 0 To Suffixes.Length - 1
            words.Add(word & Suffixes(s))
        Next
    End Sub
    ''' <summary>
    ''' No final-letter change here, since the word's last letter stays last; adds 21 strings.
    ''' </summary>
    Public Sub AddPrefixForms(ByRef words As List(Of String), ByVal word As String)
        For p = 0 To Prefixes.Length - 1
            words.Add(Prefixes(p) & word)
        Next
    End Sub
    ''' <summary>
    ''' Writes the whole object graph of data to path, creating or truncating the file; data and
    ''' everything it references must be serializable, and full assembly names go into the stream.
    ''' </summary>
    Public Sub SaveObject(ByVal data As Object, ByVal path As String)
        Dim stream As New System.IO.FileStream(path, FileMode.Create)
        Dim bf As New BinaryFormatter
        bf.AssemblyFormat = Runtime.Serialization.Formatters.FormatterAssemblyStyle.Full
        bf.Serialize(stream, data)
        stream.Close()
    End Sub
    ''' <summary>
    ''' Returns the deserialized graph as Object for the caller to cast; a missing file makes the
    ''' FileStream constructor throw FileNotFoundException.
    ''' </summary>
    Public Function LoadObject(ByVal path As String) As Object
        Dim obj As Object = New Object
        Dim bf As New BinaryFormatter
        ' Simple style lets a file saved with full assembly names bind to the loading assembly
        ' even when its version differs.
        bf.AssemblyFormat = Runtime.Serialization.Formatters.FormatterAssemblyStyle.Simple
        Using stream As New System.IO.FileStream(path, FileMode.Open)
            obj = bf.Deserialize(stream)
        End Using
        Return obj
    End Function
End Module
