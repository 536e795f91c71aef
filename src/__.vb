#Region "Imports"

Imports System.IO

#End Region

Public Class 楺滠

#Region "Variables"

    ''' <summary>
    ''' Reset when a scan starts and stopped when the timer sees the scan has ended.
    ''' </summary>
    Dim elapsedWatch As New Stopwatch

    Dim statusText As String

    ''' <summary>
    ''' Replaced with a new instance on each start. The timer reads its counters.
    ''' </summary>
    Public 楺沲 As IndexBuilder

    ''' <summary>
    ''' Rebuilt from the list on each start, in the same order as the saved file.
    ''' </summary>
    Public 楺沴 As New List(Of String)

#End Region

#Region "Sub - Timer"

    Private Sub UpdateTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles 楺滮.Tick

        Dim elapsed As TimeSpan = elapsedWatch.Elapsed
        ' The time reads hours, minutes, seconds and hundredths; for example 1:05:07.430 shows as
        ' "1s 5d 7.43ThSec". Hundredths are whole and take two digits, so 50 ms shows as 05.
        ' Maximum is set before Value so Value is checked against the new limit.
        statusText = "" & _
           "סה""כ זמן: " & Math.Floor(elapsed.TotalHours) & "s " & elapsed.Minutes & "d " & elapsed.Seconds & "." & (elapsed.Milliseconds \ 10).ToString("00") & "ThSec" & vbNewLine & _
           "מעבדים: " & 楺沲.Progress.CurrentFile & vbNewLine & _
           "קבצים עם שגיאה: " & 楺沲.Progress.StatusText & vbNewLine & _
           "קבצים שהושמו: " & 楺沲.Progress.IndexedFiles & vbNewLine & _
           "קבצים שהושמטו: " & 楺沲.Progress.SkippedFiles & vbNewLine & _
           "שגיאות: " & 楺沲.Progress.TotalFiles

        IndexProgressForm.lblOperationInfo.Text = statusText
        IndexProgressForm.pbProgress.Maximum = 楺沲.Progress.TotalFiles
        IndexProgressForm.pbProgress.Value = 楺沲.Progress.IndexedFiles

        ' A False flag means the scan has ended. The close command, timer and stopwatch are
        ' restored or stopped only here.
        If 楺沲.Progress.IsRunning = False Then

            SleepPreventer.AllowSleep()
            With IndexProgressForm
                .btnStop.Enabled = False
                ' This tests the text left from the earlier state, because the line below
                ' overwrites it.
                If .lblStatus.Text.Contains("הסתיימה") Then
                    .lblOperationInfo.Text = "סה""כ זמן: " & "s " & "d " & "." & "ThSec" & vbNewLine & _
                    "מעבדים: " & vbNewLine & _
                    "קבצים עם שגיאה: " & vbNewLine & _
                    "קבצים שהושמו: " & vbNewLine & _
                    "קבצים שהושמטו: " & vbNewLine & _
                    "שגיאות: "
                    .pbProgress.Value = .pbProgress.Maximum
                End If
                .lblStatus.Text = 楺沲.Progress.StatusText

                ' &HF060 is the system menu's Close command. Start passes it with &H2 and this
                ' passes it with &H0, so the two calls form a pair.
                Dim menuHandle As IntPtr = Module1.GetSystemMenu(.Handle, False)
                Module1.EnableMenuItem(menuHandle, &HF060, &H0)
            End With

            elapsedWatch.Stop()
            楺滮.Enabled = False
        End If

    End Sub

#End Region

#Region "Sub - Start"

    ''' <summary>
    ''' The checks run in order: a profile is selected, the list is not empty, and the base folder
    ''' exists. Only then does anything get written or started.
    ''' </summary>
    Private Sub StartButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 楺滨.Click

        If 楺滲.SelectedIndex < 0 Then
            MsgBox("" & _
                   "לא נבחרה פרופיל. יש לבחור פרופיל עם הוספת תיקיה, או לפתוח פרופיל קיים" & vbNewLine & _
                   "א. על-מנת להחליף תיקיה יש להוסיף באותו פרופיל את התיקיות להן מתייחס לע תוכנה, ואז לבצע הסרה" & vbNewLine & _
                   "ב. על-מנת ליצור פרופיל חדש [ ל -תיקיות אחרות], יש לפתוח פרופיל ריק או לבצע הוספת תיקיות, ולשמור", MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
        ElseIf 楺滪.Items.Count = 0 Then
            MsgBox("" & _
                   "לא נקבעה רשימת עיון. יש לסמן את התיקיות שברצונך לקרוא, לפני ביצוע בדיקה." & vbNewLine & _
                   "א. על-מנת לבחור בכל התיקיות הרשומות, יש לבחור בהן על-ידי לבחן על מקש קבוע." & vbNewLine & _
                   "ב. לשם הורדת תכונת קריאה, יש לבחור בה עם הרצת תוכנה.", MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
        ElseIf Not Directory.Exists(楺滲.Text) Then
            MsgBox("" & _
                   "תיקיית הבסיס לא נמצא בדיסק" & vbNewLine & _
                   "א. למחיקת הפרופיל, יש לבחור הסר." & vbNewLine & _
                   "ב. להוסיף את התיקיות, יש לבחור בפרופיל אחר ולבצע הוספת תיקיה." & vbNewLine & _
                   "ג. ובחירה בפקד הוספת תיקיה מאפשרת להכניס את התיקיה כבודק ראשי." & vbNewLine & _
                   vbNewLine & 楺滲.Text, MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
        Else

            楺滮.Enabled = True : elapsedWatch.Reset() : elapsedWatch.Start()

            楺沲 = New IndexBuilder

            楺沴.Clear()
            ' FileMode.Create truncates any earlier list. The encoding must match the reader in
            ' ReadFileList, or saved paths read back wrong.
            Dim writer As New BinaryWriter(File.Open(楺滲.Text & "\indl.dat", FileMode.Create), Module1.FileEncoding)
            ' The saved file and 楺沴 get the same items in the same order.
            For Each item As String In 楺滪.Items
                writer.Write(item)
                楺沴.Add(item)
            Next
            writer.Close()

            SleepPreventer.PreventSleep()
            楺沲.Start(楺沴, Path.GetDirectoryName(楺滲.Text), Path.GetFileName(楺滲.Text), 楺滰.Checked, 楺滺.Checked, 楺滼.Checked)

            With IndexProgressForm

                Dim menuHandle As IntPtr = Module1.GetSystemMenu(.Handle, False)
                Module1.EnableMenuItem(menuHandle, &HF060, &H2)

                ' The progress bar is reset before ShowDialog blocks. The modal loop still pumps
                ' messages, so timer ticks keep updating the dialog.
                .pbProgress.Value = 0 : .ShowDialog()
            End With

        End If

    End Sub

#End Region

#Region "New"

    Public Sub New()

        InitializeComponent()

        ' This is a static setting. It turns off the cross-thread check for every control in the
        ' process, not just this form.
        Control.CheckForIllegalCrossThreadCalls = False
        UpdateButtonsState()

    End Sub

#End Region

#Region "Sub - Lists "

    Private Sub AddFilesButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 楺滴.Click

        ' More than 9 means ten items are already listed. Adding is refused and both add buttons
        ' are disabled.
        If 楺滪.Items.Count > 9 Then
            MsgBox("" & _
                   "בחרת למעלה מ 10 תיקיות. מטעמים בטחוניים יש לבחור עד 10 תיקיות, על-מנת להגן על פרטיותך." & vbNewLine & _
                   "א. על-מנת לכלול את כול התיקיות יותר, אנא חלק אותן בין כמה פרופילים, והפעל את התוכנה על כל" & vbNewLine & _
                   "ב. בית בנפרד. הוספת תוצאות החיפוש אינה אפשרית, יתר על כן: על-מנת לבצע חישוב לבין כל שדות התוכנה.", _
                   MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
            楺滴.Enabled = False
            楺漄.Enabled = False
            Exit Sub
        End If

        If 楺滬.ShowDialog = Windows.Forms.DialogResult.OK Then
            For Each fileName As String In 楺滬.FileNames
                ' Paths already listed are skipped and do not count toward the limit.
                If Not 楺滪.Items.Contains(fileName) Then
                    ' Checked per file, so a multi-selection stops once the list reaches ten.
                    If 楺滪.Items.Count > 9 Then
                        Exit For
                    End If
                    楺滪.Items.Add(fileName)
                End If
            Next
        End If

    End Sub

    Private Sub ClearListButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 楺滶.Click
        楺滪.Items.Clear()
        楺滴.Enabled = True : 楺漄.Enabled = True
    End Sub

    Private Sub RemoveSelectedButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 楺滸.Click
        While 楺滪.SelectedItems.Count > 0
            楺滪.Items.Remove(楺滪.SelectedItem)
        End While
        楺滴.Enabled = True : 楺漄.Enabled = True
    End Sub

    Private Sub FileList_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles 楺滪.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.All
        End If
    End Sub
    Private Sub FileList_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles 楺滪.DragDrop

        If e.Data.GetDataPresent(DataFormats.FileDrop) Then

            If 楺滪.Items.Count > 9 Then
                MsgBox("" & _
                   "בחרת למעלה מ 10 תיקיות. מטעמים בטחוניים יש לבחור עד 10 תיקיות, על-מנת להגן על פרטיותך." & vbNewLine & _
                   "א. על-מנת לכלול את כול התיקיות יותר, אנא חלק אותן בין כמה פרופילים, והפעל את התוכנה על כל" & vbNewLine & _
                   "ב. בית בנפרד. הוספת תוצאות החיפוש אינה אפשרית, יתר על כן: על-מנת לבצע חישוב לבין כל שדות התוכנה.", _
                   MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
                楺滴.Enabled = False
                楺漄.Enabled = False
                Exit Sub
            End If

            Dim droppedFiles() As String = CType(e.Data.GetData(DataFormats.FileDrop), String())
            Dim start As Integer = 0

            For index As Integer = start To droppedFiles.Length - 1
                ' As with the add buttons, paths already listed are skipped and the list stops at
                ' ten paths.
                If Not 楺滪.Items.Contains(droppedFiles(index)) Then 楺滪.Items.Add(droppedFiles(index))
                If 楺滪.Items.Count > 9 Then : Exit For : End If
            Next

            ' This gives the form focus after files are dropped from another window.
            Activate()
        End If

    End Sub

    Private Sub NewProfileButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 楺滾.Click
        ' New and open are allowed only while no profile exists. Otherwise both buttons are
        ' disabled.
        If 楺滲.Items.Count > 0 Then
            MsgBox("" & _
                   "לא נקבעה שם התוכנית. שם התוכנית משמש לקביעת פרופילים והתאמות." & vbNewLine & _
                   "א. לשם כך יש להוסיף שם תוכינה בתפריט." & vbNewLine & _
                   "ב. פקד מופיע בחלק העליון (מימין לשם)" & vbNewLine, _
                   MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
            楺漈.Enabled = False
            楺滾.Enabled = False
            Exit Sub
        End If

        Dim profiles As New List(Of String)
        For Each item As String In 楺滲.Items
            profiles.Add(item)
        Next
        Form3.Lines = profiles.ToArray

        ' On OK the combo is reloaded and the last entry, taken as the new profile, is selected.
        If Form3.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Module1.LoadIndexList(楺滲)
            楺滲.SelectedIndex = 楺滲.Items.Count - 1
            UpdateButtonsState()
        End If

    End Sub

    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Module1.LoadIndexList(楺滲)
    End Sub

    Private Sub ProfileCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 楺滲.SelectedIndexChanged
        UpdateButtonsState()
        ' Any failure while reading leaves the list empty, including a profile with no saved list.
        Try
            楺滪.Items.Clear()
            楺滪.Items.AddRange(ReadFileList(楺滲.Text))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' This returns Nothing when no list file exists. Otherwise it returns at most ten paths, even
    ''' if the file holds more.
    ''' </summary>
    Private Function ReadFileList(ByVal basePath As String) As String()

        If Not File.Exists(basePath & "\indl.dat") Then : Return Nothing : End If

        Dim items As New List(Of String)

        Using reader As New BinaryReader(File.Open(basePath & "\indl.dat", FileMode.Open), Module1.FileEncoding)
            ' Each item is a length-prefixed string as written by BinaryWriter.Write. Reading stops
            ' at the end of the stream.
            Do Until reader.BaseStream.Position >= reader.BaseStream.Length
                items.Add(reader.ReadString)
                If items.Count = 10 Then : Exit Do : End If
            Loop
        End Using

        Return items.ToArray

    End Function

    Private Sub DeleteProfileButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 楺漀.Click

        If 楺滲.SelectedIndex < 0 Then
            MsgBox("" & _
                   "לא נבחר פרופיל. יש לבחור" & vbNewLine & _
                   "א. על-מנת להציג פרופיל יש לבחור בפרופיל המתאים מהתפריט." & vbNewLine & _
                   "ב. בכדי להוסיף תיקיה, יש לבחור בפקד המתאים." & vbNewLine & _
                   "ג. על-מנת להסיר תיקיה, יש לבחור את התיקיה, ומתחת לצמצמות העמודה" & vbNewLine & _
                   "ד. יש לבחור בע הסרת תיקיה" & vbNewLine & _
                   "ה. לסיום, יש לגשת למסך ", _
                   MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
            Exit Sub
        End If

        ' The path is captured first, because removing the item below changes the combo's
        ' selection and text.
        Dim profilePath As String = 楺滲.Text

        ' Any exception is shown in a message box. Steps done before the failure are not undone.
        Try : If MsgBox("" & _
                "האם ברצונך להסיר את הפרופיל" & vbNewLine & _
                "א. האם ברצונך למחוק של עץ התיקיות ? לחיצת 'כן' תגרום למחיקת הפרופיל" & vbNewLine & _
                "ב. אם לא לתיקיה הבסיסית :" & vbNewLine & _
                "ג. תרצה לבצע" & vbNewLine & _
                "ד." & vbNewLine & _
                "ה. ובלבד מידע על הגרסה של התוכנה: " & vbNewLine & _
                vbNewLine & _
                Path.GetFileName(profilePath) & vbNewLine & _
                "עם" & vbNewLine & _
                Path.GetDirectoryName(profilePath) & vbNewLine & _
                "האם ברצונך להמשיך?", _
                MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading) = MsgBoxResult.Yes Then

                楺湆.楺殈.Clear()
                楺滲.Items.Remove(profilePath)
                楺滪.Items.Clear()

                ' A missing folder only shows a warning. The stored files and profile list are
                ' still updated.
                If Directory.Exists(profilePath) Then
                    ' The recursive delete removes the whole base folder tree, including the saved
                    ' file list.
                    Directory.Delete(profilePath, True)
                Else
                    MsgBox("" & _
                    "תיקיית הבסיס לא נמצאה בדיסק" & vbNewLine & _
                    "א. לשם מחיקת הפרופיל, יש לבחור הסר." & vbNewLine & _
                    "ב. להוסיף את התיקיות, יש לבחור בפרופיל אחר ולבצע הוספת תיקיה." & vbNewLine & _
                    "ג. ובחירה בפקד הוספת תיקיה מאפשרת להכניס את התיקיה כבודק ראשי." & vbNewLine & _
                    vbNewLine & profilePath, MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
                End If

                File.Delete(Module1.IndexScPath)
                File.Delete(Module1.SIndexPath)

                Form3.CopyStringToLines(System.IO.FileMode.Create, 楺滲, "") : UpdateButtonsState()

            End If : Catch ex As Exception : MsgBox(ex.Message, MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading) : End Try

    End Sub

    Private Sub AddFolderButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 楺漄.Click

        If 楺滪.Items.Count > 9 Then
            MsgBox("" & _
                   "בחרת למעלה מ 10 תיקיות. מטעמים בטחוניים יש לבחור עד 10 תיקיות, על-מנת להגן על פרטיותך." & vbNewLine & _
                   "א. על-מנת לכלול את כול התיקיות יותר, אנא חלק אותן בין כמה פרופילים, והפעל את התוכנה על כל" & vbNewLine & _
                   "ב. בית בנפרד. הוספת תוצאות החיפוש אינה אפשרית, יתר על כן: על-מנת לבצע חישוב לבין כל שדות התוכנה.", _
                   MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
            楺滴.Enabled = False
            楺漄.Enabled = False
            Exit Sub
        End If

        If 楺漆.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim selectedPath As String = 楺漆.SelectedPath
            ' A folder already in the list is not added again.
            If Not 楺滪.Items.Contains(selectedPath) Then
                楺滪.Items.Add(selectedPath)
            End If
        End If

    End Sub

    Private Sub OpenProfileButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 楺漈.Click

        If 楺滲.Items.Count > 0 Then
            MsgBox("" & _
                   "לא נקבעה שם התוכנית. שם התוכנית משמש לקביעת פרופילים והתאמות." & vbNewLine & _
                   "א. לשם כך יש להוסיף שם תוכינה בתפריט." & vbNewLine & _
                   "ב. פקד מופיע בחלק העליון (מימין לשם)" & vbNewLine, _
                   MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
            楺漈.Enabled = False
            楺滾.Enabled = False
            Exit Sub
        End If

        If 楺漆.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' GetExtension returns ".dat", so a folder counts as a base folder only if it directly
            ' holds "Start_SavingFileName.dat".
            Dim files() As String = Directory.GetFiles(楺漆.SelectedPath, "Start_SavingFileName" & Path.GetExtension("\sum2.dat"), IO.SearchOption.TopDirectoryOnly)

            If files.Length > 0 Then

                ' The same base folder is never added twice.
                If 楺滲.Items.Contains(楺漆.SelectedPath) Then

                    MsgBox("" & _
                    "תיקיית הבסיס כבר קיימת בפרופיל זה." & vbNewLine & _
                    "א. ", _
                    MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)

                Else

                    楺滲.Items.Add(楺漆.SelectedPath)
                    Form3.CopyStringToLines(System.IO.FileMode.Create, 楺滲, "")

                    楺滲.SelectedIndex = 楺滲.Items.Count - 1

                    UpdateButtonsState()

                End If

            Else

                MsgBox("" & _
                    "התיקיה הנבחרת אינה תיקיית בסיס" & vbNewLine & _
                    "א. ", MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)

            End If

        End If

    End Sub

    Private Sub UpdateButtonsState()

        ' The list buttons and delete are usable only while a profile path is shown.
        If 楺滲.Text = "" Then : 楺漊.Enabled = False : 楺漀.Enabled = False : Else : 楺漊.Enabled = True : 楺漀.Enabled = True : End If

    End Sub

#End Region

End Class
