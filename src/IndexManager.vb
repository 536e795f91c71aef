' Manages indexing profiles, each a base folder listed in ProfileCombo, and lets the user pick up
' to ten files or folders for the selected profile before starting an IndexBuilder run over them.
' The chosen paths live in FileList. Start writes them to a list file next to the profile path and
' copies them into IndexedPaths, which is handed to Builder.Start, and selecting a profile reads
' that same file back. During a run, UpdateTimer polls Builder.Progress to fill the modal
' IndexProgressForm. When the run stops, it allows sleep again, re-enables the dialog's Close
' command and stops itself.
#Region "Imports"

Imports System.IO

#End Region

Public Class IndexManager

#Region "Variables"

    ''' <summary>
    ''' Measures one indexing run. StartButton resets and starts it, and the Tick handler stops it
    ''' once the builder stops running.
    ''' </summary>
    Dim elapsedWatch As New Stopwatch

    ''' <summary>
    ''' Rebuilt on every tick from the stopwatch and Builder.Progress, then shown in the progress
    ''' dialog.
    ''' </summary>
    Dim statusText As String

    ''' <summary>
    ''' A new builder is created for each run. UpdateTimer reads its Progress, so this must be set
    ''' before the first tick.
    ''' </summary>
    Public Builder As IndexBuilder

    ''' <summary>
    ''' Cleared and refilled from FileList at each start, in the same order as the saved list file,
    ''' then passed to Builder.Start.
    ''' </summary>
    Public IndexedPaths As New List(Of String)

#End Region

#Region "Sub - Timer"

    Private Sub UpdateTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles UpdateTimer.Tick

        ' Hours come from TotalHours floored, so a run longer than a day keeps counting hours
        ' (25:03:00 gives 25), while minutes and seconds stay within 0 to 59.
        Dim elapsed As TimeSpan = elapsedWatch.Elapsed
        ' The time reads hours, minutes, seconds and hundredths; for example 1:05:07.430 shows as
        ' "1s 5d 7.43ThSec". Hundredths are whole and take two digits, so 50 ms shows as 05.
        ' Maximum is set before Value so Value is checked against the new limit.
        statusText = "" & _
           "סה""כ זמן: " & Math.Floor(elapsed.TotalHours) & "s " & elapsed.Minutes & "d " & elapsed.Seconds & "." & (elapsed.Milliseconds \ 10).ToString("00") & "ThSec" & vbNewLine & _
           "מעבדים: " & Builder.Progress.CurrentFile & vbNewLine & _
           "קבצים עם שגיאה: " & Builder.Progress.StatusText & vbNewLine & _
           "קבצים שהושמו: " & Builder.Progress.IndexedFiles & vbNewLine & _
           "קבצים שהושמטו: " & Builder.Progress.SkippedFiles & vbNewLine & _
           "שגיאות: " & Builder.Progress.TotalFiles

        IndexProgressForm.lblOperationInfo.Text = statusText
        IndexProgressForm.pbProgress.Maximum = Builder.Progress.TotalFiles
        IndexProgressForm.pbProgress.Value = Builder.Progress.IndexedFiles

        ' This block restores machine and dialog state once the builder reports it has stopped.
        ' Disabling the timer at the end makes it run once per indexing run.
        If Builder.Progress.IsRunning = False Then

            SleepPreventer.AllowSleep()
            With IndexProgressForm
                .btnStop.Enabled = False
                ' When the status label already holds a particular word, the info label is reset
                ' to its captions with no values and the bar is filled to its maximum. The status
                ' label is then overwritten with the builder's final status either way.
                If .lblStatus.Text.Contains("הסתיימה") Then
                    .lblOperationInfo.Text = "סה""כ זמן: " & "s " & "d " & "." & "ThSec" & vbNewLine & _
                    "מעבדים: " & vbNewLine & _
                    "קבצים עם שגיאה: " & vbNewLine & _
                    "קבצים שהושמו: " & vbNewLine & _
                    "קבצים שהושמטו: " & vbNewLine & _
                    "שגיאות: "
                    .pbProgress.Value = .pbProgress.Maximum
                End If
                .lblStatus.Text = Builder.Progress.StatusText

                ' SC_CLOSE is the system menu's Close command. Start disables it and this enables
                ' it again, so the two calls form a pair.
                Dim menuHandle As IntPtr = Module1.GetSystemMenu(.Handle, False)
                Module1.EnableMenuItem(menuHandle, Module1.SC_CLOSE, Module1.MF_BYCOMMAND Or Module1.MF_ENABLED)
            End With

            ' Stopping both here leaves the last elapsed time frozen until the next Start resets
            ' it.
            elapsedWatch.Stop()
            UpdateTimer.Enabled = False
        End If

    End Sub

