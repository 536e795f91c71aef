Imports System.IO

Public Class Form3
    Public Lines() As String


    Private Sub BrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SrcFolderLabel.Text = FolderBrowserDialog1.SelectedPath
            SrcFolder.Focus()
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Const otherButton = MsgBoxStyle.MsgBoxRtlReading
        If SrcFolderLabel.Text = "" Then
            MsgBox("לא נבחרה תיקיה לשמירת האינדקס !", MsgBoxStyle.Critical Or otherButton Or MsgBoxStyle.MsgBoxRight, Nothing)
            BrowseButton.Focus()
        Else
            If SrcFolder.Text = "" Then
                MsgBox("לא נבחר שם לאינדקס !", MsgBoxStyle.Critical Or otherButton Or MsgBoxStyle.MsgBoxRight, Nothing)
                SrcFolder.Focus()
            Else
                Dim New_Addon As String
                New_Addon = (SrcFolderLabel.Text) + "\" + SrcFolder.Text
                ' Lines must be set before OK is clicked. The match is exact and case-sensitive.
                If Lines.Contains(New_Addon) = True Then
                    MsgBox("אינדקס עם שם זהה כבר קיים !", MsgBoxStyle.Critical Or otherButton Or MsgBoxStyle.MsgBoxRight, Nothing)

                Else

                    Me.Cursor = Windows.Forms.Cursors.WaitCursor
                    ' The folder is created before the entry is saved, so a name that cannot
                    ' become a folder is refused and never listed.
                    Try
                        System.IO.Directory.CreateDirectory(New_Addon)
                        CopyStringToLines(FileMode.Append, Nothing, New_Addon)
                        ' Setting DialogResult closes the modal dialog.
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical Or otherButton Or MsgBoxStyle.MsgBoxRight, Nothing)
                        SrcFolder.Focus()
                    End Try
                    Me.Cursor = Windows.Forms.Cursors.Default
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' With ComboList, every item is written; otherwise only LineLine. The FileMode decides whether
    ''' the list is extended or replaced.
    ''' </summary>
    Public Sub CopyStringToLines(ByVal FileMode As FileMode, Optional ByVal ComboList As System.Windows.Forms.ComboBox = Nothing, Optional ByVal LineLine As String = "")
        ' Each Write(String) stores a length-prefixed string, so the list file is a run of such
        ' strings rather than text lines and must be read back with BinaryReader.ReadString.
        Dim bw As New BinaryWriter(File.Open(Module1.IndexListPath, FileMode), Module1.FileEncoding)
        If Not ComboList Is Nothing Then
            Dim Item As String
            For Each Item In ComboList.Items
                bw.Write(Item)
            Next
        Else
            bw.Write(LineLine)
        End If
        bw.Close()
    End Sub

    Private Sub SrcFolder_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles SrcFolder.PreviewKeyDown
        If e.KeyCode = Keys.Enter Then
            OK_Button.Focus()
        End If
    End Sub

End Class
