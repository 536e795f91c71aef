Friend Class 楺湆

    Friend 楺殄 As New Stopwatch
    Public 楺殈 As New List(Of String)
    Private activeTextBox As TextBox
    Private spaceMode As Boolean = False
    Private spaceText As String = ""
    Private backspaceCount As Short = 0

    ''' <summary>
    ''' Moving back takes two Backspace releases on an empty box. The first only arms the counter,
    ''' so deleting the last character does not jump away at once.
    ''' </summary>
    Private Sub TextBox_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Back AndAlso sender.Text = "" Then
            If Me.backspaceCount > 0 Then
                Me.backspaceCount = 0
                Me.FocusPreviousTextBox(CType(sender, TextBox))
            Else
                Me.backspaceCount += 1
            End If
        End If
    End Sub

    Private Sub FocusPreviousTextBox(ByVal textBox As TextBox)
        Dim boxName As String = textBox.Name
        ' Going back does not wrap. An index below 1 leaves focus where it is.
        Dim index As Integer = Replace(boxName, 枅枞.斑斐斑 + 枅枞.旖斐斒 + 枅枞.旳斐斓 + 枅枞.斧斐斔 + 枅枞.族斐斕 + 枅枞.旚斐斖 + 枅枞.斺斐斗, "") - 4
        If index < 1 Then Exit Sub
        Dim found() As Control = Me.Controls.Find(枅枞.旀斐斘 + 枅枞.旀斐料 + 枅枞.旓斐斚 + 枅枞.旀斐斛 + 枅枞.斛斐斜 + 枅枞.斾斐斝 + 枅枞.斳斐斞 & index, True)
        CType(found(0), TextBox).Focus()
        CType(found(0), TextBox).Select(CType(found(0), TextBox).Text.Length, 0)
    End Sub
    Private Sub FocusNextTextBox(ByVal textBox As TextBox)
        Dim boxName As String = textBox.Name
        ' The name is converted to Integer after the replacement, so the removed text has to match
        ' the prefix given in Load, or the conversion throws.
        Dim index As Integer = Replace(boxName, 枅枞.无斐斟 + 枅枞.斧斐斠 + 枅枞.斗斐斡 + 枅枞.旣斐斢 + 枅枞.旑斐斣 + 枅枞.斞斐斤 + 枅枞.斨斐斥, "") + 4
        ' This moves to the same row of the next group. After the last group it wraps to the next
        ' row of the first group. Box 22 gives 26, which becomes 3. Box 24 gives 28, which becomes
        ' 1.
        If index > 24 And index < 28 Then index -= 23
        If index = 28 Then index = 1
        Dim found() As Control = Me.Controls.Find(枅枞.旮斐斦 + 枅枞.旝斐斧 + 枅枞.旓斐斨 + 枅枞.斩斐斩 + 枅枞.斲斐斪 + 枅枞.旄斐斫 + 枅枞.旝斐斬 & index, True)
        textBox.Text = spaceText
        CType(found(0), TextBox).Focus()
    End Sub

    Private Sub TextBox_GotFocus(ByVal sender As Object, ByVal e As EventArgs)
        Me.activeTextBox = CType(sender, TextBox)
    End Sub
    Private Sub TextBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        If spaceMode Then
            Me.FocusNextTextBox(CType(sender, TextBox))
        End If
    End Sub
    Private Sub TextBox_PreviewKeyDown(ByVal sender As Object, ByVal e As PreviewKeyDownEventArgs)
        Dim textBox As TextBox = CType(sender, TextBox)
        Select Case e.KeyCode
            Case Keys.Enter
                楺溺.Focus()
            Case Keys.Space
                spaceMode = True
                ' The text is saved before the space reaches the box. TextChanged then calls
                ' FocusNextTextBox, which writes this text back, so the space never stays in the
                ' word.
                Me.spaceText = textBox.Text
                ' A read-only box raises no TextChanged, so it has to move on from here.
                If textBox.ReadOnly = True Then
                    Me.FocusNextTextBox(CType(sender, TextBox))
                End If
            Case Else
                spaceMode = False
                ' Any other key in a read-only box only shows a tip beside it for 5000 ms.
                If textBox.ReadOnly = True Then
                    楺溼.Show(枅枞.斘斐断 + 枅枞.旓斐斮 + 枅枞.斯斐斯 + 枅枞.斱斐新 + 枅枞.早斐斱 + 枅枞.斑斐斲 + 枅枞.斢斐斳 + 枅枞.斩斐斴 + 枅枞.旟斐斵 + 枅枞.旍斐斶 + 枅枞.旚斐斷 + 枅枞.旝斐斸 + 枅枞.旦斐方 + 枅枞.旟斐斺 + 枅枞.斮斐斻 + 枅枞.斖斐於 + 枅枞.斸斐施 + 枅枞.斥斐斾 + 枅枞.斦斐斿 + 枅枞.斔斐旀 + 枅枞.斾斐旁 + 枅枞.斪斐旂 + 枅枞.旎斐旃 + 枅枞.斾斐旄 + 枅枞.旍斐旅 + 枅枞.旡斐旆 + 枅枞.斥斐旇 + vbCrLf + 枅枞.斧斐旈 + 枅枞.旯斐旉 + 枅枞.斝斐旊 + 枅枞.斾斐旋 + 枅枞.旲斐旌 + 枅枞.斳斐旍 + 枅枞.斞斐旎 + 枅枞.斑斐族 + 枅枞.旭斐旐 + 枅枞.斓斐旑 + 枅枞.旟斐旒 + 枅枞.斨斐旓 + 枅枞.旫斐旔 + 枅枞.斪斐旕 + 枅枞.旣斐旖 + 枅枞.斩斐旗 + 枅枞.旜斐旘 + 枅枞.斶斐旙 + 枅枞.旙斐旚 + 枅枞.旭斐旛 + 枅枞.既斐旜 + 枅枞.斞斐旝 + 枅枞.早斐旞 + 枅枞.斷斐旟 + 枅枞.旤斐无 + 枅枞.斜斐旡 + 枅枞.斚斐既 + 枅枞.旋斐旣 + 枅枞.斑斐旤 + 枅枞.旇斐日 + 枅枞.斧斐旦 + 枅枞.斦斐旧 + 枅枞.斯斐旨 + 枅枞.斯斐早 + 枅枞.斣斐旪 + 枅枞.旦斐旫 + 枅枞.斘斐旬 + 枅枞.斤斐旭 + 枅枞.斞斐旮 + 枅枞.斳斐旯 + 枅枞.旤斐旰 + 枅枞.斿斐旱 + 枅枞.旭斐旲 + 枅枞.施斐旳 + 枅枞.斷斐旴 + 枅枞.旇斐旵 + 枅枞.旡斐时 + 枅枞.旘斐旷 + 枅枞.斚斐旸 + 枅枞.料斐旹, textBox, 0, 20, 5000)
                End If
        End Select
    End Sub

    Private Sub SearchOptions_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing only hides the form. The same instance keeps its boxes, its options and the
        ' running timer for the next search.
        e.Cancel = True
        Me.Hide()
    End Sub

    Private Sub SearchOptions_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        楺溶.Enabled = False
        楺溸.Checked = True : 楺溸.Enabled = False
        ' Text boxes are numbered 1 to 24 in control order, with four per group across the six
        ' groups. The focus moves depend on these names and on that layout.
        Dim index As Integer = 1
        For Each group As GroupBox In 楺湎.Controls
            For Each ctl As Control In group.Controls
                If TypeOf ctl Is TextBox Then
                    AddHandler ctl.PreviewKeyDown, AddressOf Me.TextBox_PreviewKeyDown
                    AddHandler ctl.TextChanged, AddressOf Me.TextBox_TextChanged
                    AddHandler ctl.GotFocus, AddressOf Me.TextBox_GotFocus
                    AddHandler ctl.KeyUp, AddressOf Me.TextBox_KeyUp
                    ctl.Name = 枅枞.斷斐旺 + 枅枞.旑斐旻 + 枅枞.旇斐旼 + 枅枞.斧斐旽 + 枅枞.既斐旾 + 枅枞.斚斐旿 + 枅枞.斬斐昀 & index
                    index += 1
                Else
                    ' Enter in any non-text control of a group starts the search through
                    ' Control_KeyPress.
                    AddHandler ctl.KeyPress, AddressOf Me.Control_KeyPress
                End If
            Next
        Next
        楺滄.Checked = My.Settings.שמור_חיפושים_קודמים
        LoadFolders(楺溸.Checked)
        楺滂.Checked = My.Settings.הוסף_סיומות
        楺滀.Checked = My.Settings.הוסף_קידומות
    End Sub

    Private Sub SearchOptions_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        楺湘.Focus()
        activeTextBox = 楺湘
    End Sub

    Private Sub LoadSavedSearch(ByVal search As 楺氖)
        If search Is Nothing Then Exit Sub
        ' Every box is cleared first, so the empty-text check below holds for each box and old
        ' words do not mix in.
        ClearTextBoxes()
        ' Groups are restored by position. Empty groups were never saved, so the saved groups fill
        ' the first positions.
        For i As Integer = 0 To search.楺氘.Count - 1
            Dim wordIndex As Integer = 0
            For Each ctl As Control In 楺湎.Controls(i).Controls
                If TypeOf ctl Is NumericUpDown Then
                    CType(ctl, NumericUpDown).Value = search.楺氘(i).楺氤
                ElseIf TypeOf ctl Is CheckBox Then
                    CType(ctl, CheckBox).Checked = search.楺氘(i).楺氢
                ElseIf TypeOf ctl Is TextBox And ctl.Text = "" Then

                    ' If a group has fewer saved words than boxes, the index error is swallowed
                    ' and the remaining boxes stay empty.
                    Try
                        With CType(ctl, TextBox)
                            .Text = search.楺氘(i).楺氠(wordIndex).楺氨
                            .Tag = search.楺氘(i).楺氠(wordIndex).楺氪
                            .ReadOnly = search.楺氘(i).楺氠(wordIndex).楺氬
                            wordIndex += 1
                        End With
                    Catch ex As Exception

                    End Try
                End If
            Next
        Next
    End Sub

    Private Sub ClearTextBoxes()
        For Each group As GroupBox In 楺湎.Controls
            For Each ctl As Control In group.Controls
                If TypeOf ctl Is TextBox Then
                    CType(ctl, TextBox).Text = ""
                End If
            Next
        Next
    End Sub

    Private Sub LoadSearchButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 楺溾.Click
        ' TopMost is dropped so the load dialog can appear above this form. It is set back
        ' afterwards.
        Me.TopMost = False
        Dim dialog As New 楺漶
        If dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            LoadSavedSearch(dialog.楺漸)
            Me.Cursor = Cursors.Default
        End If
        Me.TopMost = True
    End Sub

    Private Sub ApplyDistanceButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 楺溮.Click
        For Each group As GroupBox In 楺湎.Controls
            For Each ctl As Control In group.Controls
                If TypeOf ctl Is NumericUpDown Then
                    CType(ctl, NumericUpDown).Value = 楺溰.Value
                End If
            Next
        Next
    End Sub

    Private Sub ClearButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 楺溲.Click
        ClearTextBoxes()
        楺湘.Focus()
    End Sub

    Private Sub SearchAllCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles 楺溸.CheckedChanged
        楺溶.Enabled = Not 楺溸.Checked
        LoadFolders(楺溸.Checked)
    End Sub

    Private Sub ChooseFoldersButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 楺溶.Click
        Me.TopMost = False
    End Sub

    Private Sub SearchButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 楺溺.Click
        StartSearch()
    End Sub

    Private Sub ReadGroupOptions(ByVal group As GroupBox, ByRef inOrder As Boolean, ByRef distance As Integer)
        ' A Tag of -1 means there is no linked group. Any other Tag is the index, in 楺湎.Controls,
        ' of the group whose options are read.
        If group.Tag = -1 Then Exit Sub
        Dim linkedGroup As GroupBox = CType(楺湎.Controls(CInt(group.Tag)), GroupBox)
        Dim allText As String = ""
        For Each ctl As Control In linkedGroup.Controls
            If TypeOf ctl Is CheckBox Then
                ' inOrder is only ever set True here. An unchecked box leaves the caller's value
                ' as it was.
                If CType(ctl, CheckBox).Checked = True Then
                    inOrder = True
                End If
            ElseIf TypeOf ctl Is NumericUpDown Then
                distance = CInt(CStr(CType(ctl, NumericUpDown).Value) + 枅枞.料斐昁)
            ElseIf TypeOf ctl Is TextBox Then
                allText += ctl.Text
            End If
        Next
        ' A linked group with no words resets the options to not in order and a distance of 1.
        If allText = "" Then
            inOrder = False : distance = 1
        End If
    End Sub

    Private Sub SearchTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles 楺滆.Tick
        With 楺潤.楺歎
            .Text = 枅枞.斫斐昂 + 枅枞.日斐昃 + 枅枞.旮斐昄 + 枅枞.旊斐昅 + 枅枞.旎斐昆 + 枅枞.旋斐昇 + 枅枞.旊斐昈 + 枅枞.斴斐昉 + 枅枞.斺斐昊 + 枅枞.旲斐昋 + 枅枞.斧斐昌 + Me.ElapsedText + 枅枞.斟斐昍 + 枅枞.料斐明 + 枅枞.斛斐昏 + 楺氾.楺汔.楺橆.楺橬 + 枅枞.旙斐昐 + 枅枞.斧斐昑 + 枅枞.斳斐昒 + CStr(楺氾.楺汔.楺橆.楺橨) + 枅枞.斘斐易 + 枅枞.既斐昔 + 枅枞.斤斐昕 + 枅枞.旰斐昖 + If(楺氾.楺汔.楺橆.楺橲 = False, 枅枞.斸斐昡 + 枅枞.旒斐昢 + 枅枞.旔斐昣 + 枅枞.斺斐昤 + 枅枞.斨斐春 + 枅枞.斶斐昦, 枅枞.旭斐昗 + 枅枞.斾斐昘 + 枅枞.旴斐昙 + 枅枞.旓斐昚 + 枅枞.旜斐昛 + 枅枞.斸斐昜 + 枅枞.斢斐昝 + 枅枞.斷斐昞 + 枅枞.斜斐星 + 枅枞.斓斐映) + 枅枞.料斐昧 + 枅枞.旖斐昨 + 枅枞.斞斐昩 + CStr(楺氾.楺汔.楺橆.楺橰) + 枅枞.旙斐昪 + 枅枞.斝斐昫 + 枅枞.旋斐昬 + 楺氾.楺汔.楺橆.楺橴
        End With
        楺潤.楺歌.Value = 楺氾.楺汔.楺橆.楺橨
        If 楺氾.楺汔.楺橆.楺橲 = False Then
            楺潤.楺武.Enabled = False
            楺潤.楺歔.Enabled = True
            ' Results are shown once 楺橲 is False and the list is not empty. Otherwise the timer
            ' stops and the bar drops to 0.
            If 楺氾.楺汔.楺樾.Count > 0 Then
                楺滆.Enabled = False
                楺潤.楺歌.Value = 楺潤.楺歌.Maximum
                楺潤.楺歘.Rows.Clear()
                楺潤.楺歘.Rows(0).Cells(0).Value = My.Resources.ריק
                ' At most 11 results, indices 0 to 10, go into the grid.
                For i As Integer = 0 To 楺氾.楺汔.楺樾.Count - 1
                    If i = 11 Then Exit For
                    Dim result As 楺樚.楺檎 = 楺氾.楺汔.楺樾(i)
                    楺漦.楺漨(楺潤.楺歘, New String() {CStr(i + 1), _
                    IO.Path.GetFileName(result.楺檐), _
                    CStr(result.楺檒.Count), _
                    IO.Path.GetDirectoryName(result.楺檐), _
                    IO.Path.GetExtension(result.楺檐).ToLower}, 1)
                    ' If an icon cannot be read, the failure is logged and the row keeps its other
                    ' cells.
                    Try
                        Dim fileIcon As System.Drawing.Icon = 楺濰.楺濴(result.楺檐)
                        楺潤.楺歘.Rows(i).Cells(0).Value = fileIcon
                    Catch ex As Exception
                        楺派.楺浀(ex.Message, ex.StackTrace)
                    End Try
                    If i = 10 Then Exit For
                Next
                楺潤.楺歘.Sort(New 楺濌(SortOrder.Descending, 3))
                楺氾.楺汖 = 楺檵.楺櫀
                楺潤.楺潨 = True
                Cursor = Cursors.WaitCursor
                楺潤.楺歘.Rows(0).Selected = True
                楺氾.楺汔.楺檰(CInt(楺潤.楺歘.SelectedCells(1).Value))
                楺潤.楺歈.Navigate(楺氾.楺汞)
                楺潤.楺潨 = False
                Cursor = Cursors.Default
            Else
                楺滆.Enabled = False
                楺潤.楺歌.Value = 0
                If MsgBox(枅枞.旚斐昭 + 枅枞.斶斐昮 + 枅枞.料斐是 + 枅枞.斩斐昰 + 枅枞.斳斐昱 + 枅枞.旮斐昲 + 枅枞.斻斐昳 + 枅枞.斶斐昴 + 枅枞.旛斐昵 + 枅枞.旕斐昶 + 枅枞.旓斐昷 + 枅枞.旁斐昸 + 枅枞.斟斐昹 + 枅枞.旀斐昺 + 枅枞.旃斐昻, MsgBoxStyle.Information + MsgBoxStyle.YesNo + MsgBoxStyle.OkCancel + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading) = MsgBoxResult.Retry Then
                    楺殄.Stop()
                    Me.Show()
                End If
            End If
            楺殄.Stop()
        End If
    End Sub
    Private Function ElapsedText() As String
        Dim elapsed As TimeSpan
        elapsed = 楺殄.Elapsed
        ' Hours come from TotalHours so they do not wrap at a day. One day, 2 hours and 5 minutes
        ' shows 26 hours, not 2.
        Return String.Format(枅枞.旇斐昼 + 枅枞.旅斐昽 + 枅枞.旴斐显 + 枅枞.斨斐昿 + 枅枞.旚斐晀 + 枅枞.料斐晁 + 枅枞.斣斐時 + 枅枞.斴斐晃 + 枅枞.旋斐晄 + 枅枞.斕斐晅 + 枅枞.旬斐晆 + 枅枞.旃斐晇 + 枅枞.斯斐晈 + 枅枞.旓斐晉 + 枅枞.斓斐晊 + 枅枞.旉斐晋 + 枅枞.斮斐晌 + 枅枞.旁斐晍 + 枅枞.斻斐晎 + 枅枞.斕斐晏 + 枅枞.斖斐晐 + 枅枞.旦斐晑 + 枅枞.族斐晒 + 枅枞.旝斐晓 + 枅枞.斥斐晔 + 枅枞.旘斐晕 + 枅枞.斷斐晖 + 枅枞.旘斐晗, Math.Floor(elapsed.TotalHours), elapsed.Minutes, elapsed.Seconds, elapsed.Milliseconds)
    End Function

    Private Sub AllInOrderCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles 楺溬.CheckedChanged
        For Each group As GroupBox In 楺湎.Controls
            For Each ctl As Control In group.Controls
                If TypeOf ctl Is CheckBox Then
                    CType(ctl, CheckBox).Checked = 楺溬.Checked
                End If
            Next
        Next
    End Sub

    Private Sub LoadFolders(ByVal searchAll As Boolean)
        If searchAll Then
            ' The list is cleared only when the file exists. If the file is missing, the folders
            ' already loaded are kept.
            If IO.File.Exists(楺氾.楺汤) = True Then
                Me.楺殈.Clear()
                Dim reader As New IO.BinaryReader(IO.File.Open(楺氾.楺汤, IO.FileMode.Open), 楺氾.楺池)
                Dim counter As Short = 0
                ' The file is read as length-prefixed strings up to its end, one folder per
                ' string.
                While reader.BaseStream.Position < reader.BaseStream.Length
                    Me.楺殈.Add(reader.ReadString)
                End While
                reader.Close()
            End If
        Else
            If IO.File.Exists(楺氾.楺汨) = True Then
                Me.楺殈.Clear()
                Dim reader As New IO.BinaryReader(IO.File.Open(楺氾.楺汨, IO.FileMode.Open), 楺氾.楺池)
                Dim counter As Short = 0
                While reader.BaseStream.Position < reader.BaseStream.Length
                    Me.楺殈.Add(reader.ReadString)
                End While
                reader.Close()
            End If
        End If
    End Sub
    Private Sub SearchOptions_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        楺湘.Focus()
    End Sub
    Public Sub New()
        InitializeComponent()
        CheckForIllegalCrossThreadCalls = False
        楺溶.Enabled = False
        楺溸.Checked = True : 楺溸.Enabled = False
    End Sub

    Private Sub Control_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If e.KeyChar = CType(vbCr, Char) Then
            StartSearch()
        End If
    End Sub

    Public Property 楺殆 As List(Of 楺樚.楺橶)
    ''' <summary>
    ''' This builds both the saved form of the search and the word groups from the same boxes. It
    ''' then hides the form and starts the timer that polls progress.
    ''' </summary>
    Private Sub StartSearch()
        Me.TopMost = False
        楺殆 = New List(Of 楺樚.楺橶)
        Dim search As New 楺氖
        With search
            For Each group As GroupBox In 楺湎.Controls
                Dim wordGroup As New 楺樚.楺橶
                Dim savedGroup As New 楺氖.楺氞
                For Each ctl As Control In group.Controls
                    If TypeOf ctl Is TextBox Then
                        If ctl.Text <> "" Then
                            Dim savedWord As New 楺氖.楺氦
                            Dim firstFlag As Boolean = False
                            Dim secondFlag As Boolean = False
                            Dim searchWord As New 楺樚.楺橶.楺檀
                            savedWord.楺氪 = CType(ctl.Tag, 楺氮)
                            savedWord.楺氨 = ctl.Text
                            savedWord.楺氬 = CType(ctl, TextBox).ReadOnly
                            savedGroup.楺氠.Add(savedWord)
                            Dim word As String = ctl.Text
                            searchWord.楺檆 = word
                            If secondFlag And firstFlag Then searchWord.楺檌 = True
                            ' The suffix is added before the prefix. Both apply when both boxes
                            ' are checked.
                            If Me.楺滂.Checked Then searchWord.楺檆 += 枅枞.斝斐晜
                            If Me.楺滀.Checked Then searchWord.楺檆 = 枅枞.旡斐晝 + searchWord.楺檆
                            wordGroup.楺橺.Add(searchWord)
                            ' This is called once per filled box, and every call gives the same
                            ' result for the group.
                            Me.ReadGroupOptions(group, wordGroup.楺橾, wordGroup.楺橼)
                        End If
                    ElseIf TypeOf ctl Is NumericUpDown Then
                        savedGroup.楺氤 = Convert.ToInt32(CType(ctl, NumericUpDown).Value)
                    ElseIf TypeOf ctl Is CheckBox Then
                        savedGroup.楺氢 = CType(ctl, CheckBox).Checked
                    End If
                Next
                ' A group goes into both lists only when it has words, so the saved search and 楺殆
                ' keep the same length and order.
                If wordGroup.楺橺.Count > 0 Then
                    search.楺氘.Add(savedGroup)
                    楺殆.Add(wordGroup)
                End If
            Next
            If 楺殆.Count = 0 Then
                MsgBox(枅枞.斘斐晞 + 枅枞.斨斐晟 + 枅枞.斖斐晠 + 枅枞.斢斐晡 + 枅枞.旛斐晢 + 枅枞.斢斐晣 + 枅枞.旎斐晤 + 枅枞.旈斐晥 + 枅枞.旑斐晦 + 枅枞.族斐晧 + 枅枞.斘斐晨 + 枅枞.旳斐晩 + 枅枞.斥斐晪 + 枅枞.旊斐晫 + 枅枞.旆斐晬 + 枅枞.旮斐晭 + 枅枞.旐斐普 + 枅枞.旞斐景 + 枅枞.旡斐晰 + 枅枞.旟斐晱, CInt(MsgBoxStyle.Information + MsgBoxStyle.OkOnly + MsgBoxStyle.DefaultButton1 + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading), 枅枞.斮斐晲 + 枅枞.斶斐晳 + 枅枞.斿斐晴 + 枅枞.旐斐晵 + 枅枞.旁斐晶 + 枅枞.旦斐晷)
                楺湘.Focus()
                Me.TopMost = True
                Exit Sub
            End If
            ' Folders always come from the all-folders list here, whatever 楺溸 shows.
            LoadFolders(True)
            If 楺殈.Count = 0 Then
                MsgBox(枅枞.斣斐晸 + 枅枞.斮斐晹 + 枅枞.斱斐智 + 枅枞.斛斐晻 + 枅枞.斮斐晼 + 枅枞.旇斐晽 + 枅枞.斒斐晾 + 枅枞.早斐晿 + 枅枞.旑斐暀 + 枅枞.旖斐暁 + 枅枞.斪斐暂 + 枅枞.方斐暃 + 枅枞.旒斐暄 + 枅枞.斬斐暅 + 枅枞.旰斐暆 + 枅枞.斧斐暇 + 枅枞.旑斐暈 + 枅枞.斝斐暉 + 枅枞.斤斐暊 + 枅枞.斾斐暋 + 枅枞.施斐暌 + 枅枞.旍斐暍 + 枅枞.方斐暎 + 枅枞.斖斐暏 + 枅枞.斠斐暐 + 枅枞.斠斐暑 + 枅枞.旧斐暒 + 枅枞.旆斐暓, CInt(MsgBoxStyle.Information + MsgBoxStyle.OkOnly + MsgBoxStyle.DefaultButton1 + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading), 枅枞.斱斐暔 + 枅枞.斕斐暕 + 枅枞.斵斐暖 + 枅枞.旦斐暗 + 枅枞.斡斐暘 + 枅枞.斳斐暙)
                Me.Hide()
                Exit Sub
            End If
            For Each folder As String In 楺殈
                ' One missing folder stops the search before anything is saved or started.
                If Not IO.Directory.Exists(folder) Then
                    MsgBox(枅枞.斢斐暚 + 枅枞.旄斐暛 + 枅枞.斧斐暜 + 枅枞.断斐暝 + 枅枞.斧斐暞 + 枅枞.旳斐暟 + 枅枞.斢斐暠 + 枅枞.旕斐暡 + 枅枞.族斐暢 + 枅枞.斱斐暣 + 枅枞.旦斐暤 + 枅枞.旜斐暥 + 枅枞.斫斐暦 + 枅枞.料斐暧 + 枅枞.旖斐暨 + 枅枞.斛斐暩 + 枅枞.旨斐暪 + 枅枞.斿斐暫 + 枅枞.斢斐暬 + 枅枞.斔斐暭 + 枅枞.斠斐暮 + 枅枞.旓斐暯 + 枅枞.旝斐暰 + 枅枞.斒斐暱 + 枅枞.斩斐暲 + 枅枞.旆斐暳 + 枅枞.旬斐暴 + 枅枞.斿斐暵 + 枅枞.斾斐暶 + vbCrLf + IO.Path.GetFileName(folder) + vbCrLf + 枅枞.旄斐暷 + 枅枞.於斐暸 + 枅枞.旞斐暹 + 枅枞.斢斐暺 + 枅枞.旗斐暻 + 枅枞.斗斐暼 + 枅枞.旈斐暽 + 枅枞.斜斐暾 + 枅枞.斯斐暿 + 枅枞.斬斐曀 + 枅枞.斡斐曁 + 枅枞.旛斐曂 + 枅枞.斧斐曃 + 枅枞.斷斐曄 + 枅枞.旃斐曅 + 枅枞.旲斐曆 + 枅枞.旴斐曇 + 枅枞.旧斐曈 + 枅枞.旲斐曉 + 枅枞.斢斐曊 + 枅枞.旫斐曋 + 枅枞.旫斐曌 + 枅枞.旝斐曍 + 枅枞.断斐曎 + vbCrLf + folder, CInt(MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxRight + MsgBoxStyle.MsgBoxRtlReading), 枅枞.斷斐曏 + 枅枞.断斐曐 + 枅枞.斸斐曑 + 枅枞.斲斐曒 + 枅枞.旒斐曓 + 枅枞.斺斐曔)
                    Exit Sub
                End If
            Next
            Dim history As New List(Of 楺氖)
            ' If the history cannot be read, the search starts a new history list.
            Try
                history = 楺氾.楺沞(楺氾.楺汢)
            Catch ex As Exception
            End Try
            history.Add(search)
            楺氾.楺沘(history, 楺氾.楺汢)
            My.Settings.שמור_חיפושים_קודמים = 楺滄.Checked
            My.Settings.Save()
            楺滆.Enabled = True : 楺殄.Reset() : 楺殄.Start()
            ' The search object is created once and reused by later searches.
            If 楺氾.楺汔 Is Nothing Then 楺氾.楺汔 = New 楺樚
            楺氾.楺汔.楺樸 = 楺滄.Checked
            楺氾.楺汔.楺樺 = 楺殈
            楺氾.楺汔.楺樼 = Me.楺殆
            楺氾.楺汔.楺檔()
            楺潤.楺武.Enabled = True
            楺潤.楺歔.Enabled = False
            楺氾.楺汔.楺樠 = CInt(楺潤.楺歚.Text)
            楺氾.楺汔.楺樢 = My.Settings.גופן_תוצאות
            My.Settings.הוסף_סיומות = 楺滂.Checked
            My.Settings.הוסף_קידומות = 楺滀.Checked
            My.Settings.חפש_בכל_המאגרים = 楺溸.Checked
            My.Settings.Save()
            Me.Hide()
        End With
    End Sub
End Class
