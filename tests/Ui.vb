<Assembly: Apartment(Threading.ApartmentState.STA)>

''' <summary>
''' Runs the program's windows the way a user would: answers the modal windows and message boxes
''' they open.
''' </summary>
Public Module Ui
    ''' <summary>
    ''' Runs action; every new modal window it opens is recorded and closed with answer, or handed to
    ''' act, which answers it, once ready says it may be.
    ''' </summary>
    Public Function Modal(ByVal action As Action, Optional ByVal answer As DialogResult = DialogResult.OK, Optional ByVal act As Action(Of Form) = Nothing, Optional ByVal ready As Func(Of Boolean) = Nothing) As List(Of Form)
        Dim seen As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()
        Dim before As Integer = seen.Count
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each shown As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                        If shown.Modal AndAlso Not seen.Contains(shown) AndAlso (ready Is Nothing OrElse ready()) Then
                                            seen.Add(shown)
                                            If act Is Nothing Then shown.DialogResult = answer Else act(shown)
                                        End If
                                    Next
                                End Sub
        closer.Start()
        Try
            action()
        Finally
            closer.Stop()
        End Try
        Return seen.Skip(before).ToList()
    End Function

    ''' <summary>The text of a message box that Modal recorded.</summary>
    Public Function MessageText(ByVal box As Form) As String
        Dim field = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(field Is Nothing, box.Text, CStr(field.GetValue(box)))
    End Function

    Public Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "search-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>Points the program's files (inds.dat, his.dat, hits.html ...) at a fresh folder.</summary>
    Public Function UseFreshDataFolder() As String
        Dim folder As String = NewFolder()
        Module1.IndexListPath = Path.Combine(folder, "inds.dat")
        Module1.HistoryPath = Path.Combine(folder, "his.dat")
        Module1.HitsPath = Path.Combine(folder, "hits.html")
        Module1.IndexScPath = Path.Combine(folder, "indsc.dat")
        Module1.SIndexPath = Path.Combine(folder, "sinds.dat")
        Return folder
    End Function

    ''' <summary>Builds an index of the files with the program's IndexBuilder and returns its folder.</summary>
    Public Function BuildIndex(ByVal files As List(Of String)) As String
        Dim index As String = NewFolder()
        Dim builder As New IndexBuilder
        builder.Start(files, Path.GetDirectoryName(index), Path.GetFileName(index), False, False, False)
        Do While builder.Progress.IsRunning
            Threading.Thread.Sleep(20)
        Loop
        Return index
    End Function

    ''' <summary>Runs a Search over the index for the word groups and waits for its thread.</summary>
    Friend Function Find(ByVal index As String, ByVal ParamArray groups() As String) As Search
        Dim search As New Search With {.Font = New Font("Tahoma", 12)}
        search.Folders.Add(index)
        For Each group As String In groups
            Dim term As New Search.SearchTerm
            term.Words.AddRange(group.Split(" "c).Select(Function(w) New Search.SearchTerm.TermWord With {.Text = w}))
            search.Terms.Add(term)
        Next
        search.StartSearch()
        Do While search.Status.IsRunning
            Threading.Thread.Sleep(20)
        Loop
        Return search
    End Function
End Module
