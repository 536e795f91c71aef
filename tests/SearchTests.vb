''' <summary>
''' Drives the search window and the main results grid over small indexes built from temporary text
''' files, and also runs Search objects directly to check word matching, distance, order and passage
''' grouping. Each test starts with a fresh data folder and docs folder, both affix settings off,
''' and no stored search window, so the main window's start button opens a new one. ListIndexOf
''' builds an index and writes its folder into the index list that the search window reads. Search
''' fills the word boxes group by group, then pumps messages until the window's timer stops, while
''' Modal answers any dialog. History and hits files are read back from the paths set in setup.
''' </summary>
Public Class SearchTests
    Private docs As String
    Private main As MainForm
    Private window As SearchOptions

    <SetUp> Public Sub OpenMainWindow()
        ' This runs first, so every program file path points into an empty folder; the refusal
        ' test relies on no history file existing yet.
        UseFreshDataFolder()
        docs = NewFolder()
        ' Both affix settings start off, so a bare word is matched whole; the affix test turns
        ' them on only through the window's check boxes.
        App.Settings.הוסף_סיומות = False
        App.Settings.הוסף_קידומות = False
        ' Clears the stored search window, so the window read after the start button is clicked
        ' belongs to this test and carries no distances or check boxes from an earlier one.
        App.Forms.SearchOptions = Nothing
        main = App.Forms.MainForm
        main.Show()
    End Sub

    <TearDown> Public Sub CloseWindows()
        ' window is set only once a test has opened the search window, so tests that never open it
        ' skip this.
        If window IsNot Nothing Then window.Hide()
        main.Close()
    End Sub

    Private Function Doc(ByVal name As String, ByVal text As String) As String
        ' The returned path is built the same way as the written one, joined with a forward slash;
        ' a second call with the same name overwrites that file.
        File.WriteAllText(docs & "/" & name, text)
        Return docs & "/" & name
    End Function

    Private Function ListIndexOf(ByVal ParamArray files() As String) As String
        Dim index As String = BuildIndex(files.ToList())
        ' FileMode.Create is passed rather than an append mode, so the list starts afresh with the
        ' index just built.
        App.Forms.Form3.CopyStringToLines(FileMode.Create, Nothing, index)
        Return index
    End Function

    ''' <summary>The text boxes of one word group of the search window, top to bottom.</summary>
    Private Function Boxes(ByVal group As Integer) As TextBox()
        ' group is the position of a child container of GroupsBox, and Search uses each group's
        ' place in its argument list as that position.
        Return window.GroupsBox.Controls(group).Controls.OfType(Of TextBox)().ToArray()
    End Function

    Private Sub OpenSearchWindow()
        main.StartSearchButton.PerformClick()
        ' The window is read only after the click, because the click is what shows it; with no
        ' index list the click shows a message instead.
        window = App.Forms.SearchOptions
    End Sub

    ''' <summary>
    ''' Opens the search window, clears it, puts each group's words in its boxes, clicks search and
    ''' waits until the window's timer has shown the results. Returns the message boxes shown.
    ''' </summary>
    Private Function Search(ByVal ParamArray groups() As String) As List(Of Form)
        OpenSearchWindow()
        ' Clearing first keeps words left by an earlier Search call in the same test out of this
        ' one.
        window.ClearButton.PerformClick()
        For group As Integer = 0 To groups.Length - 1
            ' Words are split on single spaces and go into successive boxes of the group; a group
            ' with more words than boxes would fail on the index. Search() with no arguments
            ' leaves every box empty.
            Dim words() As String = groups(group).Split(" "c)
            For i As Integer = 0 To words.Length - 1
                Boxes(group)(i).Text = words(i)
            Next
        Next
        ' The click runs inside Modal, so any message box is closed with Cancel and returned; the
        ' inner loop lets the timer keep ticking until it disables itself, which is taken as the
        ' results being shown.
        Return Modal(Sub()
                         window.SearchButton.PerformClick()
                         Do While window.SearchTimer.Enabled
                             Application.DoEvents()
                         Loop
                     End Sub, DialogResult.Cancel)
    End Function

    Private Function GridColumn(ByVal column As Integer) As String()
        ' Skips the grid's new-row placeholder and reads each cell as a string; the tests read
        ' file names from column 2, hit counts from 3 and extensions from 5.
        Return main.ResultsGrid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(column).Value)).ToArray()
    End Function

    Private Function History() As List(Of SavedSearch)
        ' Reloads the history file on every call, so it reflects every search saved so far.
        Return Module1.LoadObject(Module1.HistoryPath)
    End Function

    <Test> Public Sub SearchFindsAWordGroupsWithinADistanceAndInOrderAndSavesEach()
        ' alpha is word 1 and delta word 4 in 1.txt (3 apart), while delta is 1 and alpha 6 in
        ' 2.txt (5 apart); alphabet in 3.txt is never found, as affixes are off.
        ListIndexOf(Doc("1.txt", "alpha beta gamma delta"), Doc("2.txt", "delta x x x x alpha"), Doc("3.txt", "alphabet soup"))
        Search("alpha")
        Assert.That(GridColumn(2), [Is].EquivalentTo({"1.txt", "2.txt"}))
        OpenSearchWindow()
        ' The value takes effect only when ApplyDistanceButton is clicked, so distance 3 admits
        ' 1.txt alone and distance 5 then admits both.
        window.DistanceForAll.Value = 3
        window.ApplyDistanceButton.PerformClick()
        Search("alpha", "delta")
        Assert.That(GridColumn(2), [Is].EqualTo({"1.txt"}))
        OpenSearchWindow()
        window.DistanceForAll.Value = 5
        window.ApplyDistanceButton.PerformClick()
        Search("alpha", "delta")
        Assert.That(GridColumn(2), [Is].EquivalentTo({"1.txt", "2.txt"}))
        OpenSearchWindow()
        window.AllInOrderCheckBox.Checked = True
        ' With order required, only 2.txt has delta before alpha.
        Search("delta", "alpha")
        Assert.That(GridColumn(2), [Is].EqualTo({"2.txt"}))
        ' Each of the four searches is saved once, with one group and then two groups three times;
        ' the last saved search begins with delta.
        Assert.That(History().Select(Function(s) s.Groups.Count), [Is].EqualTo({1, 2, 2, 2}))
        Assert.That(History().Last().Groups(0).Words(0).Text, [Is].EqualTo("delta"))
    End Sub

    <Test> Public Sub SuffixAndPrefixOptionsAddTheWildcardAndAreKept()
        ' With suffixes on, alpha also finds alphabet but not bigalpha; with prefixes on, it finds
        ' bigalpha but not alphabet. The exact word is found both times.
        ListIndexOf(Doc("1.txt", "alpha"), Doc("2.txt", "alphabet"), Doc("3.txt", "bigalpha"))
        OpenSearchWindow()
        window.AddSuffixesCheckBox.Checked = True
        Search("alpha")
        Assert.That(GridColumn(2), [Is].EquivalentTo({"1.txt", "2.txt"}))
        ' The window is still open from the last Search, so the boxes are switched on that same
        ' instance.
        window.AddSuffixesCheckBox.Checked = False
        window.AddPrefixesCheckBox.Checked = True
        Search("alpha")
        Assert.That(GridColumn(2), [Is].EquivalentTo({"1.txt", "3.txt"}))
        ' The check boxes are written through to the two settings that setup cleared: the one last
        ' checked is on and the other is off.
        Assert.That(App.Settings.הוסף_קידומות And Not App.Settings.הוסף_סיומות)
    End Sub

    ''' <summary>
    ''' Three refusals in turn: no words, a listed index folder that no longer exists, and an empty
    ''' index list. Each must show exactly one message, the three must differ, and none saves
    ''' history.
    ''' </summary>
    <Test> Public Sub SearchWindowRefusesNoWordsNoIndexAndAMissingIndexFolder()
        Dim index As String = ListIndexOf(Doc("1.txt", "alpha"))
        Dim messages As New List(Of String)
        messages.Add(MessageText(Search().Single()))
        Directory.Delete(index, True)
        messages.Add(MessageText(Search("alpha").Single()))
        ' An empty file keeps the index list present but lists no index, a separate case from the
        ' deleted folder.
        File.WriteAllBytes(Module1.IndexListPath, New Byte() {})
        messages.Add(MessageText(Search("alpha").Single()))
        Assert.That(messages.Distinct().Count(), [Is].EqualTo(3))
        Assert.That(File.Exists(Module1.HistoryPath), [Is].False)
    End Sub

    <Test> Public Sub ResultsAreSortedShownPickedResizedHighlightedAndOpened()
        Dim filler As String = String.Join(" ", Enumerable.Repeat("filler", 300))
        ' Hit counts are 1 for one.txt, 3 for three.txt (two at the start, one after 300 fillers)
        ' and 2 for two.html, so the results come sorted 3, 2, 1.
        ListIndexOf(Doc("one.txt", "word " & filler), Doc("three.txt", "word word " & filler & " word"), Doc("two.html", "<p>word</p> x word"))
        Search("word")
        Assert.That(GridColumn(3), [Is].EqualTo({"3", "2", "1"}))
        Dim shown As String = File.ReadAllText(Module1.HitsPath)
        ' The hits page written for the shown result marks each hit, starting with MarkStart.
        StringAssert.Contains(Module1.SharedData.MarkStart & "word", shown)

        ' The header handler is private, so it is invoked by reflection with row -1, as a header
        ' click would send; a second click on the count column turns the order ascending.
        Dim headerClick = Sub(column As Integer) main.GetType().GetMethod("ResultsGrid_ColumnHeaderMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, {main.ResultsGrid, New DataGridViewCellMouseEventArgs(column, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
        headerClick(3)
        Assert.That(GridColumn(3), [Is].EqualTo({"1", "2", "3"}))
        headerClick(0)
        Assert.That(GridColumn(5), [Is].EqualTo({".txt", ".txt", ".html"}))

        ' A mouse click on the third row picks it.
        Dim cell As Rectangle = main.ResultsGrid.GetCellDisplayRectangle(2, 2, False)
        Dim press As New MouseEventArgs(MouseButtons.Left, 1, cell.X + 2, cell.Y + 2, 0)
        ' Down and up go straight to the grid's protected handlers at a point two pixels inside
        ' the cell, as a real click would.
        For Each handler As String In {"OnMouseDown", "OnMouseUp"}
            main.ResultsGrid.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.ResultsGrid, {press})
        Next
        Dim picked As String = File.ReadAllText(Module1.HitsPath)
        Assert.That(picked, [Is].Not.EqualTo(shown))
        ' After the column 0 sort the third row is two.html, and its page must close a mark after
        ' both of its words.
        Assert.That(picked.Split({"word" & Module1.SharedData.MarkEnd}, StringSplitOptions.None).Length - 1, [Is].EqualTo(2), "both hits, the file's last word among them")
        main.ResultsGrid.Rows(0).Selected = True
        ' The page length is taken with a filler-heavy row shown, so cutting the page size to 20
        ' must give a shorter page.
        Dim wide As Integer = File.ReadAllText(Module1.HitsPath).Length
        main.PageSizeComboBox.Text = "20"
        Assert.That(Module1.SharedData.ContextWidth, [Is].EqualTo(20))
        Assert.That(File.ReadAllText(Module1.HitsPath).Length, [Is].LessThan(wide))

        main.HighlightButton.PerformClick()
        Assert.That(main.HighlightButton.Checked, [Is].True)
        ' A double click on a row and the open-file menu both try to open the document, and each
        ' ends in exactly one message.
        Dim seen = Modal(Sub() main.GetType().GetMethod("ResultsGrid_MouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main, {main.ResultsGrid, Nothing}))
        Assert.That(seen.Count, [Is].EqualTo(1), "the file cannot be opened here")
        seen = Modal(Sub() main.OpenFileMenuItem.PerformClick())
        Assert.That(seen.Count, [Is].EqualTo(1))
    End Sub

    <Test> Public Sub StopEndsTheSearchAfterTheCurrentEntry()
        ' One 200000-word file listed nine times makes a search long enough to stop partway; with
        ' both affixes on, 9999 matches inside many of the words.
        Dim big As String = Doc("big.txt", String.Join(" ", Enumerable.Range(1, 200000).Select(Function(i) "w" & i)))
        ListIndexOf(Enumerable.Repeat(big, 9).ToArray())
        OpenSearchWindow()
        window.AddSuffixesCheckBox.Checked = True
        window.AddPrefixesCheckBox.Checked = True
        Boxes(0)(0).Text = "9999"
        ' The search is started without waiting for its timer, so the stop button is clicked while
        ' it runs; its confirmation is answered Yes.
        Modal(Sub() window.SearchButton.PerformClick())
        Modal(Sub() main.StopSearchButton.PerformClick(), DialogResult.Yes)
        Assert.That(Module1.SharedData.Interrupt, [Is].True)
        Do While window.SearchTimer.Enabled
            Application.DoEvents()
        Loop
        ' The timer runs on until the current entry finishes, so some of the nine entries have
        ' results but not all.
        Assert.That(Module1.SharedData.Results.Count, [Is].GreaterThan(0).And.LessThan(9))
    End Sub

    <Test> Public Sub HistoryPutsAnEarlierSearchBackAndCancelChangesNothing()
        ListIndexOf(Doc("1.txt", "alpha beta"))
        OpenSearchWindow()
        window.DistanceForAll.Value = 7
        window.ApplyDistanceButton.PerformClick()
        ' The first saved search has distance 7 and groups alpha and "beta gamma"; the second is
        ' beta alone.
        Search("alpha", "beta gamma")
        Search("beta")
        OpenSearchWindow()
        window.DistanceForAll.Value = 1
        window.ApplyDistanceButton.PerformClick()
        ' A word typed with a space after it moves on to the next box before the load is clicked.
        Dim typed As TextBox = Boxes(0)(0)
        typed.Text = "typed"
        typed.GetType().GetMethod("OnPreviewKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(typed, {New PreviewKeyDownEventArgs(Keys.Space)})
        typed.Text = "typed "
        ' The key handler is called before the trailing space is typed, as a real key press would
        ' be, so the box drops the space.
        Assert.That(typed.Text, [Is].EqualTo("typed"))
        Dim pick = Sub(dialog As Form)
                       Dim load As LoadSearchForm = dialog
                       Assert.That(load.SearchList.Items.Count, [Is].EqualTo(2))
                       load.SearchList.SelectedIndex = 0
                       load.OkButton.PerformClick()
                   End Sub
        ' pick checks that both saved searches are listed, chooses the first and confirms. Loading
        ' then replaces the typed word and the distance 1 just applied with the saved words and
        ' distance 7.
        Modal(Sub() window.LoadSearchButton.PerformClick(), act:=pick)
        Assert.That({Boxes(0)(0).Text, Boxes(1)(0).Text, Boxes(1)(1).Text}, [Is].EqualTo({"alpha", "beta", "gamma"}))
        Assert.That(window.Group2Distance.Value, [Is].EqualTo(7))
        Boxes(0)(0).Text = "changed"
        ' Cancelling the load dialog leaves the edited word in place.
        Modal(Sub() window.LoadSearchButton.PerformClick(), DialogResult.Cancel)
        Assert.That(Boxes(0)(0).Text, [Is].EqualTo("changed"))
    End Sub

    <Test> Public Sub ExactWordsMatchWholeAndTheWildcardStandsForAnyLetters()
        ' Runs without windows. abc matches only the whole word; a trailing star adds abcd, a
        ' leading star adds xabc, an inner star adds abxc, and *b* matches all four.
        Dim index As String = BuildIndex(New List(Of String) From {Doc("1.txt", "abc"), Doc("2.txt", "abcd"), Doc("3.txt", "xabc"), Doc("4.txt", "abxc")})
        Dim found = Function(pattern As String) Find(index, pattern).Results.Select(Function(r) Path.GetFileName(r.FilePath)).ToArray()
        Assert.That(found("abc"), [Is].EqualTo({"1.txt"}))
        Assert.That(found("abc*"), [Is].EqualTo({"1.txt", "2.txt"}))
        Assert.That(found("*abc"), [Is].EqualTo({"1.txt", "3.txt"}))
        Assert.That(found("a*c"), [Is].EqualTo({"1.txt", "4.txt"}))
        Assert.That(found("*b*"), [Is].EqualTo({"1.txt", "2.txt", "3.txt", "4.txt"}))
    End Sub

    <Test> Public Sub GroupsMustBeWithinTheirDistanceAndInOrderWhenAsked()
        Dim index As String = BuildIndex(New List(Of String) From {Doc("1.txt", "one two three four"), Doc("2.txt", "five six seven eight five seven")})
        ' Every group gets the same distance and ordered flag, and the result is the 1-based
        ' positions of all hits. In 1.txt one is 1 and three is 3: distance 2 fits and 1 does not,
        ' and reversed groups match only when order is off. At distance 1, one two three fits,
        ' while four is two past two.
        Dim positions = Function(distance As Short, ordered As Boolean, groups() As String)
                            Dim search As New Search
                            search.Folders.Add(index)
                            For Each group As String In groups
                                search.Terms.Add(New Search.SearchTerm With {.Distance = distance, .Ordered = ordered})
                                search.Terms.Last().Words.AddRange(group.Split(" "c).Select(Function(w) New Search.SearchTerm.TermWord With {.Text = w}))
                            Next
                            search.StartSearch()
                            Do While search.Status.IsRunning
                                Threading.Thread.Sleep(20)
                            Loop
                            Return search.Results.SelectMany(Function(r) r.Positions).ToArray()
                        End Function
        Assert.That(positions(2, False, {"one", "three"}), [Is].EqualTo({1, 3}))
        Assert.That(positions(1, False, {"one", "three"}), [Is].Empty)
        Assert.That(positions(2, False, {"three", "one"}), [Is].EqualTo({1, 3}))
        Assert.That(positions(2, True, {"three", "one"}), [Is].Empty)
        Assert.That(positions(2, True, {"one", "three"}), [Is].EqualTo({1, 3}))
        Assert.That(positions(1, False, {"one", "two", "three"}), [Is].EqualTo({1, 2, 3}))
        Assert.That(positions(1, False, {"one", "two", "four"}), [Is].Empty)
        ' "seven" at 3 is in both of the first two groups; "five" at 1 leads to it.
        Assert.That(positions(3, True, {"five seven", "seven", "eight"}), [Is].EqualTo({1, 3, 4}))
    End Sub

    <Test> Public Sub HitsCloserThanThePageSizeShareOnePassage()
        Dim filler As String = String.Join(" ", Enumerable.Repeat("filler", 50))
        ' Mark is word 1, then 52 after 50 fillers, then 153 after 100 more.
        Dim index As String = BuildIndex(New List(Of String) From {Doc("1.txt", "mark " & filler & " mark " & filler & " " & filler & " mark end")})
        Dim search As Search = Find(index, "mark")
        Dim passages = Function(width As Integer)
                           search.ContextWidth = width
                           search.ShowResult(1)
                           Dim page As String = File.ReadAllText(Module1.HitsPath)
                           ' Counts GroupStart on the page by comparing the page's length with and
                           ' without it.
                           Return (page.Length - page.Replace(search.GroupStart, "").Length) \ search.GroupStart.Length
                       End Function
        Dim one As Integer = passages(200)
        ' The count at width 200 is the unit. At 60 the gap of 51 still joins the first two marks
        ' but 101 does not, doubling it; at 20 every gap splits, tripling it.
        Assert.That({passages(60), passages(20)}, [Is].EqualTo({2 * one, 3 * one}))
    End Sub
End Class