#End Region

#Region "Sub - Start"

    ''' <summary>
    ''' Checks run in order: a profile must be selected, FileList must hold at least one path, and
    ''' the profile path must exist as a folder. The first check that fails shows its message and
    ''' nothing starts.
    ''' </summary>
    Private Sub StartButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StartButton.Click

        If ProfileCombo.SelectedIndex < 0 Then
            MsgBox("" & _
                   "לא נבחרה פרופיל. יש לבחור פרופיל עם הוספת תיקיה, או לפתוח פרופיל קיים" & vbNewLine & _
                   "א. על-מנת להחליף תיקיה יש להוסיף באותו פרופיל את התיקיות להן מתייחס לע תוכנה, ואז לבצע הסרה" & vbNewLine & _
                   "ב. על-מנת ליצור פרופיל חדש [ ל -תיקיות אחרות], יש לפתוח פרופיל ריק או לבצע הוספת תיקיות, ולשמור", MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
        ElseIf FileList.Items.Count = 0 Then
            MsgBox("" & _
                   "לא נקבעה רשימת עיון. יש לסמן את התיקיות שברצונך לקרוא, לפני ביצוע בדיקה." & vbNewLine & _
                   "א. על-מנת לבחור בכל התיקיות הרשומות, יש לבחור בהן על-ידי לבחן על מקש קבוע." & vbNewLine & _
                   "ב. לשם הורדת תכונת קריאה, יש לבחור בה עם הרצת תוכנה.", MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
        ElseIf Not Directory.Exists(ProfileCombo.Text) Then
            MsgBox("" & _
                   "תיקיית הבסיס לא נמצא בדיסק" & vbNewLine & _
                   "א. למחיקת הפרופיל, יש לבחור הסר." & vbNewLine & _
                   "ב. להוסיף את התיקיות, יש לבחור בפרופיל אחר ולבצע הוספת תיקיה." & vbNewLine & _
                   "ג. ובחירה בפקד הוספת תיקיה מאפשרת להכניס את התיקיה כבודק ראשי." & vbNewLine & _
                   vbNewLine & ProfileCombo.Text, MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
        Else

            ' Enabling the timer before Builder exists works because Tick runs on this UI thread
            ' and cannot fire until this handler reaches the message loop inside ShowDialog, by
            ' which time Builder is set.
            UpdateTimer.Enabled = True : elapsedWatch.Reset() : elapsedWatch.Start()

            Builder = New IndexBuilder

            IndexedPaths.Clear()
            ' The list file path is the profile text with Module1.IndlFileName appended directly,
            ' and FileMode.Create replaces any earlier list. BinaryWriter.Write(String) stores
            ' each path as a length-prefixed string, which ReadFileList reads back with
            ' ReadString.
            Dim writer As New BinaryWriter(File.Open(ProfileCombo.Text & Module1.IndlFileName, FileMode.Create), Module1.FileEncoding)
            ' The saved file and IndexedPaths get the same items in the same order.
            For Each item As String In FileList.Items
                writer.Write(item)
                IndexedPaths.Add(item)
            Next
            writer.Close()

            SleepPreventer.PreventSleep()
            ' The profile path is split into its parent folder and its last segment, and the three
            ' check boxes pass the subfolder, hidden and niqqud options.
            Builder.Start(IndexedPaths, Path.GetDirectoryName(ProfileCombo.Text), Path.GetFileName(ProfileCombo.Text), IncludeSubfoldersCheckBox.Checked, SkipHiddenCheckBox.Checked, LeaveOutNiqqudCheckBox.Checked)

            With IndexProgressForm

                Dim menuHandle As IntPtr = Module1.GetSystemMenu(.Handle, False)
                ' Greying Close before the dialog opens keeps it from being closed through the
                ' system menu until the run ends.
                Module1.EnableMenuItem(menuHandle, Module1.SC_CLOSE, Module1.MF_BYCOMMAND Or Module1.MF_DISABLED)

                ' ShowDialog blocks this handler until the dialog closes. The timer keeps ticking
                ' meanwhile because the modal loop still dispatches messages.
                .pbProgress.Value = 0 : .ShowDialog()
            End With

        End If

    End Sub

#End Region

#Region "New"

    Public Sub New()

        InitializeComponent()

        ' This turns off the WinForms check that throws when a control is touched from a thread
        ' other than the one that created it.
        Control.CheckForIllegalCrossThreadCalls = False
        ' Sets the buttons from the combo's current text before Form_Load fills the profile list.
        UpdateButtonsState()

    End Sub

#End Region

#Region "Sub - Lists "

    Private Sub AddFilesButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddFilesButton.Click

        ' Count > 9 means ten or more paths are already listed. Both add buttons are then greyed
        ' until Clear or Remove enables them again.
        If FileList.Items.Count > 9 Then
            MsgBox("" & _
                   "בחרת למעלה מ 10 תיקיות. מטעמים בטחוניים יש לבחור עד 10 תיקיות, על-מנת להגן על פרטיותך." & vbNewLine & _
                   "א. על-מנת לכלול את כול התיקיות יותר, אנא חלק אותן בין כמה פרופילים, והפעל את התוכנה על כל" & vbNewLine & _
                   "ב. בית בנפרד. הוספת תוצאות החיפוש אינה אפשרית, יתר על כן: על-מנת לבצע חישוב לבין כל שדות התוכנה.", _
                   MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
            AddFilesButton.Enabled = False
            AddFolderButton.Enabled = False
            Exit Sub
        End If

        If AddFilesDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            For Each fileName As String In AddFilesDialog.FileNames
                ' Duplicates are skipped before the limit check, so picking eleven new files with
                ' an empty list adds the first ten in dialog order and drops the last.
                If Not FileList.Items.Contains(fileName) Then
                    If FileList.Items.Count > 9 Then
                        Exit For
                    End If
                    FileList.Items.Add(fileName)
                End If
            Next
        End If

    End Sub

    Private Sub ClearListButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearListButton.Click
        FileList.Items.Clear()
        AddFilesButton.Enabled = True : AddFolderButton.Enabled = True
    End Sub

    Private Sub RemoveSelectedButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RemoveSelectedButton.Click
        ' SelectedItem is the first selected entry. Removing one at a time until nothing stays
        ' selected handles multi-selection.
        While FileList.SelectedItems.Count > 0
            FileList.Items.Remove(FileList.SelectedItem)
        End While
        AddFilesButton.Enabled = True : AddFolderButton.Enabled = True
    End Sub

    Private Sub FileList_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FileList.DragEnter
        ' Only file drops get an effect. Any other data keeps the default None, so the drop is
        ' refused.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.All
        End If
    End Sub
    Private Sub FileList_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles FileList.DragDrop

        If e.Data.GetDataPresent(DataFormats.FileDrop) Then

            If FileList.Items.Count > 9 Then
                MsgBox("" & _
                   "בחרת למעלה מ 10 תיקיות. מטעמים בטחוניים יש לבחור עד 10 תיקיות, על-מנת להגן על פרטיותך." & vbNewLine & _
                   "א. על-מנת לכלול את כול התיקיות יותר, אנא חלק אותן בין כמה פרופילים, והפעל את התוכנה על כל" & vbNewLine & _
                   "ב. בית בנפרד. הוספת תוצאות החיפוש אינה אפשרית, יתר על כן: על-מנת לבצע חישוב לבין כל שדות התוכנה.", _
                   MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
                AddFilesButton.Enabled = False
                AddFolderButton.Enabled = False
                Exit Sub
            End If

            Dim droppedFiles() As String = CType(e.Data.GetData(DataFormats.FileDrop), String())

            For index As Integer = 0 To droppedFiles.Length - 1
                ' As with the add buttons, paths already listed are skipped and the list stops at
                ' ten paths.
                If Not FileList.Items.Contains(droppedFiles(index)) Then FileList.Items.Add(droppedFiles(index))
                ' The check follows the add, so at most ten paths remain. With nine listed, the
                ' first new dropped path makes ten and ends the loop.
                If FileList.Items.Count > 9 Then : Exit For : End If
            Next

            ' Brings this form to the front after a drop from another window.
            Activate()
        End If

    End Sub

    Private Sub NewProfileButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewProfileButton.Click
        ' Proceeds only while ProfileCombo holds no profiles. Otherwise it shows a message and
        ' greys both profile buttons.
        If ProfileCombo.Items.Count > 0 Then
            MsgBox("" & _
                   "לא נקבעה שם התוכנית. שם התוכנית משמש לקביעת פרופילים והתאמות." & vbNewLine & _
                   "א. לשם כך יש להוסיף שם תוכינה בתפריט." & vbNewLine & _
                   "ב. פקד מופיע בחלק העליון (מימין לשם)" & vbNewLine, _
                   MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
            OpenProfileButton.Enabled = False
            NewProfileButton.Enabled = False
            Exit Sub
        End If

        Dim profiles As New List(Of String)
        For Each item As String In ProfileCombo.Items
            profiles.Add(item)
        Next
        ' Form3 receives the current profile paths before it is shown. On OK the combo is reloaded
        ' and its last entry selected, which raises SelectedIndexChanged and loads that profile's
        ' list.
        Form3.Lines = profiles.ToArray

        If Form3.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Module1.LoadIndexList(ProfileCombo)
            ProfileCombo.SelectedIndex = ProfileCombo.Items.Count - 1
            UpdateButtonsState()
        End If

    End Sub

    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Module1.LoadIndexList(ProfileCombo)
    End Sub

    Private Sub ProfileCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProfileCombo.SelectedIndexChanged
        UpdateButtonsState()
        Try
            FileList.Items.Clear()
            ' ReadFileList returns Nothing when no list file exists, and any read failure is
            ' swallowed by the empty Catch. Since Clear ran first, FileList is left empty in both
            ' cases.
            FileList.Items.AddRange(ReadFileList(ProfileCombo.Text))
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads the list file written by StartButton_Click back into an array of paths, or returns
    ''' Nothing if the file is absent.
    ''' </summary>
    Private Function ReadFileList(ByVal basePath As String) As String()

        If Not File.Exists(basePath & Module1.IndlFileName) Then : Return Nothing : End If

        Dim items As New List(Of String)

        Using reader As New BinaryReader(File.Open(basePath & Module1.IndlFileName, FileMode.Open), Module1.FileEncoding)
            Do Until reader.BaseStream.Position >= reader.BaseStream.Length
                items.Add(reader.ReadString)
                ' Reading stops at ten strings, matching the limit the add handlers keep, even if
                ' the file holds more.
                If items.Count = 10 Then : Exit Do : End If
            Loop
        End Using

        Return items.ToArray

    End Function

    Private Sub DeleteProfileButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteProfileButton.Click

        If ProfileCombo.SelectedIndex < 0 Then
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

        ' The path is kept before the combo entry is removed, since removal can change
        ' ProfileCombo.Text.
        Dim profilePath As String = ProfileCombo.Text

        ' Any exception after the confirmation, such as a failed folder or file delete, is shown
        ' as a message. Steps already done, such as removing the combo entry, are not undone.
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

                SearchOptions.Folders.Clear()
                ProfileCombo.Items.Remove(profilePath)
                FileList.Items.Clear()

                If Directory.Exists(profilePath) Then
                    ' Passing True deletes the folder together with all its files and subfolders.
                    Directory.Delete(profilePath, True)
                Else
                    MsgBox("" & _
                    "תיקיית הבסיס לא נמצאה בדיסק" & vbNewLine & _
                    "א. לשם מחיקת הפרופיל, יש לבחור הסר." & vbNewLine & _
                    "ב. להוסיף את התיקיות, יש לבחור בפרופיל אחר ולבצע הוספת תיקיה." & vbNewLine & _
                    "ג. ובחירה בפקד הוספת תיקיה מאפשרת להכניס את התיקיה כבודק ראשי." & vbNewLine & _
                    vbNewLine & profilePath, MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
                End If

                ' These two files are deleted whether or not the base folder existed. File.Delete
                ' does nothing when the file is not there.
                File.Delete(Module1.IndexScPath)
                File.Delete(Module1.SIndexPath)

                ' Form3.CopyStringToLines is given FileMode.Create and the combo after removal.
                ' The buttons are then refreshed because the combo text may now be empty.
                Form3.CopyStringToLines(System.IO.FileMode.Create, ProfileCombo, "") : UpdateButtonsState()

            End If : Catch ex As Exception : MsgBox(ex.Message, MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading) : End Try

    End Sub

    Private Sub AddFolderButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddFolderButton.Click

        ' The limit check runs before the dialog, and only one folder is added per click, so the
        ' list can reach at most ten.
        If FileList.Items.Count > 9 Then
            MsgBox("" & _
                   "בחרת למעלה מ 10 תיקיות. מטעמים בטחוניים יש לבחור עד 10 תיקיות, על-מנת להגן על פרטיותך." & vbNewLine & _
                   "א. על-מנת לכלול את כול התיקיות יותר, אנא חלק אותן בין כמה פרופילים, והפעל את התוכנה על כל" & vbNewLine & _
                   "ב. בית בנפרד. הוספת תוצאות החיפוש אינה אפשרית, יתר על כן: על-מנת לבצע חישוב לבין כל שדות התוכנה.", _
                   MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
            AddFilesButton.Enabled = False
            AddFolderButton.Enabled = False
            Exit Sub
        End If

        If FolderDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim selectedPath As String = FolderDialog.SelectedPath
            If Not FileList.Items.Contains(selectedPath) Then
                FileList.Items.Add(selectedPath)
            End If
        End If

    End Sub

    Private Sub OpenProfileButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenProfileButton.Click

        ' Like New Profile, this proceeds only while no profiles are listed.
        If ProfileCombo.Items.Count > 0 Then
            MsgBox("" & _
                   "לא נקבעה שם התוכנית. שם התוכנית משמש לקביעת פרופילים והתאמות." & vbNewLine & _
                   "א. לשם כך יש להוסיף שם תוכינה בתפריט." & vbNewLine & _
                   "ב. פקד מופיע בחלק העליון (מימין לשם)" & vbNewLine, _
                   MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)
            OpenProfileButton.Enabled = False
            NewProfileButton.Enabled = False
            Exit Sub
        End If

        If FolderDialog.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' A folder counts as a base folder only when its top level holds a file named
            ' Start_SavingFileName with the extension of Module1.Sum2FileName.
            Dim files() As String = Directory.GetFiles(FolderDialog.SelectedPath, "Start_SavingFileName" & Path.GetExtension(Module1.Sum2FileName), SearchOption.TopDirectoryOnly)

            If files.Length > 0 Then

                If ProfileCombo.Items.Contains(FolderDialog.SelectedPath) Then

                    MsgBox("" & _
                    "תיקיית הבסיס כבר קיימת בפרופיל זה." & vbNewLine & _
                    "א. ", _
                    MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxRight Or MsgBoxStyle.MsgBoxRtlReading)

                Else

                    ProfileCombo.Items.Add(FolderDialog.SelectedPath)
                    Form3.CopyStringToLines(System.IO.FileMode.Create, ProfileCombo, "")

                    ' Selecting the new entry raises SelectedIndexChanged, which loads this
                    ' profile's saved list into FileList.
                    ProfileCombo.SelectedIndex = ProfileCombo.Items.Count - 1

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

        ' Keyed on the combo's text rather than SelectedIndex, so any non-empty text enables the
        ' list buttons and Delete.
        If ProfileCombo.Text = "" Then : ListButtonsGroupBox.Enabled = False : DeleteProfileButton.Enabled = False : Else : ListButtonsGroupBox.Enabled = True : DeleteProfileButton.Enabled = True : End If

    End Sub

#End Region

End Class
