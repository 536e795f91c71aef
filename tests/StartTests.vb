''' <summary>
''' Checks start-up and the main window's tool bar: the splash screen and main form that the
''' application object creates, the window state read at start and saved on close, the settings
''' dialog's font choice, the about window, and the index manager and search window buttons. Each
''' test first points the data files at a fresh folder. The protected start-up methods are called by
''' reflection, splash first and then main form, and modal windows are answered through Modal.
''' </summary>
Public Class StartTests
    <SetUp> Public Sub FreshData()
        UseFreshDataFolder()
    End Sub

    <Test> Public Sub StartShowsSplashThenMainWindowAtSavedState()
        ' This is set before the main form is created, so the form must open maximized; closing it
        ' after switching to Normal must save Normal.
        App.Settings.מצב_חלון_ראשי = FormWindowState.Maximized
        Dim application As New App.MyApplication
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance
        GetType(App.MyApplication).GetMethod("OnCreateSplashScreen", flags).Invoke(application, Nothing)
        GetType(App.MyApplication).GetMethod("OnCreateMainForm", flags).Invoke(application, Nothing)
        Assert.That(GetType(App.MyApplication).GetProperty("SplashScreen", flags).GetValue(application), [Is].InstanceOf(Of מסך_פתיחה)())
        Dim main As MainForm = GetType(App.MyApplication).GetProperty("MainForm", flags).GetValue(application)
        Assert.That(main.WindowState, [Is].EqualTo(FormWindowState.Maximized))
        main.Show()
        ' With no results yet, the grid shows one row whose first cell holds a picture.
        Assert.That(main.ResultsGrid.Rows.Count, [Is].EqualTo(1))
        Assert.That(main.ResultsGrid.Rows(0).Cells(0).Value, [Is].InstanceOf(Of Bitmap)())
        Assert.That(main.MainToolStrip.Items.Count, [Is].GreaterThan(0))
        main.WindowState = FormWindowState.Normal
        main.Close()
        Assert.That(App.Settings.מצב_חלון_ראשי, [Is].EqualTo(FormWindowState.Normal))
    End Sub

    <Test> Public Sub SettingsSavesConfirmedFontAndHandsItToTheSearch()
        App.Settings.גופן_תוצאות = New Font("Tahoma", 12)
        ' A fresh Search in SharedData receives the font only when the dialog is confirmed.
        Module1.SharedData = New Search
        Dim main As New MainForm
        Dim seen = Modal(Sub() main.SettingsButton.PerformClick(), DialogResult.Cancel)
        Assert.That(seen.Single(), [Is].InstanceOf(Of חלון_הגדרות)())

        ' A second, non-modal instance is shown so its controls can be driven directly.
        Dim settings As New חלון_הגדרות
        settings.Show()
        StringAssert.Contains(App.Settings.גופן_תוצאות.Name, settings.תווית_גופן.Text)
        ' The user browses to a size in the picker's size list and then clicks one of its buttons.
        Dim pick = Sub(size As String, button As String) Modal(Sub() settings.לחצן_בחר_גופן.PerformClick(), act:=Sub(picker)
                                                                  ' The size list is the one that contains 72, and the
                                                                  ' picker's buttons are found by their text. OK
                                                                  ' changes the label to 14; Cancel leaves it
                                                                  ' unchanged.
                                                                  Dim sizes As ListBox = picker.Controls.OfType(Of ListBox)().First(Function(list) list.FindStringExact("72") >= 0)
                                                                  sizes.SelectedIndex = sizes.FindStringExact(size)
                                                                  picker.Controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
                                                              End Sub)
        pick("14", "OK")
        StringAssert.EndsWith("14", settings.תווית_גופן.Text)
        pick("20", "Cancel")
        StringAssert.EndsWith("14", settings.תווית_גופן.Text)
        ' Cancelling the dialog keeps the stored size at 12, while confirming stores 14 and passes
        ' it to SharedData's font.
        settings.לחצן_ביטול.PerformClick()
        Assert.That(App.Settings.גופן_תוצאות.Size, [Is].EqualTo(12))
        settings.לחצן_אישור.PerformClick()
        Assert.That(App.Settings.גופן_תוצאות.Size, [Is].EqualTo(14))
        Assert.That(Module1.SharedData.Font.Size, [Is].EqualTo(14))
        settings.Close()
    End Sub

    <Test> Public Sub AboutShowsTextAndPictureWritesPriceListAndStartsMail()
        Dim temp As String = NewFolder()
        ' Temp points at an empty folder, so the single file the button writes there can be found
        ' and compared with the resource.
        Environment.SetEnvironmentVariable("Temp", temp)
        Dim main As New MainForm
        Dim seen = Modal(Sub() main.AboutButton.PerformClick())
        Assert.That(seen.Single(), [Is].InstanceOf(Of AboutForm)())

        Dim about As New AboutForm
        about.Show()
        Assert.That(about.Label1.Text, [Is].Not.Empty)
        Assert.That(about.PictureBox1.Image, [Is].Not.Null)
        ' Mono cannot hand a document or a mail link to the desktop, so each ends in its message.
        Modal(Sub() about.Button1.PerformClick())
        Assert.That(File.ReadAllText(Directory.GetFiles(temp).Single()), [Is].EqualTo(App.Resources.מחירון))
        ' The link handler is private and is invoked with no event arguments; it ends in one
        ' message and marks the link visited.
        seen = Modal(Sub() about.GetType().GetMethod("LinkLabel1_LinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(about, New Object() {about.LinkLabel1, Nothing}))
        Assert.That(seen.Count, [Is].EqualTo(1))
        Assert.That(about.LinkLabel1.LinkVisited, [Is].True)
        about.Close()
    End Sub

    <Test> Public Sub ToolBarOpensIndexManagerAndSearchWindow()
        Dim main As New MainForm
        Dim seen = Modal(Sub() main.IndexManagerButton.PerformClick(), DialogResult.Cancel)
        Assert.That(seen.Single(), [Is].InstanceOf(Of IndexManager)())

        seen = Modal(Sub() main.StartSearchButton.PerformClick())
        ' An empty index list is enough for the search window to open.
        Assert.That(seen.Count, [Is].EqualTo(1), "with no index list the search window is refused with a message")
        File.WriteAllBytes(Module1.IndexListPath, New Byte() {})
        main.StartSearchButton.PerformClick()
        Assert.That(App.Forms.SearchOptions.Visible, [Is].True)
        App.Forms.SearchOptions.Hide()
    End Sub
End Class
