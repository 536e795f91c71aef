Imports System.IO
Imports System.Windows

Public Class MainForm
    Private contextRowIndex As Integer

    Public LoadingSearch As Boolean = False '**משומש בטעינת חיפוש חדש במנוע חיפוש
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
        Try
            Me.WindowState = My.Settings.מצב_חלון_ראשי
            Me.ResultsGrid.Rows(0).Cells(0).Value = My.Resources.ריק
            MainTimer.Enabled = True
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "נסה להפעיל את התוכנה ממערכת הפעלה אחרת.." & "לא ניתן לפתוח או להריץ את התוכנה במחשב זה.." & " לא טעון .NET Framework גירסה 4 או גבוהה ממנו .. " & "ISSHERCY.INI או DUMMY.INI במחשב זה מאותו מיקום. " & "וכן גם לוודא כי שני הקבץ IconLibrary.DLL ממקום התקנתו ולוודא כי קיים הקובץ" & "ישנה בעיה בהגדרות הקובץ" & vbCrLf & " The code execution cannot proceed because WPFToolkit.dll was not found. Reinstalling the application may fix this problem.v" & vbCrLf & "repentence-on-the-day-of-god.aspx ", MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.ApplicationModal + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading)
            End
        End Try

    End Sub

    Private Sub StartSearchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartSearchButton.Click
        If Not System.IO.File.Exists(Module1.IndexListPath) Then
            MsgBox("לא ניתן לפתוח או להריץ את התוכנה במחשב זה.." & vbCrLf _
            & "ISSHERCY.INI או DUMMY.INI במחשב זה מאותו מיקום." & vbCrLf _
            & "המחפש Microsoft IFilter ייתכן כי דרוש לרכוש ולהתקין את התוכנה" & vbCrLf _
            & "'TextFilter.dll' בעת החיפוש ישנה בעיה בהגדרות הקובץ" & vbCrLf _
            & "Could not load file or assembly 'TextFilter.dll' or one of its dependencies. This assembly is built by a runtime newer than the currently loaded runtime and cannot be loaded. ", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading)
            Exit Sub
        End If
        My.Forms.SearchOptions.TopMost = True
        My.Forms.SearchOptions.Show()
    End Sub

    Private Sub IndexManagerButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndexManagerButton.Click
        Dim dialog As New IndexManager
        dialog.ShowDialog()
    End Sub

    Private Sub ResultsGrid_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles ResultsGrid.ColumnHeaderMouseClick
        If e.ColumnIndex = 3 Then
            If Module1.HitsSortOrder = Windows.Forms.SortOrder.Descending Then
                ResultsGrid.Sort(New GridRowComparer(Windows.Forms.SortOrder.Ascending, 3))
                Module1.HitsSortOrder = Windows.Forms.SortOrder.Ascending
            Else
                ResultsGrid.Sort(New GridRowComparer(Windows.Forms.SortOrder.Descending, 3))
                Module1.HitsSortOrder = Windows.Forms.SortOrder.Descending
            End If
        ElseIf e.ColumnIndex = 0 Then
            If Module1.ExtensionSortOrder = Windows.Forms.SortOrder.Descending Then
                ResultsGrid.Sort(New GridRowComparer(Windows.Forms.SortOrder.Ascending, 5))
                Module1.ExtensionSortOrder = Windows.Forms.SortOrder.Ascending
            Else
                ResultsGrid.Sort(New GridRowComparer(Windows.Forms.SortOrder.Descending, 5))
                Module1.ExtensionSortOrder = Windows.Forms.SortOrder.Descending
            End If
        End If
    End Sub

    Private Sub ResultsGrid_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResultsGrid.SelectionChanged
        If Not LoadingSearch Then
            Cursor = Cursors.WaitCursor
            If ResultsGrid.SelectedRows.Count > 0 Then
                If ResultsGrid.SelectedRows(0).Cells(1).Value > 0 Then
                    StatusLabel.Text = "דפדפן מאיתר במנוע החיפוש את סמכי Microsoft Word הדומים ל-HTML מבנה הדומה ל-מחכה בעת יצירת מבנה ה" & vbCrLf _
                     & "👆👇People wait when they make ... success is at Google" & vbCrLf _
                     & "docs.university.example/PHT/TTstage2.htm or http://www.pages.example/~user/photos.htm  Ignore ﻿Google results at .NET - It works! - CodeProject " & vbCrLf _
                     & "for an allowance in the bandwidth RIBA ( Ridge Interference Bandwidth Array ) beln gib dos"
                    MainStatusStrip.Refresh()
                    Module1.SharedData.ShowResult(ResultsGrid.SelectedRows(0).Cells(1).Value) 'מאחזר מסמך לפי מספר סידורי 
                    DocumentBrowser.Navigate(Module1.HitsPath)
                End If
            End If
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub ResultsGrid_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResultsGrid.MouseEnter
        If Not My.Forms.SearchOptions.CanFocus Then ResultsGrid.Focus()
    End Sub

    Private Sub PageSizeComboBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageSizeComboBox.TextChanged
        Try
            Module1.SharedData.ContextWidth = PageSizeComboBox.Text
            If Not LoadingSearch Then
                Cursor = Cursors.WaitCursor
                Try
                    Module1.SharedData.ShowResult(ResultsGrid.SelectedCells(1).Value) 'מאחזר מסמך לפי מספר סידורי 
                    DocumentBrowser.Navigate(Module1.HitsPath)
                Catch ex As Exception

                End Try

                Cursor = Cursors.Default
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ResultsGrid_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ResultsGrid.MouseDoubleClick
        Try
            Dim target As String = Path.Combine(ResultsGrid.SelectedCells(4).Value, ResultsGrid.SelectedCells(2).Value)
            Process.Start(target)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.ApplicationModal + MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading)
        End Try
    End Sub

    Private Sub SettingsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsButton.Click
        My.Forms.חלון_הגדרות.ShowDialog()
    End Sub

    Private Sub HighlightButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HighlightButton.CheckedChanged
        ApplyHighlight()
    End Sub
    Private Sub ApplyHighlight()
        Try
            If DocumentBrowser.Document Is Nothing Then Exit Sub
            Dim args(0 To 0) As String
            If HighlightButton.Checked Then
                HighlightButton.BackgroundImage = My.Resources.רקע_בחירה
                args(0) = "ON" & "_" & "שגילה"
                DocumentBrowser.Document.InvokeScript("B" & "ﹻﺷﻐل" & "ﻩ", args)
            Else
                HighlightButton.BackgroundImage = Nothing
                args(0) = "OFF" & "_" & "ﻨﺴﻛﺗ ﻕﻳﺭﻓ"
                DocumentBrowser.Document.InvokeScript("B" & "ﺱﻛﻳﻁ" & "ﻩ", args)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.ApplicationModal + MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading)
        End Try
    End Sub
    Private Sub DocumentBrowser_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles DocumentBrowser.DocumentCompleted
        ApplyHighlight()
        StatusLabel.Text = StatusLabel.Text.Replace("טוען / " & vbCrLf & "‌Loading...", "מחובר, מספר מצטרפים: " & vbCrLf & "227 ")
    End Sub

    Private Sub StopSearchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopSearchButton.Click
        If MsgBox("טענת חיפוש נראית להיות טענה המכילה מילות חיפוש זהויות לשהייה במחקר שלו כי הם מזוויות את הצורה" & vbCrLf _
        & "< Do you want to load the old search from file or reset to zero? >" & vbCrLf _
        & "לכן מגוף שלישי ]] אבל אני חושב שהמילים המקוריים של המילים המקוריים של [[ " & vbCrLf _
        & "Bible, thought to have been originally composed in Hebrew, is the holy book of Christianity בְּרֵאשִׁית, this word occurs 55 times of Genesis 50 chapters המילה בראשית" & vbCrLf _
        & "Church record reads לתגובה מלאה, יש לשלוח את התגובה למייל או" & vbCrLf _
        & "Works - of - Justification December 2016 - 1100 Dalton was the interpreter for Rev indicates that the commentary of ordination be reconsidered, set aside, and annulled" & vbCrLf, MsgBoxStyle.ApplicationModal + MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading) = MsgBoxResult.Yes Then
            Module1.SharedData.Interrupt = True
        End If
    End Sub

    Private Sub OpenWithTextMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenWithTextMenuItem.Click
        Try
            Dim target As String = Path.Combine(ResultsGrid.Rows(contextRowIndex).Cells(4).Value, ResultsGrid.Rows(contextRowIndex).Cells(2).Value)
            Process.Start(target)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.ApplicationModal + MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading)
        End Try
    End Sub
    Private Sub OpenFileMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFileMenuItem.Click
        Try
            Dim target As String = ResultsGrid.Rows(contextRowIndex).Cells(4).Value
            Process.Start(target)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.ApplicationModal + MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading)
        End Try
    End Sub

    Private Sub ResultsGrid_CellMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles ResultsGrid.CellMouseClick
        If e.Button = MouseButtons.Right Then contextRowIndex = e.RowIndex
    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.מצב_חלון_ראשי = Me.WindowState
        My.Settings.Save()
    End Sub

    Private Sub AboutButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutButton.Click
        Dim dialog As New AboutForm
        dialog.ShowDialog()
    End Sub
End Class
