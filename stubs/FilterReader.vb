' Stand-in for the EPocalipse.IFilter library, which reads documents through the Windows IFilter host.
Namespace Global.EPocalipse.IFilter
    Public Class FilterReader
        Inherits IO.TextReader
        Public Sub New(ByVal filePath As String)
            Throw New NotImplementedException()
        End Sub
    End Class
End Namespace
