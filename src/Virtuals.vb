' Turns a file on disk into plain text and appends it to a caller's StringBuilder, choosing a
' reader by the file's extension. AppendFileText sends HTML through HtmlToText, Office and RTF
' formats through an IFilter reader or the XlsxText and DocxText classes, and everything else
' through a raw read. A failed reader also falls back to that raw read. GetFileEncoding picks the
' raw read's encoding from the file's leading bytes. StringTable supplies the single characters
' from which the regex patterns and extension names are assembled.
Imports ICSharpCode.SharpZipLib.Zip
Imports System.IO
Imports System.IO.Path

Public Class TextExtractor
    Public Shared Function GetFileEncoding(ByVal filePath As String) As System.Text.Encoding
        ' header(3) holds four bytes. A file shorter than four bytes leaves the trailing entries
        ' zero, so a two-byte file FF FE still matches the UTF-16 check.
        Dim header(3) As Byte
        Dim stream As New FileStream(filePath, FileMode.Open, FileAccess.Read)
        stream.Read(header, 0, 4)

        stream.Close()
        ' Checks run in order, with the three-byte and two-byte marks before the four-byte UTF-32
        ' one. A header 00 00 FE FF fails the earlier tests because its first byte is zero.
        If header(0) = &H2B AndAlso header(1) = &H2F AndAlso header(2) = &H76 Then
            Return System.Text.Encoding.UTF7
        ElseIf header(0) = &HEF AndAlso header(1) = &HBB AndAlso header(2) = &HBF Then
            Return System.Text.Encoding.UTF8
        ElseIf header(0) = &HFF AndAlso header(1) = &HFE Then
            Return System.Text.Encoding.Unicode()
        ElseIf header(0) = &HFE AndAlso header(1) = &HFF Then
            Return System.Text.Encoding.BigEndianUnicode()
        ElseIf header(0) = 0 AndAlso header(1) = 0 AndAlso header(2) = &HFE AndAlso header(3) = &HFF Then
            ' The arguments select big-endian byte order and a byte-order mark.
            Return New System.Text.UTF32Encoding(True, True)
        Else
            ' With no recognised mark, the whole file is decoded as UTF-8 and searched for the
            ' marker string. If it is found, the system default code page is returned.
            Dim utf8Text As String
            utf8Text = System.IO.File.ReadAllText(filePath, System.Text.Encoding.UTF8)
            If utf8Text.Contains("ï»¿") Then
                Return System.Text.Encoding.Default
            Else
                Dim asciiText As String
                ' ASCII decoding turns each byte above 127 into '?'. The pattern searched for
                ' below is four question marks, so four such bytes in a row (or four literal
                ' question marks) are taken as UTF-8 text. Otherwise the default code page is
                ' used.
                asciiText = System.IO.File.ReadAllText(filePath, System.Text.Encoding.ASCII)
                If (asciiText.Contains(StringTable.Question5 & StringTable.Question2 & StringTable.Question3 & StringTable.Question1)) Then
                    Return System.Text.Encoding.UTF8
                Else
                    Return System.Text.Encoding.Default
                End If

            End If

        End If

    End Function
    ''' <summary>
    ''' The pattern is (&lt;.*?&gt;\s*)+ with Singleline, so a run of tags and the whitespace
    ''' between them, even across newlines, becomes one space before Trim. For example,
    ''' "&lt;b&gt;a&lt;/b&gt;  &lt;i&gt;b&lt;/i&gt;" gives "a b".
    ''' </summary>
    Public Shared Function StripTags(ByVal source As String) As String

        Dim tagRegex As New System.Text.RegularExpressions.Regex(StringTable.OpenParen & StringTable.LessThan1 & StringTable.Dot2 & StringTable.Asterisk1 & StringTable.Question4 & StringTable.GreaterThan1 & StringTable.Backslash1 & StringTable.LetterS2 & StringTable.Asterisk2 & StringTable.CloseParen & StringTable.Plus2 _
        , System.Text.RegularExpressions.RegexOptions.Singleline)
        Dim result As String
        result = tagRegex.Replace(source, StringTable.Space3).Trim
        Return result
    End Function
    Public Shared Function HtmlToText(ByVal html As String) As String
        Dim builder As System.Text.StringBuilder
        ' The pattern <[^>]+> matches each tag separately, so "<p>Hi</p>" becomes CRLF, "Hi",
        ' CRLF. Entities are not decoded and whitespace is not collapsed.
        Dim tagRegex As New System.Text.RegularExpressions.Regex(StringTable.LessThan4 & StringTable.OpenBracket & StringTable.Caret & StringTable.GreaterThan2 & StringTable.CloseBracket & StringTable.Plus1 & StringTable.GreaterThan4 _
         , System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        builder = New System.Text.StringBuilder
        builder.Append(tagRegex.Replace(html, vbCrLf))

        Return builder.ToString
    End Function
    ''' <summary>
    ''' Only appends to output and never clears it, so callers can gather several files into one
    ''' builder.
    ''' </summary>
    Public Shared Sub AppendFileText(ByVal output As Text.StringBuilder, ByVal filePath As String, Optional ByRef browser As System.Windows.Forms.WebBrowser = Nothing)
        Dim text As String
        ' The extension is the text after the last dot, lowercased: "C:\a\Report.DOCX" gives
        ' "docx". For a path with no dot, InStrRev returns 0, so the whole path is compared and
        ' lands in Case Else.
        Select Case Mid(filePath, InStrRev(filePath, StringTable.Dot1) + 1).ToLower
            Case StringTable.LetterH3 & StringTable.LetterT6 & StringTable.LetterM3 & StringTable.LetterL4, StringTable.LetterH2 & StringTable.LetterT9 & StringTable.LetterM7
                ' HTML returns at once. Errors while reading it are not caught here and reach the
                ' caller.
                text = HtmlToText(File.ReadAllText(filePath, GetFileEncoding(filePath)))
                output.Append(text)
                Exit Sub
            ' doc, xls, pptx, ppt and rtf all jump to NF and are read through the IFilter-based
            ' FilterReader.
            Case StringTable.LetterD3 & StringTable.LetterO1 & StringTable.LetterC2
                GoTo NF
            Case StringTable.LetterX6 & StringTable.LetterL2 & StringTable.LetterS1
                GoTo NF
            Case StringTable.LetterP1 & StringTable.LetterP5 & StringTable.LetterT8 & StringTable.LetterX2
                GoTo NF
            Case StringTable.LetterP4 & StringTable.LetterP2 & StringTable.LetterT2
                GoTo NF
            Case StringTable.LetterR3 & StringTable.LetterT1 & StringTable.LetterF2
NF:             Try
                    Using reader As IO.TextReader = New EPocalipse.IFilter.FilterReader(filePath)
                        output.Append(reader.ReadToEnd)
                    End Using
                Catch ex As Exception
                    ' Any reader failure falls back to reading the file as raw text at CF, so
                    ' output may receive the file's raw bytes decoded as text.
                    GoTo CF
                End Try
            ' xlsx and xlsm share the XlsxText path at FX.
            Case StringTable.LetterX4 & StringTable.LetterL1 & StringTable.LetterS3 & StringTable.LetterX7
                GoTo FX
            Case StringTable.LetterX1 & StringTable.LetterL3 & StringTable.LetterS4 & StringTable.LetterM5
FX:
                Try
                    output.Append(New XlsxText(filePath).Text)
                Catch ex As Exception
                    GoTo CF
                End Try
            ' docx, dotm, docm and dotx share the DocxText path at DOCX.
            Case StringTable.LetterD1 & StringTable.LetterO5 & StringTable.LetterC3 & StringTable.LetterX5
                GoTo DOCX
            Case StringTable.LetterD2 & StringTable.LetterO3 & StringTable.LetterT5 & StringTable.LetterM6
                GoTo DOCX
            Case StringTable.LetterD4 & StringTable.LetterO2 & StringTable.LetterC1 & StringTable.LetterM1
                GoTo DOCX
            Case StringTable.LetterD5 & StringTable.LetterO4 & StringTable.LetterT3 & StringTable.LetterX3
DOCX:
                Try
                    output.Append(New DocxText(filePath).Text)
                Catch ex As Exception
                    GoTo CF
                End Try
            Case Else
                GoTo CF
        End Select
        ' Reached only after a reader branch succeeds, which skips the raw-text fallback.
        GoTo Done
CF:
        Try
            ' This is the fallback for unknown extensions and failed readers. The encoding probe
            ' opens the file once before the full read, and exceptions here propagate to the
            ' caller.
            output.Append(File.ReadAllText(filePath, GetFileEncoding(filePath)))
        Catch ex As Exception
            Throw ex
        End Try
Done:
    End Sub


End Class
''' <summary>
''' Single-character strings used to assemble the extension names and regex patterns in
''' TextExtractor. They are writable shared fields, so assigning one changes every pattern or case
''' label built from it on later calls. Several hold the same character under different names, and
''' each use refers to one specific name.
''' </summary>
Public Class StringTable
    Public Shared GreaterThan1 As String = ">"
    Public Shared LetterO1 As String = "o"
    Public Shared LetterX1 As String = "x"
    Public Shared GreaterThan2 As String = ">"
    ''' <summary>
    ''' Supplies the backslash of the \s in StripTags' pattern.
    ''' </summary>
    Public Shared Backslash1 As String = "\"
    Public Shared GreaterThan3 As String = ">"
    Public Shared LetterT1 As String = "t"
    Public Shared LetterB1 As String = "b"
    Public Shared LetterP1 As String = "p"
    Public Shared LetterM1 As String = "m"
    Public Shared LetterM2 As String = "m"
    Public Shared LessThan1 As String = "<"
    Public Shared LetterR1 As String = "r"
    Public Shared Plus1 As String = "+"
    Public Shared LetterD1 As String = "d"
    Public Shared LetterL1 As String = "l"
    Public Shared Question1 As String = "?"
    Public Shared LetterS1 As String = "s"
    Public Shared LetterX2 As String = "x"
    Public Shared OpenParen As String = "("
    Public Shared CloseParen As String = ")"
    Public Shared Space1 As String = " "
    Public Shared LetterD2 As String = "d"
    Public Shared LetterT2 As String = "t"
    Public Shared Space2 As String = " "
    ''' <summary>
    ''' The replacement StripTags puts in place of each run of tags.
    ''' </summary>
    Public Shared Space3 As String = " "
    Public Shared LetterF1 As String = "f"
    Public Shared LetterC1 As String = "c"
    Public Shared Caret As String = "^"
    Public Shared LetterH1 As String = "h"
    Public Shared LetterT3 As String = "t"
    Public Shared Slash1 As String = "/"
    Public Shared OpenBracket As String = "["
    Public Shared GreaterThan4 As String = ">"
    Public Shared LetterT4 As String = "t"
    Public Shared LetterD3 As String = "d"
    Public Shared LetterR2 As String = "r"
    Public Shared Question2 As String = "?"
    Public Shared LetterS2 As String = "s"
    Public Shared Slash2 As String = "/"
    Public Shared Question3 As String = "?"
    Public Shared Question4 As String = "?"
    Public Shared LetterM3 As String = "m"
    Public Shared LetterT5 As String = "t"
    Public Shared Plus2 As String = "+"
    ''' <summary>
    ''' The separator AppendFileText searches for from the end of the path to find the extension.
    ''' </summary>
    Public Shared Dot1 As String = "."
    Public Shared LetterM4 As String = "m"
    Public Shared GreaterThan5 As String = ">"
    Public Shared LetterX3 As String = "x"
    Public Shared LetterC2 As String = "c"
    Public Shared LetterP2 As String = "p"
    Public Shared LetterX4 As String = "x"
    Public Shared LetterD4 As String = "d"
    Public Shared LetterD5 As String = "d"
    Public Shared LetterP3 As String = "p"
    Public Shared LetterS3 As String = "s"
    Public Shared LessThan2 As String = "<"
    Public Shared LetterL2 As String = "l"
    Public Shared LetterP4 As String = "p"
    Public Shared LetterO2 As String = "o"
    Public Shared Asterisk1 As String = "*"
    Public Shared LetterH2 As String = "h"
    Public Shared LetterD6 As String = "d"
    Public Shared LetterM5 As String = "m"
    Public Shared LetterT6 As String = "t"
    Public Shared LessThan3 As String = "<"
    Public Shared LessThan4 As String = "<"
    Public Shared LetterL3 As String = "l"
    Public Shared LetterM6 As String = "m"
    Public Shared Space4 As String = " "
    Public Shared LetterX5 As String = "x"
    Public Shared LetterO3 As String = "o"
    Public Shared LetterT7 As String = "t"
    Public Shared LetterL4 As String = "l"
    Public Shared LetterR3 As String = "r"
    Public Shared LetterT8 As String = "t"
    Public Shared LetterO4 As String = "o"
    Public Shared Question5 As String = "?"
    Public Shared LetterX6 As String = "x"
    Public Shared LetterC3 As String = "c"
    Public Shared LetterT9 As String = "t"
    Public Shared LetterH3 As String = "h"
    Public Shared LetterB2 As String = "b"
    Public Shared LetterP5 As String = "p"
    Public Shared LetterO5 As String = "o"
    Public Shared Asterisk2 As String = "*"
    Public Shared CloseBracket As String = "]"
    Public Shared LetterS4 As String = "s"
    Public Shared Backslash2 As String = "\"
    Public Shared Dot2 As String = "."
    Public Shared LetterF2 As String = "f"
    Public Shared LetterH4 As String = "h"
    Public Shared LetterM7 As String = "m"
    Public Shared LetterX7 As String = "x"
    Public Shared Space5 As String = " "
    Public Shared LetterL5 As String = "l"
End Class
