Public Class DocxText
    Public Text As String
    Public Sub New(ByVal filePath As String)
        Throw New NotImplementedException()
    End Sub
End Class

Public Class XlsxText
    Public Text As String
    Public Sub New(ByVal filePath As String)
        Throw New NotImplementedException()
    End Sub
End Class
