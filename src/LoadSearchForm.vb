Public Class LoadSearchForm
    Inherits Form
    Public SelectedSearch As SavedSearch
End Class
