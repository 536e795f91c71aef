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
        Me.GroupsBox.Font = New System.Drawing.Font(枅枝.旫斐斑 + 枅枝.旴斐斒 + 枅枝.斒斐斓 + 枅枝.旙斐斔 + 枅枝.斣斐斕 + 枅枝.断斐斖, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.GroupsBox.Location = New System.Drawing.Point(3, 3)
        Me.GroupsBox.Size = New System.Drawing.Size(836, 254)
        Me.GroupsBox.TabIndex = 0
        Me.GroupsBox.TabStop = False
        Me.GroupsBox.Text = 枅枝.旳斐斗 + 枅枝.旅斐斘 + 枅枝.旨斐料 + 枅枝.斝斐斚 + 枅枝.旪斐斛 + 枅枝.旙斐斜 + 枅枝.旝斐斝 + 枅枝.斪斐斞 + 枅枝.斴斐斟 + 枅枝.斕斐斠 + 枅枝.旳斐斡 + 枅枝.新斐斢 + 枅枝.斪斐斣 + 枅枝.斵斐斤
        '
        'WordGroup1
        '
        Me.WordGroup1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WordGroup1.Controls.Add(Me.Group1Word1)
        Me.WordGroup1.Controls.Add(Me.Group1Word2)
        Me.WordGroup1.Controls.Add(Me.Group1Word3)
        Me.WordGroup1.Controls.Add(Me.Group1Word4)
        Me.WordGroup1.Font = New System.Drawing.Font(枅枝.斤斐斥 + 枅枝.斻斐斦 + 枅枝.斔斐斧 + 枅枝.旰斐斨 + 枅枝.旬斐斩 + 枅枝.斔斐斪, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.WordGroup1.Location = New System.Drawing.Point(699, 25)
        Me.WordGroup1.Size = New System.Drawing.Size(132, 163)
        Me.WordGroup1.TabIndex = 0
        Me.WordGroup1.TabStop = False
        Me.WordGroup1.Tag = 枅枝.斢斐斫
        Me.WordGroup1.Text = 枅枝.旪斐斬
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
        Me.WordGroup2.Font = New System.Drawing.Font(枅枝.斧斐断 + 枅枝.旱斐斮 + 枅枝.斒斐斯 + 枅枝.旞斐新 + 枅枝.旑斐斱 + 枅枝.旝斐斲, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.WordGroup2.Location = New System.Drawing.Point(561, 25)
        Me.WordGroup2.Size = New System.Drawing.Size(132, 219)
        Me.WordGroup2.TabIndex = 1
        Me.WordGroup2.TabStop = False
        Me.WordGroup2.Tag = 枅枝.旗斐斳
        Me.WordGroup2.Text = 枅枝.旕斐斴
        '
        'Group2DistanceLabel
        '
        Me.Group2DistanceLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group2DistanceLabel.AutoSize = True
        Me.Group2DistanceLabel.Location = New System.Drawing.Point(80, 183)
        Me.Group2DistanceLabel.Size = New System.Drawing.Size(47, 18)
        Me.Group2DistanceLabel.TabIndex = 6
        Me.Group2DistanceLabel.Text = 枅枝.斨斐斵 + 枅枝.断斐斶 + 枅枝.旄斐斷 + 枅枝.斷斐斸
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
        Me.Group2InOrder.Text = 枅枝.斓斐方 + 枅枝.旃斐斺 + 枅枝.斱斐斻 + 枅枝.旝斐於 + 枅枝.旑斐施 + 枅枝.旌斐斾 + 枅枝.斻斐斿 + 枅枝.旉斐旀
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
        Me.WordGroup3.Font = New System.Drawing.Font(枅枝.斦斐旁 + 枅枝.斬斐旂 + 枅枝.旂斐旃 + 枅枝.斮斐旄 + 枅枝.旀斐旅 + 枅枝.斵斐旆, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.WordGroup3.Location = New System.Drawing.Point(424, 25)
        Me.WordGroup3.Size = New System.Drawing.Size(132, 219)
        Me.WordGroup3.TabIndex = 2
        Me.WordGroup3.TabStop = False
        Me.WordGroup3.Tag = 枅枝.旨斐旇
        Me.WordGroup3.Text = 枅枝.旁斐旈
        '
        'Group3DistanceLabel
        '
        Me.Group3DistanceLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group3DistanceLabel.AutoSize = True
        Me.Group3DistanceLabel.Location = New System.Drawing.Point(80, 183)
        Me.Group3DistanceLabel.Size = New System.Drawing.Size(47, 18)
        Me.Group3DistanceLabel.TabIndex = 6
        Me.Group3DistanceLabel.Text = 枅枝.斤斐旉 + 枅枝.旎斐旊 + 枅枝.斛斐旋 + 枅枝.料斐旌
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
        Me.Group3InOrder.Text = 枅枝.旡斐旍 + 枅枝.既斐旎 + 枅枝.旓斐族 + 枅枝.斥斐旐 + 枅枝.断斐旑 + 枅枝.斘斐旒 + 枅枝.斑斐旓 + 枅枝.斖斐旔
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
        Me.WordGroup4.Font = New System.Drawing.Font(枅枝.新斐旕 + 枅枝.施斐旖 + 枅枝.旡斐旗 + 枅枝.斢斐旘 + 枅枝.旑斐旙 + 枅枝.旘斐旚, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.WordGroup4.Location = New System.Drawing.Point(286, 25)
        Me.WordGroup4.Size = New System.Drawing.Size(132, 219)
        Me.WordGroup4.TabIndex = 3
        Me.WordGroup4.TabStop = False
        Me.WordGroup4.Tag = 枅枝.旃斐旛
        Me.WordGroup4.Text = 枅枝.旣斐旜
        '
        'Group4DistanceLabel
        '
        Me.Group4DistanceLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group4DistanceLabel.AutoSize = True
        Me.Group4DistanceLabel.Location = New System.Drawing.Point(80, 183)
        Me.Group4DistanceLabel.Size = New System.Drawing.Size(47, 18)
        Me.Group4DistanceLabel.TabIndex = 6
        Me.Group4DistanceLabel.Text = 枅枝.旛斐旝 + 枅枝.旃斐旞 + 枅枝.斔斐旟 + 枅枝.旛斐无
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
        Me.Group4InOrder.Text = 枅枝.旙斐旡 + 枅枝.旎斐既 + 枅枝.旧斐旣 + 枅枝.料斐旤 + 枅枝.斻斐日 + 枅枝.旆斐旦 + 枅枝.斪斐旧 + 枅枝.旐斐旨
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
        Me.WordGroup5.Font = New System.Drawing.Font(枅枝.日斐早 + 枅枝.斵斐旪 + 枅枝.旟斐旫 + 枅枝.斧斐旬 + 枅枝.旜斐旭 + 枅枝.旣斐旮, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.WordGroup5.Location = New System.Drawing.Point(149, 25)
        Me.WordGroup5.Size = New System.Drawing.Size(132, 219)
        Me.WordGroup5.TabIndex = 4
        Me.WordGroup5.TabStop = False
        Me.WordGroup5.Tag = 枅枝.斛斐旯
        Me.WordGroup5.Text = 枅枝.旁斐旰
        '
        'Group5DistanceLabel
        '
        Me.Group5DistanceLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group5DistanceLabel.AutoSize = True
        Me.Group5DistanceLabel.Location = New System.Drawing.Point(80, 183)
        Me.Group5DistanceLabel.Size = New System.Drawing.Size(47, 18)
        Me.Group5DistanceLabel.TabIndex = 6
        Me.Group5DistanceLabel.Text = 枅枝.旎斐旱 + 枅枝.旌斐旲 + 枅枝.旯斐旳 + 枅枝.旛斐旴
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
        Me.Group5InOrder.Text = 枅枝.旘斐旵 + 枅枝.旬斐时 + 枅枝.方斐旷 + 枅枝.斮斐旸 + 枅枝.旄斐旹 + 枅枝.斺斐旺 + 枅枝.斾斐旻 + 枅枝.旟斐旼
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
        Me.WordGroup6.Font = New System.Drawing.Font(枅枝.斴斐旽 + 枅枝.斟斐旾 + 枅枝.旖斐旿 + 枅枝.旲斐昀 + 枅枝.新斐昁 + 枅枝.旲斐昂, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.WordGroup6.Location = New System.Drawing.Point(11, 25)
        Me.WordGroup6.Size = New System.Drawing.Size(132, 219)
        Me.WordGroup6.TabIndex = 5
        Me.WordGroup6.TabStop = False
        Me.WordGroup6.Tag = (枅枝.斷斐昃 + 枅枝.旑斐昄)
        Me.WordGroup6.Text = 枅枝.斲斐昅
        '
        'Group6DistanceLabel
        '
        Me.Group6DistanceLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Group6DistanceLabel.AutoSize = True
        Me.Group6DistanceLabel.Location = New System.Drawing.Point(80, 183)
        Me.Group6DistanceLabel.Size = New System.Drawing.Size(47, 18)
        Me.Group6DistanceLabel.TabIndex = 6
        Me.Group6DistanceLabel.Text = 枅枝.斛斐昆 + 枅枝.旗斐昇 + 枅枝.旣斐昈 + 枅枝.旐斐昉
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
        Me.Group6InOrder.Text = 枅枝.旮斐昊 + 枅枝.斫斐昋 + 枅枝.斨斐昌 + 枅枝.斳斐昍 + 枅枝.斞斐明 + 枅枝.旨斐昏 + 枅枝.斓斐昐 + 枅枝.斺斐昑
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
        Me.AllInOrderCheckBox.Font = New System.Drawing.Font(枅枝.旱斐昒 + 枅枝.旉斐易 + 枅枝.旑斐昔 + 枅枝.旖斐昕 + 枅枝.旧斐昖 + 枅枝.日斐昗, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AllInOrderCheckBox.Location = New System.Drawing.Point(184, 67)
        Me.AllInOrderCheckBox.Size = New System.Drawing.Size(130, 22)
        Me.AllInOrderCheckBox.TabIndex = 1
        Me.AllInOrderCheckBox.Text = 枅枝.斠斐昘 + 枅枝.斺斐昙 + 枅枝.斫斐昚 + 枅枝.斧斐昛 + 枅枝.旊斐昜 + 枅枝.旜斐昝 + 枅枝.旔斐昞 + 枅枝.旱斐星 + 枅枝.旔斐映 + 枅枝.旜斐昡 + 枅枝.斓斐昢 + 枅枝.斜斐昣
        Me.AllInOrderCheckBox.UseVisualStyleBackColor = True
        '
        'ApplyDistanceButton
        '
        Me.ApplyDistanceButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ApplyDistanceButton.Font = New System.Drawing.Font(枅枝.旨斐昤 + 枅枝.旀斐春 + 枅枝.斦斐昦 + 枅枝.旝斐昧 + 枅枝.斾斐昨 + 枅枝.斳斐昩, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ApplyDistanceButton.Location = New System.Drawing.Point(93, 25)
        Me.ApplyDistanceButton.Size = New System.Drawing.Size(221, 32)
        Me.ApplyDistanceButton.TabIndex = 6
        Me.ApplyDistanceButton.Text = 枅枝.旲斐昪 + 枅枝.旊斐昫 + 枅枝.斓斐昬 + 枅枝.旨斐昭 + 枅枝.旬斐昮 + 枅枝.旄斐是 + 枅枝.斨斐昰 + 枅枝.施斐昱 + 枅枝.旦斐昲 + 枅枝.旪斐昳 + 枅枝.旔斐昴 + 枅枝.旉斐昵 + 枅枝.於斐昶 + 枅枝.旒斐昷 + 枅枝.斠斐昸 + 枅枝.斟斐昹 + 枅枝.旬斐昺 + 枅枝.旣斐昻 + 枅枝.料斐昼 + 枅枝.斧斐昽 + 枅枝.斩斐显 + 枅枝.斳斐昿 + 枅枝.斩斐晀 + 枅枝.旤斐晁
        Me.ApplyDistanceButton.UseVisualStyleBackColor = True
        '
        'DistanceForAll
        '
        Me.DistanceForAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DistanceForAll.Font = New System.Drawing.Font(枅枝.斺斐時 + 枅枝.斖斐晃 + 枅枝.旔斐晄 + 枅枝.斝斐晅 + 枅枝.斔斐晆 + 枅枝.旰斐晇, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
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
        Me.ClearButton.Font = New System.Drawing.Font(枅枝.旭斐晈 + 枅枝.旞斐晉 + 枅枝.斟斐晊 + 枅枝.旚斐晋 + 枅枝.旂斐晌 + 枅枝.旍斐晍, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ClearButton.Image = CType(resources.GetObject(枅枝.斯斐晎 + 枅枝.旆斐晏 + 枅枝.旄斐晐 + 枅枝.旄斐晑 + 枅枝.旬斐晒 + 枅枝.旱斐晓 + 枅枝.旚斐晔 + 枅枝.旊斐晕 + 枅枝.无斐晖 + 枅枝.斵斐晗 + 枅枝.旗斐晘 + 枅枝.斾斐晙 + 枅枝.斓斐晚 + 枅枝.斯斐晛 + 枅枝.斨斐晜 + 枅枝.斕斐晝 + 枅枝.斑斐晞 + 枅枝.斸斐晟), System.Drawing.Image)
        Me.ClearButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ClearButton.Location = New System.Drawing.Point(608, 394)
        Me.ClearButton.Size = New System.Drawing.Size(238, 40)
        Me.ClearButton.TabIndex = 8
        Me.ClearButton.Text = 枅枝.斚斐晠 + 枅枝.斲斐晡 + 枅枝.旡斐晢 + 枅枝.斪斐晣 + 枅枝.旱斐晤 + 枅枝.旊斐晥 + 枅枝.旘斐晦
        Me.ClearButton.UseVisualStyleBackColor = True
        '
        'FoldersGroupBox
        '
        Me.FoldersGroupBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FoldersGroupBox.Controls.Add(Me.ChooseFoldersButton)
        Me.FoldersGroupBox.Controls.Add(Me.SearchAllCheckBox)
        Me.FoldersGroupBox.Font = New System.Drawing.Font(枅枝.既斐晧 + 枅枝.旒斐晨 + 枅枝.旕斐晩 + 枅枝.斛斐晪 + 枅枝.旟斐晫 + 枅枝.旇斐晬, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.FoldersGroupBox.Location = New System.Drawing.Point(358, 317)
        Me.FoldersGroupBox.Size = New System.Drawing.Size(226, 170)
        Me.FoldersGroupBox.TabIndex = 9
        Me.FoldersGroupBox.TabStop = False
        Me.FoldersGroupBox.Text = 枅枝.旣斐晭 + 枅枝.旀斐普 + 枅枝.旁斐景 + 枅枝.斬斐晰 + 枅枝.斷斐晱 + 枅枝.无斐晲 + 枅枝.旡斐晳 + 枅枝.旚斐晴 + 枅枝.斔斐晵 + 枅枝.料斐晶 + 枅枝.旂斐晷 + 枅枝.斦斐晸 + 枅枝.斠斐晹 + 枅枝.斩斐智 + 枅枝.旕斐晻
        '
        'ChooseFoldersButton
        '
        Me.ChooseFoldersButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChooseFoldersButton.Enabled = False
        Me.ChooseFoldersButton.Font = New System.Drawing.Font(枅枝.旭斐晼 + 枅枝.旂斐晽 + 枅枝.斝斐晾 + 枅枝.族斐晿 + 枅枝.族斐暀 + 枅枝.斓斐暁, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.ChooseFoldersButton.Image = CType(resources.GetObject(枅枝.日斐暂 + 枅枝.旛斐暃 + 枅枝.旑斐暄 + 枅枝.斛斐暅 + 枅枝.斺斐暆 + 枅枝.旧斐暇 + 枅枝.斖斐暈 + 枅枝.旦斐暉 + 枅枝.旄斐暊 + 枅枝.旜斐暋 + 枅枝.斚斐暌 + 枅枝.旣斐暍 + 枅枝.旋斐暎 + 枅枝.早斐暏 + 枅枝.旮斐暐 + 枅枝.日斐暑 + 枅枝.斡斐暒 + 枅枝.施斐暓 + 枅枝.旊斐暔 + 枅枝.斥斐暕 + 枅枝.旁斐暖 + 枅枝.旌斐暗 + 枅枝.斚斐暘 + 枅枝.斒斐暙 + 枅枝.斩斐暚), System.Drawing.Image)
        Me.ChooseFoldersButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ChooseFoldersButton.Location = New System.Drawing.Point(17, 90)
        Me.ChooseFoldersButton.Size = New System.Drawing.Size(200, 55)
        Me.ChooseFoldersButton.TabIndex = 1
        Me.ChooseFoldersButton.Text = 枅枝.斑斐暛 + 枅枝.斖斐暜 + 枅枝.旦斐暝 + 枅枝.旜斐暞 + 枅枝.旋斐暟 + 枅枝.斩斐暠 + 枅枝.旖斐暡 + 枅枝.斥斐暢 + 枅枝.旇斐暣 + 枅枝.族斐暤 + 枅枝.旴斐暥 + 枅枝.斮斐暦 + 枅枝.旑斐暧 + 枅枝.旃斐暨
        Me.ChooseFoldersButton.UseVisualStyleBackColor = True
        '
        'SearchAllCheckBox
        '
        Me.SearchAllCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SearchAllCheckBox.AutoSize = True
        Me.SearchAllCheckBox.Checked = True
        Me.SearchAllCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SearchAllCheckBox.Enabled = False
        Me.SearchAllCheckBox.Font = New System.Drawing.Font(枅枝.料斐暩 + 枅枝.斒斐暪 + 枅枝.旔斐暫 + 枅枝.斔斐暬 + 枅枝.旨斐暭 + 枅枝.旞斐暮, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SearchAllCheckBox.Location = New System.Drawing.Point(112, 47)
        Me.SearchAllCheckBox.Size = New System.Drawing.Size(105, 22)
        Me.SearchAllCheckBox.TabIndex = 0
        Me.SearchAllCheckBox.Text = 枅枝.斬斐暯 + 枅枝.旨斐暰 + 枅枝.旔斐暱 + 枅枝.旔斐暲 + 枅枝.旭斐暳 + 枅枝.斡斐暴 + 枅枝.斶斐暵 + 枅枝.斝斐暶
        Me.SearchAllCheckBox.UseVisualStyleBackColor = True
        '
        'SearchButton
        '
        Me.SearchButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SearchButton.Font = New System.Drawing.Font(枅枝.斤斐暷 + 枅枝.旚斐暸 + 枅枝.旡斐暹 + 枅枝.旓斐暺 + 枅枝.断斐暻 + 枅枝.旆斐暼, 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SearchButton.Image = CType(resources.GetObject(枅枝.斺斐暽 + 枅枝.斕斐暾 + 枅枝.旟斐暿 + 枅枝.斵斐曀 + 枅枝.斞斐曁 + 枅枝.旅斐曂 + 枅枝.旗斐曃 + 枅枝.旡斐曄 + 枅枝.旄斐曅 + 枅枝.旂斐曆 + 枅枝.旕斐曇 + 枅枝.施斐曈 + 枅枝.斟斐曉 + 枅枝.斬斐曊 + 枅枝.旊斐曋 + 枅枝.断斐曌 + 枅枝.斫斐曍 + 枅枝.斥斐曎 + 枅枝.斣斐曏 + 枅枝.旅斐曐), System.Drawing.Image)
        Me.SearchButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SearchButton.Location = New System.Drawing.Point(608, 317)
        Me.SearchButton.Size = New System.Drawing.Size(239, 60)
        Me.SearchButton.TabIndex = 4
        Me.SearchButton.Text = 枅枝.旓斐曑 + 枅枝.旲斐曒 + 枅枝.斫斐曓 + 枅枝.斺斐曔 + 枅枝.旣斐曕 + 枅枝.斢斐曖 + 枅枝.旡斐曗 + 枅枝.旈斐曘 + 枅枝.斱斐曙
        Me.SearchButton.UseVisualStyleBackColor = True
        '
        'ReadOnlyToolTip
        '
        Me.ReadOnlyToolTip.IsBalloon = True
        Me.ReadOnlyToolTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ReadOnlyToolTip.ToolTipTitle = (枅枝.斢斐曚 + 枅枝.旉斐曛 + 枅枝.斬斐曜 + 枅枝.斾斐曝 + 枅枝.斡斐曞 + 枅枝.旞斐曟 + 枅枝.斷斐曠 + 枅枝.斜斐曡)
        '
        'LoadSearchButton
        '
        Me.LoadSearchButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LoadSearchButton.Image = CType(resources.GetObject(枅枝.旀斐曢 + 枅枝.斨斐曣 + 枅枝.斛斐曤 + 枅枝.旱斐曥 + 枅枝.斣斐曦 + 枅枝.旄斐曧 + 枅枝.斪斐曨 + 枅枝.既斐曩 + 枅枝.旯斐曪 + 枅枝.旂斐曫 + 枅枝.旛斐曬 + 枅枝.斫斐曭 + 枅枝.斕斐曮 + 枅枝.斞斐曯 + 枅枝.斫斐曰 + 枅枝.旊斐曱 + 枅枝.旙斐曲 + 枅枝.旂斐曳), System.Drawing.Image)
        Me.LoadSearchButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LoadSearchButton.Location = New System.Drawing.Point(608, 447)
        Me.LoadSearchButton.Size = New System.Drawing.Size(238, 40)
        Me.LoadSearchButton.TabIndex = 13
        Me.LoadSearchButton.Text = 枅枝.斧斐更 + 枅枝.日斐曵 + 枅枝.无斐曶 + 枅枝.旳斐曷 + 枅枝.旰斐書 + 枅枝.斳斐曹 + 枅枝.斻斐曺
        Me.LoadSearchButton.UseVisualStyleBackColor = True
        '
        'AddPrefixesCheckBox
        '
        Me.AddPrefixesCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AddPrefixesCheckBox.AutoSize = True
        Me.AddPrefixesCheckBox.Font = New System.Drawing.Font(枅枝.旨斐曻 + 枅枝.斣斐曼 + 枅枝.斩斐曽 + 枅枝.斪斐曾 + 枅枝.料斐替 + 枅枝.旘斐最, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AddPrefixesCheckBox.Location = New System.Drawing.Point(125, 95)
        Me.AddPrefixesCheckBox.Size = New System.Drawing.Size(189, 22)
        Me.AddPrefixesCheckBox.TabIndex = 14
        Me.AddPrefixesCheckBox.Text = 枅枝.斺斐朁 + 枅枝.旖斐朂 + 枅枝.斣斐會 + 枅枝.方斐朄 + 枅枝.旎斐朅 + 枅枝.旄斐朆 + 枅枝.旓斐朇 + 枅枝.斳斐月 + 枅枝.早斐有 + 枅枝.旖斐朊 + 枅枝.斾斐朋 + 枅枝.斱斐朌 + 枅枝.斡斐服 + 枅枝.於斐朎 + 枅枝.旔斐朏 + 枅枝.旆斐朐 + 枅枝.斥斐朑 + 枅枝.旋斐朒 + 枅枝.旓斐朓 + 枅枝.旃斐朔 + 枅枝.旖斐朕
        Me.AddPrefixesCheckBox.UseVisualStyleBackColor = True
        '
        'AddSuffixesCheckBox
        '
        Me.AddSuffixesCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AddSuffixesCheckBox.AutoSize = True
        Me.AddSuffixesCheckBox.Font = New System.Drawing.Font(枅枝.斞斐朖 + 枅枝.斩斐朗 + 枅枝.斳斐朘 + 枅枝.旒斐朙 + 枅枝.斘斐朚 + 枅枝.斨斐望, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.AddSuffixesCheckBox.Location = New System.Drawing.Point(133, 123)
        Me.AddSuffixesCheckBox.Size = New System.Drawing.Size(181, 22)
        Me.AddSuffixesCheckBox.TabIndex = 15
        Me.AddSuffixesCheckBox.Text = 枅枝.斡斐朜 + 枅枝.斘斐朝 + 枅枝.旁斐朞 + 枅枝.斧斐期 + 枅枝.旝斐朠 + 枅枝.既斐朡 + 枅枝.旦斐朢 + 枅枝.旉斐朣 + 枅枝.旐斐朤 + 枅枝.旛斐朥 + 枅枝.旒斐朦 + 枅枝.旓斐朧 + 枅枝.斞斐木 + 枅枝.斝斐朩 + 枅枝.斠斐未 + 枅枝.旁斐末 + 枅枝.旭斐本 + 枅枝.斩斐札 + 枅枝.旇斐朮 + 枅枝.新斐术
        Me.AddSuffixesCheckBox.UseVisualStyleBackColor = True
        '
        'SaveSearchesCheckBox
        '
        Me.SaveSearchesCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SaveSearchesCheckBox.AutoSize = True
        Me.SaveSearchesCheckBox.Font = New System.Drawing.Font(枅枝.旘斐朰 + 枅枝.斲斐朱 + 枅枝.斦斐朲 + 枅枝.旟斐朳 + 枅枝.斡斐朴 + 枅枝.旔斐朵, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SaveSearchesCheckBox.Location = New System.Drawing.Point(12, 498)
        Me.SaveSearchesCheckBox.Size = New System.Drawing.Size(444, 22)
        Me.SaveSearchesCheckBox.TabIndex = 16
        Me.SaveSearchesCheckBox.Text = 枅枝.斳斐朶 + 枅枝.斝斐朷 + 枅枝.斞斐朸 + 枅枝.斓斐朹 + 枅枝.旞斐机 + 枅枝.旖斐朻 + 枅枝.斜斐朼 + 枅枝.斧斐朽 + 枅枝.斑斐朾 + 枅枝.旜斐朿 + 枅枝.旭斐杀 + 枅枝.斛斐杁 + 枅枝.旍斐杂 + 枅枝.於斐权 + 枅枝.旖斐杄 + 枅枝.旑斐杅 + 枅枝.旚斐杆 + 枅枝.斖斐杇 + 枅枝.斒斐杈 + 枅枝.斱斐杉 + 枅枝.斑斐杊 + 枅枝.族斐杋 + 枅枝.斾斐杌 + 枅枝.旟斐杍 + 枅枝.旅斐李 + 枅枝.旍斐杏 + 枅枝.斦斐材 + 枅枝.旚斐村 + 枅枝.斪斐杒 + 枅枝.旪斐杓 + 枅枝.斚斐杔 + 枅枝.斗斐杕 + 枅枝.旌斐杖 + 枅枝.斠斐杗 + 枅枝.旙斐杘 + 枅枝.斩斐杙 + 枅枝.斣斐杚 + 枅枝.斬斐杛 + 枅枝.旰斐杜 + 枅枝.旲斐杝 + 枅枝.旲斐杞 + 枅枝.斣斐束 + 枅枝.族斐杠 + 枅枝.斗斐条 + 枅枝.旍斐杢 + 枅枝.无斐杣 + 枅枝.旁斐杤 + 枅枝.旌斐来 + 枅枝.旮斐杦 + 枅枝.斴斐杧 + 枅枝.方斐杨 + 枅枝.斪斐杩 + 枅枝.早斐杪 + 枅枝.旫斐杫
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
        Me.OptionsGroupBox.Font = New System.Drawing.Font(枅枝.旣斐杬 + 枅枝.斗斐杭 + 枅枝.旅斐杮 + 枅枝.斖斐杯 + 枅枝.斾斐杰 + 枅枝.斤斐東, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.OptionsGroupBox.Location = New System.Drawing.Point(12, 317)
        Me.OptionsGroupBox.Size = New System.Drawing.Size(331, 170)
        Me.OptionsGroupBox.TabIndex = 10
        Me.OptionsGroupBox.TabStop = False
        Me.OptionsGroupBox.Text = 枅枝.斶斐杲 + 枅枝.斓斐杳 + 枅枝.斧斐杴 + 枅枝.斞斐杵 + 枅枝.斔斐杶 + 枅枝.旧斐杷 + 枅枝.旄斐杸 + 枅枝.斚斐杹 + 枅枝.旰斐杺 + 枅枝.斒斐杻 + 枅枝.旊斐杼 + 枅枝.旍斐杽 + 枅枝.旇斐松 + 枅枝.斖斐板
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
        Me.Font = New System.Drawing.Font(枅枝.斪斐枀 + 枅枝.旀斐极 + 枅枝.旄斐枂 + 枅枝.旗斐枃 + 枅枝.旭斐构 + 枅枝.旧斐枅, 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Icon = CType(resources.GetObject(枅枝.方斑斑 + 枅枝.斛斑斒 + 枅枝.旗斑斓 + 枅枝.旘斑斔 + 枅枝.斿斑斕 + 枅枝.斴斑斖 + 枅枝.旮斑斗 + 枅枝.斶斑斘 + 枅枝.旗斑料 + 枅枝.斧斑斚), System.Drawing.Icon)
        Me.Name = 枅枝.旣斑斛 + 枅枝.旂斑斜 + 枅枝.斨斑斝 + 枅枝.斥斑斞 + 枅枝.施斑斟 + 枅枝.斢斑斠 + 枅枝.既斑斡 + 枅枝.旟斑斢 + 枅枝.旭斑斣 + 枅枝.斳斑斤 + 枅枝.旜斑斥 + 枅枝.旮斑斦 + 枅枝.旪斑斧 + 枅枝.方斑斨 + 枅枝.早斑斩 + 枅枝.旪斑斪
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = 枅枝.斦斑斫 + 枅枝.斜斑斬 + 枅枝.旳斑断 + 枅枝.斢斑斮 + 枅枝.旫斑斯 + 枅枝.旛斑新 + 枅枝.斮斑斱 + 枅枝.旤斑斲 + 枅枝.斱斑斳 + 枅枝.斿斑斴 + 枅枝.斸斑斵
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
