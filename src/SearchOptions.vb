''' <summary>
''' Collects search words from text boxes arranged in group boxes, turns them into search terms and
''' a history entry, and hands them to the shared Search object in Module1.SharedData. SearchTimer
''' then polls that object and fills the main form's status bar and results grid. Load gives every
''' text box a running number in its name and attaches key, focus and text handlers, and the space
''' and backspace navigation moves between boxes by that number. StartSearch enables SearchTimer and
''' starts ElapsedWatch, and each tick reads Module1.SharedData.Status until the search stops
''' running. The form is hidden rather than closed, so its fields carry over from one search to the
''' next.
''' </summary>
Friend Class SearchOptions

    ''' <summary>
    ''' Reset and started in StartSearch, read by ElapsedText on every tick, and stopped once the
    ''' search is no longer running.
    ''' </summary>
    Friend ElapsedWatch As New Stopwatch
    ''' <summary>
    ''' Filled by LoadFolders from a binary list file; StartSearch reloads it from the all-folders
    ''' list and passes it to SharedData.
    ''' </summary>
    Public Folders As New List(Of String)
    ''' <summary>
    ''' Holds the box that last got focus; it is set by TextBox_GotFocus and when the form is first
    ''' shown.
    ''' </summary>
    Private activeTextBox As TextBox
    ''' <summary>
    ''' Set by a Space key press and cleared by any other key or after one move, so TextChanged
    ''' jumps to the next box only for the change a space causes.
    ''' </summary>
    Private spaceMode As Boolean = False
    ''' <summary>
    ''' Text of the box as it was when Space was pressed, before the space character is inserted;
    ''' FocusNextTextBox writes it back so the space does not stay in the box.
    ''' </summary>
    Private spaceText As String = ""
    ''' <summary>
    ''' Counts Backspace releases on an empty box. It never goes above 1, because the second release
    ''' resets it to 0 and moves focus back.
    ''' </summary>
    Private backspaceCount As Short = 0

    ''' <summary>
    ''' Backspace in an empty box takes two releases to move focus: the first only raises the count
    ''' to 1, and the second resets it and jumps back. Other keys do not clear the count, so an
    ''' earlier press on an empty box makes the next one move at once.
    ''' </summary>
    Private Sub TextBox_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Back AndAlso sender.Text = "" Then
            If Me.backspaceCount > 0 Then
                Me.backspaceCount = 0
                Me.FocusPreviousTextBox(CType(sender, TextBox))
            Else
                Me.backspaceCount += 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Finds the target box by number. Replace strips the CharacterPool-built text from the box's
    ''' name, and the rest is converted to a number with 4 subtracted, so a remainder of 9 targets
    ''' box 5. The caret is put after the last character, so a further Backspace deletes from the
    ''' end.
    ''' </summary>
    Private Sub FocusPreviousTextBox(ByVal textBox As TextBox)
        Dim boxName As String = textBox.Name
        Dim index As Integer = Replace(boxName, CharacterPool.UpperT1 + CharacterPool.LowerE4 + CharacterPool.LowerX10 + CharacterPool.LowerT1 + CharacterPool.UpperB3 + CharacterPool.LowerO5 + CharacterPool.LowerX5, "") - 4
        ' Remainders 1 to 4 give a result below 1, and focus stays where it is.
        If index < 1 Then Exit Sub
        Dim found() As Control = Me.Controls.Find(CharacterPool.UpperT3 + CharacterPool.LowerE2 + CharacterPool.LowerX7 + CharacterPool.LowerT4 + CharacterPool.UpperB1 + CharacterPool.LowerO3 + CharacterPool.LowerX4 & index, True)
        CType(found(0), TextBox).Focus()
        CType(found(0), TextBox).Select(CType(found(0), TextBox).Text.Length, 0)
    End Sub
    ''' <summary>
    ''' Called from TextChanged after a space, or directly for read-only boxes. It restores the text
    ''' from before the space and moves focus forward in the numbering.
    ''' </summary>
    Private Sub FocusNextTextBox(ByVal textBox As TextBox)
        ' One space moves once, so the text changes that Clear and Load make later stay as set.
        spaceMode = False
        Dim boxName As String = textBox.Name
        Dim index As Integer = Replace(boxName, CharacterPool.UpperT4 + CharacterPool.LowerE1 + CharacterPool.LowerX1 + CharacterPool.LowerT5 + CharacterPool.UpperB4 + CharacterPool.LowerO2 + CharacterPool.LowerX2, "") + 4
        ' Moves forward by 4 and wraps around: 25, 26 and 27 become 2, 3 and 4, and 28 becomes 1.
        ' For example, from 22 the next box is 3, and from 24 it is 1.
        If index > 24 And index < 28 Then index -= 23
        If index = 28 Then index = 1
        Dim found() As Control = Me.Controls.Find(CharacterPool.UpperT5 + CharacterPool.LowerE5 + CharacterPool.LowerX8 + CharacterPool.LowerT3 + CharacterPool.UpperB2 + CharacterPool.LowerO4 + CharacterPool.LowerX9 & index, True)
        ' Setting Text raises TextChanged again, but spaceMode is already False, so focus moves
        ' only once. Writing spaceText back removes the space the key inserted.
        textBox.Text = spaceText
        CType(found(0), TextBox).Focus()
    End Sub

    Private Sub TextBox_GotFocus(ByVal sender As Object, ByVal e As EventArgs)
        Me.activeTextBox = CType(sender, TextBox)
    End Sub
    ''' <summary>
    ''' Acts only when the last key down was Space. Because PreviewKeyDown runs before the character
    ''' is inserted, this change is the inserted space itself.
    ''' </summary>
    Private Sub TextBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        If spaceMode Then
            Me.FocusNextTextBox(CType(sender, TextBox))
        End If
    End Sub
    ''' <summary>
    ''' Runs before the key reaches the box, which is why spaceText captures the text without the
    ''' space. Enter only moves focus to SearchButton; it does not start the search.
    ''' </summary>
    Private Sub TextBox_PreviewKeyDown(ByVal sender As Object, ByVal e As PreviewKeyDownEventArgs)
        Dim textBox As TextBox = CType(sender, TextBox)
        Select Case e.KeyCode
            Case Keys.Enter
                SearchButton.Focus()
            Case Keys.Space
                spaceMode = True
                Me.spaceText = textBox.Text
                ' A read-only box takes no input, so no TextChanged follows, and the move is made
                ' here instead.
                If textBox.ReadOnly = True Then
                    Me.FocusNextTextBox(textBox)
                End If
            Case Else
                spaceMode = False
                ' Any other key on a read-only box shows the CharacterPool message as a tooltip at
                ' offset (0, 20) from the box for 5000 ms.
                If textBox.ReadOnly = True Then
                    ReadOnlyToolTip.Show(CharacterPool.Tav1 + CharacterPool.Yod20 + CharacterPool.Bet3 + CharacterPool.Tav4 + CharacterPool.Space41 + CharacterPool.Tet1 + CharacterPool.Qof1 + CharacterPool.Samekh1 + CharacterPool.Tet4 + CharacterPool.Space26 + CharacterPool.Zayin1 + CharacterPool.Vav15 + CharacterPool.Space37 + CharacterPool.Mem3 + CharacterPool.Kaf1 + CharacterPool.Yod1 + CharacterPool.Lamed8 + CharacterPool.He3 + CharacterPool.Space12 + CharacterPool.Apostrophe1 + CharacterPool.Bet5 + CharacterPool.Yod6 + CharacterPool.Tet3 + CharacterPool.Vav7 + CharacterPool.Yod18 + CharacterPool.Apostrophe4 + CharacterPool.Comma1 + vbCrLf + CharacterPool.Space13 + CharacterPool.Tav10 + CharacterPool.Vav2 + CharacterPool.Kaf2 + CharacterPool.Lamed14 + CharacterPool.Space19 + CharacterPool.Lamed3 + CharacterPool.Ayin1 + CharacterPool.Resh5 + CharacterPool.Vav1 + CharacterPool.FinalKaf1 + CharacterPool.Space16 + CharacterPool.Alef18 + CharacterPool.Vav4 + CharacterPool.Tav9 + CharacterPool.Vav3 + CharacterPool.Space34 + CharacterPool.Resh2 + CharacterPool.Qof4 + CharacterPool.Space43 + CharacterPool.Ayin5 + CharacterPool.Lamed4 + CharacterPool.Space42 + CharacterPool.Yod10 + CharacterPool.Dalet4 + CharacterPool.Yod2 + CharacterPool.Space5 + CharacterPool.Lamed10 + CharacterPool.Het1 + CharacterPool.Yod16 + CharacterPool.Tsadi3 + CharacterPool.He4 + CharacterPool.Space18 + CharacterPool.Ayin3 + CharacterPool.Lamed5 + CharacterPool.Space38 + CharacterPool.Lamed1 + CharacterPool.Het3 + CharacterPool.Tsadi2 + CharacterPool.FinalNun4 + CharacterPool.Space36 + CharacterPool.Apostrophe2 + CharacterPool.Bet10 + CharacterPool.Yod13 + CharacterPool.Tet2 + CharacterPool.Vav10 + CharacterPool.Yod21 + CharacterPool.Apostrophe3 + CharacterPool.Space6 + CharacterPool.Exclamation1, textBox, 0, 20, 5000)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Cancelling the close and hiding keeps this instance and its fields, so the next show reuses
    ''' the same words, folders and watch.
    ''' </summary>
    Private Sub SearchOptions_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        e.Cancel = True
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Numbers the text boxes 1, 2, 3 and so on, in the order GroupsBox.Controls and then each
    ''' group's Controls enumerate them. Each box gets the CharacterPool-built name plus its number,
    ''' and both focus-moving methods look boxes up by these names.
    ''' </summary>
    Private Sub SearchOptions_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ChooseFoldersButton.Enabled = False
        SearchAllCheckBox.Checked = True : SearchAllCheckBox.Enabled = False
        Dim index As Integer = 1
        For Each group As GroupBox In GroupsBox.Controls
            For Each ctl As Control In group.Controls
                If TypeOf ctl Is TextBox Then
                    AddHandler ctl.PreviewKeyDown, AddressOf Me.TextBox_PreviewKeyDown
                    AddHandler ctl.TextChanged, AddressOf Me.TextBox_TextChanged
                    AddHandler ctl.GotFocus, AddressOf Me.TextBox_GotFocus
                    AddHandler ctl.KeyUp, AddressOf Me.TextBox_KeyUp
                    ctl.Name = CharacterPool.UpperT2 + CharacterPool.LowerE3 + CharacterPool.LowerX6 + CharacterPool.LowerT2 + CharacterPool.UpperB5 + CharacterPool.LowerO1 + CharacterPool.LowerX3 & index
                    index += 1
                Else
                    ' Other controls in the groups, such as the distance and order controls, start
                    ' the search on Enter through Control_KeyPress.
                    AddHandler ctl.KeyPress, AddressOf Me.Control_KeyPress
                End If
            Next
        Next
        SaveSearchesCheckBox.Checked = My.Settings.שמור_חיפושים_קודמים
        ' Loads the folder list that matches the search-all state, which was checked just above.
        LoadFolders(SearchAllCheckBox.Checked)
        AddSuffixesCheckBox.Checked = My.Settings.הוסף_סיומות
        AddPrefixesCheckBox.Checked = My.Settings.הוסף_קידומות
    End Sub

    ''' <summary>
    ''' Focuses the first word box and records it as active, because GotFocus may not have run yet
    ''' on the first show.
    ''' </summary>
    Private Sub SearchOptions_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Group1Word1.Focus()
        activeTextBox = Group1Word1
    End Sub

    ''' <summary>
    ''' Saved group i is written into GroupsBox.Controls(i), so saved groups fill the boxes from the
    ''' first one in order. StartSearch saves only groups that have words, so a search made in
    ''' groups 1 and 3 comes back in groups 1 and 2.
    ''' </summary>
    Private Sub LoadSavedSearch(ByVal search As SavedSearch)
        If search Is Nothing Then Exit Sub
        ' Clearing first leaves every box empty, so the empty-text test below admits every text
        ' box in the group.
        ClearTextBoxes()
        For i As Integer = 0 To search.Groups.Count - 1
            Dim wordIndex As Integer = 0
            For Each ctl As Control In GroupsBox.Controls(i).Controls
                If TypeOf ctl Is NumericUpDown Then
                    CType(ctl, NumericUpDown).Value = search.Groups(i).Distance
                ElseIf TypeOf ctl Is CheckBox Then
                    CType(ctl, CheckBox).Checked = search.Groups(i).Ordered
                ElseIf TypeOf ctl Is TextBox And ctl.Text = "" Then

                    ' When a group has fewer saved words than boxes, Words(wordIndex) throws and
                    ' is caught, so the remaining boxes stay empty; wordIndex advances only after
                    ' a full assignment.
                    Try
                        With CType(ctl, TextBox)
                            .Text = search.Groups(i).Words(wordIndex).Text
                            .Tag = search.Groups(i).Words(wordIndex).Tag
                            .ReadOnly = search.Groups(i).Words(wordIndex).IsReadOnly
                            wordIndex += 1
                        End With
                    Catch ex As Exception

                    End Try
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Only Text is cleared; each box keeps its Tag and ReadOnly state.
    ''' </summary>
    Private Sub ClearTextBoxes()
        For Each group As GroupBox In GroupsBox.Controls
            For Each ctl As Control In group.Controls
                If TypeOf ctl Is TextBox Then
                    CType(ctl, TextBox).Text = ""
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' TopMost is dropped while the dialog is open so this form does not cover it, and set back
    ''' afterwards whatever the dialog returns.
    ''' </summary>
    Private Sub LoadSearchButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles LoadSearchButton.Click
        Me.TopMost = False
        Dim dialog As New LoadSearchForm
        If dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            LoadSavedSearch(dialog.SelectedSearch)
            Me.Cursor = Cursors.Default
        End If
        Me.TopMost = True
    End Sub

    ''' <summary>
    ''' Copies DistanceForAll into the distance control of every group.
    ''' </summary>
    Private Sub ApplyDistanceButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ApplyDistanceButton.Click
        For Each group As GroupBox In GroupsBox.Controls
            For Each ctl As Control In group.Controls
                If TypeOf ctl Is NumericUpDown Then
                    CType(ctl, NumericUpDown).Value = DistanceForAll.Value
                End If
            Next
        Next
    End Sub

    Private Sub ClearButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearButton.Click
        ClearTextBoxes()
        Group1Word1.Focus()
    End Sub

    ''' <summary>
    ''' Unchecking enables folder selection, and either state reloads Folders from its own list
    ''' file.
    ''' </summary>
    Private Sub SearchAllCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SearchAllCheckBox.CheckedChanged
        ChooseFoldersButton.Enabled = Not SearchAllCheckBox.Checked
        LoadFolders(SearchAllCheckBox.Checked)
    End Sub

    Private Sub ChooseFoldersButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ChooseFoldersButton.Click
        Me.TopMost = False
    End Sub

    Private Sub SearchButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SearchButton.Click
        StartSearch()
    End Sub

    ''' <summary>
    ''' StartSearch calls this for each non-empty word, passing the term's Ordered and Distance by
    ''' reference. inOrder is only ever set to True here, or to False when the linked group has no
    ''' text. distance comes from the last NumericUpDown in the linked group.
    ''' </summary>
    Private Sub ReadGroupOptions(ByVal group As GroupBox, ByRef inOrder As Boolean, ByRef distance As Integer)
        ' A Tag of -1 means there is no linked group. Any other Tag is the index, in GroupsBox.Controls,
        ' of the group whose options are read.
        If group.Tag = -1 Then Exit Sub
        Dim linkedGroup As GroupBox = CType(GroupsBox.Controls(CInt(group.Tag)), GroupBox)
        Dim allText As String = ""
        For Each ctl As Control In linkedGroup.Controls
            If TypeOf ctl Is CheckBox Then
                If CType(ctl, CheckBox).Checked = True Then
                    inOrder = True
                End If
            ElseIf TypeOf ctl Is NumericUpDown Then
                distance = CInt(CStr(CType(ctl, NumericUpDown).Value) + CharacterPool.Space2)
            ElseIf TypeOf ctl Is TextBox Then
                allText += ctl.Text
            End If
        Next
        ' A linked group with no words gives no ordering and a distance of 1. If all its boxes are
        ' empty, allText stays "" and its checkbox and distance control are ignored.
        If allText = "" Then
            inOrder = False : distance = 1
        End If
    End Sub

    ''' <summary>
    ''' Polls Module1.SharedData.Status on each tick and writes the elapsed time, folder, percent,
    ''' running state, found count and message into the main form's status label.
    ''' </summary>
    Private Sub SearchTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles SearchTimer.Tick
        With MainForm.StatusLabel
            .Text = CharacterPool.He6 + CharacterPool.Zayin2 + CharacterPool.Mem6 + CharacterPool.FinalNun5 + CharacterPool.Space27 + CharacterPool.Shin9 + CharacterPool.Het6 + CharacterPool.Lamed7 + CharacterPool.FinalPe1 + CharacterPool.Colon11 + CharacterPool.Space14 + Me.ElapsedText + CharacterPool.Space10 + CharacterPool.Pipe1 + CharacterPool.Space7 + Module1.SharedData.Status.FolderName + CharacterPool.Space30 + CharacterPool.Pipe4 + CharacterPool.Space20 + CStr(Module1.SharedData.Status.PercentDone) + CharacterPool.Percent1 + CharacterPool.Space35 + CharacterPool.Pipe3 + CharacterPool.Space45 + If(Module1.SharedData.Status.IsRunning = False, CharacterPool.Space22 + CharacterPool.Bet8 + CharacterPool.Vav13 + CharacterPool.Tsadi4 + CharacterPool.Ayin2 + CharacterPool.Space21, CharacterPool.Space44 + CharacterPool.Bet6 + CharacterPool.Pe4 + CharacterPool.Ayin4 + CharacterPool.Vav14 + CharacterPool.Lamed9 + CharacterPool.He2 + CharacterPool.Dot4 + CharacterPool.Dot3 + CharacterPool.Dot1) + CharacterPool.Space3 + CharacterPool.Pipe5 + CharacterPool.Space9 + CStr(Module1.SharedData.Status.FoundCount) + CharacterPool.Space31 + CharacterPool.Pipe2 + CharacterPool.Space25 + Module1.SharedData.Status.Message
        End With
        ' PercentDone goes straight into the progress bar's Value, so it has to stay within the
        ' bar's Minimum and Maximum.
        MainForm.StatusProgressBar.Value = Module1.SharedData.Status.PercentDone
        ' Once the search has stopped, the stop and start buttons swap, and the tick either shows
        ' results or reports none.
        If Module1.SharedData.Status.IsRunning = False Then
            MainForm.StopSearchButton.Enabled = False
            MainForm.StartSearchButton.Enabled = True
            ' Results are shown once IsRunning is False and the list is not empty. Otherwise the timer
            ' stops and the bar drops to 0.
            If Module1.SharedData.Results.Count > 0 Then
                SearchTimer.Enabled = False
                MainForm.StatusProgressBar.Value = MainForm.StatusProgressBar.Maximum
                MainForm.ResultsGrid.Rows.Clear()
                MainForm.ResultsGrid.Rows(0).Cells(0).Value = My.Resources.ריק
                ' At most 11 rows are added, because i starts at 0 and the loop leaves after i =
                ' 10; with 30 results only the first 11 are listed. Each row holds the 1-based
                ' number, file name, position count, folder and lower-case extension.
                For i As Integer = 0 To Module1.SharedData.Results.Count - 1
                    If i = 11 Then Exit For
                    Dim result As Search.ResultFile = Module1.SharedData.Results(i)
                    Module5.AddGridRow(MainForm.ResultsGrid, New String() {CStr(i + 1), _
                    IO.Path.GetFileName(result.FilePath), _
                    CStr(result.Positions.Count), _
                    IO.Path.GetDirectoryName(result.FilePath), _
                    IO.Path.GetExtension(result.FilePath).ToLower}, 1)
                    ' A file whose icon cannot be loaded is logged and its row stays without an
                    ' icon, so one bad file does not stop the listing.
                    Try
                        Dim fileIcon As System.Drawing.Icon = FileIconCache.GetFileIcon(result.FilePath)
                        MainForm.ResultsGrid.Rows(i).Cells(0).Value = fileIcon.ToBitmap()
                    Catch ex As Exception
                        ErrorLog.WriteError(ex.Message, ex.StackTrace)
                    End Try
                    If i = 10 Then Exit For
                Next
                ' After sorting on column 3 in descending order, the first row is selected and its
                ' value is passed to ShowResult before the browser loads HitsPath.
                MainForm.ResultsGrid.Sort(New GridRowComparer(SortOrder.Descending, 3))
                Module1.HitsSortOrder = SortOrder.Descending
                ' LoadingSearch is True only while the first result is shown and navigated to.
                MainForm.LoadingSearch = True
                Cursor = Cursors.WaitCursor
                MainForm.ResultsGrid.Rows(0).Selected = True
                Module1.SharedData.ShowResult(CInt(MainForm.ResultsGrid.SelectedCells(1).Value))
                MainForm.DocumentBrowser.Navigate(Module1.HitsPath)
                MainForm.LoadingSearch = False
                Cursor = Cursors.Default
            Else
                ' With no results, the timer stops and the bar returns to 0 before the message
                ' appears.
                SearchTimer.Enabled = False
                MainForm.StatusProgressBar.Value = 0
                If MsgBox(CharacterPool.Lamed12 + CharacterPool.Alef7 + CharacterPool.Space4 + CharacterPool.Nun5 + CharacterPool.Mem1 + CharacterPool.Tsadi7 + CharacterPool.Alef8 + CharacterPool.Vav6 + CharacterPool.Space32 + CharacterPool.Tav7 + CharacterPool.Vav12 + CharacterPool.Tsadi5 + CharacterPool.Alef3 + CharacterPool.Vav9 + CharacterPool.Tav6, MsgBoxStyle.Information + MsgBoxStyle.YesNo + MsgBoxStyle.OkCancel + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading) = MsgBoxResult.Retry Then
                    ElapsedWatch.Stop()
                    Me.Show()
                End If
            End If
            ' The watch stops in both branches once the search has ended.
            ElapsedWatch.Stop()
        End If
    End Sub
    ''' <summary>
    ''' Fills the CharacterPool format with four values: whole total hours, then minutes, seconds
    ''' and milliseconds. TotalHours is floored instead of using Hours, so 26 hours and 3 minutes
    ''' shows 26 first, not 2.
    ''' </summary>
    Private Function ElapsedText() As String
        Dim elapsed As TimeSpan
        elapsed = ElapsedWatch.Elapsed
        Return String.Format(CharacterPool.OpenBrace3 + CharacterPool.Zero7 + CharacterPool.Colon12 + CharacterPool.Zero2 + CharacterPool.Zero9 + CharacterPool.CloseBrace2 + CharacterPool.Colon2 + CharacterPool.OpenBrace2 + CharacterPool.One1 + CharacterPool.Colon1 + CharacterPool.Zero10 + CharacterPool.Zero6 + CharacterPool.CloseBrace3 + CharacterPool.Colon8 + CharacterPool.OpenBrace1 + CharacterPool.Two1 + CharacterPool.Colon4 + CharacterPool.Zero5 + CharacterPool.Zero4 + CharacterPool.CloseBrace1 + CharacterPool.Dot2 + CharacterPool.OpenBrace4 + CharacterPool.Three1 + CharacterPool.Colon9 + CharacterPool.Zero1 + CharacterPool.Zero8 + CharacterPool.Zero3 + CharacterPool.CloseBrace4, Math.Floor(elapsed.TotalHours), elapsed.Minutes, elapsed.Seconds, elapsed.Milliseconds)
    End Function

    ''' <summary>
    ''' Sets every group's order checkbox to match AllInOrderCheckBox.
    ''' </summary>
    Private Sub AllInOrderCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles AllInOrderCheckBox.CheckedChanged
        For Each group As GroupBox In GroupsBox.Controls
            For Each ctl As Control In group.Controls
                If TypeOf ctl Is CheckBox Then
                    CType(ctl, CheckBox).Checked = AllInOrderCheckBox.Checked
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' searchAll picks Module1.IndexListPath, and otherwise Module1.SIndexPath. Each folder is read
    ''' as one length-prefixed string with BinaryReader.ReadString in Module1.FileEncoding until the
    ''' stream ends. The list is cleared only when the chosen file exists, so if the file is missing
    ''' the earlier entries remain.
    ''' </summary>
    Private Sub LoadFolders(ByVal searchAll As Boolean)
        If searchAll Then
            If IO.File.Exists(Module1.IndexListPath) = True Then
                Me.Folders.Clear()
                Using reader As New IO.BinaryReader(IO.File.Open(Module1.IndexListPath, IO.FileMode.Open), Module1.FileEncoding)
                    While reader.BaseStream.Position < reader.BaseStream.Length
                        Me.Folders.Add(reader.ReadString)
                    End While
                End Using
            End If
        Else
            If IO.File.Exists(Module1.SIndexPath) = True Then
                Me.Folders.Clear()
                Dim reader As New IO.BinaryReader(IO.File.Open(Module1.SIndexPath, IO.FileMode.Open), Module1.FileEncoding)
                While reader.BaseStream.Position < reader.BaseStream.Length
                    Me.Folders.Add(reader.ReadString)
                End While
                reader.Close()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs on both show and hide and puts focus on the first word box.
    ''' </summary>
    Private Sub SearchOptions_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        Group1Word1.Focus()
    End Sub
    Public Sub New()
        InitializeComponent()
        ' Control.CheckForIllegalCrossThreadCalls is shared, so this turns off cross-thread
        ' checking for every control in the process.
        CheckForIllegalCrossThreadCalls = False
        ChooseFoldersButton.Enabled = False
        ' If this changes the checkbox value, CheckedChanged runs and loads the folder list from
        ' the all-folders file.
        SearchAllCheckBox.Checked = True : SearchAllCheckBox.Enabled = False
    End Sub

    ''' <summary>
    ''' Enter on the non-text controls in the groups starts the search directly.
    ''' </summary>
    Private Sub Control_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If e.KeyChar = CType(vbCr, Char) Then
            StartSearch()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilt by each StartSearch with one SearchTerm per group that has words, in group order,
    ''' and then handed to SharedData.
    ''' </summary>
    Public Property Terms As List(Of Search.SearchTerm)
    ''' <summary>
    ''' Builds two parallel records from the same boxes. A SavedSearch for history keeps the raw
    ''' text, Tag and read-only state, while Terms for the search adds the prefix and suffix
    ''' markers. It then checks for words and existing folders, saves history and settings, and
    ''' starts SharedData with the timer tracking it.
    ''' </summary>
    Private Sub StartSearch()
        Me.TopMost = False
        Terms = New List(Of Search.SearchTerm)
        Dim search As New SavedSearch
        With search
            For Each group As GroupBox In GroupsBox.Controls
                Dim wordGroup As New Search.SearchTerm
                Dim savedGroup As New SavedSearch.SavedGroup
                For Each ctl As Control In group.Controls
                    If TypeOf ctl Is TextBox Then
                        If ctl.Text <> "" Then
                            Dim savedWord As New SavedSearch.SavedWord
                            Dim firstFlag As Boolean = False
                            Dim secondFlag As Boolean = False
                            Dim searchWord As New Search.SearchTerm.TermWord
                            savedWord.Tag = ctl.Tag
                            savedWord.Text = ctl.Text
                            savedWord.IsReadOnly = CType(ctl, TextBox).ReadOnly
                            savedGroup.Words.Add(savedWord)
                            Dim word As String = ctl.Text
                            searchWord.Text = word
                            If secondFlag And firstFlag Then searchWord.IncludeC = True
                            ' With both options checked, a word becomes CharacterPool.Asterisk2 +
                            ' word + CharacterPool.Asterisk1. Only Terms gets the markers; the
                            ' saved word keeps the typed text.
                            If Me.AddSuffixesCheckBox.Checked Then searchWord.Text += CharacterPool.Asterisk1
                            If Me.AddPrefixesCheckBox.Checked Then searchWord.Text = CharacterPool.Asterisk2 + searchWord.Text
                            wordGroup.Words.Add(searchWord)
                            ' Runs once per non-empty word, but the values depend only on the
                            ' group, so repeated calls give the same result.
                            Me.ReadGroupOptions(group, wordGroup.Ordered, wordGroup.Distance)
                        End If
                    ElseIf TypeOf ctl Is NumericUpDown Then
                        ' The saved group keeps this group's own distance and order, while the
                        ' Terms entry takes them from the linked group through ReadGroupOptions.
                        savedGroup.Distance = Convert.ToInt32(CType(ctl, NumericUpDown).Value)
                    ElseIf TypeOf ctl Is CheckBox Then
                        savedGroup.Ordered = CType(ctl, CheckBox).Checked
                    End If
                Next
                ' A group goes into both lists only when it has words, so the saved search and Terms
                ' keep the same length and order.
                If wordGroup.Words.Count > 0 Then
                    search.Groups.Add(savedGroup)
                    Terms.Add(wordGroup)
                End If
            Next
            If Terms.Count = 0 Then
                ' With no words in any group, the form stays open, focus returns to the first box
                ' and TopMost is restored.
                MsgBox(CharacterPool.Alef2 + CharacterPool.Yod5 + CharacterPool.FinalNun1 + CharacterPool.Space11 + CharacterPool.Mem2 + CharacterPool.Resh1 + CharacterPool.Kaf4 + CharacterPool.Yod17 + CharacterPool.Bet7 + CharacterPool.Yod19 + CharacterPool.FinalMem1 + CharacterPool.Space48 + CharacterPool.Bet2 + CharacterPool.Shin8 + CharacterPool.Alef11 + CharacterPool.Yod22 + CharacterPool.Lamed11 + CharacterPool.Tav8 + CharacterPool.Alef15 + CharacterPool.Exclamation3, CInt(MsgBoxStyle.Information + MsgBoxStyle.OkOnly + MsgBoxStyle.DefaultButton1 + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading), CharacterPool.Shin4 + CharacterPool.Gimel3 + CharacterPool.Yod14 + CharacterPool.Alef12 + CharacterPool.He8 + CharacterPool.Colon10)
                Group1Word1.Focus()
                Me.TopMost = True
                Exit Sub
            End If
            ' Folders always come from the all-folders list here, whatever SearchAllCheckBox shows.
            LoadFolders(True)
            ' With no folders, the form is hidden and no search starts.
            If Folders.Count = 0 Then
                MsgBox(CharacterPool.Tav2 + CharacterPool.Het5 + CharacterPool.Yod8 + CharacterPool.Lamed2 + CharacterPool.He7 + CharacterPool.Space24 + CharacterPool.Tsadi1 + CharacterPool.Vav17 + CharacterPool.Resh3 + CharacterPool.Space28 + CharacterPool.Lamed6 + CharacterPool.Pe2 + CharacterPool.Het7 + CharacterPool.Vav5 + CharacterPool.Tav11 + CharacterPool.Space15 + CharacterPool.Alef13 + CharacterPool.Yod3 + CharacterPool.Nun4 + CharacterPool.Dalet3 + CharacterPool.Qof2 + CharacterPool.Samekh2 + CharacterPool.Space23 + CharacterPool.Alef1 + CharacterPool.Het2 + CharacterPool.Dalet1 + CharacterPool.Space40 + CharacterPool.Exclamation2, CInt(MsgBoxStyle.Information + MsgBoxStyle.OkOnly + MsgBoxStyle.DefaultButton1 + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading), CharacterPool.Shin5 + CharacterPool.Gimel1 + CharacterPool.Yod9 + CharacterPool.Alef16 + CharacterPool.He1 + CharacterPool.Colon5)
                Me.Hide()
                Exit Sub
            End If
            ' The first missing folder stops everything with a message naming it; nothing is saved
            ' or started.
            For Each folder As String In Folders
                If Not IO.Directory.Exists(folder) Then
                    MsgBox(CharacterPool.Alef4 + CharacterPool.Yod15 + CharacterPool.FinalNun3 + CharacterPool.Space17 + CharacterPool.Alef5 + CharacterPool.Pe3 + CharacterPool.Shin2 + CharacterPool.Resh4 + CharacterPool.Vav11 + CharacterPool.Tav5 + CharacterPool.Space39 + CharacterPool.Lamed13 + CharacterPool.Het4 + CharacterPool.Pe1 + CharacterPool.Shin10 + CharacterPool.Space8 + CharacterPool.Bet9 + CharacterPool.Alef9 + CharacterPool.Yod4 + CharacterPool.Nun1 + CharacterPool.Dalet2 + CharacterPool.Qof3 + CharacterPool.Samekh3 + CharacterPool.Space1 + CharacterPool.Shin3 + CharacterPool.Shin7 + CharacterPool.Mem5 + CharacterPool.Vav8 + CharacterPool.Colon7 + vbCrLf + IO.Path.GetFileName(folder) + vbCrLf + CharacterPool.Kaf3 + CharacterPool.Yod12 + CharacterPool.Vav16 + CharacterPool.FinalNun2 + CharacterPool.Space29 + CharacterPool.Shin1 + CharacterPool.He9 + CharacterPool.Nun2 + CharacterPool.Tav3 + CharacterPool.Yod7 + CharacterPool.Bet1 + CharacterPool.Space33 + CharacterPool.He5 + CharacterPool.Bet4 + CharacterPool.Alef10 + CharacterPool.Space46 + CharacterPool.Lamed15 + CharacterPool.Alef17 + CharacterPool.Space47 + CharacterPool.Nun3 + CharacterPool.Mem4 + CharacterPool.Tsadi6 + CharacterPool.Alef14 + CharacterPool.Colon3 + vbCrLf + folder, CInt(MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading), CharacterPool.Shin6 + CharacterPool.Gimel2 + CharacterPool.Yod11 + CharacterPool.Alef6 + CharacterPool.He10 + CharacterPool.Colon6)
                    Exit Sub
                End If
            Next
            ' A history file that cannot be read gives an empty list, so the new search starts a
            ' fresh history.
            Dim history As New List(Of SavedSearch)
            Try
                history = Module1.LoadObject(Module1.HistoryPath)
            Catch ex As Exception
            End Try
            ' The search is added and the whole list written back every time, whatever
            ' SaveSearchesCheckBox shows; the checkbox sets only UseCache and its stored setting.
            history.Add(search)
            Module1.SaveObject(history, Module1.HistoryPath)
            My.Settings.שמור_חיפושים_קודמים = SaveSearchesCheckBox.Checked
            My.Settings.Save()
            ' The timer and a fresh stopwatch start before SharedData.StartSearch, so the first
            ' tick already times this run.
            SearchTimer.Enabled = True : ElapsedWatch.Reset() : ElapsedWatch.Start()
            ' SharedData is created once and reused by later searches.
            If Module1.SharedData Is Nothing Then Module1.SharedData = New Search
            Module1.SharedData.UseCache = SaveSearchesCheckBox.Checked
            Module1.SharedData.Folders = Folders
            Module1.SharedData.Terms = Me.Terms
            Module1.SharedData.StartSearch()
            MainForm.StopSearchButton.Enabled = True
            MainForm.StartSearchButton.Enabled = False
            ' ContextWidth and Font are set after StartSearch has been called, and CInt needs
            ' PageSizeComboBox to hold numeric text.
            Module1.SharedData.ContextWidth = CInt(MainForm.PageSizeComboBox.Text)
            Module1.SharedData.Font = My.Settings.גופן_תוצאות
            My.Settings.הוסף_סיומות = AddSuffixesCheckBox.Checked
            My.Settings.הוסף_קידומות = AddPrefixesCheckBox.Checked
            ' The option checkboxes are stored and saved only once a search has actually started.
            My.Settings.חפש_בכל_המאגרים = SearchAllCheckBox.Checked
            My.Settings.Save()
            Me.Hide()
        End With
    End Sub
End Class
