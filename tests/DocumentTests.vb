''' <summary>
''' Checks text extraction through TextExtractor.AppendFileText for Word, Excel, RTF, HTML and plain
''' text files, then indexes one file of each kind and searches it. SetUp gives each test a fresh
''' data folder and its own documents folder, and small helpers write sample documents there and
''' return their paths.
''' </summary>
Public Class DocumentTests
    Private docs As String

    <SetUp> Public Sub FreshFolder()
        UseFreshDataFolder()
        docs = NewFolder()
    End Sub

    ''' <summary>A zip package holding the given entries, as Word and Excel write them.</summary>
    Private Function Package(ByVal name As String, ByVal ParamArray entries() As String) As String
        ' Entries come as name and content pairs, so index i is an entry name and i + 1 its text;
        ' each entry is written as UTF-8 without a byte order mark.
        Dim filePath As String = docs & "/" & name
        Using zip As ZipArchive = ZipFile.Open(filePath, ZipArchiveMode.Create)
            For i As Integer = 0 To entries.Length - 1 Step 2
                Using writer As New StreamWriter(zip.CreateEntry(entries(i)).Open(), New UTF8Encoding(False))
                    writer.Write(entries(i + 1))
                End Using
            Next
        End Using
        Return filePath
    End Function

    Private Function Docx(ByVal name As String) As String
        ' The second paragraph splits world over two runs with a tab before them, so the expected
        ' text shows runs joined with no gap and the tab kept.
        Return Package(name, "word/document.xml", "<w:document xmlns:w=""http://schemas.openxmlformats.org/wordprocessingml/2006/main""><w:body>" &
            "<w:p><w:r><w:t>שלום עולם</w:t></w:r></w:p><w:p><w:r><w:t>hello</w:t></w:r><w:r><w:tab/><w:t>wor</w:t></w:r><w:r><w:t>ld</w:t></w:r></w:p></w:body></w:document>")
    End Function

    Private Function Xlsx(ByVal name As String) As String
        ' A1 points at shared string 0 and A2 at shared string 1, whose two runs join into
        ' spreadsheet; B1 holds a plain value and B2 an inline string. The expected text ends each
        ' cell with a tab and each row with CRLF.
        Return Package(name, "xl/sharedStrings.xml", "<sst xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main""><si><t>שלום</t></si><si><r><t>spread</t></r><r><t>sheet</t></r></si></sst>",
            "xl/worksheets/sheet1.xml", "<worksheet xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main""><sheetData>" &
            "<row r=""1""><c r=""A1"" t=""s""><v>0</v></c><c r=""B1""><v>42</v></c></row><row r=""2""><c r=""A2"" t=""s""><v>1</v></c><c r=""B2"" t=""inlineStr""><is><t>inline</t></is></c></row></sheetData></worksheet>")
    End Function

    Private Function Rtf(ByVal name As String) As String
        File.WriteAllText(docs & "/" & name, "{\rtf1\ansi\ansicpg1255\deff0{\fonttbl{\f0\fnil David;}}{\colortbl;\red0\green0\blue0;}{\*\generator Writer;}" & vbCrLf &
            "\f0\fs24 \'f9\'ec\'e5\'ed world\par \uc1\u1506?\u1493?\u1500?\u1501? \{braces\}\tab end}", Encoding.ASCII)
        Return docs & "/" & name
    End Function

    Private Function TextOf(ByVal filePath As String) As String
        Dim builder As New StringBuilder()
        TextExtractor.AppendFileText(builder, filePath, Nothing)
        Return builder.ToString()
    End Function

    <Test> Public Sub DocxGivesItsParagraphsAndAnythingElseFallsBackToTheFile()
        Assert.That(TextOf(Docx("a.docx")), [Is].EqualTo("שלום עולם" & vbCrLf & "hello" & vbTab & "world" & vbCrLf))
        File.WriteAllText(docs & "/plain.docm", "not a package")
        Assert.That(TextOf(docs & "/plain.docm"), [Is].EqualTo("not a package"))
    End Sub

    <Test> Public Sub XlsxGivesSharedInlineAndValueCellsRowByRow()
        Assert.That(TextOf(Xlsx("b.xlsx")), [Is].EqualTo("שלום" & vbTab & "42" & vbTab & vbCrLf & "spreadsheet" & vbTab & "inline" & vbTab & vbCrLf))
    End Sub

    <Test> Public Sub RtfGivesItsTextWithoutControlWordsAndOtherTypesFallBack()
        Assert.That(TextOf(Rtf("c.rtf")), [Is].EqualTo("שלום world" & vbCrLf & "עולם {braces}" & vbTab & "end"))
        File.WriteAllText(docs & "/old.doc", "old text")
        ' FilterReader throws for any extension but .rtf, so the .doc file falls back to reading
        ' its raw text.
        Assert.That(TextOf(docs & "/old.doc"), [Is].EqualTo("old text"))
    End Sub

    <Test> Public Sub HtmlLeavesOutItsTags()
        File.WriteAllText(docs & "/d.html", "<html><body><p>שלום</p>עולם</body></html>", Encoding.UTF8)
        ' Empty pieces are removed, so the test fixes only that the tags are gone and the two
        ' texts land on separate lines, not how many breaks there are.
        Assert.That(TextOf(docs & "/d.html").Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries), [Is].EqualTo({"שלום", "עולם"}))
    End Sub

    <Test> Public Sub GetFileEncodingReadsTheMarkOrGuessesFromTheBytes()
        Dim cases As New Dictionary(Of Byte(), Encoding) From {
            {New Byte() {&HEF, &HBB, &HBF, &H41}, Encoding.UTF8},
            {New Byte() {&HFF, &HFE, &H41, 0}, Encoding.Unicode},
            {New Byte() {&HFE, &HFF, 0, &H41}, Encoding.BigEndianUnicode},
            {New Byte() {0, 0, &HFE, &HFF}, New UTF32Encoding(True, True)},
            {New Byte() {&H2B, &H2F, &H76, &H38}, Encoding.UTF7},
            {Encoding.UTF8.GetBytes("מילים בעברית"), Encoding.UTF8},
            {Encoding.ASCII.GetBytes("plain words"), Encoding.Default},
            {Encoding.UTF8.GetBytes("ï»¿" & "words"), Encoding.Default}}
        For Each pair In cases
            File.WriteAllBytes(docs & "/e.txt", pair.Key)
            ' The hex dump of each byte key is the failure message, so a failing case names its
            ' bytes.
            Assert.That(TextExtractor.GetFileEncoding(docs & "/e.txt"), [Is].EqualTo(pair.Value), BitConverter.ToString(pair.Key))
        Next
    End Sub

    <Test> Public Sub EveryTypeIsIndexedFoundAndShownInHits()
        Dim files As New List(Of String) From {Docx("a.docx"), Xlsx("b.xlsx"), Rtf("c.rtf")}
        File.WriteAllText(docs & "/d.html", "<html><body><p>שלום</p></body></html>", Encoding.UTF8)
        File.WriteAllText(docs & "/e.txt", "שלום with mark", New UTF8Encoding(True))
        File.WriteAllText(docs & "/f.txt", "שלום without mark", New UTF8Encoding(False))
        File.WriteAllText(docs & "/g.txt", "שלום in utf-16", Encoding.Unicode)
        files.AddRange({docs & "/d.html", docs & "/e.txt", docs & "/f.txt", docs & "/g.txt"})
        ' The .txt files cover UTF-8 with and without a mark and UTF-16. EquivalentTo ignores the
        ' order of the results.
        Dim search As Search = Find(BuildIndex(files), "שלום")
        Assert.That(search.Results.Select(Function(r) r.FilePath), [Is].EquivalentTo(files))
        For i As Integer = 1 To search.Results.Count
            ' Results are numbered from 1; each ShowResult writes Module1.HitsPath, which is then
            ' read back to check that the word was shown.
            search.ShowResult(i)
            StringAssert.Contains("שלום", File.ReadAllText(Module1.HitsPath))
        Next
    End Sub
End Class
