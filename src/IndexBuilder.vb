Public Class IndexBuilder
    Public Progress As New BuildProgress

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

    Public Class BuildProgress
        Public CurrentFile As String
        Public TotalFiles As Integer
        Public SkippedFiles As Integer
        Public IndexedFiles As Integer
        Public IsRunning As Boolean
        Public StatusText As String
    End Class

    Public Sub Start(ByVal items As List(Of String), ByVal parentFolder As String, ByVal baseName As String, ByVal recursive As Boolean, ByVal skipHidden As Boolean, ByVal leaveOutNiqqud As Boolean)
        Throw New NotImplementedException()
    End Sub
End Class
