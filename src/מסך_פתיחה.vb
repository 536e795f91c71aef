''' <summary>
''' The splash screen that My.Application shows while the main window loads.
''' </summary>
Public Class מסך_פתיחה
    Inherits Form

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        StartPosition = FormStartPosition.CenterScreen
        Size = New Size(320, 120)
        Controls.Add(New Label With {.Text = "תוכנת חיפוש", .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .Font = New Font("Tahoma", 16.0!)})
    End Sub
End Class
