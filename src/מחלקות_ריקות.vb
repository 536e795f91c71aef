''' <summary>
''' Declares two public classes that have no members, fields or behavior.
''' </summary>
Public Class מחלקה_ריקה_א
End Class

Public Class מחלקה_ריקה_ב
End Class
