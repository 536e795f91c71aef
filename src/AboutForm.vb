' Runs the About dialog's two actions, both built on strings joined from AboutActionText. Clicking
' the link label passes a mailto URI to Process.Start so the shell opens a new message. The button
' writes an embedded text resource to an HTML file in the temp folder, then opens that file. Each
' handler catches every exception and shows its message in a right-to-left critical message box,
' so a failed launch or write never leaves the form.
Imports System.IO
Public Class AboutForm
    ''' <summary>
    ''' The link is marked visited before the launch, so it shows as visited even when Process.Start
    ''' throws.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        LinkLabel1.LinkVisited = True
        Try
            ' The 62 fields are joined in order 00 through 61; a skipped or swapped term corrupts
            ' the URI.
            System.Diagnostics.Process.Start(AboutActionText.MailLink00 + AboutActionText.MailLink01 + AboutActionText.MailLink02 + AboutActionText.MailLink03 + AboutActionText.MailLink04 + AboutActionText.MailLink05 + AboutActionText.MailLink06 + AboutActionText.MailLink07 + AboutActionText.MailLink08 + AboutActionText.MailLink09 +
                                             AboutActionText.MailLink10 + AboutActionText.MailLink11 + AboutActionText.MailLink12 + AboutActionText.MailLink13 + AboutActionText.MailLink14 + AboutActionText.MailLink15 + AboutActionText.MailLink16 + AboutActionText.MailLink17 + AboutActionText.MailLink18 + AboutActionText.MailLink19 + AboutActionText.MailLink20 +
                                             AboutActionText.MailLink21 + AboutActionText.MailLink22 + AboutActionText.MailLink23 + AboutActionText.MailLink24 + AboutActionText.MailLink25 + AboutActionText.MailLink26 + AboutActionText.MailLink27 + AboutActionText.MailLink28 + AboutActionText.MailLink29 + AboutActionText.MailLink30 + AboutActionText.MailLink31 +
                                             AboutActionText.MailLink32 + AboutActionText.MailLink33 + AboutActionText.MailLink34 + AboutActionText.MailLink35 + AboutActionText.MailLink36 + AboutActionText.MailLink37 + AboutActionText.MailLink38 + AboutActionText.MailLink39 + AboutActionText.MailLink40 + AboutActionText.MailLink41 + AboutActionText.MailLink42 + AboutActionText.MailLink43 + AboutActionText.MailLink44 + AboutActionText.MailLink45 + AboutActionText.MailLink46 + AboutActionText.MailLink47 + AboutActionText.MailLink48 + AboutActionText.MailLink49 + AboutActionText.MailLink50 + AboutActionText.MailLink51 + AboutActionText.MailLink52 + AboutActionText.MailLink53 + AboutActionText.MailLink54 + AboutActionText.MailLink55 + AboutActionText.MailLink56 + AboutActionText.MailLink57 + AboutActionText.MailLink58 + AboutActionText.MailLink59 + AboutActionText.MailLink60 + AboutActionText.MailLink61)
        Catch ex As Exception
            ' MsgBoxRight and MsgBoxRtlReading right-align the Hebrew message text and lay it out
            ' right-to-left.
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading)
        End Try
    End Sub
    ''' <summary> Designer Initialization Sub</summary>
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Writes the price-list resource to disk and opens it, so it can be shown outside the
    ''' application.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim catalogPath As String
            ' ExpandEnvironmentVariables replaces %Temp% with the user's temp folder; a variable
            ' that is not defined is left as literal text.
            catalogPath = Environment.ExpandEnvironmentVariables(AboutActionText.TempPath00 + AboutActionText.TempPath01 + AboutActionText.TempPath02 + AboutActionText.TempPath03 + AboutActionText.TempPath04 + AboutActionText.TempPath05 + AboutActionText.TempPath06 + AboutActionText.TempPath07 + AboutActionText.TempPath08 + AboutActionText.TempPath09 + AboutActionText.TempPath10 + AboutActionText.TempPath11 + AboutActionText.TempPath12 + AboutActionText.TempPath13 + AboutActionText.TempPath14 + AboutActionText.TempPath15 + AboutActionText.TempPath16 + AboutActionText.TempPath17)
            ' Each click overwrites any earlier copy, so the file always matches the current
            ' resource; UTF-8 output keeps the Hebrew text intact.
            System.IO.File.WriteAllText(catalogPath, My.Resources.מחירון, System.Text.Encoding.UTF8)
            ' This must follow the write, because it opens the finished file with the program
            ' registered for .html.
            Process.Start(catalogPath)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading)
        End Try
    End Sub
End Class
