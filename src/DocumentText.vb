Imports ICSharpCode.SharpZipLib.Zip

''' <summary>
''' The text of a Word document (docx, docm, dotx, dotm): its paragraphs, one a line. A file that is
''' not such a package throws.
''' </summary>
Public Class DocxText
    ''' <summary>
    ''' Filled once by the constructor. Each paragraph end and each br adds vbCrLf, so the text of a
    ''' document that ends in a paragraph ends with a line break.
    ''' </summary>
    Public Text As String

    Public Sub New(ByVal filePath As String)
        Dim builder As New System.Text.StringBuilder()
        Using zip As New ZipFile(filePath)
            ' Only the main document part is read, so text kept in other parts of the package is
            ' not included.
            Using reader As Xml.XmlReader = Xml.XmlReader.Create(zip.GetInputStream(zip.GetEntry("word/document.xml")))
                Do Until reader.EOF
                    ' ReadElementContentAsString moves the reader past the element's end, so this
                    ' branch has no Read call. Calling Read here as well would skip the node that
                    ' follows.
                    If reader.NodeType = Xml.XmlNodeType.Element AndAlso reader.LocalName = "t" Then
                        builder.Append(reader.ReadElementContentAsString())
                    Else
                        If reader.NodeType = Xml.XmlNodeType.Element AndAlso reader.LocalName = "tab" Then builder.Append(vbTab)
                        If reader.NodeType = Xml.XmlNodeType.Element AndAlso reader.LocalName = "br" Then builder.Append(vbCrLf)
                        ' A paragraph written as a self-closing element yields no EndElement node,
                        ' so it adds no line.
                        If reader.NodeType = Xml.XmlNodeType.EndElement AndAlso reader.LocalName = "p" Then builder.Append(vbCrLf)
                        reader.Read()
                    End If
                Loop
            End Using
        End Using
        Text = builder.ToString()
    End Sub
End Class

''' <summary>
''' The text of an Excel workbook (xlsx, xlsm): each sheet's cells, texts and values, a row a line.
''' A file that is not such a package throws.
''' </summary>
Public Class XlsxText
    Public Text As String

    Public Sub New(ByVal filePath As String)
        Dim builder As New System.Text.StringBuilder()
        Using zip As New ZipFile(filePath)
            ' Shared strings are kept in file order, so the number stored in a cell of type s is
            ' an index into this list. A package with no shared strings part leaves the list
            ' empty.
            Dim sharedStrings As New List(Of String)
            Dim sharedEntry As ZipEntry = zip.GetEntry("xl/sharedStrings.xml")
            If sharedEntry IsNot Nothing Then
                For Each item As Xml.Linq.XElement In Xml.Linq.XDocument.Load(zip.GetInputStream(sharedEntry)).Root.Elements()
                    ' Joining the t descendants puts a string split into several t elements back
                    ' together; for example, runs "Hel" and "lo" give "Hello".
                    sharedStrings.Add(String.Concat(item.Descendants().Where(Function(e) e.Name.LocalName = "t").Select(Function(e) e.Value)))
                Next
            End If
            ' Sheets are read in the zip's entry order. The suffix test leaves out entries under
            ' this folder that do not end in .xml.
            Dim sheets As List(Of ZipEntry) = zip.Cast(Of ZipEntry)().Where(Function(e) e.Name.StartsWith("xl/worksheets/") AndAlso e.Name.EndsWith(".xml")).ToList()
            If sheets.Count = 0 Then Throw New IO.InvalidDataException(filePath)
            For Each sheet As ZipEntry In sheets
                For Each row As Xml.Linq.XElement In Xml.Linq.XDocument.Load(zip.GetInputStream(sheet)).Descendants().Where(Function(e) e.Name.LocalName = "row")
                    For Each cell As Xml.Linq.XElement In row.Elements().Where(Function(e) e.Name.LocalName = "c")
                        ' A cell's v holds its stored value and inline text sits in t elements, so
                        ' both are joined. Numbers appear exactly as stored in v, with no
                        ' formatting.
                        Dim value As String = String.Concat(cell.Descendants().Where(Function(e) e.Name.LocalName = "v" OrElse e.Name.LocalName = "t").Select(Function(e) e.Value))
                        If CStr(cell.Attribute("t")) = "s" Then value = sharedStrings(CInt(value))
                        ' Every cell, the last one too, is followed by a tab, so a row of a, b, c
                        ' becomes "a", tab, "b", tab, "c", tab, then the line break.
                        builder.Append(value & vbTab)
                    Next
                    builder.Append(vbCrLf)
                Next
            Next
        End Using
        Text = builder.ToString()
    End Sub
End Class
