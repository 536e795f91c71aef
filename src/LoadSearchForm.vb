''' <summary>
''' The dialog of the search window's load button: it lists the searches saved in his.dat, and OK
''' hands the chosen one back as SelectedSearch.
''' </summary>
Public Class LoadSearchForm
    Inherits Form
    Public SelectedSearch As SavedSearch
    Private history As New List(Of SavedSearch)
    Friend SearchList As New ListBox With {.Dock = DockStyle.Fill}
    Friend WithEvents OkButton As New Button With {.Text = "אישור", .Dock = DockStyle.Bottom}
    Private CloseButton As New Button With {.Text = "ביטול", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Text = "טעינת חיפוש קודם"
        RightToLeft = RightToLeft.Yes
        StartPosition = FormStartPosition.CenterScreen
        Controls.AddRange({SearchList, OkButton, CloseButton})
        CancelButton = CloseButton
        ' A missing or unreadable history lists nothing.
        Try
            history = Module1.LoadObject(Module1.HistoryPath)
        Catch ex As Exception
        End Try
        For Each search As SavedSearch In history
            SearchList.Items.Add(String.Join(" | ", search.Groups.Select(Function(group) String.Join(" ", group.Words.Select(Function(word) word.Text)))))
        Next
    End Sub

    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click
        If SearchList.SelectedIndex < 0 Then Exit Sub
        SelectedSearch = history(SearchList.SelectedIndex)
        DialogResult = DialogResult.OK
    End Sub
End Class
