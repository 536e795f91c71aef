''' <summary>
''' Drives IndexManager and its dialogs through button clicks, with Modal running code while each
''' modal window is open and collecting the windows it saw. The tests cover creating, opening and
''' deleting an index folder, editing the file list, building with progress and stop, and reading a
''' built index back through Search. ManagerOn seeds the index list and selects its first entry,
''' Drop feeds the list a file drop, and Build clicks start and waits for the build timer to stop.
''' </summary>
Public Class IndexTests
    Private data As String

    <SetUp> Public Sub FreshData()
        data = UseFreshDataFolder()
    End Sub

    ''' <summary>
    ''' MessageText turns each window Modal saw into its text, so that refusals can be counted and
    ''' compared.
    ''' </summary>
    Private Function Messages(ByVal seen As List(Of Form)) As String()
        Return seen.Select(Function(f) MessageText(f)).ToArray()
    End Function

    <Test> Public Sub NewIndexRefusesEmptyFolderOrNameElseMakesListsAndSelectsIt()
        Dim manager As New IndexManager
        manager.Show()
        Dim parent As String = NewFolder()
        Dim refused As New List(Of String)
        ' Inside Form3, three OK clicks are refused in turn: nothing filled in, a folder but no
        ' name, and a name already held by a file. Each nested Modal collects the message that its
        ' click raised.
        Modal(Sub() manager.NewProfileButton.PerformClick(), act:=Sub(dialog)
                                                         Dim form3 As Form3 = dialog
                                                         refused.AddRange(Messages(Modal(Sub() form3.OK_Button.PerformClick())))
                                                         form3.SaveFolderLabel.Text = parent
                                                         refused.AddRange(Messages(Modal(Sub() form3.OK_Button.PerformClick())))
                                                         ' A name that a file in the folder already holds cannot become a folder.
                                                         File.WriteAllText(parent & "/taken", "")
                                                         form3.IndexNameBox.Text = "taken"
                                                         refused.AddRange(Messages(Modal(Sub() form3.OK_Button.PerformClick())))
                                                         ' After a refusal the wait cursor must be put back.
                                                         Assert.That(form3.Cursor, [Is].EqualTo(Cursors.Default))
                                                         form3.IndexNameBox.Text = "ספרים"
                                                         form3.OK_Button.PerformClick()
                                                     End Sub)
        Assert.That(refused.Count, [Is].EqualTo(3))
        ' Each refusal must carry its own message text.
        Assert.That(refused.Distinct().Count(), [Is].EqualTo(3))
        ' The folder is joined with a backslash; the manager must select it, and the index list
        ' must hold only it.
        Dim index As String = parent & "\ספרים"
        Assert.That(Directory.Exists(index))
        Assert.That(manager.ProfileCombo.Text, [Is].EqualTo(index))
        Dim listed As New ComboBox
        Module1.LoadIndexList(listed)
        Assert.That(listed.Items.Cast(Of String)(), [Is].EqualTo({index}))
        manager.Close()
    End Sub

    <Test> Public Sub OpenIndexListsABuiltIndexFolderAndRefusesAnother()
        Dim manager As New IndexManager
        manager.Show()
        manager.FolderDialog.SelectedPath = NewFolder()
        Dim seen = Modal(Sub() manager.OpenProfileButton.PerformClick())
        ' A folder without Start_SavingFileName.dat is refused and not added.
        Assert.That(seen.Count, [Is].EqualTo(2), "the folder dialog, then the refusal")
        Assert.That(manager.ProfileCombo.Items.Count, [Is].EqualTo(0))
        Dim index As String = NewFolder()
        ' An empty marker file is enough for the folder to be accepted.
        File.WriteAllText(index & "\Start_SavingFileName.dat", "")
        manager.FolderDialog.SelectedPath = index
        Modal(Sub() manager.OpenProfileButton.PerformClick())
        Assert.That(manager.ProfileCombo.Text, [Is].EqualTo(index))
        Dim listed As New ComboBox
        Module1.LoadIndexList(listed)
        Assert.That(listed.Items.Cast(Of String)(), [Is].EqualTo({index}))
        manager.Close()
    End Sub

    Private Function ManagerOn(ByVal index As String) As IndexManager
        ' Called before the manager is made, so that its combo loads this folder as item 0 for
        ' SelectedIndex to pick.
        App.Forms.Form3.CopyStringToLines(FileMode.Create, Nothing, index)
        Dim manager As New IndexManager
        manager.Show()
        manager.ProfileCombo.SelectedIndex = 0
        Return manager
    End Function

    Private Function Descendants(ByVal parent As Control) As IEnumerable(Of Control)
        ' Flattens the control tree depth first; it is used to find the Open button inside the
        ' file dialog.
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(Descendants(c)))
    End Function

    Private Sub Drop(ByVal manager As IndexManager, ByVal ParamArray paths() As String)
        Dim dropped As New DragEventArgs(New DataObject(DataFormats.FileDrop, paths), 0, 0, 0, DragDropEffects.All, DragDropEffects.All)
        ' The private handler FileList_DragDrop is called through reflection with FileDrop data
        ' because no real drag takes place, so renaming the handler breaks this.
        manager.GetType().GetMethod("FileList_DragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(manager, New Object() {manager.FileList, dropped})
    End Sub

    <Test> Public Sub FileListAddsDropsRemovesClearsKeepsTenAndComesBackFromIndl()
        Dim index As String = NewFolder()
        Dim manager As IndexManager = ManagerOn(index)
        Dim docs As String = NewFolder()
        File.WriteAllText(docs & "/a.txt", "")
        manager.AddFilesDialog.FileName = docs & "/a.txt"
        ' The mnemonic ampersand is stripped before the button text is matched.
        Modal(Sub() manager.AddFilesButton.PerformClick(), act:=Sub(dialog) Descendants(dialog).OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Open").PerformClick())
        manager.FolderDialog.SelectedPath = docs
        Modal(Sub() manager.AddFolderButton.PerformClick())
        Drop(manager, docs & "/b.txt", docs & "/c.txt")
        ' Items keep the order in which they were added, and dropped paths need not exist.
        Assert.That(manager.FileList.Items.Cast(Of String)(), [Is].EqualTo({docs & "/a.txt", docs, docs & "/b.txt", docs & "/c.txt"}))
        manager.FileList.SelectedItem = docs
        manager.RemoveSelectedButton.PerformClick()
        Assert.That(manager.FileList.Items.Count, [Is].EqualTo(3))
        manager.ClearListButton.PerformClick()
        Assert.That(manager.FileList.Items.Count, [Is].EqualTo(0))

        Drop(manager, docs & "/1.txt", docs & "/2.txt")
        ' 1 and 2 are already listed, so this drop adds 3 to 10 and stops at the limit of ten,
        ' leaving out 11 and 12; duplicates are not added twice.
        Drop(manager, Enumerable.Range(1, 12).Select(Function(i) docs & "/" & i & ".txt").ToArray())
        Assert.That(manager.FileList.Items.Cast(Of String)(), [Is].EqualTo(Enumerable.Range(1, 10).Select(Function(i) docs & "/" & i & ".txt")))
        Dim seen = Modal(Sub() Drop(manager, docs & "/more.txt"))
        Assert.That(seen.Count, [Is].EqualTo(1))
        Assert.That(manager.FileList.Items.Count, [Is].EqualTo(10))
        ' A drop on a full list raises one message and adds nothing, and both add buttons are
        ' disabled.
        Assert.That(manager.AddFilesButton.Enabled Or manager.AddFolderButton.Enabled, [Is].False)

        ' indl.dat holds length-prefixed strings in Module1.FileEncoding. Setting the selection to
        ' -1 first makes selecting item 0 again a change, which reloads the list from the file.
        Dim writer As New BinaryWriter(File.Open(index & "\indl.dat", FileMode.Create), Module1.FileEncoding)
        writer.Write(docs & "/a.txt") : writer.Write(docs)
        writer.Close()
        manager.ProfileCombo.SelectedIndex = -1
        manager.ProfileCombo.SelectedIndex = 0
        Assert.That(manager.FileList.Items.Cast(Of String)(), [Is].EqualTo({docs & "/a.txt", docs}))
        manager.Close()
    End Sub
    ''' <summary>
    ''' Status text read from the progress window before Build closes it.
    ''' </summary>
    Private status As String

    ''' <summary>Clicks build; stopNow presses the progress window's stop button as soon as it shows.</summary>
    Private Function Build(ByVal manager As IndexManager, Optional ByVal stopNow As Boolean = False) As IndexBuilder.BuildProgress
        ' The progress window is the modal one; the act spins DoEvents until UpdateTimer stops, so
        ' the build has ended before its status and Builder.Progress are read.
        Modal(Sub() manager.StartButton.PerformClick(), act:=Sub(window)
                                                         If stopNow Then DirectCast(window, IndexProgressForm).btnStop.PerformClick()
                                                         Do While manager.UpdateTimer.Enabled
                                                             Application.DoEvents()
                                                         Loop
                                                         status = DirectCast(window, IndexProgressForm).lblStatus.Text
                                                         window.Close()
                                                     End Sub)
        Return manager.Builder.Progress
    End Function

    <Test> Public Sub BuildIndexesFilesAndFoldersShowsProgressAndSkipsUnreadable()
        Dim index As String = NewFolder()
        Dim manager As IndexManager = ManagerOn(index)
        Dim docs As String = NewFolder()
        File.WriteAllText(docs & "/one.txt", "שלום עולם hello world")
        File.WriteAllText(docs & "/two.html", "<html><body><p>שלום</p> בית ספר</body></html>")
        Directory.CreateDirectory(docs & "/deep")
        File.WriteAllText(docs & "/deep/three.txt", "alpha beta")
        manager.IncludeSubfoldersCheckBox.Checked = True
        Drop(manager, docs, docs & "/missing.txt")
        Dim progress = Build(manager)
        ' With subfolders on, the folder yields three files and the missing path adds a fourth.
        ' Three are read, missing.txt is skipped, and the progress bar ends at three.
        Assert.That({progress.TotalFiles, progress.IndexedFiles, progress.SkippedFiles}, [Is].EqualTo({4, 3, 1}))
        Assert.That(status, [Is].EqualTo(progress.StatusText))
        Assert.That(App.Forms.IndexProgressForm.pbProgress.Value, [Is].EqualTo(3))
        Assert.That(File.Exists(index & Module1.SunFileName) And File.Exists(index & "\Start_SavingFileName.dat"))
        Dim reader As New BinaryReader(File.OpenRead(index & "\indl.dat"), Module1.FileEncoding)
        ' indl.dat keeps the dropped entries in drop order, not the files found inside them.
        Assert.That({reader.ReadString(), reader.ReadString()}, [Is].EqualTo({docs, docs & "/missing.txt"}))
        reader.Close()
        manager.Close()
    End Sub

    <Test> Public Sub StopEndsTheBuildAfterTheCurrentFile()
        Dim index As String = NewFolder()
        Dim manager As IndexManager = ManagerOn(index)
        Dim docs As String = NewFolder()
        ' Four hundred files of 3000 words each keep the build running long enough for stop to
        ' take effect before it ends.
        Dim text As String = String.Join(" ", Enumerable.Range(1, 3000).Select(Function(i) "מילה" & i))
        For i As Integer = 1 To 400
            File.WriteAllText(docs & "/" & i & ".txt", text)
        Next
        Drop(manager, docs)
        Dim progress = Build(manager, stopNow:=True)
        Assert.That(progress.IndexedFiles, [Is].GreaterThan(0).And.LessThan(400))
        ' The stopped status must differ from the status of a full build of the same index on a
        ' fresh manager.
        Assert.That(status, [Is].EqualTo(progress.StatusText).And.Not.EqualTo(Build(ManagerOn(index)).StatusText))
    End Sub

    <Test> Public Sub DeleteAsksThenRemovesTheFolderAndItsEntry()
        Dim index As String = NewFolder()
        Dim manager As IndexManager = ManagerOn(index)
        ' Answering No leaves the folder in place. Yes removes the folder and its combo entry and
        ' empties the index list file.
        Modal(Sub() manager.DeleteProfileButton.PerformClick(), DialogResult.No)
        Assert.That(Directory.Exists(index))
        Modal(Sub() manager.DeleteProfileButton.PerformClick(), DialogResult.Yes)
        Assert.That(Directory.Exists(index), [Is].False)
        Assert.That(manager.ProfileCombo.Items.Count, [Is].EqualTo(0))
        Assert.That(File.ReadAllBytes(Module1.IndexListPath), [Is].Empty)
        manager.Close()
    End Sub

    <Test> Public Sub BuiltIndexIsReadBackBySearchAtLoadTextPositions()
        Dim docs As String = NewFolder()
        File.WriteAllText(docs & "/1.txt", "target alpha" & vbCrLf & "beta target")
        File.WriteAllText(docs & "/2.txt", "gamma delta")
        File.WriteAllText(docs & "/3.txt", String.Join(" ", Enumerable.Repeat("filler", 70000)) & " שלום target")
        Dim index As String = BuildIndex(New List(Of String) From {docs & "/1.txt", docs & "/2.txt", docs & "/3.txt"})
        ' LoadText is private, so it is called through reflection on a new Search to get the
        ' pieces that each result's positions are checked against.
        Dim loadText = GetType(Search).GetMethod("LoadText", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim results = Find(index, "target").Results
        Assert.That(results.Select(Function(r) r.FilePath), [Is].EqualTo({docs & "/1.txt", docs & "/3.txt"}))
        For Each result In results
            Dim pieces() As String = loadText.Invoke(New Search, New Object() {result.FilePath})
            ' Positions count pieces from 1, so p - 1 indexes the array.
            Dim expected = Enumerable.Range(1, pieces.Length).Where(Function(p) pieces(p - 1) = "target")
            Assert.That(result.Positions, [Is].EqualTo(expected))
        Next
        ' The 70000 fillers put שלום past position 70000, so positions that large must be stored
        ' and read back.
        Assert.That(Find(index, "שלום").Results.Single().Positions.Single(), [Is].GreaterThan(70000))
        Assert.That(Find(index, "nothere").Results, [Is].Empty)
    End Sub
End Class
