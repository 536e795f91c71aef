<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IndexManager
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IndexManager))
        Me.StartButton = New System.Windows.Forms.Button()
        Me.FileList = New System.Windows.Forms.ListBox()
        Me.AddFilesDialog = New System.Windows.Forms.OpenFileDialog()
        Me.UpdateTimer = New System.Windows.Forms.Timer(Me.components)
        Me.IncludeSubfoldersCheckBox = New System.Windows.Forms.CheckBox()
        Me.ProfileCombo = New System.Windows.Forms.ComboBox()
        Me.AddFilesButton = New System.Windows.Forms.Button()
        Me.ClearListButton = New System.Windows.Forms.Button()
        Me.RemoveSelectedButton = New System.Windows.Forms.Button()
        Me.SkipHiddenCheckBox = New System.Windows.Forms.CheckBox()
        Me.LeaveOutNiqqudCheckBox = New System.Windows.Forms.CheckBox()
        Me.NewProfileButton = New System.Windows.Forms.Button()
        Me.DeleteProfileButton = New System.Windows.Forms.Button()
        Me.ProfileLabel = New System.Windows.Forms.Label()
        Me.AddFolderButton = New System.Windows.Forms.Button()
        Me.FolderDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenProfileButton = New System.Windows.Forms.Button()
        Me.ListButtonsGroupBox = New System.Windows.Forms.GroupBox()
        Me.ListButtonsGroupBox.SuspendLayout
        Me.SuspendLayout
        '
        'StartButton
        '
        Me.StartButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)  _
            Or System.Windows.Forms.AnchorStyles.None),System.Windows.Forms.AnchorStyles)
        Me.StartButton.Font = New System.Drawing.Font(""&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1502)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1506)&Global.Microsoft.VisualBasic.ChrW(1491)&Global.Microsoft.VisualBasic.ChrW(1491)&Global.Microsoft.VisualBasic.ChrW(1497), 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177,Byte))
        Me.StartButton.Image = CType(resources.GetObject(""&Global.Microsoft.VisualBasic.ChrW(1504)&Global.Microsoft.VisualBasic.ChrW(1471)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1503)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1499)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1525)),System.Drawing.Image)
        Me.StartButton.Location = New System.Drawing.Point(787, 12)
        Me.StartButton.Size = New System.Drawing.Size(115, 93)
        Me.StartButton.TabIndex = 0
        Me.StartButton.Text = ""&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1464)&Global.Microsoft.VisualBasic.ChrW(1507)&Global.Microsoft.VisualBasic.ChrW(1490)&Global.Microsoft.VisualBasic.ChrW(1491)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)
        Me.StartButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.StartButton.UseVisualStyleBackColor = true
        '
        'FileList
        '
        Me.FileList.AllowDrop = true
        Me.FileList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.FileList.Font = New System.Drawing.Font(""&Global.Microsoft.VisualBasic.ChrW(1506)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1503)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177,Byte))
        Me.FileList.FormattingEnabled = true
        Me.FileList.HorizontalScrollbar = true
        Me.FileList.ItemHeight = 18
        Me.FileList.Location = New System.Drawing.Point(12, 143)
        Me.FileList.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.FileList.Size = New System.Drawing.Size(814, 310)
        Me.FileList.TabIndex = 1
        '
        'AddFilesDialog
        '
        Me.AddFilesDialog.FileName = ""&Global.Microsoft.VisualBasic.ChrW(1499)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1511)&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1510)&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1505)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1511)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1511)
        Me.AddFilesDialog.Filter = resources.GetString(""&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1501)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1511)&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1510)&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1505)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1511)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1511)&Global.Microsoft.VisualBasic.ChrW(1498))
        Me.AddFilesDialog.Multiselect = true
        '
        'UpdateTimer
        '
        '
        'IncludeSubfoldersCheckBox
        '
        Me.IncludeSubfoldersCheckBox.Font = New System.Drawing.Font(""&Global.Microsoft.VisualBasic.ChrW(1499)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177,Byte))
        Me.IncludeSubfoldersCheckBox.Location = New System.Drawing.Point(12, 104)
        Me.IncludeSubfoldersCheckBox.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.IncludeSubfoldersCheckBox.Size = New System.Drawing.Size(128, 22)
        Me.IncludeSubfoldersCheckBox.TabIndex = 24
        Me.IncludeSubfoldersCheckBox.Text = ""&Global.Microsoft.VisualBasic.ChrW(1494)&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1504)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1514)
        Me.IncludeSubfoldersCheckBox.UseVisualStyleBackColor = true
        '
        'ProfileCombo
        '
        Me.ProfileCombo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.ProfileCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ProfileCombo.Font = New System.Drawing.Font(""&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1491)&Global.Microsoft.VisualBasic.ChrW(1488)&Global.Microsoft.VisualBasic.ChrW(1502)&Global.Microsoft.VisualBasic.ChrW(1494)&Global.Microsoft.VisualBasic.ChrW(1464)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1504)&Global.Microsoft.VisualBasic.ChrW(1494)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1491)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1497), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177,Byte))
        Me.ProfileCombo.FormattingEnabled = true
        Me.ProfileCombo.Location = New System.Drawing.Point(12, 56)
        Me.ProfileCombo.Size = New System.Drawing.Size(451, 26)
        Me.ProfileCombo.TabIndex = 31
        '
        'AddFilesButton
        '
        Me.AddFilesButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)  _
            Or System.Windows.Forms.AnchorStyles.None),System.Windows.Forms.AnchorStyles)
        Me.AddFilesButton.Font = New System.Drawing.Font(""&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1491)&Global.Microsoft.VisualBasic.ChrW(1513)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177,Byte))
        Me.AddFilesButton.Image = CType(resources.GetObject(""&Global.Microsoft.VisualBasic.ChrW(1504)&Global.Microsoft.VisualBasic.ChrW(1471)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1503)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1499)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1508)),System.Drawing.Image)
        Me.AddFilesButton.Location = New System.Drawing.Point(5, 100)
        Me.AddFilesButton.Size = New System.Drawing.Size(50, 60)
        Me.AddFilesButton.TabIndex = 33
        Me.AddFilesButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.AddFilesButton.UseVisualStyleBackColor = true
        '
        'ClearListButton
        '
        Me.ClearListButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)  _
            Or System.Windows.Forms.AnchorStyles.None),System.Windows.Forms.AnchorStyles)
        Me.ClearListButton.Font = New System.Drawing.Font(""&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1505)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177,Byte))
        Me.ClearListButton.Image = CType(resources.GetObject(""&Global.Microsoft.VisualBasic.ChrW(1504)&Global.Microsoft.VisualBasic.ChrW(1464)&Global.Microsoft.VisualBasic.ChrW(1511)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1473)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1499)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1499)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1499)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1499)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1514)),System.Drawing.Image)
        Me.ClearListButton.Location = New System.Drawing.Point(5, 253)
        Me.ClearListButton.Size = New System.Drawing.Size(50, 60)
        Me.ClearListButton.TabIndex = 31
        Me.ClearListButton.UseVisualStyleBackColor = true
        '
        'RemoveSelectedButton
        '
        Me.RemoveSelectedButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)  _
            Or System.Windows.Forms.AnchorStyles.None),System.Windows.Forms.AnchorStyles)
        Me.RemoveSelectedButton.Font = New System.Drawing.Font(""&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1505)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1510)&Global.Microsoft.VisualBasic.ChrW(1492), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177,Byte))
        Me.RemoveSelectedButton.Image = CType(resources.GetObject(""&Global.Microsoft.VisualBasic.ChrW(1504)&Global.Microsoft.VisualBasic.ChrW(1451)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1452)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1516)&Global.Microsoft.VisualBasic.ChrW(1492)),System.Drawing.Image)
        Me.RemoveSelectedButton.Location = New System.Drawing.Point(5, 179)
        Me.RemoveSelectedButton.Size = New System.Drawing.Size(50, 60)
        Me.RemoveSelectedButton.TabIndex = 32
        Me.RemoveSelectedButton.UseVisualStyleBackColor = true
        '
        'SkipHiddenCheckBox
        '
        Me.SkipHiddenCheckBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)  _
            Or System.Windows.Forms.AnchorStyles.None),System.Windows.Forms.AnchorStyles)
        Me.SkipHiddenCheckBox.Font = New System.Drawing.Font(""&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1511)&Global.Microsoft.VisualBasic.ChrW(1501)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1502), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177,Byte))
        Me.SkipHiddenCheckBox.Location = New System.Drawing.Point(352, 104)
        Me.SkipHiddenCheckBox.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.SkipHiddenCheckBox.Size = New System.Drawing.Size(128, 22)
        Me.SkipHiddenCheckBox.TabIndex = 34
        Me.SkipHiddenCheckBox.Text = ""&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1513)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1488)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1503)&Global.Microsoft.VisualBasic.ChrW(1492)
        Me.SkipHiddenCheckBox.UseVisualStyleBackColor = true
        Me.SkipHiddenCheckBox.Visible = false
        '
        'LeaveOutNiqqudCheckBox
        '
        Me.LeaveOutNiqqudCheckBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)  _
            Or System.Windows.Forms.AnchorStyles.None),System.Windows.Forms.AnchorStyles)
        Me.LeaveOutNiqqudCheckBox.Font = New System.Drawing.Font(""&Global.Microsoft.VisualBasic.ChrW(1510)&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1488)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177,Byte))
        Me.LeaveOutNiqqudCheckBox.Location = New System.Drawing.Point(199, 104)
        Me.LeaveOutNiqqudCheckBox.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LeaveOutNiqqudCheckBox.Size = New System.Drawing.Size(128, 22)
        Me.LeaveOutNiqqudCheckBox.TabIndex = 35
        Me.LeaveOutNiqqudCheckBox.Text = ""&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1511)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1488)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)
        Me.LeaveOutNiqqudCheckBox.UseVisualStyleBackColor = true
        Me.LeaveOutNiqqudCheckBox.Visible = false
        '
        'NewProfileButton
        '
        Me.NewProfileButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)  _
            Or System.Windows.Forms.AnchorStyles.None),System.Windows.Forms.AnchorStyles)
        Me.NewProfileButton.Font = New System.Drawing.Font(""&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1488)&Global.Microsoft.VisualBasic.ChrW(1513)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1514), 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177,Byte))
        Me.NewProfileButton.Image = CType(resources.GetObject(""&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1464)&Global.Microsoft.VisualBasic.ChrW(1507)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1502)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1513)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1504)&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1501)),System.Drawing.Image)
        Me.NewProfileButton.Location = New System.Drawing.Point(659, 12)
        Me.NewProfileButton.Size = New System.Drawing.Size(92, 93)
        Me.NewProfileButton.TabIndex = 36
        Me.NewProfileButton.Text = ""&Global.Microsoft.VisualBasic.ChrW(1504)&Global.Microsoft.VisualBasic.ChrW(1502)&Global.Microsoft.VisualBasic.ChrW(1510)&Global.Microsoft.VisualBasic.ChrW(1488)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1501)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1501)
        Me.NewProfileButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.NewProfileButton.UseVisualStyleBackColor = true
        '
        'DeleteProfileButton
        '
        Me.DeleteProfileButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)  _
            Or System.Windows.Forms.AnchorStyles.None),System.Windows.Forms.AnchorStyles)
        Me.DeleteProfileButton.Font = New System.Drawing.Font(""&Global.Microsoft.VisualBasic.ChrW(1488)&Global.Microsoft.VisualBasic.ChrW(1513)&Global.Microsoft.VisualBasic.ChrW(1508)&Global.Microsoft.VisualBasic.ChrW(1508)&Global.Microsoft.VisualBasic.ChrW(1512), 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177,Byte))
        Me.DeleteProfileButton.ForeColor = System.Drawing.Color.Red
        Me.DeleteProfileButton.Image = CType(resources.GetObject(""&Global.Microsoft.VisualBasic.ChrW(1513)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1506)&Global.Microsoft.VisualBasic.ChrW(1504)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1502)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1510)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1513)&Global.Microsoft.VisualBasic.ChrW(1504)&Global.Microsoft.VisualBasic.ChrW(1497)),System.Drawing.Image)
        Me.DeleteProfileButton.Location = New System.Drawing.Point(500, 12)
        Me.DeleteProfileButton.Size = New System.Drawing.Size(63, 93)
        Me.DeleteProfileButton.TabIndex = 37
        Me.DeleteProfileButton.Text = ""&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1488)&Global.Microsoft.VisualBasic.ChrW(1513)&Global.Microsoft.VisualBasic.ChrW(1508)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1494)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1488)&Global.Microsoft.VisualBasic.ChrW(1492)
        Me.DeleteProfileButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.DeleteProfileButton.UseVisualStyleBackColor = true
        '
        'ProfileLabel
        '
        Me.ProfileLabel.AutoSize = true
        Me.ProfileLabel.Font = New System.Drawing.Font(""&Global.Microsoft.VisualBasic.ChrW(1494)&Global.Microsoft.VisualBasic.ChrW(1502)&Global.Microsoft.VisualBasic.ChrW(1503)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1501)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1494)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177,Byte))
        Me.ProfileLabel.Location = New System.Drawing.Point(12, 25)
        Me.ProfileLabel.Size = New System.Drawing.Size(144, 18)
        Me.ProfileLabel.TabIndex = 39
        Me.ProfileLabel.Text = ""&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1513)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1502)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1488)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1511)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1513)&Global.Microsoft.VisualBasic.ChrW(1502)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)
        '
        'AddFolderButton
        '
        Me.AddFolderButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)  _
            Or System.Windows.Forms.AnchorStyles.None),System.Windows.Forms.AnchorStyles)
        Me.AddFolderButton.Font = New System.Drawing.Font(""&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1491)&Global.Microsoft.VisualBasic.ChrW(1513)&Global.Microsoft.VisualBasic.ChrW(1492), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177,Byte))
        Me.AddFolderButton.Image = CType(resources.GetObject(""&Global.Microsoft.VisualBasic.ChrW(1504)&Global.Microsoft.VisualBasic.ChrW(1471)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1503)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1499)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1508)),System.Drawing.Image)
        Me.AddFolderButton.Location = New System.Drawing.Point(5, 21)
        Me.AddFolderButton.Size = New System.Drawing.Size(50, 60)
        Me.AddFolderButton.TabIndex = 40
        Me.AddFolderButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.AddFolderButton.UseVisualStyleBackColor = true
        '
        'FolderDialog
        '
        '
        'OpenProfileButton
        '
        Me.OpenProfileButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)  _
            Or System.Windows.Forms.AnchorStyles.None),System.Windows.Forms.AnchorStyles)
        Me.OpenProfileButton.Font = New System.Drawing.Font(""&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1511)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1492), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177,Byte))
        Me.OpenProfileButton.Image = CType(resources.GetObject(""&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1490)&Global.Microsoft.VisualBasic.ChrW(1491)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1499)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)),System.Drawing.Image)
        Me.OpenProfileButton.Location = New System.Drawing.Point(590, 12)
        Me.OpenProfileButton.Size = New System.Drawing.Size(63, 93)
        Me.OpenProfileButton.TabIndex = 41
        Me.OpenProfileButton.Text = ""&Global.Microsoft.VisualBasic.ChrW(1506)&Global.Microsoft.VisualBasic.ChrW(1491)&Global.Microsoft.VisualBasic.ChrW(1499)&Global.Microsoft.VisualBasic.ChrW(1503)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1503)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1514)
        Me.OpenProfileButton.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.OpenProfileButton.UseVisualStyleBackColor = true
        '
        'ListButtonsGroupBox
        '
        Me.ListButtonsGroupBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)  _
            Or System.Windows.Forms.AnchorStyles.None),System.Windows.Forms.AnchorStyles)
        Me.ListButtonsGroupBox.Controls.Add(Me.AddFolderButton)
        Me.ListButtonsGroupBox.Controls.Add(Me.RemoveSelectedButton)
        Me.ListButtonsGroupBox.Controls.Add(Me.ClearListButton)
        Me.ListButtonsGroupBox.Controls.Add(Me.AddFilesButton)
        Me.ListButtonsGroupBox.Location = New System.Drawing.Point(841, 136)
        Me.ListButtonsGroupBox.Size = New System.Drawing.Size(61, 325)
        Me.ListButtonsGroupBox.TabIndex = 42
        Me.ListButtonsGroupBox.TabStop = false
        '
        'IndexManager
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8!, 16!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(914, 480)
        Me.Controls.Add(Me.ListButtonsGroupBox)
        Me.Controls.Add(Me.OpenProfileButton)
        Me.Controls.Add(Me.ProfileLabel)
        Me.Controls.Add(Me.DeleteProfileButton)
        Me.Controls.Add(Me.NewProfileButton)
        Me.Controls.Add(Me.SkipHiddenCheckBox)
        Me.Controls.Add(Me.LeaveOutNiqqudCheckBox)
        Me.Controls.Add(Me.ProfileCombo)
        Me.Controls.Add(Me.FileList)
        Me.Controls.Add(Me.IncludeSubfoldersCheckBox)
        Me.Controls.Add(Me.StartButton)
        Me.Icon = CType(resources.GetObject(""&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1499)&Global.Microsoft.VisualBasic.ChrW(1504)&Global.Microsoft.VisualBasic.ChrW(1491)&Global.Microsoft.VisualBasic.ChrW(1511)&Global.Microsoft.VisualBasic.ChrW(1492)),System.Drawing.Icon)
        Me.Name = ""&Global.Microsoft.VisualBasic.ChrW(1502)&Global.Microsoft.VisualBasic.ChrW(1505)&Global.Microsoft.VisualBasic.ChrW(1468)&Global.Microsoft.VisualBasic.ChrW(1485)&Global.Microsoft.VisualBasic.ChrW(1468)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1508)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1513)&Global.Microsoft.VisualBasic.ChrW(8207)&"-"&Global.Microsoft.VisualBasic.ChrW(1490)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1494)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1502)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1497)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = true
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ""&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1499)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1504)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(32)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1508)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1513)&Global.Microsoft.VisualBasic.ChrW(32)&Global.Microsoft.VisualBasic.ChrW(8207)&"-"&Global.Microsoft.VisualBasic.ChrW(32)&Global.Microsoft.VisualBasic.ChrW(1490)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1505)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(32)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1491)&Global.Microsoft.VisualBasic.ChrW(1490)&Global.Microsoft.VisualBasic.ChrW(1502)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(32)&"5.0"
        Me.ListButtonsGroupBox.ResumeLayout(false)
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents StartButton As System.Windows.Forms.Button
    Friend WithEvents FileList As System.Windows.Forms.ListBox
    Friend WithEvents AddFilesDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents UpdateTimer As System.Windows.Forms.Timer
    Friend WithEvents IncludeSubfoldersCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ProfileCombo As System.Windows.Forms.ComboBox
    Friend WithEvents AddFilesButton As System.Windows.Forms.Button
    Friend WithEvents ClearListButton As System.Windows.Forms.Button
    Friend WithEvents RemoveSelectedButton As System.Windows.Forms.Button
    Friend WithEvents SkipHiddenCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents LeaveOutNiqqudCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents NewProfileButton As System.Windows.Forms.Button
    Friend WithEvents DeleteProfileButton As System.Windows.Forms.Button
    Friend WithEvents ProfileLabel As System.Windows.Forms.Label
    Friend WithEvents AddFolderButton As System.Windows.Forms.Button
    Friend WithEvents FolderDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenProfileButton As System.Windows.Forms.Button
    Friend WithEvents ListButtonsGroupBox As System.Windows.Forms.GroupBox
End Class
