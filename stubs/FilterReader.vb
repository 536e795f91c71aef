' Stand-in for the EPocalipse.IFilter library, which reads documents through the Windows IFilter
' host that this machine lacks. It reads RTF itself; for any other type it throws, so that
' TextExtractor falls back to reading the file.
Namespace Global.EPocalipse.IFilter
    Public Class FilterReader
        Inherits IO.StringReader

        Public Sub New(ByVal filePath As String)
            MyBase.New(RtfText(filePath))
        End Sub

        ''' <summary>
        ''' The text of an RTF file: control words and the groups that hold no text (font and colour
        ''' tables, style sheets, pictures, starred destinations) are left out; \'hh bytes are read in
        ''' the file's code page (\ansicpg) and \uN as Unicode, skipping its \ucN fallback characters.
        ''' </summary>
        Private Shared Function RtfText(ByVal filePath As String) As String
            If Not IO.Path.GetExtension(filePath).Equals(".rtf", StringComparison.OrdinalIgnoreCase) Then Throw New NotSupportedException(filePath)
            Dim rtf As String = IO.File.ReadAllText(filePath, System.Text.Encoding.GetEncoding(28591))
            Dim output As New System.Text.StringBuilder()
            Dim bytes As New List(Of Byte)
            Dim codePage As Integer = 1252
            Dim fallbackLength As Integer = 1
            Dim skipDepth As Integer = 0
            Dim depth As Integer = 0
            Dim i As Integer = 0
            Do While i < rtf.Length
                Dim c As Char = rtf(i)
                If bytes.Count > 0 AndAlso String.CompareOrdinal(rtf, i, "\'", 0, 2) <> 0 Then
                    output.Append(System.Text.Encoding.GetEncoding(codePage).GetString(bytes.ToArray()))
                    bytes.Clear()
                End If
                If c = "{"c Then
                    depth += 1
                    i += 1
                ElseIf c = "}"c Then
                    If depth = skipDepth Then skipDepth = 0
                    depth -= 1
                    i += 1
                ElseIf c = "\"c Then
                    Dim control As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(rtf.Substring(i, Math.Min(40, rtf.Length - i)), "^\\([a-z]+)(-?\d+)? ?|^\\'([0-9a-fA-F]{2})|^\\(.)", Text.RegularExpressions.RegexOptions.Singleline)
                    i += control.Length
                    Dim word As String = control.Groups(1).Value
                    If skipDepth > 0 Then
                    ElseIf control.Groups(3).Success Then
                        bytes.Add(Convert.ToByte(control.Groups(3).Value, 16))
                    ElseIf control.Groups(4).Success Then
                        If control.Groups(4).Value = "*" Then
                            skipDepth = depth
                        ElseIf "\{}".Contains(control.Groups(4).Value) Then
                            output.Append(control.Groups(4).Value)
                        End If
                    ElseIf {"fonttbl", "colortbl", "stylesheet", "info", "pict"}.Contains(word) Then
                        skipDepth = depth
                    ElseIf word = "ansicpg" Then
                        codePage = CInt(control.Groups(2).Value)
                    ElseIf word = "uc" Then
                        fallbackLength = CInt(control.Groups(2).Value)
                    ElseIf word = "u" Then
                        output.Append(ChrW(CInt(control.Groups(2).Value) And &HFFFF))
                        i += fallbackLength
                    ElseIf word = "par" OrElse word = "line" Then
                        output.Append(vbCrLf)
                    ElseIf word = "tab" Then
                        output.Append(vbTab)
                    End If
                Else
                    If skipDepth = 0 AndAlso c <> vbCr AndAlso c <> vbLf Then output.Append(c)
                    i += 1
                End If
            Loop
            If bytes.Count > 0 Then output.Append(System.Text.Encoding.GetEncoding(codePage).GetString(bytes.ToArray()))
            Return output.ToString()
        End Function
    End Class
End Namespace
