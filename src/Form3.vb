Imports System.IO

Public Class Form3
    ''' <summary>
    ''' Paths of the existing indexes. OK_Button_Click checks the new path against them, so this
    ''' must be set before OK is clicked, because Contains throws on Nothing.
    ''' </summary>
    Public Lines() As String


    Private Sub BrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseButton.Click
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The label text also holds the chosen folder, and OK_Button_Click reads it back from
            ' here.
            SaveFolderLabel.Text = FolderBrowserDialog1.SelectedPath
            IndexNameBox.Focus()
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Const rtlReading = MsgBoxStyle.MsgBoxRtlReading
        If SaveFolderLabel.Text = "" Then
            MsgBox("לא נבחרה תיקיה לשמירת האינדקס !", MsgBoxStyle.Critical Or rtlReading Or MsgBoxStyle.MsgBoxRight, Nothing)
            BrowseButton.Focus()
        Else
            If IndexNameBox.Text = "" Then
                MsgBox("לא נבחר שם לאינדקס !", MsgBoxStyle.Critical Or rtlReading Or MsgBoxStyle.MsgBoxRight, Nothing)
                IndexNameBox.Focus()
            Else
                Dim newIndexPath As String
                ' The folder and the name are joined with a backslash, so C:\Data and Books give
                ' C:\Data\Books. This exact string is both the duplicate key and the saved entry.
                newIndexPath = (SaveFolderLabel.Text) + "\" + IndexNameBox.Text
                ' The default string equality is case-sensitive, so Books and books count as
                ' different names.
                If Lines.Contains(newIndexPath) = True Then
                    MsgBox("אינדקס עם שם זהה כבר קיים !", MsgBoxStyle.Critical Or rtlReading Or MsgBoxStyle.MsgBoxRight, Nothing)

                Else

                    Me.Cursor = Windows.Forms.Cursors.WaitCursor
                    ' The folder is created before the entry is saved, so a name that cannot
                    ' become a folder is refused and never listed.
                    Try
                        System.IO.Directory.CreateDirectory(newIndexPath)
                        ' Passing Nothing for ComboList sends the call to the single-line branch,
                        ' so only the new path is added after the existing entries.
                        CopyStringToLines(FileMode.Append, Nothing, newIndexPath)
                        ' Setting DialogResult closes the modal form and reports success to the
                        ' caller.
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical Or rtlReading Or MsgBoxStyle.MsgBoxRight, Nothing)
                        IndexNameBox.Focus()
                    End Try
                    ' The catch does not rethrow, so the cursor is reset after both success and
                    ' failure.
                    Me.Cursor = Windows.Forms.Cursors.Default
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' With ComboList, every item is written; otherwise only line. The FileMode decides whether
    ''' the list is extended or replaced.
    ''' </summary>
    Public Sub CopyStringToLines(ByVal FileMode As FileMode, Optional ByVal ComboList As System.Windows.Forms.ComboBox = Nothing, Optional ByVal line As String = "")
        ' Append keeps the entries already in the file, while Create replaces them. Write(String)
        ' stores length-prefixed strings, so the file must be read back with a BinaryReader using
        ' the same encoding.
        Dim bw As New BinaryWriter(File.Open(Module1.IndexListPath, FileMode), Module1.FileEncoding)
        If Not ComboList Is Nothing Then
            Dim Item As String
            For Each Item In ComboList.Items
                bw.Write(Item)
            Next
        Else
            bw.Write(line)
        End If
        bw.Close()
    End Sub

    Private Sub IndexNameBox_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles IndexNameBox.PreviewKeyDown
        ' Enter only moves focus to OK, so pressing it does not submit the form.
        If e.KeyCode = Keys.Enter Then
            OK_Button.Focus()
        End If
    End Sub

End Class
