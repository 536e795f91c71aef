<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchOptions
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
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SearchOptions))
        Me.GroupsBox = New System.Windows.Forms.GroupBox()
        Me.WordGroup1 = New System.Windows.Forms.GroupBox()
        Me.Group1Word1 = New System.Windows.Forms.TextBox()
        Me.Group1Word2 = New System.Windows.Forms.TextBox()
        Me.Group1Word3 = New System.Windows.Forms.TextBox()
        Me.Group1Word4 = New System.Windows.Forms.TextBox()
        Me.WordGroup2 = New System.Windows.Forms.GroupBox()
        Me.Group2DistanceLabel = New System.Windows.Forms.Label()
        Me.Group2Distance = New System.Windows.Forms.NumericUpDown()
        Me.Group2InOrder = New System.Windows.Forms.CheckBox()
        Me.Group2Word1 = New System.Windows.Forms.TextBox()
        Me.Group2Word2 = New System.Windows.Forms.TextBox()
        Me.Group2Word3 = New System.Windows.Forms.TextBox()
        Me.Group2Word4 = New System.Windows.Forms.TextBox()
        Me.WordGroup3 = New System.Windows.Forms.GroupBox()
        Me.Group3DistanceLabel = New System.Windows.Forms.Label()
        Me.Group3Distance = New System.Windows.Forms.NumericUpDown()
        Me.Group3InOrder = New System.Windows.Forms.CheckBox()
        Me.Group3Word1 = New System.Windows.Forms.TextBox()
        Me.Group3Word2 = New System.Windows.Forms.TextBox()
        Me.Group3Word3 = New System.Windows.Forms.TextBox()
        Me.Group3Word4 = New System.Windows.Forms.TextBox()
        Me.WordGroup4 = New System.Windows.Forms.GroupBox()
        Me.Group4DistanceLabel = New System.Windows.Forms.Label()
        Me.Group4Distance = New System.Windows.Forms.NumericUpDown()
        Me.Group4InOrder = New System.Windows.Forms.CheckBox()
        Me.Group4Word1 = New System.Windows.Forms.TextBox()
        Me.Group4Word2 = New System.Windows.Forms.TextBox()
        Me.Group4Word3 = New System.Windows.Forms.TextBox()
        Me.Group4Word4 = New System.Windows.Forms.TextBox()
        Me.WordGroup5 = New System.Windows.Forms.GroupBox()
        Me.Group5DistanceLabel = New System.Windows.Forms.Label()
        Me.Group5Distance = New System.Windows.Forms.NumericUpDown()
        Me.Group5InOrder = New System.Windows.Forms.CheckBox()
        Me.Group5Word1 = New System.Windows.Forms.TextBox()
        Me.Group5Word2 = New System.Windows.Forms.TextBox()
        Me.Group5Word3 = New System.Windows.Forms.TextBox()
        Me.Group5Word4 = New System.Windows.Forms.TextBox()
        Me.WordGroup6 = New System.Windows.Forms.GroupBox()
        Me.Group6DistanceLabel = New System.Windows.Forms.Label()
        Me.Group6Distance = New System.Windows.Forms.NumericUpDown()
        Me.Group6InOrder = New System.Windows.Forms.CheckBox()
        Me.Group6Word1 = New System.Windows.Forms.TextBox()
        Me.Group6Word2 = New System.Windows.Forms.TextBox()
        Me.Group6Word3 = New System.Windows.Forms.TextBox()
        Me.Group6Word4 = New System.Windows.Forms.TextBox()
        Me.GroupsPanel = New System.Windows.Forms.Panel()
        Me.AllInOrderCheckBox = New System.Windows.Forms.CheckBox()
        Me.ApplyDistanceButton = New System.Windows.Forms.Button()
        Me.DistanceForAll = New System.Windows.Forms.NumericUpDown()
        Me.ClearButton = New System.Windows.Forms.Button()
        Me.FoldersGroupBox = New System.Windows.Forms.GroupBox()
        Me.ChooseFoldersButton = New System.Windows.Forms.Button()
        Me.SearchAllCheckBox = New System.Windows.Forms.CheckBox()
        Me.SearchButton = New System.Windows.Forms.Button()
        Me.ReadOnlyToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.LoadSearchButton = New System.Windows.Forms.Button()
        Me.AddPrefixesCheckBox = New System.Windows.Forms.CheckBox()
        Me.AddSuffixesCheckBox = New System.Windows.Forms.CheckBox()
        Me.SaveSearchesCheckBox = New System.Windows.Forms.CheckBox()
        Me.SearchTimer = New System.Windows.Forms.Timer(Me.components)
        Me.OptionsGroupBox = New System.Windows.Forms.GroupBox()
        Me.GroupsBox.SuspendLayout()
        Me.WordGroup1.SuspendLayout()
        Me.WordGroup2.SuspendLayout()
        CType(Me.Group2Distance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WordGroup3.SuspendLayout()
        CType(Me.Group3Distance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WordGroup4.SuspendLayout()
        CType(Me.Group4Distance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WordGroup5.SuspendLayout()
        CType(Me.Group5Distance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WordGroup6.SuspendLayout()
        CType(Me.Group6Distance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupsPanel.SuspendLayout()
        CType(Me.DistanceForAll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FoldersGroupBox.SuspendLayout()
        Me.OptionsGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupsBox
        '
        Me.GroupsBox.Controls.Add(Me.WordGroup1)
        Me.GroupsBox.Controls.Add(Me.WordGroup2)
        Me.GroupsBox.Controls.Add(Me.WordGroup3)
        Me.GroupsBox.Controls.Add(Me.WordGroup4)
        Me.GroupsBox.Controls.Add(Me.WordGroup5)
        Me.GroupsBox.Controls.Add(Me.WordGroup6)
        Me.GroupsBox.Font = New System.Drawing.Font(SearchOptionsChars.旫斐斑 + SearchOptionsChars.旴斐斒 + SearchOptionsChars.斒斐斓 + SearchOptionsChars.旙斐斔 + SearchOptionsChars.斣斐斕 + SearchOptionsChars.断斐斖, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.GroupsBox.Location = New System.Drawing.Point(3, 3)
        Me.GroupsBox.Size = New System.Drawing.Size(836, 254)
        Me.GroupsBox.TabIndex = 0
        Me.GroupsBox.TabStop = False
        Me.GroupsBox.Text = SearchOptionsChars.旳斐斗 + SearchOptionsChars.旅斐斘 + SearchOptionsChars.旨斐料 + SearchOptionsChars.斝斐斚 + SearchOptionsChars.旪斐斛 + SearchOptionsChars.旙斐斜 + SearchOptionsChars.旝斐斝 + SearchOptionsChars.斪斐斞 + SearchOptionsChars.斴斐斟 + SearchOptionsChars.斕斐斠 + SearchOptionsChars.旳斐斡 + SearchOptionsChars.新斐斢 + SearchOptionsChars.斪斐斣 + SearchOptionsChars.斵斐斤
        '
        'WordGroup1
        '
        Me.WordGroup1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WordGroup1.Controls.Add(Me.Group1Word1)
        Me.WordGroup1.Controls.Add(Me.Group1Word2)
        Me.WordGroup1.Controls.Add(Me.Group1Word3)
        Me.WordGroup1.Controls.Add(Me.Group1Word4)
        Me.WordGroup1.Font = New System.Drawing.Font(SearchOptionsChars.斤斐斥 + SearchOptionsChars.斻斐斦 + SearchOptionsChars.斔斐斧 + SearchOptionsChars.旰斐斨 + SearchOptionsChars.旬斐斩 + SearchOptionsChars.斔斐斪, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.WordGroup1.Location = New System.Drawing.Point(699, 25)
        Me.WordGroup1.Size = New System.Drawing.Size(132, 163)
        Me.WordGroup1.TabIndex = 0
        Me.WordGroup1.TabStop = False
        Me.WordGroup1.Tag = SearchOptionsChars.斢斐斫
        Me.WordGroup1.Text = SearchOptionsChars.旪斐斬
        '
        'Group1Word1
        '
        Me.Group1Word1.Location = New System.Drawing.Point(13, 25)
        Me.Group1Word1.Size = New System.Drawing.Size(106, 26)
        Me.Group1Word1.TabIndex = 0
        '
        'Group1Word2
        '
        Me.Group1Word2.Location = New System.Drawing.Point(13, 57)
        Me.Group1Word2.Size = New System.Drawing.Size(106, 26)
        Me.Group1Word2.TabIndex = 1
        '
        'Group1Word3
        '
        Me.Group1Word3.Location = New System.Drawing.Point(13, 89)
        Me.Group1Word3.Size = New System.Drawing.Size(106, 26)
        Me.Group1Word3.TabIndex = 2
        '
        'Group1Word4
        '
        Me.Group1Word4.Location = New System.Drawing.Point(13, 121)
        Me.Group1Word4.Size = New System.Drawing.Size(106, 26)
        Me.Group1Word4.TabIndex = 3
        '
        'WordGroup2
        '
        Me.WordGroup2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WordGroup2.Controls.Add(Me.Group2DistanceLabel)
        Me.WordGroup2.Controls.Add(Me.Group2Distance)
        Me.WordGroup2.Controls.Add(Me.Group2InOrder)
        Me.WordGroup2.Controls.Add(Me.Group2Word1)
        Me.WordGroup2.Controls.Add(Me.Group2Word2)
        Me.WordGroup2.Controls.Add(Me.Group2Word3)
        Me.WordGroup2.Controls.Add(Me.Group2Word4)
        Me.WordGroup2.Font = New System.Drawing.Font(SearchOptionsChars.斧斐断 + SearchOptionsChars.旱斐斮 + SearchOptionsChars.斒斐斯 + SearchOptionsChars.旞斐新 + SearchOptionsChars.旑斐斱 + SearchOptionsChars.旝斐斲, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.WordGroup2.Location = New System.Drawing.Point(561, 25)
        Me.WordGroup2.Size = New System.Drawing.Size(132, 219)
        Me.WordGroup2.TabIndex = 1
        Me.WordGroup2.TabStop = False
        Me.WordGroup2.Tag = SearchOptionsChars.旗斐斳
        Me.WordGroup2.Text = SearchOptionsChars.旕斐斴
        '
        'Group2DistanceLabel
        '
        Me.Group2DistanceLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group2DistanceLabel.AutoSize = True
        Me.Group2DistanceLabel.Location = New System.Drawing.Point(80, 183)
        Me.Group2DistanceLabel.Size = New System.Drawing.Size(47, 18)
        Me.Group2DistanceLabel.TabIndex = 6
        Me.Group2DistanceLabel.Text = SearchOptionsChars.斨斐斵 + SearchOptionsChars.断斐斶 + SearchOptionsChars.旄斐斷 + SearchOptionsChars.斷斐斸
        '
        'Group2Distance
        '
        Me.Group2Distance.Location = New System.Drawing.Point(13, 181)
        Me.Group2Distance.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.Group2Distance.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Group2Distance.Size = New System.Drawing.Size(52, 26)
        Me.Group2Distance.TabIndex = 5
        Me.Group2Distance.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Group2InOrder
        '
        Me.Group2InOrder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group2InOrder.AutoSize = True
        Me.Group2InOrder.Location = New System.Drawing.Point(21, 153)
        Me.Group2InOrder.Size = New System.Drawing.Size(97, 22)
        Me.Group2InOrder.TabIndex = 4
        Me.Group2InOrder.Text = SearchOptionsChars.斓斐方 + SearchOptionsChars.旃斐斺 + SearchOptionsChars.斱斐斻 + SearchOptionsChars.旝斐於 + SearchOptionsChars.旑斐施 + SearchOptionsChars.旌斐斾 + SearchOptionsChars.斻斐斿 + SearchOptionsChars.旉斐旀
        Me.Group2InOrder.UseVisualStyleBackColor = True
        '
        'Group2Word1
        '
        Me.Group2Word1.Location = New System.Drawing.Point(13, 25)
        Me.Group2Word1.Size = New System.Drawing.Size(106, 26)
        Me.Group2Word1.TabIndex = 0
        '
        'Group2Word2
        '
        Me.Group2Word2.Location = New System.Drawing.Point(13, 57)
        Me.Group2Word2.Size = New System.Drawing.Size(106, 26)
        Me.Group2Word2.TabIndex = 1
        '
        'Group2Word3
        '
        Me.Group2Word3.Location = New System.Drawing.Point(13, 89)
        Me.Group2Word3.Size = New System.Drawing.Size(106, 26)
        Me.Group2Word3.TabIndex = 2
        '
        'Group2Word4
        '
        Me.Group2Word4.Location = New System.Drawing.Point(13, 121)
        Me.Group2Word4.Size = New System.Drawing.Size(106, 26)
        Me.Group2Word4.TabIndex = 3
        '
        'WordGroup3
        '
        Me.WordGroup3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WordGroup3.Controls.Add(Me.Group3DistanceLabel)
        Me.WordGroup3.Controls.Add(Me.Group3Distance)
        Me.WordGroup3.Controls.Add(Me.Group3InOrder)
        Me.WordGroup3.Controls.Add(Me.Group3Word1)
        Me.WordGroup3.Controls.Add(Me.Group3Word2)
        Me.WordGroup3.Controls.Add(Me.Group3Word3)
        Me.WordGroup3.Controls.Add(Me.Group3Word4)
        Me.WordGroup3.Font = New System.Drawing.Font(SearchOptionsChars.斦斐旁 + SearchOptionsChars.斬斐旂 + SearchOptionsChars.旂斐旃 + SearchOptionsChars.斮斐旄 + SearchOptionsChars.旀斐旅 + SearchOptionsChars.斵斐旆, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.WordGroup3.Location = New System.Drawing.Point(424, 25)
        Me.WordGroup3.Size = New System.Drawing.Size(132, 219)
        Me.WordGroup3.TabIndex = 2
        Me.WordGroup3.TabStop = False
        Me.WordGroup3.Tag = SearchOptionsChars.旨斐旇
        Me.WordGroup3.Text = SearchOptionsChars.旁斐旈
        '
        'Group3DistanceLabel
        '
        Me.Group3DistanceLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group3DistanceLabel.AutoSize = True
        Me.Group3DistanceLabel.Location = New System.Drawing.Point(80, 183)
        Me.Group3DistanceLabel.Size = New System.Drawing.Size(47, 18)
        Me.Group3DistanceLabel.TabIndex = 6
        Me.Group3DistanceLabel.Text = SearchOptionsChars.斤斐旉 + SearchOptionsChars.旎斐旊 + SearchOptionsChars.斛斐旋 + SearchOptionsChars.料斐旌
        '
        'Group3Distance
        '
        Me.Group3Distance.Location = New System.Drawing.Point(13, 181)
        Me.Group3Distance.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.Group3Distance.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Group3Distance.Size = New System.Drawing.Size(52, 26)
        Me.Group3Distance.TabIndex = 5
        Me.Group3Distance.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Group3InOrder
        '
        Me.Group3InOrder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group3InOrder.AutoSize = True
        Me.Group3InOrder.Location = New System.Drawing.Point(21, 153)
        Me.Group3InOrder.Size = New System.Drawing.Size(97, 22)
        Me.Group3InOrder.TabIndex = 4
        Me.Group3InOrder.Text = SearchOptionsChars.旡斐旍 + SearchOptionsChars.既斐旎 + SearchOptionsChars.旓斐族 + SearchOptionsChars.斥斐旐 + SearchOptionsChars.断斐旑 + SearchOptionsChars.斘斐旒 + SearchOptionsChars.斑斐旓 + SearchOptionsChars.斖斐旔
        Me.Group3InOrder.UseVisualStyleBackColor = True
        '
        'Group3Word1
        '
        Me.Group3Word1.Location = New System.Drawing.Point(13, 25)
        Me.Group3Word1.Size = New System.Drawing.Size(106, 26)
        Me.Group3Word1.TabIndex = 0
        '
        'Group3Word2
        '
        Me.Group3Word2.Location = New System.Drawing.Point(13, 57)
        Me.Group3Word2.Size = New System.Drawing.Size(106, 26)
        Me.Group3Word2.TabIndex = 1
        '
        'Group3Word3
        '
        Me.Group3Word3.Location = New System.Drawing.Point(13, 89)
        Me.Group3Word3.Size = New System.Drawing.Size(106, 26)
        Me.Group3Word3.TabIndex = 2
        '
        'Group3Word4
        '
        Me.Group3Word4.Location = New System.Drawing.Point(13, 121)
        Me.Group3Word4.Size = New System.Drawing.Size(106, 26)
        Me.Group3Word4.TabIndex = 3
        '
        'WordGroup4
        '
        Me.WordGroup4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WordGroup4.Controls.Add(Me.Group4DistanceLabel)
        Me.WordGroup4.Controls.Add(Me.Group4Distance)
        Me.WordGroup4.Controls.Add(Me.Group4InOrder)
        Me.WordGroup4.Controls.Add(Me.Group4Word1)
        Me.WordGroup4.Controls.Add(Me.Group4Word2)
        Me.WordGroup4.Controls.Add(Me.Group4Word3)
        Me.WordGroup4.Controls.Add(Me.Group4Word4)
        Me.WordGroup4.Font = New System.Drawing.Font(SearchOptionsChars.新斐旕 + SearchOptionsChars.施斐旖 + SearchOptionsChars.旡斐旗 + SearchOptionsChars.斢斐旘 + SearchOptionsChars.旑斐旙 + SearchOptionsChars.旘斐旚, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.WordGroup4.Location = New System.Drawing.Point(286, 25)
        Me.WordGroup4.Size = New System.Drawing.Size(132, 219)
        Me.WordGroup4.TabIndex = 3
        Me.WordGroup4.TabStop = False
        Me.WordGroup4.Tag = SearchOptionsChars.旃斐旛
        Me.WordGroup4.Text = SearchOptionsChars.旣斐旜
        '
        'Group4DistanceLabel
        '
        Me.Group4DistanceLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group4DistanceLabel.AutoSize = True
        Me.Group4DistanceLabel.Location = New System.Drawing.Point(80, 183)
        Me.Group4DistanceLabel.Size = New System.Drawing.Size(47, 18)
        Me.Group4DistanceLabel.TabIndex = 6
        Me.Group4DistanceLabel.Text = SearchOptionsChars.旛斐旝 + SearchOptionsChars.旃斐旞 + SearchOptionsChars.斔斐旟 + SearchOptionsChars.旛斐无
        '
        'Group4Distance
        '
        Me.Group4Distance.Location = New System.Drawing.Point(13, 181)
        Me.Group4Distance.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.Group4Distance.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Group4Distance.Size = New System.Drawing.Size(52, 26)
        Me.Group4Distance.TabIndex = 5
        Me.Group4Distance.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Group4InOrder
        '
        Me.Group4InOrder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group4InOrder.AutoSize = True
        Me.Group4InOrder.Location = New System.Drawing.Point(21, 153)
        Me.Group4InOrder.Size = New System.Drawing.Size(97, 22)
        Me.Group4InOrder.TabIndex = 4
        Me.Group4InOrder.Text = SearchOptionsChars.旙斐旡 + SearchOptionsChars.旎斐既 + SearchOptionsChars.旧斐旣 + SearchOptionsChars.料斐旤 + SearchOptionsChars.斻斐日 + SearchOptionsChars.旆斐旦 + SearchOptionsChars.斪斐旧 + SearchOptionsChars.旐斐旨
        Me.Group4InOrder.UseVisualStyleBackColor = True
        '
        'Group4Word1
        '
        Me.Group4Word1.Location = New System.Drawing.Point(12, 25)
        Me.Group4Word1.Size = New System.Drawing.Size(106, 26)
        Me.Group4Word1.TabIndex = 0
        '
        'Group4Word2
        '
        Me.Group4Word2.Location = New System.Drawing.Point(12, 57)
        Me.Group4Word2.Size = New System.Drawing.Size(106, 26)
        Me.Group4Word2.TabIndex = 1
        '
        'Group4Word3
        '
        Me.Group4Word3.Location = New System.Drawing.Point(12, 89)
        Me.Group4Word3.Size = New System.Drawing.Size(106, 26)
        Me.Group4Word3.TabIndex = 2
        '
        'Group4Word4
        '
        Me.Group4Word4.Location = New System.Drawing.Point(12, 121)
        Me.Group4Word4.Size = New System.Drawing.Size(106, 26)
        Me.Group4Word4.TabIndex = 3
        '
        'WordGroup5
        '
        Me.WordGroup5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WordGroup5.Controls.Add(Me.Group5DistanceLabel)
        Me.WordGroup5.Controls.Add(Me.Group5Distance)
        Me.WordGroup5.Controls.Add(Me.Group5InOrder)
        Me.WordGroup5.Controls.Add(Me.Group5Word1)
        Me.WordGroup5.Controls.Add(Me.Group5Word2)
        Me.WordGroup5.Controls.Add(Me.Group5Word3)
        Me.WordGroup5.Controls.Add(Me.Group5Word4)
        Me.WordGroup5.Font = New System.Drawing.Font(SearchOptionsChars.日斐早 + SearchOptionsChars.斵斐旪 + SearchOptionsChars.旟斐旫 + SearchOptionsChars.斧斐旬 + SearchOptionsChars.旜斐旭 + SearchOptionsChars.旣斐旮, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.WordGroup5.Location = New System.Drawing.Point(149, 25)
        Me.WordGroup5.Size = New System.Drawing.Size(132, 219)
        Me.WordGroup5.TabIndex = 4
        Me.WordGroup5.TabStop = False
        Me.WordGroup5.Tag = SearchOptionsChars.斛斐旯
        Me.WordGroup5.Text = SearchOptionsChars.旁斐旰
        '
        'Group5DistanceLabel
        '
        Me.Group5DistanceLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group5DistanceLabel.AutoSize = True
        Me.Group5DistanceLabel.Location = New System.Drawing.Point(80, 183)
        Me.Group5DistanceLabel.Size = New System.Drawing.Size(47, 18)
        Me.Group5DistanceLabel.TabIndex = 6
        Me.Group5DistanceLabel.Text = SearchOptionsChars.旎斐旱 + SearchOptionsChars.旌斐旲 + SearchOptionsChars.旯斐旳 + SearchOptionsChars.旛斐旴
        '
        'Group5Distance
        '
        Me.Group5Distance.Location = New System.Drawing.Point(13, 181)
        Me.Group5Distance.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.Group5Distance.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Group5Distance.Size = New System.Drawing.Size(52, 26)
        Me.Group5Distance.TabIndex = 5
        Me.Group5Distance.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Group5InOrder
        '
        Me.Group5InOrder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group5InOrder.AutoSize = True
        Me.Group5InOrder.Location = New System.Drawing.Point(21, 153)
        Me.Group5InOrder.Size = New System.Drawing.Size(97, 22)
        Me.Group5InOrder.TabIndex = 4
        Me.Group5InOrder.Text = SearchOptionsChars.旘斐旵 + SearchOptionsChars.旬斐时 + SearchOptionsChars.方斐旷 + SearchOptionsChars.斮斐旸 + SearchOptionsChars.旄斐旹 + SearchOptionsChars.斺斐旺 + SearchOptionsChars.斾斐旻 + SearchOptionsChars.旟斐旼
        Me.Group5InOrder.UseVisualStyleBackColor = True
        '
        'Group5Word1
        '
        Me.Group5Word1.Location = New System.Drawing.Point(13, 25)
        Me.Group5Word1.Size = New System.Drawing.Size(106, 26)
        Me.Group5Word1.TabIndex = 0
        '
        'Group5Word2
        '
        Me.Group5Word2.Location = New System.Drawing.Point(13, 57)
        Me.Group5Word2.Size = New System.Drawing.Size(106, 26)
        Me.Group5Word2.TabIndex = 1
        '
        'Group5Word3
        '
        Me.Group5Word3.Location = New System.Drawing.Point(13, 89)
        Me.Group5Word3.Size = New System.Drawing.Size(106, 26)
        Me.Group5Word3.TabIndex = 2
        '
        'Group5Word4
        '
        Me.Group5Word4.Location = New System.Drawing.Point(13, 121)
        Me.Group5Word4.Size = New System.Drawing.Size(106, 26)
        Me.Group5Word4.TabIndex = 3
        '
        'WordGroup6
        '
        Me.WordGroup6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WordGroup6.Controls.Add(Me.Group6DistanceLabel)
        Me.WordGroup6.Controls.Add(Me.Group6Distance)
        Me.WordGroup6.Controls.Add(Me.Group6InOrder)
        Me.WordGroup6.Controls.Add(Me.Group6Word1)
        Me.WordGroup6.Controls.Add(Me.Group6Word2)
        Me.WordGroup6.Controls.Add(Me.Group6Word3)
        Me.WordGroup6.Controls.Add(Me.Group6Word4)
        Me.WordGroup6.Font = New System.Drawing.Font(SearchOptionsChars.斴斐旽 + SearchOptionsChars.斟斐旾 + SearchOptionsChars.旖斐旿 + SearchOptionsChars.旲斐昀 + SearchOptionsChars.新斐昁 + SearchOptionsChars.旲斐昂, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.WordGroup6.Location = New System.Drawing.Point(11, 25)
        Me.WordGroup6.Size = New System.Drawing.Size(132, 219)
        Me.WordGroup6.TabIndex = 5
        Me.WordGroup6.TabStop = False
        Me.WordGroup6.Tag = (SearchOptionsChars.斷斐昃 + SearchOptionsChars.旑斐昄)
        Me.WordGroup6.Text = SearchOptionsChars.斲斐昅
        '
        'Group6DistanceLabel
        '
        Me.Group6DistanceLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group6DistanceLabel.AutoSize = True
        Me.Group6DistanceLabel.Location = New System.Drawing.Point(80, 183)
        Me.Group6DistanceLabel.Size = New System.Drawing.Size(47, 18)
        Me.Group6DistanceLabel.TabIndex = 6
        Me.Group6DistanceLabel.Text = SearchOptionsChars.斛斐昆 + SearchOptionsChars.旗斐昇 + SearchOptionsChars.旣斐昈 + SearchOptionsChars.旐斐昉
        '
        'Group6Distance
        '
        Me.Group6Distance.Location = New System.Drawing.Point(13, 181)
        Me.Group6Distance.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.Group6Distance.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Group6Distance.Size = New System.Drawing.Size(52, 26)
        Me.Group6Distance.TabIndex = 5
        Me.Group6Distance.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Group6InOrder
        '
        Me.Group6InOrder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group6InOrder.AutoSize = True
        Me.Group6InOrder.Location = New System.Drawing.Point(21, 153)
        Me.Group6InOrder.Size = New System.Drawing.Size(97, 22)
        Me.Group6InOrder.TabIndex = 4
        Me.Group6InOrder.Text = SearchOptionsChars.旮斐昊 + SearchOptionsChars.斫斐昋 + SearchOptionsChars.斨斐昌 + SearchOptionsChars.斳斐昍 + SearchOptionsChars.斞斐明 + SearchOptionsChars.旨斐昏 + SearchOptionsChars.斓斐昐 + SearchOptionsChars.斺斐昑
        Me.Group6InOrder.UseVisualStyleBackColor = True
        '
        'Group6Word1
        '
        Me.Group6Word1.Location = New System.Drawing.Point(13, 25)
        Me.Group6Word1.Size = New System.Drawing.Size(106, 26)
        Me.Group6Word1.TabIndex = 0
        '
        'Group6Word2
        '
        Me.Group6Word2.Location = New System.Drawing.Point(13, 57)
        Me.Group6Word2.Size = New System.Drawing.Size(106, 26)
        Me.Group6Word2.TabIndex = 1
        '
        'Group6Word3
        '
        Me.Group6Word3.Location = New System.Drawing.Point(13, 89)
        Me.Group6Word3.Size = New System.Drawing.Size(106, 26)
        Me.Group6Word3.TabIndex = 2
        '
        'Group6Word4
        '
        Me.Group6Word4.Location = New System.Drawing.Point(13, 121)
        Me.Group6Word4.Size = New System.Drawing.Size(106, 26)
        Me.Group6Word4.TabIndex = 3
        '
        'GroupsPanel
        '
        Me.GroupsPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupsPanel.AutoScroll = True
        Me.GroupsPanel.Controls.Add(Me.GroupsBox)
        Me.GroupsPanel.Location = New System.Drawing.Point(10, 12)
        Me.GroupsPanel.Size = New System.Drawing.Size(840, 284)
        Me.GroupsPanel.TabIndex = 5
        '
        'AllInOrderCheckBox
        '
        Me.AllInOrderCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AllInOrderCheckBox.AutoSize = True
        Me.AllInOrderCheckBox.Font = New System.Drawing.Font(SearchOptionsChars.旱斐昒 + SearchOptionsChars.旉斐易 + SearchOptionsChars.旑斐昔 + SearchOptionsChars.旖斐昕 + SearchOptionsChars.旧斐昖 + SearchOptionsChars.日斐昗, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AllInOrderCheckBox.Location = New System.Drawing.Point(184, 67)
        Me.AllInOrderCheckBox.Size = New System.Drawing.Size(130, 22)
        Me.AllInOrderCheckBox.TabIndex = 1
        Me.AllInOrderCheckBox.Text = SearchOptionsChars.斠斐昘 + SearchOptionsChars.斺斐昙 + SearchOptionsChars.斫斐昚 + SearchOptionsChars.斧斐昛 + SearchOptionsChars.旊斐昜 + SearchOptionsChars.旜斐昝 + SearchOptionsChars.旔斐昞 + SearchOptionsChars.旱斐星 + SearchOptionsChars.旔斐映 + SearchOptionsChars.旜斐昡 + SearchOptionsChars.斓斐昢 + SearchOptionsChars.斜斐昣
        Me.AllInOrderCheckBox.UseVisualStyleBackColor = True
        '
        'ApplyDistanceButton
        '
        Me.ApplyDistanceButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ApplyDistanceButton.Font = New System.Drawing.Font(SearchOptionsChars.旨斐昤 + SearchOptionsChars.旀斐春 + SearchOptionsChars.斦斐昦 + SearchOptionsChars.旝斐昧 + SearchOptionsChars.斾斐昨 + SearchOptionsChars.斳斐昩, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ApplyDistanceButton.Location = New System.Drawing.Point(93, 25)
        Me.ApplyDistanceButton.Size = New System.Drawing.Size(221, 32)
        Me.ApplyDistanceButton.TabIndex = 6
        Me.ApplyDistanceButton.Text = SearchOptionsChars.旲斐昪 + SearchOptionsChars.旊斐昫 + SearchOptionsChars.斓斐昬 + SearchOptionsChars.旨斐昭 + SearchOptionsChars.旬斐昮 + SearchOptionsChars.旄斐是 + SearchOptionsChars.斨斐昰 + SearchOptionsChars.施斐昱 + SearchOptionsChars.旦斐昲 + SearchOptionsChars.旪斐昳 + SearchOptionsChars.旔斐昴 + SearchOptionsChars.旉斐昵 + SearchOptionsChars.於斐昶 + SearchOptionsChars.旒斐昷 + SearchOptionsChars.斠斐昸 + SearchOptionsChars.斟斐昹 + SearchOptionsChars.旬斐昺 + SearchOptionsChars.旣斐昻 + SearchOptionsChars.料斐昼 + SearchOptionsChars.斧斐昽 + SearchOptionsChars.斩斐显 + SearchOptionsChars.斳斐昿 + SearchOptionsChars.斩斐晀 + SearchOptionsChars.旤斐晁
        Me.ApplyDistanceButton.UseVisualStyleBackColor = True
        '
        'DistanceForAll
        '
        Me.DistanceForAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DistanceForAll.Font = New System.Drawing.Font(SearchOptionsChars.斺斐時 + SearchOptionsChars.斖斐晃 + SearchOptionsChars.旔斐晄 + SearchOptionsChars.斝斐晅 + SearchOptionsChars.斔斐晆 + SearchOptionsChars.旰斐晇, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.DistanceForAll.Location = New System.Drawing.Point(19, 30)
        Me.DistanceForAll.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.DistanceForAll.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.DistanceForAll.Size = New System.Drawing.Size(58, 26)
        Me.DistanceForAll.TabIndex = 7
        Me.DistanceForAll.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ClearButton
        '
        Me.ClearButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ClearButton.Font = New System.Drawing.Font(SearchOptionsChars.旭斐晈 + SearchOptionsChars.旞斐晉 + SearchOptionsChars.斟斐晊 + SearchOptionsChars.旚斐晋 + SearchOptionsChars.旂斐晌 + SearchOptionsChars.旍斐晍, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ClearButton.Image = CType(resources.GetObject(SearchOptionsChars.斯斐晎 + SearchOptionsChars.旆斐晏 + SearchOptionsChars.旄斐晐 + SearchOptionsChars.旄斐晑 + SearchOptionsChars.旬斐晒 + SearchOptionsChars.旱斐晓 + SearchOptionsChars.旚斐晔 + SearchOptionsChars.旊斐晕 + SearchOptionsChars.无斐晖 + SearchOptionsChars.斵斐晗 + SearchOptionsChars.旗斐晘 + SearchOptionsChars.斾斐晙 + SearchOptionsChars.斓斐晚 + SearchOptionsChars.斯斐晛 + SearchOptionsChars.斨斐晜 + SearchOptionsChars.斕斐晝 + SearchOptionsChars.斑斐晞 + SearchOptionsChars.斸斐晟), System.Drawing.Image)
        Me.ClearButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ClearButton.Location = New System.Drawing.Point(608, 394)
        Me.ClearButton.Size = New System.Drawing.Size(238, 40)
        Me.ClearButton.TabIndex = 8
        Me.ClearButton.Text = SearchOptionsChars.斚斐晠 + SearchOptionsChars.斲斐晡 + SearchOptionsChars.旡斐晢 + SearchOptionsChars.斪斐晣 + SearchOptionsChars.旱斐晤 + SearchOptionsChars.旊斐晥 + SearchOptionsChars.旘斐晦
        Me.ClearButton.UseVisualStyleBackColor = True
        '
        'FoldersGroupBox
        '
        Me.FoldersGroupBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FoldersGroupBox.Controls.Add(Me.ChooseFoldersButton)
        Me.FoldersGroupBox.Controls.Add(Me.SearchAllCheckBox)
        Me.FoldersGroupBox.Font = New System.Drawing.Font(SearchOptionsChars.既斐晧 + SearchOptionsChars.旒斐晨 + SearchOptionsChars.旕斐晩 + SearchOptionsChars.斛斐晪 + SearchOptionsChars.旟斐晫 + SearchOptionsChars.旇斐晬, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.FoldersGroupBox.Location = New System.Drawing.Point(358, 317)
        Me.FoldersGroupBox.Size = New System.Drawing.Size(226, 170)
        Me.FoldersGroupBox.TabIndex = 9
        Me.FoldersGroupBox.TabStop = False
        Me.FoldersGroupBox.Text = SearchOptionsChars.旣斐晭 + SearchOptionsChars.旀斐普 + SearchOptionsChars.旁斐景 + SearchOptionsChars.斬斐晰 + SearchOptionsChars.斷斐晱 + SearchOptionsChars.无斐晲 + SearchOptionsChars.旡斐晳 + SearchOptionsChars.旚斐晴 + SearchOptionsChars.斔斐晵 + SearchOptionsChars.料斐晶 + SearchOptionsChars.旂斐晷 + SearchOptionsChars.斦斐晸 + SearchOptionsChars.斠斐晹 + SearchOptionsChars.斩斐智 + SearchOptionsChars.旕斐晻
        '
        'ChooseFoldersButton
        '
        Me.ChooseFoldersButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChooseFoldersButton.Enabled = False
        Me.ChooseFoldersButton.Font = New System.Drawing.Font(SearchOptionsChars.旭斐晼 + SearchOptionsChars.旂斐晽 + SearchOptionsChars.斝斐晾 + SearchOptionsChars.族斐晿 + SearchOptionsChars.族斐暀 + SearchOptionsChars.斓斐暁, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ChooseFoldersButton.Image = CType(resources.GetObject(SearchOptionsChars.日斐暂 + SearchOptionsChars.旛斐暃 + SearchOptionsChars.旑斐暄 + SearchOptionsChars.斛斐暅 + SearchOptionsChars.斺斐暆 + SearchOptionsChars.旧斐暇 + SearchOptionsChars.斖斐暈 + SearchOptionsChars.旦斐暉 + SearchOptionsChars.旄斐暊 + SearchOptionsChars.旜斐暋 + SearchOptionsChars.斚斐暌 + SearchOptionsChars.旣斐暍 + SearchOptionsChars.旋斐暎 + SearchOptionsChars.早斐暏 + SearchOptionsChars.旮斐暐 + SearchOptionsChars.日斐暑 + SearchOptionsChars.斡斐暒 + SearchOptionsChars.施斐暓 + SearchOptionsChars.旊斐暔 + SearchOptionsChars.斥斐暕 + SearchOptionsChars.旁斐暖 + SearchOptionsChars.旌斐暗 + SearchOptionsChars.斚斐暘 + SearchOptionsChars.斒斐暙 + SearchOptionsChars.斩斐暚), System.Drawing.Image)
        Me.ChooseFoldersButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ChooseFoldersButton.Location = New System.Drawing.Point(17, 90)
        Me.ChooseFoldersButton.Size = New System.Drawing.Size(200, 55)
        Me.ChooseFoldersButton.TabIndex = 1
        Me.ChooseFoldersButton.Text = SearchOptionsChars.斑斐暛 + SearchOptionsChars.斖斐暜 + SearchOptionsChars.旦斐暝 + SearchOptionsChars.旜斐暞 + SearchOptionsChars.旋斐暟 + SearchOptionsChars.斩斐暠 + SearchOptionsChars.旖斐暡 + SearchOptionsChars.斥斐暢 + SearchOptionsChars.旇斐暣 + SearchOptionsChars.族斐暤 + SearchOptionsChars.旴斐暥 + SearchOptionsChars.斮斐暦 + SearchOptionsChars.旑斐暧 + SearchOptionsChars.旃斐暨
        Me.ChooseFoldersButton.UseVisualStyleBackColor = True
        '
        'SearchAllCheckBox
        '
        Me.SearchAllCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SearchAllCheckBox.AutoSize = True
        Me.SearchAllCheckBox.Checked = True
        Me.SearchAllCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SearchAllCheckBox.Enabled = False
        Me.SearchAllCheckBox.Font = New System.Drawing.Font(SearchOptionsChars.料斐暩 + SearchOptionsChars.斒斐暪 + SearchOptionsChars.旔斐暫 + SearchOptionsChars.斔斐暬 + SearchOptionsChars.旨斐暭 + SearchOptionsChars.旞斐暮, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SearchAllCheckBox.Location = New System.Drawing.Point(112, 47)
        Me.SearchAllCheckBox.Size = New System.Drawing.Size(105, 22)
        Me.SearchAllCheckBox.TabIndex = 0
        Me.SearchAllCheckBox.Text = SearchOptionsChars.斬斐暯 + SearchOptionsChars.旨斐暰 + SearchOptionsChars.旔斐暱 + SearchOptionsChars.旔斐暲 + SearchOptionsChars.旭斐暳 + SearchOptionsChars.斡斐暴 + SearchOptionsChars.斶斐暵 + SearchOptionsChars.斝斐暶
        Me.SearchAllCheckBox.UseVisualStyleBackColor = True
        '
        'SearchButton
        '
        Me.SearchButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SearchButton.Font = New System.Drawing.Font(SearchOptionsChars.斤斐暷 + SearchOptionsChars.旚斐暸 + SearchOptionsChars.旡斐暹 + SearchOptionsChars.旓斐暺 + SearchOptionsChars.断斐暻 + SearchOptionsChars.旆斐暼, 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SearchButton.Image = CType(resources.GetObject(SearchOptionsChars.斺斐暽 + SearchOptionsChars.斕斐暾 + SearchOptionsChars.旟斐暿 + SearchOptionsChars.斵斐曀 + SearchOptionsChars.斞斐曁 + SearchOptionsChars.旅斐曂 + SearchOptionsChars.旗斐曃 + SearchOptionsChars.旡斐曄 + SearchOptionsChars.旄斐曅 + SearchOptionsChars.旂斐曆 + SearchOptionsChars.旕斐曇 + SearchOptionsChars.施斐曈 + SearchOptionsChars.斟斐曉 + SearchOptionsChars.斬斐曊 + SearchOptionsChars.旊斐曋 + SearchOptionsChars.断斐曌 + SearchOptionsChars.斫斐曍 + SearchOptionsChars.斥斐曎 + SearchOptionsChars.斣斐曏 + SearchOptionsChars.旅斐曐), System.Drawing.Image)
        Me.SearchButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SearchButton.Location = New System.Drawing.Point(608, 317)
        Me.SearchButton.Size = New System.Drawing.Size(239, 60)
        Me.SearchButton.TabIndex = 4
        Me.SearchButton.Text = SearchOptionsChars.旓斐曑 + SearchOptionsChars.旲斐曒 + SearchOptionsChars.斫斐曓 + SearchOptionsChars.斺斐曔 + SearchOptionsChars.旣斐曕 + SearchOptionsChars.斢斐曖 + SearchOptionsChars.旡斐曗 + SearchOptionsChars.旈斐曘 + SearchOptionsChars.斱斐曙
        Me.SearchButton.UseVisualStyleBackColor = True
        '
        'ReadOnlyToolTip
        '
        Me.ReadOnlyToolTip.IsBalloon = True
        Me.ReadOnlyToolTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ReadOnlyToolTip.ToolTipTitle = (SearchOptionsChars.斢斐曚 + SearchOptionsChars.旉斐曛 + SearchOptionsChars.斬斐曜 + SearchOptionsChars.斾斐曝 + SearchOptionsChars.斡斐曞 + SearchOptionsChars.旞斐曟 + SearchOptionsChars.斷斐曠 + SearchOptionsChars.斜斐曡)
        '
        'LoadSearchButton
        '
        Me.LoadSearchButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LoadSearchButton.Image = CType(resources.GetObject(SearchOptionsChars.旀斐曢 + SearchOptionsChars.斨斐曣 + SearchOptionsChars.斛斐曤 + SearchOptionsChars.旱斐曥 + SearchOptionsChars.斣斐曦 + SearchOptionsChars.旄斐曧 + SearchOptionsChars.斪斐曨 + SearchOptionsChars.既斐曩 + SearchOptionsChars.旯斐曪 + SearchOptionsChars.旂斐曫 + SearchOptionsChars.旛斐曬 + SearchOptionsChars.斫斐曭 + SearchOptionsChars.斕斐曮 + SearchOptionsChars.斞斐曯 + SearchOptionsChars.斫斐曰 + SearchOptionsChars.旊斐曱 + SearchOptionsChars.旙斐曲 + SearchOptionsChars.旂斐曳), System.Drawing.Image)
        Me.LoadSearchButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LoadSearchButton.Location = New System.Drawing.Point(608, 447)
        Me.LoadSearchButton.Size = New System.Drawing.Size(238, 40)
        Me.LoadSearchButton.TabIndex = 13
        Me.LoadSearchButton.Text = SearchOptionsChars.斧斐更 + SearchOptionsChars.日斐曵 + SearchOptionsChars.无斐曶 + SearchOptionsChars.旳斐曷 + SearchOptionsChars.旰斐書 + SearchOptionsChars.斳斐曹 + SearchOptionsChars.斻斐曺
        Me.LoadSearchButton.UseVisualStyleBackColor = True
        '
        'AddPrefixesCheckBox
        '
        Me.AddPrefixesCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AddPrefixesCheckBox.AutoSize = True
        Me.AddPrefixesCheckBox.Font = New System.Drawing.Font(SearchOptionsChars.旨斐曻 + SearchOptionsChars.斣斐曼 + SearchOptionsChars.斩斐曽 + SearchOptionsChars.斪斐曾 + SearchOptionsChars.料斐替 + SearchOptionsChars.旘斐最, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AddPrefixesCheckBox.Location = New System.Drawing.Point(125, 95)
        Me.AddPrefixesCheckBox.Size = New System.Drawing.Size(189, 22)
        Me.AddPrefixesCheckBox.TabIndex = 14
        Me.AddPrefixesCheckBox.Text = SearchOptionsChars.斺斐朁 + SearchOptionsChars.旖斐朂 + SearchOptionsChars.斣斐會 + SearchOptionsChars.方斐朄 + SearchOptionsChars.旎斐朅 + SearchOptionsChars.旄斐朆 + SearchOptionsChars.旓斐朇 + SearchOptionsChars.斳斐月 + SearchOptionsChars.早斐有 + SearchOptionsChars.旖斐朊 + SearchOptionsChars.斾斐朋 + SearchOptionsChars.斱斐朌 + SearchOptionsChars.斡斐服 + SearchOptionsChars.於斐朎 + SearchOptionsChars.旔斐朏 + SearchOptionsChars.旆斐朐 + SearchOptionsChars.斥斐朑 + SearchOptionsChars.旋斐朒 + SearchOptionsChars.旓斐朓 + SearchOptionsChars.旃斐朔 + SearchOptionsChars.旖斐朕
        Me.AddPrefixesCheckBox.UseVisualStyleBackColor = True
        '
        'AddSuffixesCheckBox
        '
        Me.AddSuffixesCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AddSuffixesCheckBox.AutoSize = True
        Me.AddSuffixesCheckBox.Font = New System.Drawing.Font(SearchOptionsChars.斞斐朖 + SearchOptionsChars.斩斐朗 + SearchOptionsChars.斳斐朘 + SearchOptionsChars.旒斐朙 + SearchOptionsChars.斘斐朚 + SearchOptionsChars.斨斐望, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AddSuffixesCheckBox.Location = New System.Drawing.Point(133, 123)
        Me.AddSuffixesCheckBox.Size = New System.Drawing.Size(181, 22)
        Me.AddSuffixesCheckBox.TabIndex = 15
        Me.AddSuffixesCheckBox.Text = SearchOptionsChars.斡斐朜 + SearchOptionsChars.斘斐朝 + SearchOptionsChars.旁斐朞 + SearchOptionsChars.斧斐期 + SearchOptionsChars.旝斐朠 + SearchOptionsChars.既斐朡 + SearchOptionsChars.旦斐朢 + SearchOptionsChars.旉斐朣 + SearchOptionsChars.旐斐朤 + SearchOptionsChars.旛斐朥 + SearchOptionsChars.旒斐朦 + SearchOptionsChars.旓斐朧 + SearchOptionsChars.斞斐木 + SearchOptionsChars.斝斐朩 + SearchOptionsChars.斠斐未 + SearchOptionsChars.旁斐末 + SearchOptionsChars.旭斐本 + SearchOptionsChars.斩斐札 + SearchOptionsChars.旇斐朮 + SearchOptionsChars.新斐术
        Me.AddSuffixesCheckBox.UseVisualStyleBackColor = True
        '
        'SaveSearchesCheckBox
        '
        Me.SaveSearchesCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SaveSearchesCheckBox.AutoSize = True
        Me.SaveSearchesCheckBox.Font = New System.Drawing.Font(SearchOptionsChars.旘斐朰 + SearchOptionsChars.斲斐朱 + SearchOptionsChars.斦斐朲 + SearchOptionsChars.旟斐朳 + SearchOptionsChars.斡斐朴 + SearchOptionsChars.旔斐朵, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SaveSearchesCheckBox.Location = New System.Drawing.Point(12, 498)
        Me.SaveSearchesCheckBox.Size = New System.Drawing.Size(444, 22)
        Me.SaveSearchesCheckBox.TabIndex = 16
        Me.SaveSearchesCheckBox.Text = SearchOptionsChars.斳斐朶 + SearchOptionsChars.斝斐朷 + SearchOptionsChars.斞斐朸 + SearchOptionsChars.斓斐朹 + SearchOptionsChars.旞斐机 + SearchOptionsChars.旖斐朻 + SearchOptionsChars.斜斐朼 + SearchOptionsChars.斧斐朽 + SearchOptionsChars.斑斐朾 + SearchOptionsChars.旜斐朿 + SearchOptionsChars.旭斐杀 + SearchOptionsChars.斛斐杁 + SearchOptionsChars.旍斐杂 + SearchOptionsChars.於斐权 + SearchOptionsChars.旖斐杄 + SearchOptionsChars.旑斐杅 + SearchOptionsChars.旚斐杆 + SearchOptionsChars.斖斐杇 + SearchOptionsChars.斒斐杈 + SearchOptionsChars.斱斐杉 + SearchOptionsChars.斑斐杊 + SearchOptionsChars.族斐杋 + SearchOptionsChars.斾斐杌 + SearchOptionsChars.旟斐杍 + SearchOptionsChars.旅斐李 + SearchOptionsChars.旍斐杏 + SearchOptionsChars.斦斐材 + SearchOptionsChars.旚斐村 + SearchOptionsChars.斪斐杒 + SearchOptionsChars.旪斐杓 + SearchOptionsChars.斚斐杔 + SearchOptionsChars.斗斐杕 + SearchOptionsChars.旌斐杖 + SearchOptionsChars.斠斐杗 + SearchOptionsChars.旙斐杘 + SearchOptionsChars.斩斐杙 + SearchOptionsChars.斣斐杚 + SearchOptionsChars.斬斐杛 + SearchOptionsChars.旰斐杜 + SearchOptionsChars.旲斐杝 + SearchOptionsChars.旲斐杞 + SearchOptionsChars.斣斐束 + SearchOptionsChars.族斐杠 + SearchOptionsChars.斗斐条 + SearchOptionsChars.旍斐杢 + SearchOptionsChars.无斐杣 + SearchOptionsChars.旁斐杤 + SearchOptionsChars.旌斐来 + SearchOptionsChars.旮斐杦 + SearchOptionsChars.斴斐杧 + SearchOptionsChars.方斐杨 + SearchOptionsChars.斪斐杩 + SearchOptionsChars.早斐杪 + SearchOptionsChars.旫斐杫
        Me.SaveSearchesCheckBox.UseVisualStyleBackColor = True
        '
        'SearchTimer
        '
        Me.SearchTimer.Interval = 10
        '
        'OptionsGroupBox
        '
        Me.OptionsGroupBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionsGroupBox.Controls.Add(Me.AllInOrderCheckBox)
        Me.OptionsGroupBox.Controls.Add(Me.AddPrefixesCheckBox)
        Me.OptionsGroupBox.Controls.Add(Me.AddSuffixesCheckBox)
        Me.OptionsGroupBox.Controls.Add(Me.ApplyDistanceButton)
        Me.OptionsGroupBox.Controls.Add(Me.DistanceForAll)
        Me.OptionsGroupBox.Font = New System.Drawing.Font(SearchOptionsChars.旣斐杬 + SearchOptionsChars.斗斐杭 + SearchOptionsChars.旅斐杮 + SearchOptionsChars.斖斐杯 + SearchOptionsChars.斾斐杰 + SearchOptionsChars.斤斐東, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.OptionsGroupBox.Location = New System.Drawing.Point(12, 317)
        Me.OptionsGroupBox.Size = New System.Drawing.Size(331, 170)
        Me.OptionsGroupBox.TabIndex = 10
        Me.OptionsGroupBox.TabStop = False
        Me.OptionsGroupBox.Text = SearchOptionsChars.斶斐杲 + SearchOptionsChars.斓斐杳 + SearchOptionsChars.斧斐杴 + SearchOptionsChars.斞斐杵 + SearchOptionsChars.斔斐杶 + SearchOptionsChars.旧斐杷 + SearchOptionsChars.旄斐杸 + SearchOptionsChars.斚斐杹 + SearchOptionsChars.旰斐杺 + SearchOptionsChars.斒斐杻 + SearchOptionsChars.旊斐杼 + SearchOptionsChars.旍斐杽 + SearchOptionsChars.旇斐松 + SearchOptionsChars.斖斐板
        '
        'SearchOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(861, 533)
        Me.Controls.Add(Me.OptionsGroupBox)
        Me.Controls.Add(Me.SaveSearchesCheckBox)
        Me.Controls.Add(Me.LoadSearchButton)
        Me.Controls.Add(Me.ClearButton)
        Me.Controls.Add(Me.SearchButton)
        Me.Controls.Add(Me.FoldersGroupBox)
        Me.Controls.Add(Me.GroupsPanel)
        Me.Font = New System.Drawing.Font(SearchOptionsChars.斪斐枀 + SearchOptionsChars.旀斐极 + SearchOptionsChars.旄斐枂 + SearchOptionsChars.旗斐枃 + SearchOptionsChars.旭斐构 + SearchOptionsChars.旧斐枅, 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Icon = CType(resources.GetObject(SearchOptionsChars.方斑斑 + SearchOptionsChars.斛斑斒 + SearchOptionsChars.旗斑斓 + SearchOptionsChars.旘斑斔 + SearchOptionsChars.斿斑斕 + SearchOptionsChars.斴斑斖 + SearchOptionsChars.旮斑斗 + SearchOptionsChars.斶斑斘 + SearchOptionsChars.旗斑料 + SearchOptionsChars.斧斑斚), System.Drawing.Icon)
        Me.Name = SearchOptionsChars.旣斑斛 + SearchOptionsChars.旂斑斜 + SearchOptionsChars.斨斑斝 + SearchOptionsChars.斥斑斞 + SearchOptionsChars.施斑斟 + SearchOptionsChars.斢斑斠 + SearchOptionsChars.既斑斡 + SearchOptionsChars.旟斑斢 + SearchOptionsChars.旭斑斣 + SearchOptionsChars.斳斑斤 + SearchOptionsChars.旜斑斥 + SearchOptionsChars.旮斑斦 + SearchOptionsChars.旪斑斧 + SearchOptionsChars.方斑斨 + SearchOptionsChars.早斑斩 + SearchOptionsChars.旪斑斪
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = SearchOptionsChars.斦斑斫 + SearchOptionsChars.斜斑斬 + SearchOptionsChars.旳斑断 + SearchOptionsChars.斢斑斮 + SearchOptionsChars.旫斑斯 + SearchOptionsChars.旛斑新 + SearchOptionsChars.斮斑斱 + SearchOptionsChars.旤斑斲 + SearchOptionsChars.斱斑斳 + SearchOptionsChars.斿斑斴 + SearchOptionsChars.斸斑斵
        Me.TopMost = True
        Me.GroupsBox.ResumeLayout(False)
        Me.WordGroup1.ResumeLayout(False)
        Me.WordGroup1.PerformLayout()
        Me.WordGroup2.ResumeLayout(False)
        Me.WordGroup2.PerformLayout()
        CType(Me.Group2Distance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WordGroup3.ResumeLayout(False)
        Me.WordGroup3.PerformLayout()
        CType(Me.Group3Distance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WordGroup4.ResumeLayout(False)
        Me.WordGroup4.PerformLayout()
        CType(Me.Group4Distance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WordGroup5.ResumeLayout(False)
        Me.WordGroup5.PerformLayout()
        CType(Me.Group5Distance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WordGroup6.ResumeLayout(False)
        Me.WordGroup6.PerformLayout()
        CType(Me.Group6Distance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupsPanel.ResumeLayout(False)
        CType(Me.DistanceForAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FoldersGroupBox.ResumeLayout(False)
        Me.FoldersGroupBox.PerformLayout()
        Me.OptionsGroupBox.ResumeLayout(False)
        Me.OptionsGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupsBox As System.Windows.Forms.GroupBox
    Friend WithEvents WordGroup1 As System.Windows.Forms.GroupBox
    Friend WithEvents Group1Word4 As System.Windows.Forms.TextBox
    Friend WithEvents Group1Word3 As System.Windows.Forms.TextBox
    Friend WithEvents Group1Word2 As System.Windows.Forms.TextBox
    Friend WithEvents Group1Word1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupsPanel As System.Windows.Forms.Panel
    Friend WithEvents WordGroup6 As System.Windows.Forms.GroupBox
    Friend WithEvents Group6DistanceLabel As System.Windows.Forms.Label
    Friend WithEvents Group6Distance As System.Windows.Forms.NumericUpDown
    Friend WithEvents Group6InOrder As System.Windows.Forms.CheckBox
    Friend WithEvents Group6Word1 As System.Windows.Forms.TextBox
    Friend WithEvents Group6Word2 As System.Windows.Forms.TextBox
    Friend WithEvents Group6Word3 As System.Windows.Forms.TextBox
    Friend WithEvents Group6Word4 As System.Windows.Forms.TextBox
    Friend WithEvents WordGroup5 As System.Windows.Forms.GroupBox
    Friend WithEvents Group5DistanceLabel As System.Windows.Forms.Label
    Friend WithEvents Group5Distance As System.Windows.Forms.NumericUpDown
    Friend WithEvents Group5InOrder As System.Windows.Forms.CheckBox
    Friend WithEvents Group5Word1 As System.Windows.Forms.TextBox
    Friend WithEvents Group5Word2 As System.Windows.Forms.TextBox
    Friend WithEvents Group5Word3 As System.Windows.Forms.TextBox
    Friend WithEvents Group5Word4 As System.Windows.Forms.TextBox
    Friend WithEvents WordGroup4 As System.Windows.Forms.GroupBox
    Friend WithEvents Group4DistanceLabel As System.Windows.Forms.Label
    Friend WithEvents Group4Distance As System.Windows.Forms.NumericUpDown
    Friend WithEvents Group4InOrder As System.Windows.Forms.CheckBox
    Friend WithEvents Group4Word1 As System.Windows.Forms.TextBox
    Friend WithEvents Group4Word2 As System.Windows.Forms.TextBox
    Friend WithEvents Group4Word3 As System.Windows.Forms.TextBox
    Friend WithEvents Group4Word4 As System.Windows.Forms.TextBox
    Friend WithEvents WordGroup3 As System.Windows.Forms.GroupBox
    Friend WithEvents Group3DistanceLabel As System.Windows.Forms.Label
    Friend WithEvents Group3Distance As System.Windows.Forms.NumericUpDown
    Friend WithEvents Group3InOrder As System.Windows.Forms.CheckBox
    Friend WithEvents Group3Word1 As System.Windows.Forms.TextBox
    Friend WithEvents Group3Word2 As System.Windows.Forms.TextBox
    Friend WithEvents Group3Word3 As System.Windows.Forms.TextBox
    Friend WithEvents Group3Word4 As System.Windows.Forms.TextBox
    Friend WithEvents WordGroup2 As System.Windows.Forms.GroupBox
    Friend WithEvents Group2DistanceLabel As System.Windows.Forms.Label
    Friend WithEvents Group2Distance As System.Windows.Forms.NumericUpDown
    Friend WithEvents Group2InOrder As System.Windows.Forms.CheckBox
    Friend WithEvents Group2Word1 As System.Windows.Forms.TextBox
    Friend WithEvents Group2Word2 As System.Windows.Forms.TextBox
    Friend WithEvents Group2Word3 As System.Windows.Forms.TextBox
    Friend WithEvents Group2Word4 As System.Windows.Forms.TextBox
    Friend WithEvents AllInOrderCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ApplyDistanceButton As System.Windows.Forms.Button
    Friend WithEvents DistanceForAll As System.Windows.Forms.NumericUpDown
    Friend WithEvents ClearButton As System.Windows.Forms.Button
    Friend WithEvents FoldersGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ChooseFoldersButton As System.Windows.Forms.Button
    Friend WithEvents SearchAllCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SearchButton As System.Windows.Forms.Button
    Friend WithEvents ReadOnlyToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents LoadSearchButton As System.Windows.Forms.Button
    Friend WithEvents AddPrefixesCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents AddSuffixesCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SaveSearchesCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SearchTimer As System.Windows.Forms.Timer
    Friend WithEvents OptionsGroupBox As System.Windows.Forms.GroupBox

End Class
