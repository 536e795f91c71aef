<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.DocumentBrowser = New System.Windows.Forms.WebBrowser
        Me.MainStatusStrip = New System.Windows.Forms.StatusStrip
        Me.StatusProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.MainSplitContainer = New System.Windows.Forms.SplitContainer
        Me.ResultsGrid = New System.Windows.Forms.DataGridView
        Me.MarkColumn = New System.Windows.Forms.DataGridViewImageColumn
        Me.IdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BookNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.PageNumberColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SearchFrameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NotesColumn = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.RowContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenWithTextMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFileMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MainToolStrip = New System.Windows.Forms.ToolStrip
        Me.StartSearchButton = New System.Windows.Forms.ToolStripButton
        Me.StopSearchButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.PageSizeLabel = New System.Windows.Forms.ToolStripLabel
        Me.PageSizeComboBox = New System.Windows.Forms.ToolStripComboBox
        Me.HighlightButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.IndexManagerButton = New System.Windows.Forms.ToolStripButton
        Me.SettingsButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutButton = New System.Windows.Forms.ToolStripButton
        Me.MainTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SecondaryTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MainStatusStrip.SuspendLayout()
        CType(Me.MainSplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainSplitContainer.Panel1.SuspendLayout()
        Me.MainSplitContainer.Panel2.SuspendLayout()
        Me.MainSplitContainer.SuspendLayout()
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RowContextMenu.SuspendLayout()
        Me.MainToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'DocumentBrowser
        '
        Me.DocumentBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocumentBrowser.Location = New System.Drawing.Point(0, 0)
        Me.DocumentBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.DocumentBrowser.ScriptErrorsSuppressed = True
        Me.DocumentBrowser.Size = New System.Drawing.Size(683, 579)
        Me.DocumentBrowser.TabIndex = 12
        '
        'MainStatusStrip
        '
        Me.MainStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusProgressBar, Me.StatusLabel})
        Me.MainStatusStrip.Location = New System.Drawing.Point(0, 621)
        Me.MainStatusStrip.Size = New System.Drawing.Size(1032, 23)
        Me.MainStatusStrip.TabIndex = 15
        Me.MainStatusStrip.Text = "(c) תוכנת חיפוש הקוראן - גירסת הדגמה"
        '
        'StatusProgressBar
        '
        Me.StatusProgressBar.Size = New System.Drawing.Size(300, 17)
        '
        'StatusLabel
        '
        Me.StatusLabel.Size = New System.Drawing.Size(38, 18)
        Me.StatusLabel.Text = "סטטוס"
        Me.StatusLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MainSplitContainer
        '
        Me.MainSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainSplitContainer.Location = New System.Drawing.Point(0, 42)
        '
        'MainSplitContainer.Panel1
        '
        Me.MainSplitContainer.Panel1.Controls.Add(Me.ResultsGrid)
        Me.MainSplitContainer.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        '
        'MainSplitContainer.Panel2
        '
        Me.MainSplitContainer.Panel2.Controls.Add(Me.DocumentBrowser)
        Me.MainSplitContainer.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.MainSplitContainer.Size = New System.Drawing.Size(1032, 579)
        Me.MainSplitContainer.SplitterDistance = 341
        Me.MainSplitContainer.SplitterWidth = 8
        Me.MainSplitContainer.TabIndex = 16
        '
        'ResultsGrid
        '
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Times New Roman", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Moccasin
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.ResultsGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.ResultsGrid.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Times New Roman", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Moccasin
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ResultsGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.ResultsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ResultsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MarkColumn, Me.IdColumn, Me.BookNameColumn, Me.PageNumberColumn, Me.SearchFrameColumn, Me.NotesColumn})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Times New Roman", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.Moccasin
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ResultsGrid.DefaultCellStyle = DataGridViewCellStyle4
        Me.ResultsGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResultsGrid.Location = New System.Drawing.Point(0, 0)
        Me.ResultsGrid.MultiSelect = False
        Me.ResultsGrid.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Times New Roman", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Moccasin
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ResultsGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.ResultsGrid.RowHeadersVisible = False
        Me.ResultsGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.ResultsGrid.RowTemplate.ContextMenuStrip = Me.RowContextMenu
        Me.ResultsGrid.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Times New Roman", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ResultsGrid.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Moccasin
        Me.ResultsGrid.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.ResultsGrid.RowTemplate.Height = 24
        Me.ResultsGrid.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ResultsGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ResultsGrid.Size = New System.Drawing.Size(341, 579)
        Me.ResultsGrid.TabIndex = 18
        '
        'MarkColumn
        '
        Me.MarkColumn.HeaderText = ""
        Me.MarkColumn.MinimumWidth = 16
        Me.MarkColumn.ReadOnly = True
        Me.MarkColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.MarkColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.MarkColumn.ToolTipText = "<%זהו סימן של 'ידיעה' ליד שורה בתוצאות חיפוש ציטוטי הרחבה%>לחץ כאן על מנת להסתי" & _
            "ר / לגלות "
        Me.MarkColumn.Width = 25
        '
        'IdColumn
        '
        Me.IdColumn.HeaderText = "#"
        Me.IdColumn.ReadOnly = True
        Me.IdColumn.Visible = False
        Me.IdColumn.Width = 30
        '
        'BookNameColumn
        '
        Me.BookNameColumn.HeaderText = "שם הספר"
        Me.BookNameColumn.ReadOnly = True
        Me.BookNameColumn.ToolTipText = "<%זהו עמודה בה מוצג שם הספר%>בעמודה זו נמצא שם הספר. באפשרותך למיין את כל השורות " & _
            "לפי סדר א-ב על ידי לחיצה כאן."
        Me.BookNameColumn.Width = 200
        '
        'PageNumberColumn
        '
        Me.PageNumberColumn.HeaderText = "מספר דף"
        Me.PageNumberColumn.ReadOnly = True
        Me.PageNumberColumn.ToolTipText = "<%זהו עמודה בה מוצג מספר דף בספר%>בעמודה זו נמצא מספר דף בספר. מספר הדף הנתון הו" & _
            "א מספר דף וירטואלי המבוסס על מהדורת דמשק של מלך סאוד."
        Me.PageNumberColumn.Width = 70
        '
        'SearchFrameColumn
        '
        Me.SearchFrameColumn.HeaderText = "מסגרת חיפוש "
        Me.SearchFrameColumn.ReadOnly = True
        Me.SearchFrameColumn.ToolTipText = "<%זהו עמודה בה מוצג מסגרת חיפוש%>בעמודה זו מוצג פסוק / יחידת ספר רצופה ללא טעויו" & _
            "ת כתיב או סימני ניקוד. יחידה זו נחפשת על ידי מנגנון האיתור ומשם המשכה כתוצאה" & _
            " חיפוש."
        Me.SearchFrameColumn.Width = 300
        '
        'NotesColumn
        '
        Me.NotesColumn.HeaderText = "הערות למתוכנתים"
        Me.NotesColumn.ReadOnly = True
        Me.NotesColumn.Visible = False
        '
        'RowContextMenu
        '
        Me.RowContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenWithTextMenuItem, Me.OpenFileMenuItem})
        Me.RowContextMenu.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RowContextMenu.Size = New System.Drawing.Size(190, 48)
        '
        'OpenWithTextMenuItem
        '
        Me.OpenWithTextMenuItem.Image = CType(resources.GetObject("OpenWithTextMenuItem.Image"), System.Drawing.Image)
        Me.OpenWithTextMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OpenWithTextMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.OpenWithTextMenuItem.Text = "ני&גון תיאור הפעולה"
        '
        'OpenFileMenuItem
        '
        Me.OpenFileMenuItem.Image = CType(resources.GetObject("OpenFileMenuItem.Image"), System.Drawing.Image)
        Me.OpenFileMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OpenFileMenuItem.Size = New System.Drawing.Size(189, 22)
        Me.OpenFileMenuItem.Text = "עber den ﻿Quran  und ﻿Bibel .."
        '
        'MainToolStrip
        '
        Me.MainToolStrip.BackgroundImage = CType(resources.GetObject("MainToolStrip.BackgroundImage"), System.Drawing.Image)
        Me.MainToolStrip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MainToolStrip.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartSearchButton, Me.StopSearchButton, Me.ToolStripSeparator1, Me.PageSizeLabel, Me.PageSizeComboBox, Me.HighlightButton, Me.ToolStripSeparator2, Me.IndexManagerButton, Me.SettingsButton, Me.ToolStripSeparator3, Me.AboutButton})
        Me.MainToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.MainToolStrip.Size = New System.Drawing.Size(1032, 42)
        Me.MainToolStrip.TabIndex = 17
        Me.MainToolStrip.Text = "שורת התפריטים"
        '
        'StartSearchButton
        '
        Me.StartSearchButton.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartSearchButton.Image = CType(resources.GetObject("StartSearchButton.Image"), System.Drawing.Image)
        Me.StartSearchButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.StartSearchButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StartSearchButton.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.StartSearchButton.Size = New System.Drawing.Size(76, 36)
        Me.StartSearchButton.Text = "ברוך הבא..."
        '
        'StopSearchButton
        '
        Me.StopSearchButton.Enabled = False
        Me.StopSearchButton.Image = CType(resources.GetObject("StopSearchButton.Image"), System.Drawing.Image)
        Me.StopSearchButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.StopSearchButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StopSearchButton.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.StopSearchButton.Size = New System.Drawing.Size(68, 36)
        Me.StopSearchButton.Text = "טען חיפוש"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 42)
        '
        'PageSizeLabel
        '
        Me.PageSizeLabel.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PageSizeLabel.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.PageSizeLabel.Size = New System.Drawing.Size(86, 36)
        Me.PageSizeLabel.Text = "מספר דף     "
        '
        'PageSizeComboBox
        '
        Me.PageSizeComboBox.Items.AddRange(New Object() {"20", "40", "60", "100", "140", "180", "220", "260", "300", "340", "380", "420", "460", "500"})
        Me.PageSizeComboBox.Size = New System.Drawing.Size(75, 42)
        Me.PageSizeComboBox.Text = "222"
        '
        'HighlightButton
        '
        Me.HighlightButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HighlightButton.CheckOnClick = True
        Me.HighlightButton.Image = CType(resources.GetObject("HighlightButton.Image"), System.Drawing.Image)
        Me.HighlightButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HighlightButton.ImageTransparentColor = System.Drawing.Color.LemonChiffon
        Me.HighlightButton.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.HighlightButton.Size = New System.Drawing.Size(48, 36)
        Me.HighlightButton.Text = "בחירה"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 42)
        '
        'IndexManagerButton
        '
        Me.IndexManagerButton.Image = CType(resources.GetObject("IndexManagerButton.Image"), System.Drawing.Image)
        Me.IndexManagerButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.IndexManagerButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.IndexManagerButton.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.IndexManagerButton.Size = New System.Drawing.Size(146, 36)
        Me.IndexManagerButton.Text = "חפש בעזרת נושא"
        '
        'SettingsButton
        '
        Me.SettingsButton.Image = CType(resources.GetObject("SettingsButton.Image"), System.Drawing.Image)
        Me.SettingsButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SettingsButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SettingsButton.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.SettingsButton.Size = New System.Drawing.Size(94, 36)
        Me.SettingsButton.Text = "פתיחת מסמך"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 42)
        '
        'AboutButton
        '
        Me.AboutButton.Image = CType(resources.GetObject("AboutButton.Image"), System.Drawing.Image)
        Me.AboutButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AboutButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AboutButton.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.AboutButton.Size = New System.Drawing.Size(74, 36)
        Me.AboutButton.Text = "אודות..."
        '
        'MainTimer
        '
        Me.MainTimer.Interval = 300000
        '
        'SecondaryTimer
        '
        Me.SecondaryTimer.Interval = 60000
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1032, 644)
        Me.Controls.Add(Me.MainSplitContainer)
        Me.Controls.Add(Me.MainToolStrip)
        Me.Controls.Add(Me.MainStatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MainForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "תוכנת חיפוש" & Global.Microsoft.VisualBasic.ChrW(1491) & Global.Microsoft.VisualBasic.ChrW(1512) & Global.Microsoft.VisualBasic.ChrW(1493) & Global.Microsoft.VisualBasic.ChrW(1506) & Global.Microsoft.VisualBasic.ChrW(1495) & " ב" & Global.Microsoft.VisualBasic.ChrW(1500) & Global.Microsoft.VisualBasic.ChrW(1511) & Global.Microsoft.VisualBasic.ChrW(1512) & Global.Microsoft.VisualBasic.ChrW(1488) & Global.Microsoft.VisualBasic.ChrW(1493) & Global.Microsoft.VisualBasic.ChrW(1491) & Global.Microsoft.VisualBasic.ChrW(1503)
        Me.MainStatusStrip.ResumeLayout(False)
        Me.MainStatusStrip.PerformLayout()
        Me.MainSplitContainer.Panel1.ResumeLayout(False)
        Me.MainSplitContainer.Panel2.ResumeLayout(False)
        CType(Me.MainSplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainSplitContainer.ResumeLayout(False)
        CType(Me.ResultsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RowContextMenu.ResumeLayout(False)
        Me.MainToolStrip.ResumeLayout(False)
        Me.MainToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DocumentBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents MainStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents StatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MainSplitContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents MainToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents StartSearchButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents IndexManagerButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ResultsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents PageSizeComboBox As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PageSizeLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents SettingsButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents HighlightButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StopSearchButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents RowContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenWithTextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainTimer As System.Windows.Forms.Timer
    Friend WithEvents SecondaryTimer As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents MarkColumn As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents IdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BookNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PageNumberColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SearchFrameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NotesColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
