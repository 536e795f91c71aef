''' <summary>
''' Builds an index on a background thread into the base folder: sun.dat holds an entry a file with
''' its sorted distinct words, sum2.dat each entry's word positions, in the layout Search reads.
''' </summary>
Public Class IndexBuilder
    Public Progress As New BuildProgress
    Private items As List(Of String)
    Private baseFolder As String
    Private recursive, skipHidden, leaveOutNiqqud As Boolean

    Public Structure WordList
        Public Words() As String
        Public PositionsOffset As Long
    End Structure

    Public Structure WordPositions
        Public Positions() As Integer
        Public PositionsA() As Integer
        Public PositionsB() As Integer
        Public PositionsC() As Integer
    End Structure

    ''' <summary>
    ''' Written by the build thread and polled by the index manager's timer.
    ''' </summary>
    Public Class BuildProgress
        Public CurrentFile As String
        Public TotalFiles As Integer
        Public SkippedFiles As Integer
        Public IndexedFiles As Integer
        Public IsRunning As Boolean
        Public StatusText As String
    End Class

    ''' <summary>
    ''' Folders among the items are expanded into their files; recursive takes their subfolders
    ''' too, skipHidden leaves out what is both hidden and system, and leaveOutNiqqud drops the
    ''' marks of Module1.NiqqudMarks from the indexed words.
    ''' </summary>
    Public Sub Start(ByVal items As List(Of String), ByVal parentFolder As String, ByVal baseName As String, ByVal recursive As Boolean, ByVal skipHidden As Boolean, ByVal leaveOutNiqqud As Boolean)
        ' The list is copied, so changes the caller makes after Start do not reach the build
        ' thread.
        Me.items = New List(Of String)(items)
        baseFolder = parentFolder & "\" & baseName
        Me.recursive = recursive
        Me.skipHidden = skipHidden
        Me.leaveOutNiqqud = leaveOutNiqqud
        Module1.StopRequested = False
        ' IsRunning is set before the thread starts, so a poller cannot read False and take the
        ' build as finished before it begins.
        Progress.IsRunning = True
        Progress.StatusText = "בונה אינדקס ..."
        Dim builder As New Threading.Thread(AddressOf Build)
        ' A background thread does not keep the process alive if the program exits during a build.
        builder.IsBackground = True
        builder.Start()
    End Sub

    Private Sub Build()
        Try
            ' An empty Start_SavingFileName.dat marks the folder as a base folder. Opening a
            ' profile looks for this file.
            File.WriteAllText(baseFolder & "\Start_SavingFileName.dat", "")
            Dim files As New List(Of String)
            For Each item As String In items
                If FileLister.IsDirectory(item) Then
                    files.AddRange(FileLister.GetFiles(item, skipHidden, recursive))
                Else
                    files.Add(item)
                End If
            Next
            Progress.TotalFiles = files.Count
            ' Entries and positions go to the Tsum files first. The live index files are replaced
            ' only after the loop.
            Dim entries As New BinaryWriter(File.Open(baseFolder & Module1.TsumFileName, FileMode.Create), Module1.FileEncoding)
            Dim positions As New BinaryWriter(File.Open(baseFolder & Module1.Tsum2FileName, FileMode.Create), Module1.FileEncoding)
            For Each filePath As String In files
                ' A stop is checked before each file. The files written up to that point still
                ' replace the index below.
                If Module1.StopRequested Then Exit For
                Progress.CurrentFile = filePath
                Try
                    WriteEntry(entries, positions, filePath)
                    Progress.IndexedFiles += 1
                Catch ex As Exception
                    ' A file that cannot be read or written is counted as skipped, and the loop
                    ' goes on to the next one.
                    Progress.SkippedFiles += 1
                End Try
            Next
            entries.Close()
            positions.Close()
            ' File.Delete does not throw when the file is missing, so a first build goes straight
            ' on to the moves.
            File.Delete(baseFolder & Module1.SunFileName)
            File.Delete(baseFolder & Module1.Sum2FileName)
            File.Move(baseFolder & Module1.TsumFileName, baseFolder & Module1.SunFileName)
            File.Move(baseFolder & Module1.Tsum2FileName, baseFolder & Module1.Sum2FileName)
            Progress.StatusText = If(Module1.StopRequested, "בניית האינדקס נעצרה", "בניית האינדקס הסתיימה")
        Catch ex As Exception
            Progress.StatusText = ex.Message
        End Try
        ' Reached after success, stop or failure alike, since the catch above does not rethrow.
        ' The poller takes False as the end of the build.
        Progress.IsRunning = False
    End Sub

    ''' <summary>
    ''' The text is cut as Search.LoadText cuts it, so position n is the n-th piece there.
    ''' </summary>
    Private Sub WriteEntry(ByVal entries As BinaryWriter, ByVal positions As BinaryWriter, ByVal filePath As String)
        Dim builder As New StringBuilder()
        TextExtractor.AppendFileText(builder, filePath, Nothing)
        For Each marker As String In Module1.Separators
            ' Each separator gets SearchChars.旊斑服 put before it. The split below uses
            ' SearchChars.旌斑朎, and any separators still left in a piece are stripped afterwards.
            builder.Replace(marker, SearchChars.旊斑服 & marker)
        Next
        Dim pieces() As String = builder.ToString().Split(New String() {SearchChars.旌斑朎}, StringSplitOptions.None)
        ' Ordinal keys make words that differ in any character a separate entry, including words
        ' that keep their marks when leaveOutNiqqud is off.
        Dim wordPositions As New Dictionary(Of String, List(Of Integer))(StringComparer.Ordinal)
        For i As Integer = 0 To pieces.Length - 1
            Dim word As String = pieces(i)
            For Each marker As String In Module1.Separators
                word = word.Replace(marker, "")
            Next
            If leaveOutNiqqud Then
                For Each mark As String In Module1.NiqqudMarks
                    word = word.Replace(mark, "")
                Next
            End If
            If word <> "" Then
                If Not wordPositions.ContainsKey(word) Then wordPositions.Add(word, New List(Of Integer))
                ' Positions are 1-based piece numbers that count empty pieces too. If piece 3 is
                ' empty, the word in the next piece still gets 4. Each list is in increasing
                ' order.
                wordPositions(word).Add(i + 1)
            End If
        Next
        Dim words() As String = wordPositions.Keys.ToArray()
        ' ids starts as 0 to n-1 and is passed to the sort together with words. Afterwards ids(k)
        ' picks the list in lists that belongs to words(k). With no words, ids is empty.
        Dim ids(words.Length - 1) As Integer
        For i As Integer = 0 To ids.Length - 1
            ids(i) = i
        Next
        Dim lists() As List(Of Integer) = wordPositions.Values.ToArray()
        If words.Length > 1 Then Module3.QuickSortStrings(words, 0, words.Length - 1, ids)

        entries.Write(filePath)
        Dim skipOffsetAt As Long = entries.BaseStream.Position
        ' This is a placeholder for the offset of the entry's end. It is patched once the words
        ' are written, so a reader can jump over the word list.
        entries.Write(0L)
        entries.Write("")
        ' The position file's current length, which is where this file's positions begin.
        entries.Write(positions.BaseStream.Position)
        ' The count is stored minus one, so a file with no words writes -1.
        entries.Write(words.Length - 1)
        For Each word As String In words
            entries.Write(word)
        Next
        Dim entryEnd As Long = entries.BaseStream.Position
        ' The code seeks back, writes the end offset over the placeholder, then returns to the end
        ' so the next entry follows this one.
        entries.BaseStream.Position = skipOffsetAt
        entries.Write(entryEnd)
        entries.BaseStream.Position = entryEnd

        ' Positions run up to pieces.Length, and word and list counts cannot exceed it. So with at
        ' most 65535 pieces every number fits in a UInt16, while 70000 pieces take the Int32
        ' layout.
        Dim wide As Boolean = pieces.Length > UInt16.MaxValue
        positions.Write(wide)
        If wide Then
            ' The wide layout stores counts minus one as Int32. The narrow layout stores counts as
            ' they are, in UInt16.
            positions.Write(words.Length - 1)
            For Each id As Integer In ids
                positions.Write(lists(id).Count - 1)
                For Each position As Integer In lists(id)
                    positions.Write(position)
                Next
            Next
        Else
            positions.Write(CUShort(words.Length))
            ' Lists are written in sorted word order, which matches the order of the words in the
            ' entry file.
            For Each id As Integer In ids
                positions.Write(CUShort(lists(id).Count))
                For Each position As Integer In lists(id)
                    positions.Write(CUShort(position))
                Next
            Next
        End If
    End Sub
End Class
