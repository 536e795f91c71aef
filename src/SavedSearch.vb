''' <summary>
''' One search as the search window saves it in his.dat: its word groups with their options.
''' </summary>
<Serializable()> _
Public Class SavedSearch
    Public Groups As New List(Of SavedGroup)

    <Serializable()> _
    Public Class SavedGroup
        Public Words As New List(Of SavedWord)
        Public Ordered As Boolean
        Public Distance As Integer
    End Class

    <Serializable()> _
    Public Class SavedWord
        Public Text As String
        Public Tag As Object
        Public IsReadOnly As Boolean
    End Class
End Class
