<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 楺湆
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(楺湆))
        Me.楺湎 = New System.Windows.Forms.GroupBox()
        Me.楺湐 = New System.Windows.Forms.GroupBox()
        Me.楺湘 = New System.Windows.Forms.TextBox()
        Me.楺湖 = New System.Windows.Forms.TextBox()
        Me.楺湔 = New System.Windows.Forms.TextBox()
        Me.楺湒 = New System.Windows.Forms.TextBox()
        Me.楺溜 = New System.Windows.Forms.GroupBox()
        Me.楺溞 = New System.Windows.Forms.Label()
        Me.楺溠 = New System.Windows.Forms.NumericUpDown()
        Me.楺溢 = New System.Windows.Forms.CheckBox()
        Me.楺溤 = New System.Windows.Forms.TextBox()
        Me.楺溦 = New System.Windows.Forms.TextBox()
        Me.楺溨 = New System.Windows.Forms.TextBox()
        Me.楺溪 = New System.Windows.Forms.TextBox()
        Me.楺溌 = New System.Windows.Forms.GroupBox()
        Me.楺溎 = New System.Windows.Forms.Label()
        Me.楺源 = New System.Windows.Forms.NumericUpDown()
        Me.楺溒 = New System.Windows.Forms.CheckBox()
        Me.楺溔 = New System.Windows.Forms.TextBox()
        Me.楺準 = New System.Windows.Forms.TextBox()
        Me.楺溘 = New System.Windows.Forms.TextBox()
        Me.楺溚 = New System.Windows.Forms.TextBox()
        Me.楺湼 = New System.Windows.Forms.GroupBox()
        Me.楺湾 = New System.Windows.Forms.Label()
        Me.楺満 = New System.Windows.Forms.NumericUpDown()
        Me.楺溂 = New System.Windows.Forms.CheckBox()
        Me.楺溄 = New System.Windows.Forms.TextBox()
        Me.楺溆 = New System.Windows.Forms.TextBox()
        Me.楺溈 = New System.Windows.Forms.TextBox()
        Me.楺溊 = New System.Windows.Forms.TextBox()
        Me.楺湬 = New System.Windows.Forms.GroupBox()
        Me.楺湮 = New System.Windows.Forms.Label()
        Me.楺湰 = New System.Windows.Forms.NumericUpDown()
        Me.楺湲 = New System.Windows.Forms.CheckBox()
        Me.楺湴 = New System.Windows.Forms.TextBox()
        Me.楺湶 = New System.Windows.Forms.TextBox()
        Me.楺湸 = New System.Windows.Forms.TextBox()
        Me.楺湺 = New System.Windows.Forms.TextBox()
        Me.楺湜 = New System.Windows.Forms.GroupBox()
        Me.楺湞 = New System.Windows.Forms.Label()
        Me.楺湠 = New System.Windows.Forms.NumericUpDown()
        Me.楺湢 = New System.Windows.Forms.CheckBox()
        Me.楺湤 = New System.Windows.Forms.TextBox()
        Me.楺湦 = New System.Windows.Forms.TextBox()
        Me.楺湨 = New System.Windows.Forms.TextBox()
        Me.楺湪 = New System.Windows.Forms.TextBox()
        Me.楺湚 = New System.Windows.Forms.Panel()
        Me.楺溬 = New System.Windows.Forms.CheckBox()
        Me.楺溮 = New System.Windows.Forms.Button()
        Me.楺溰 = New System.Windows.Forms.NumericUpDown()
        Me.楺溲 = New System.Windows.Forms.Button()
        Me.楺溴 = New System.Windows.Forms.GroupBox()
        Me.楺溶 = New System.Windows.Forms.Button()
        Me.楺溸 = New System.Windows.Forms.CheckBox()
        Me.楺溺 = New System.Windows.Forms.Button()
        Me.楺溼 = New System.Windows.Forms.ToolTip(Me.components)
        Me.楺溾 = New System.Windows.Forms.Button()
        Me.楺滀 = New System.Windows.Forms.CheckBox()
        Me.楺滂 = New System.Windows.Forms.CheckBox()
        Me.楺滄 = New System.Windows.Forms.CheckBox()
        Me.楺滆 = New System.Windows.Forms.Timer(Me.components)
        Me.楺滈 = New System.Windows.Forms.GroupBox()
        Me.楺湎.SuspendLayout()
        Me.楺湐.SuspendLayout()
        Me.楺溜.SuspendLayout()
        CType(Me.楺溠, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.楺溌.SuspendLayout()
        CType(Me.楺源, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.楺湼.SuspendLayout()
        CType(Me.楺満, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.楺湬.SuspendLayout()
        CType(Me.楺湰, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.楺湜.SuspendLayout()
        CType(Me.楺湠, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.楺湚.SuspendLayout()
        CType(Me.楺溰, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.楺溴.SuspendLayout()
        Me.楺滈.SuspendLayout()
        Me.SuspendLayout()
        '
        '楺湎
        '
        Me.楺湎.Controls.Add(Me.楺湐)
        Me.楺湎.Controls.Add(Me.楺溜)
        Me.楺湎.Controls.Add(Me.楺溌)
        Me.楺湎.Controls.Add(Me.楺湼)
        Me.楺湎.Controls.Add(Me.楺湬)
        Me.楺湎.Controls.Add(Me.楺湜)
        Me.楺湎.Font = New System.Drawing.Font(枅枝.旫斐斑 + 枅枝.旴斐斒 + 枅枝.斒斐斓 + 枅枝.旙斐斔 + 枅枝.斣斐斕 + 枅枝.断斐斖, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.楺湎.Location = New System.Drawing.Point(3, 3)
        Me.楺湎.Size = New System.Drawing.Size(836, 254)
        Me.楺湎.TabIndex = 0
        Me.楺湎.TabStop = False
        Me.楺湎.Text = 枅枝.旳斐斗 + 枅枝.旅斐斘 + 枅枝.旨斐料 + 枅枝.斝斐斚 + 枅枝.旪斐斛 + 枅枝.旙斐斜 + 枅枝.旝斐斝 + 枅枝.斪斐斞 + 枅枝.斴斐斟 + 枅枝.斕斐斠 + 枅枝.旳斐斡 + 枅枝.新斐斢 + 枅枝.斪斐斣 + 枅枝.斵斐斤
        '
        '楺湐
        '
        Me.楺湐.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺湐.Controls.Add(Me.楺湘)
        Me.楺湐.Controls.Add(Me.楺湖)
        Me.楺湐.Controls.Add(Me.楺湔)
        Me.楺湐.Controls.Add(Me.楺湒)
        Me.楺湐.Font = New System.Drawing.Font(枅枝.斤斐斥 + 枅枝.斻斐斦 + 枅枝.斔斐斧 + 枅枝.旰斐斨 + 枅枝.旬斐斩 + 枅枝.斔斐斪, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.楺湐.Location = New System.Drawing.Point(699, 25)
        Me.楺湐.Size = New System.Drawing.Size(132, 163)
        Me.楺湐.TabIndex = 0
        Me.楺湐.TabStop = False
        Me.楺湐.Tag = 枅枝.斢斐斫
        Me.楺湐.Text = 枅枝.旪斐斬
        '
        '楺湘
        '
        Me.楺湘.Location = New System.Drawing.Point(13, 25)
        Me.楺湘.Size = New System.Drawing.Size(106, 26)
        Me.楺湘.TabIndex = 0
        '
        '楺湖
        '
        Me.楺湖.Location = New System.Drawing.Point(13, 57)
        Me.楺湖.Size = New System.Drawing.Size(106, 26)
        Me.楺湖.TabIndex = 1
        '
        '楺湔
        '
        Me.楺湔.Location = New System.Drawing.Point(13, 89)
        Me.楺湔.Size = New System.Drawing.Size(106, 26)
        Me.楺湔.TabIndex = 2
        '
        '楺湒
        '
        Me.楺湒.Location = New System.Drawing.Point(13, 121)
        Me.楺湒.Size = New System.Drawing.Size(106, 26)
        Me.楺湒.TabIndex = 3
        '
        '楺溜
        '
        Me.楺溜.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺溜.Controls.Add(Me.楺溞)
        Me.楺溜.Controls.Add(Me.楺溠)
        Me.楺溜.Controls.Add(Me.楺溢)
        Me.楺溜.Controls.Add(Me.楺溤)
        Me.楺溜.Controls.Add(Me.楺溦)
        Me.楺溜.Controls.Add(Me.楺溨)
        Me.楺溜.Controls.Add(Me.楺溪)
        Me.楺溜.Font = New System.Drawing.Font(枅枝.斧斐断 + 枅枝.旱斐斮 + 枅枝.斒斐斯 + 枅枝.旞斐新 + 枅枝.旑斐斱 + 枅枝.旝斐斲, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.楺溜.Location = New System.Drawing.Point(561, 25)
        Me.楺溜.Size = New System.Drawing.Size(132, 219)
        Me.楺溜.TabIndex = 1
        Me.楺溜.TabStop = False
        Me.楺溜.Tag = 枅枝.旗斐斳
        Me.楺溜.Text = 枅枝.旕斐斴
        '
        '楺溞
        '
        Me.楺溞.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺溞.AutoSize = True
        Me.楺溞.Location = New System.Drawing.Point(80, 183)
        Me.楺溞.Size = New System.Drawing.Size(47, 18)
        Me.楺溞.TabIndex = 6
        Me.楺溞.Text = 枅枝.斨斐斵 + 枅枝.断斐斶 + 枅枝.旄斐斷 + 枅枝.斷斐斸
        '
        '楺溠
        '
        Me.楺溠.Location = New System.Drawing.Point(13, 181)
        Me.楺溠.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.楺溠.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.楺溠.Size = New System.Drawing.Size(52, 26)
        Me.楺溠.TabIndex = 5
        Me.楺溠.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        '楺溢
        '
        Me.楺溢.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺溢.AutoSize = True
        Me.楺溢.Location = New System.Drawing.Point(21, 153)
        Me.楺溢.Size = New System.Drawing.Size(97, 22)
        Me.楺溢.TabIndex = 4
        Me.楺溢.Text = 枅枝.斓斐方 + 枅枝.旃斐斺 + 枅枝.斱斐斻 + 枅枝.旝斐於 + 枅枝.旑斐施 + 枅枝.旌斐斾 + 枅枝.斻斐斿 + 枅枝.旉斐旀
        Me.楺溢.UseVisualStyleBackColor = True
        '
        '楺溤
        '
        Me.楺溤.Location = New System.Drawing.Point(13, 25)
        Me.楺溤.Size = New System.Drawing.Size(106, 26)
        Me.楺溤.TabIndex = 0
        '
        '楺溦
        '
        Me.楺溦.Location = New System.Drawing.Point(13, 57)
        Me.楺溦.Size = New System.Drawing.Size(106, 26)
        Me.楺溦.TabIndex = 1
        '
        '楺溨
        '
        Me.楺溨.Location = New System.Drawing.Point(13, 89)
        Me.楺溨.Size = New System.Drawing.Size(106, 26)
        Me.楺溨.TabIndex = 2
        '
        '楺溪
        '
        Me.楺溪.Location = New System.Drawing.Point(13, 121)
        Me.楺溪.Size = New System.Drawing.Size(106, 26)
        Me.楺溪.TabIndex = 3
        '
        '楺溌
        '
        Me.楺溌.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺溌.Controls.Add(Me.楺溎)
        Me.楺溌.Controls.Add(Me.楺源)
        Me.楺溌.Controls.Add(Me.楺溒)
        Me.楺溌.Controls.Add(Me.楺溔)
        Me.楺溌.Controls.Add(Me.楺準)
        Me.楺溌.Controls.Add(Me.楺溘)
        Me.楺溌.Controls.Add(Me.楺溚)
        Me.楺溌.Font = New System.Drawing.Font(枅枝.斦斐旁 + 枅枝.斬斐旂 + 枅枝.旂斐旃 + 枅枝.斮斐旄 + 枅枝.旀斐旅 + 枅枝.斵斐旆, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.楺溌.Location = New System.Drawing.Point(424, 25)
        Me.楺溌.Size = New System.Drawing.Size(132, 219)
        Me.楺溌.TabIndex = 2
        Me.楺溌.TabStop = False
        Me.楺溌.Tag = 枅枝.旨斐旇
        Me.楺溌.Text = 枅枝.旁斐旈
        '
        '楺溎
        '
        Me.楺溎.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺溎.AutoSize = True
        Me.楺溎.Location = New System.Drawing.Point(80, 183)
        Me.楺溎.Size = New System.Drawing.Size(47, 18)
        Me.楺溎.TabIndex = 6
        Me.楺溎.Text = 枅枝.斤斐旉 + 枅枝.旎斐旊 + 枅枝.斛斐旋 + 枅枝.料斐旌
        '
        '楺源
        '
        Me.楺源.Location = New System.Drawing.Point(13, 181)
        Me.楺源.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.楺源.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.楺源.Size = New System.Drawing.Size(52, 26)
        Me.楺源.TabIndex = 5
        Me.楺源.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        '楺溒
        '
        Me.楺溒.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺溒.AutoSize = True
        Me.楺溒.Location = New System.Drawing.Point(21, 153)
        Me.楺溒.Size = New System.Drawing.Size(97, 22)
        Me.楺溒.TabIndex = 4
        Me.楺溒.Text = 枅枝.旡斐旍 + 枅枝.既斐旎 + 枅枝.旓斐族 + 枅枝.斥斐旐 + 枅枝.断斐旑 + 枅枝.斘斐旒 + 枅枝.斑斐旓 + 枅枝.斖斐旔
        Me.楺溒.UseVisualStyleBackColor = True
        '
        '楺溔
        '
        Me.楺溔.Location = New System.Drawing.Point(13, 25)
        Me.楺溔.Size = New System.Drawing.Size(106, 26)
        Me.楺溔.TabIndex = 0
        '
        '楺準
        '
        Me.楺準.Location = New System.Drawing.Point(13, 57)
        Me.楺準.Size = New System.Drawing.Size(106, 26)
        Me.楺準.TabIndex = 1
        '
        '楺溘
        '
        Me.楺溘.Location = New System.Drawing.Point(13, 89)
        Me.楺溘.Size = New System.Drawing.Size(106, 26)
        Me.楺溘.TabIndex = 2
        '
        '楺溚
        '
        Me.楺溚.Location = New System.Drawing.Point(13, 121)
        Me.楺溚.Size = New System.Drawing.Size(106, 26)
        Me.楺溚.TabIndex = 3
        '
        '楺湼
        '
        Me.楺湼.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺湼.Controls.Add(Me.楺湾)
        Me.楺湼.Controls.Add(Me.楺満)
        Me.楺湼.Controls.Add(Me.楺溂)
        Me.楺湼.Controls.Add(Me.楺溄)
        Me.楺湼.Controls.Add(Me.楺溆)
        Me.楺湼.Controls.Add(Me.楺溈)
        Me.楺湼.Controls.Add(Me.楺溊)
        Me.楺湼.Font = New System.Drawing.Font(枅枝.新斐旕 + 枅枝.施斐旖 + 枅枝.旡斐旗 + 枅枝.斢斐旘 + 枅枝.旑斐旙 + 枅枝.旘斐旚, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.楺湼.Location = New System.Drawing.Point(286, 25)
        Me.楺湼.Size = New System.Drawing.Size(132, 219)
        Me.楺湼.TabIndex = 3
        Me.楺湼.TabStop = False
        Me.楺湼.Tag = 枅枝.旃斐旛
        Me.楺湼.Text = 枅枝.旣斐旜
        '
        '楺湾
        '
        Me.楺湾.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺湾.AutoSize = True
        Me.楺湾.Location = New System.Drawing.Point(80, 183)
        Me.楺湾.Size = New System.Drawing.Size(47, 18)
        Me.楺湾.TabIndex = 6
        Me.楺湾.Text = 枅枝.旛斐旝 + 枅枝.旃斐旞 + 枅枝.斔斐旟 + 枅枝.旛斐无
        '
        '楺満
        '
        Me.楺満.Location = New System.Drawing.Point(13, 181)
        Me.楺満.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.楺満.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.楺満.Size = New System.Drawing.Size(52, 26)
        Me.楺満.TabIndex = 5
        Me.楺満.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        '楺溂
        '
        Me.楺溂.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺溂.AutoSize = True
        Me.楺溂.Location = New System.Drawing.Point(21, 153)
        Me.楺溂.Size = New System.Drawing.Size(97, 22)
        Me.楺溂.TabIndex = 4
        Me.楺溂.Text = 枅枝.旙斐旡 + 枅枝.旎斐既 + 枅枝.旧斐旣 + 枅枝.料斐旤 + 枅枝.斻斐日 + 枅枝.旆斐旦 + 枅枝.斪斐旧 + 枅枝.旐斐旨
        Me.楺溂.UseVisualStyleBackColor = True
        '
        '楺溄
        '
        Me.楺溄.Location = New System.Drawing.Point(12, 25)
        Me.楺溄.Size = New System.Drawing.Size(106, 26)
        Me.楺溄.TabIndex = 0
        '
        '楺溆
        '
        Me.楺溆.Location = New System.Drawing.Point(12, 57)
        Me.楺溆.Size = New System.Drawing.Size(106, 26)
        Me.楺溆.TabIndex = 1
        '
        '楺溈
        '
        Me.楺溈.Location = New System.Drawing.Point(12, 89)
        Me.楺溈.Size = New System.Drawing.Size(106, 26)
        Me.楺溈.TabIndex = 2
        '
        '楺溊
        '
        Me.楺溊.Location = New System.Drawing.Point(12, 121)
        Me.楺溊.Size = New System.Drawing.Size(106, 26)
        Me.楺溊.TabIndex = 3
        '
        '楺湬
        '
        Me.楺湬.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺湬.Controls.Add(Me.楺湮)
        Me.楺湬.Controls.Add(Me.楺湰)
        Me.楺湬.Controls.Add(Me.楺湲)
        Me.楺湬.Controls.Add(Me.楺湴)
        Me.楺湬.Controls.Add(Me.楺湶)
        Me.楺湬.Controls.Add(Me.楺湸)
        Me.楺湬.Controls.Add(Me.楺湺)
        Me.楺湬.Font = New System.Drawing.Font(枅枝.日斐早 + 枅枝.斵斐旪 + 枅枝.旟斐旫 + 枅枝.斧斐旬 + 枅枝.旜斐旭 + 枅枝.旣斐旮, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.楺湬.Location = New System.Drawing.Point(149, 25)
        Me.楺湬.Size = New System.Drawing.Size(132, 219)
        Me.楺湬.TabIndex = 4
        Me.楺湬.TabStop = False
        Me.楺湬.Tag = 枅枝.斛斐旯
        Me.楺湬.Text = 枅枝.旁斐旰
        '
        '楺湮
        '
        Me.楺湮.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺湮.AutoSize = True
        Me.楺湮.Location = New System.Drawing.Point(80, 183)
        Me.楺湮.Size = New System.Drawing.Size(47, 18)
        Me.楺湮.TabIndex = 6
        Me.楺湮.Text = 枅枝.旎斐旱 + 枅枝.旌斐旲 + 枅枝.旯斐旳 + 枅枝.旛斐旴
        '
        '楺湰
        '
        Me.楺湰.Location = New System.Drawing.Point(13, 181)
        Me.楺湰.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.楺湰.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.楺湰.Size = New System.Drawing.Size(52, 26)
        Me.楺湰.TabIndex = 5
        Me.楺湰.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        '楺湲
        '
        Me.楺湲.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺湲.AutoSize = True
        Me.楺湲.Location = New System.Drawing.Point(21, 153)
        Me.楺湲.Size = New System.Drawing.Size(97, 22)
        Me.楺湲.TabIndex = 4
        Me.楺湲.Text = 枅枝.旘斐旵 + 枅枝.旬斐时 + 枅枝.方斐旷 + 枅枝.斮斐旸 + 枅枝.旄斐旹 + 枅枝.斺斐旺 + 枅枝.斾斐旻 + 枅枝.旟斐旼
        Me.楺湲.UseVisualStyleBackColor = True
        '
        '楺湴
        '
        Me.楺湴.Location = New System.Drawing.Point(13, 25)
        Me.楺湴.Size = New System.Drawing.Size(106, 26)
        Me.楺湴.TabIndex = 0
        '
        '楺湶
        '
        Me.楺湶.Location = New System.Drawing.Point(13, 57)
        Me.楺湶.Size = New System.Drawing.Size(106, 26)
        Me.楺湶.TabIndex = 1
        '
        '楺湸
        '
        Me.楺湸.Location = New System.Drawing.Point(13, 89)
        Me.楺湸.Size = New System.Drawing.Size(106, 26)
        Me.楺湸.TabIndex = 2
        '
        '楺湺
        '
        Me.楺湺.Location = New System.Drawing.Point(13, 121)
        Me.楺湺.Size = New System.Drawing.Size(106, 26)
        Me.楺湺.TabIndex = 3
        '
        '楺湜
        '
        Me.楺湜.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺湜.Controls.Add(Me.楺湞)
        Me.楺湜.Controls.Add(Me.楺湠)
        Me.楺湜.Controls.Add(Me.楺湢)
        Me.楺湜.Controls.Add(Me.楺湤)
        Me.楺湜.Controls.Add(Me.楺湦)
        Me.楺湜.Controls.Add(Me.楺湨)
        Me.楺湜.Controls.Add(Me.楺湪)
        Me.楺湜.Font = New System.Drawing.Font(枅枝.斴斐旽 + 枅枝.斟斐旾 + 枅枝.旖斐旿 + 枅枝.旲斐昀 + 枅枝.新斐昁 + 枅枝.旲斐昂, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.楺湜.Location = New System.Drawing.Point(11, 25)
        Me.楺湜.Size = New System.Drawing.Size(132, 219)
        Me.楺湜.TabIndex = 5
        Me.楺湜.TabStop = False
        Me.楺湜.Tag = (枅枝.斷斐昃 + 枅枝.旑斐昄)
        Me.楺湜.Text = 枅枝.斲斐昅
        '
        '楺湞
        '
        Me.楺湞.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺湞.AutoSize = True
        Me.楺湞.Location = New System.Drawing.Point(80, 183)
        Me.楺湞.Size = New System.Drawing.Size(47, 18)
        Me.楺湞.TabIndex = 6
        Me.楺湞.Text = 枅枝.斛斐昆 + 枅枝.旗斐昇 + 枅枝.旣斐昈 + 枅枝.旐斐昉
        '
        '楺湠
        '
        Me.楺湠.Location = New System.Drawing.Point(13, 181)
        Me.楺湠.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.楺湠.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.楺湠.Size = New System.Drawing.Size(52, 26)
        Me.楺湠.TabIndex = 5
        Me.楺湠.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        '楺湢
        '
        Me.楺湢.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺湢.AutoSize = True
        Me.楺湢.Location = New System.Drawing.Point(21, 153)
        Me.楺湢.Size = New System.Drawing.Size(97, 22)
        Me.楺湢.TabIndex = 4
        Me.楺湢.Text = 枅枝.旮斐昊 + 枅枝.斫斐昋 + 枅枝.斨斐昌 + 枅枝.斳斐昍 + 枅枝.斞斐明 + 枅枝.旨斐昏 + 枅枝.斓斐昐 + 枅枝.斺斐昑
        Me.楺湢.UseVisualStyleBackColor = True
        '
        '楺湤
        '
        Me.楺湤.Location = New System.Drawing.Point(13, 25)
        Me.楺湤.Size = New System.Drawing.Size(106, 26)
        Me.楺湤.TabIndex = 0
        '
        '楺湦
        '
        Me.楺湦.Location = New System.Drawing.Point(13, 57)
        Me.楺湦.Size = New System.Drawing.Size(106, 26)
        Me.楺湦.TabIndex = 1
        '
        '楺湨
        '
        Me.楺湨.Location = New System.Drawing.Point(13, 89)
        Me.楺湨.Size = New System.Drawing.Size(106, 26)
        Me.楺湨.TabIndex = 2
        '
        '楺湪
        '
        Me.楺湪.Location = New System.Drawing.Point(13, 121)
        Me.楺湪.Size = New System.Drawing.Size(106, 26)
        Me.楺湪.TabIndex = 3
        '
        '楺湚
        '
        Me.楺湚.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺湚.AutoScroll = True
        Me.楺湚.Controls.Add(Me.楺湎)
        Me.楺湚.Location = New System.Drawing.Point(10, 12)
        Me.楺湚.Size = New System.Drawing.Size(840, 284)
        Me.楺湚.TabIndex = 5
        '
        '楺溬
        '
        Me.楺溬.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺溬.AutoSize = True
        Me.楺溬.Font = New System.Drawing.Font(枅枝.旱斐昒 + 枅枝.旉斐易 + 枅枝.旑斐昔 + 枅枝.旖斐昕 + 枅枝.旧斐昖 + 枅枝.日斐昗, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.楺溬.Location = New System.Drawing.Point(184, 67)
        Me.楺溬.Size = New System.Drawing.Size(130, 22)
        Me.楺溬.TabIndex = 1
        Me.楺溬.Text = 枅枝.斠斐昘 + 枅枝.斺斐昙 + 枅枝.斫斐昚 + 枅枝.斧斐昛 + 枅枝.旊斐昜 + 枅枝.旜斐昝 + 枅枝.旔斐昞 + 枅枝.旱斐星 + 枅枝.旔斐映 + 枅枝.旜斐昡 + 枅枝.斓斐昢 + 枅枝.斜斐昣
        Me.楺溬.UseVisualStyleBackColor = True
        '
        '楺溮
        '
        Me.楺溮.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺溮.Font = New System.Drawing.Font(枅枝.旨斐昤 + 枅枝.旀斐春 + 枅枝.斦斐昦 + 枅枝.旝斐昧 + 枅枝.斾斐昨 + 枅枝.斳斐昩, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.楺溮.Location = New System.Drawing.Point(93, 25)
        Me.楺溮.Size = New System.Drawing.Size(221, 32)
        Me.楺溮.TabIndex = 6
        Me.楺溮.Text = 枅枝.旲斐昪 + 枅枝.旊斐昫 + 枅枝.斓斐昬 + 枅枝.旨斐昭 + 枅枝.旬斐昮 + 枅枝.旄斐是 + 枅枝.斨斐昰 + 枅枝.施斐昱 + 枅枝.旦斐昲 + 枅枝.旪斐昳 + 枅枝.旔斐昴 + 枅枝.旉斐昵 + 枅枝.於斐昶 + 枅枝.旒斐昷 + 枅枝.斠斐昸 + 枅枝.斟斐昹 + 枅枝.旬斐昺 + 枅枝.旣斐昻 + 枅枝.料斐昼 + 枅枝.斧斐昽 + 枅枝.斩斐显 + 枅枝.斳斐昿 + 枅枝.斩斐晀 + 枅枝.旤斐晁
        Me.楺溮.UseVisualStyleBackColor = True
        '
        '楺溰
        '
        Me.楺溰.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺溰.Font = New System.Drawing.Font(枅枝.斺斐時 + 枅枝.斖斐晃 + 枅枝.旔斐晄 + 枅枝.斝斐晅 + 枅枝.斔斐晆 + 枅枝.旰斐晇, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.楺溰.Location = New System.Drawing.Point(19, 30)
        Me.楺溰.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.楺溰.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.楺溰.Size = New System.Drawing.Size(58, 26)
        Me.楺溰.TabIndex = 7
        Me.楺溰.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        '楺溲
        '
        Me.楺溲.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺溲.Font = New System.Drawing.Font(枅枝.旭斐晈 + 枅枝.旞斐晉 + 枅枝.斟斐晊 + 枅枝.旚斐晋 + 枅枝.旂斐晌 + 枅枝.旍斐晍, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.楺溲.Image = CType(resources.GetObject(枅枝.斯斐晎 + 枅枝.旆斐晏 + 枅枝.旄斐晐 + 枅枝.旄斐晑 + 枅枝.旬斐晒 + 枅枝.旱斐晓 + 枅枝.旚斐晔 + 枅枝.旊斐晕 + 枅枝.无斐晖 + 枅枝.斵斐晗 + 枅枝.旗斐晘 + 枅枝.斾斐晙 + 枅枝.斓斐晚 + 枅枝.斯斐晛 + 枅枝.斨斐晜 + 枅枝.斕斐晝 + 枅枝.斑斐晞 + 枅枝.斸斐晟), System.Drawing.Image)
        Me.楺溲.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.楺溲.Location = New System.Drawing.Point(608, 394)
        Me.楺溲.Size = New System.Drawing.Size(238, 40)
        Me.楺溲.TabIndex = 8
        Me.楺溲.Text = 枅枝.斚斐晠 + 枅枝.斲斐晡 + 枅枝.旡斐晢 + 枅枝.斪斐晣 + 枅枝.旱斐晤 + 枅枝.旊斐晥 + 枅枝.旘斐晦
        Me.楺溲.UseVisualStyleBackColor = True
        '
        '楺溴
        '
        Me.楺溴.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺溴.Controls.Add(Me.楺溶)
        Me.楺溴.Controls.Add(Me.楺溸)
        Me.楺溴.Font = New System.Drawing.Font(枅枝.既斐晧 + 枅枝.旒斐晨 + 枅枝.旕斐晩 + 枅枝.斛斐晪 + 枅枝.旟斐晫 + 枅枝.旇斐晬, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.楺溴.Location = New System.Drawing.Point(358, 317)
        Me.楺溴.Size = New System.Drawing.Size(226, 170)
        Me.楺溴.TabIndex = 9
        Me.楺溴.TabStop = False
        Me.楺溴.Text = 枅枝.旣斐晭 + 枅枝.旀斐普 + 枅枝.旁斐景 + 枅枝.斬斐晰 + 枅枝.斷斐晱 + 枅枝.无斐晲 + 枅枝.旡斐晳 + 枅枝.旚斐晴 + 枅枝.斔斐晵 + 枅枝.料斐晶 + 枅枝.旂斐晷 + 枅枝.斦斐晸 + 枅枝.斠斐晹 + 枅枝.斩斐智 + 枅枝.旕斐晻
        '
        '楺溶
        '
        Me.楺溶.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺溶.Enabled = False
        Me.楺溶.Font = New System.Drawing.Font(枅枝.旭斐晼 + 枅枝.旂斐晽 + 枅枝.斝斐晾 + 枅枝.族斐晿 + 枅枝.族斐暀 + 枅枝.斓斐暁, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.楺溶.Image = CType(resources.GetObject(枅枝.日斐暂 + 枅枝.旛斐暃 + 枅枝.旑斐暄 + 枅枝.斛斐暅 + 枅枝.斺斐暆 + 枅枝.旧斐暇 + 枅枝.斖斐暈 + 枅枝.旦斐暉 + 枅枝.旄斐暊 + 枅枝.旜斐暋 + 枅枝.斚斐暌 + 枅枝.旣斐暍 + 枅枝.旋斐暎 + 枅枝.早斐暏 + 枅枝.旮斐暐 + 枅枝.日斐暑 + 枅枝.斡斐暒 + 枅枝.施斐暓 + 枅枝.旊斐暔 + 枅枝.斥斐暕 + 枅枝.旁斐暖 + 枅枝.旌斐暗 + 枅枝.斚斐暘 + 枅枝.斒斐暙 + 枅枝.斩斐暚), System.Drawing.Image)
        Me.楺溶.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.楺溶.Location = New System.Drawing.Point(17, 90)
        Me.楺溶.Size = New System.Drawing.Size(200, 55)
        Me.楺溶.TabIndex = 1
        Me.楺溶.Text = 枅枝.斑斐暛 + 枅枝.斖斐暜 + 枅枝.旦斐暝 + 枅枝.旜斐暞 + 枅枝.旋斐暟 + 枅枝.斩斐暠 + 枅枝.旖斐暡 + 枅枝.斥斐暢 + 枅枝.旇斐暣 + 枅枝.族斐暤 + 枅枝.旴斐暥 + 枅枝.斮斐暦 + 枅枝.旑斐暧 + 枅枝.旃斐暨
        Me.楺溶.UseVisualStyleBackColor = True
        '
        '楺溸
        '
        Me.楺溸.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺溸.AutoSize = True
        Me.楺溸.Checked = True
        Me.楺溸.CheckState = System.Windows.Forms.CheckState.Checked
        Me.楺溸.Enabled = False
        Me.楺溸.Font = New System.Drawing.Font(枅枝.料斐暩 + 枅枝.斒斐暪 + 枅枝.旔斐暫 + 枅枝.斔斐暬 + 枅枝.旨斐暭 + 枅枝.旞斐暮, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.楺溸.Location = New System.Drawing.Point(112, 47)
        Me.楺溸.Size = New System.Drawing.Size(105, 22)
        Me.楺溸.TabIndex = 0
        Me.楺溸.Text = 枅枝.斬斐暯 + 枅枝.旨斐暰 + 枅枝.旔斐暱 + 枅枝.旔斐暲 + 枅枝.旭斐暳 + 枅枝.斡斐暴 + 枅枝.斶斐暵 + 枅枝.斝斐暶
        Me.楺溸.UseVisualStyleBackColor = True
        '
        '楺溺
        '
        Me.楺溺.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺溺.Font = New System.Drawing.Font(枅枝.斤斐暷 + 枅枝.旚斐暸 + 枅枝.旡斐暹 + 枅枝.旓斐暺 + 枅枝.断斐暻 + 枅枝.旆斐暼, 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.楺溺.Image = CType(resources.GetObject(枅枝.斺斐暽 + 枅枝.斕斐暾 + 枅枝.旟斐暿 + 枅枝.斵斐曀 + 枅枝.斞斐曁 + 枅枝.旅斐曂 + 枅枝.旗斐曃 + 枅枝.旡斐曄 + 枅枝.旄斐曅 + 枅枝.旂斐曆 + 枅枝.旕斐曇 + 枅枝.施斐曈 + 枅枝.斟斐曉 + 枅枝.斬斐曊 + 枅枝.旊斐曋 + 枅枝.断斐曌 + 枅枝.斫斐曍 + 枅枝.斥斐曎 + 枅枝.斣斐曏 + 枅枝.旅斐曐), System.Drawing.Image)
        Me.楺溺.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.楺溺.Location = New System.Drawing.Point(608, 317)
        Me.楺溺.Size = New System.Drawing.Size(239, 60)
        Me.楺溺.TabIndex = 4
        Me.楺溺.Text = 枅枝.旓斐曑 + 枅枝.旲斐曒 + 枅枝.斫斐曓 + 枅枝.斺斐曔 + 枅枝.旣斐曕 + 枅枝.斢斐曖 + 枅枝.旡斐曗 + 枅枝.旈斐曘 + 枅枝.斱斐曙
        Me.楺溺.UseVisualStyleBackColor = True
        '
        '楺溼
        '
        Me.楺溼.IsBalloon = True
        Me.楺溼.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.楺溼.ToolTipTitle = (枅枝.斢斐曚 + 枅枝.旉斐曛 + 枅枝.斬斐曜 + 枅枝.斾斐曝 + 枅枝.斡斐曞 + 枅枝.旞斐曟 + 枅枝.斷斐曠 + 枅枝.斜斐曡)
        '
        '楺溾
        '
        Me.楺溾.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺溾.Image = CType(resources.GetObject(枅枝.旀斐曢 + 枅枝.斨斐曣 + 枅枝.斛斐曤 + 枅枝.旱斐曥 + 枅枝.斣斐曦 + 枅枝.旄斐曧 + 枅枝.斪斐曨 + 枅枝.既斐曩 + 枅枝.旯斐曪 + 枅枝.旂斐曫 + 枅枝.旛斐曬 + 枅枝.斫斐曭 + 枅枝.斕斐曮 + 枅枝.斞斐曯 + 枅枝.斫斐曰 + 枅枝.旊斐曱 + 枅枝.旙斐曲 + 枅枝.旂斐曳), System.Drawing.Image)
        Me.楺溾.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.楺溾.Location = New System.Drawing.Point(608, 447)
        Me.楺溾.Size = New System.Drawing.Size(238, 40)
        Me.楺溾.TabIndex = 13
        Me.楺溾.Text = 枅枝.斧斐更 + 枅枝.日斐曵 + 枅枝.无斐曶 + 枅枝.旳斐曷 + 枅枝.旰斐書 + 枅枝.斳斐曹 + 枅枝.斻斐曺
        Me.楺溾.UseVisualStyleBackColor = True
        '
        '楺滀
        '
        Me.楺滀.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺滀.AutoSize = True
        Me.楺滀.Font = New System.Drawing.Font(枅枝.旨斐曻 + 枅枝.斣斐曼 + 枅枝.斩斐曽 + 枅枝.斪斐曾 + 枅枝.料斐替 + 枅枝.旘斐最, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.楺滀.Location = New System.Drawing.Point(125, 95)
        Me.楺滀.Size = New System.Drawing.Size(189, 22)
        Me.楺滀.TabIndex = 14
        Me.楺滀.Text = 枅枝.斺斐朁 + 枅枝.旖斐朂 + 枅枝.斣斐會 + 枅枝.方斐朄 + 枅枝.旎斐朅 + 枅枝.旄斐朆 + 枅枝.旓斐朇 + 枅枝.斳斐月 + 枅枝.早斐有 + 枅枝.旖斐朊 + 枅枝.斾斐朋 + 枅枝.斱斐朌 + 枅枝.斡斐服 + 枅枝.於斐朎 + 枅枝.旔斐朏 + 枅枝.旆斐朐 + 枅枝.斥斐朑 + 枅枝.旋斐朒 + 枅枝.旓斐朓 + 枅枝.旃斐朔 + 枅枝.旖斐朕
        Me.楺滀.UseVisualStyleBackColor = True
        '
        '楺滂
        '
        Me.楺滂.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺滂.AutoSize = True
        Me.楺滂.Font = New System.Drawing.Font(枅枝.斞斐朖 + 枅枝.斩斐朗 + 枅枝.斳斐朘 + 枅枝.旒斐朙 + 枅枝.斘斐朚 + 枅枝.斨斐望, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.楺滂.Location = New System.Drawing.Point(133, 123)
        Me.楺滂.Size = New System.Drawing.Size(181, 22)
        Me.楺滂.TabIndex = 15
        Me.楺滂.Text = 枅枝.斡斐朜 + 枅枝.斘斐朝 + 枅枝.旁斐朞 + 枅枝.斧斐期 + 枅枝.旝斐朠 + 枅枝.既斐朡 + 枅枝.旦斐朢 + 枅枝.旉斐朣 + 枅枝.旐斐朤 + 枅枝.旛斐朥 + 枅枝.旒斐朦 + 枅枝.旓斐朧 + 枅枝.斞斐木 + 枅枝.斝斐朩 + 枅枝.斠斐未 + 枅枝.旁斐末 + 枅枝.旭斐本 + 枅枝.斩斐札 + 枅枝.旇斐朮 + 枅枝.新斐术
        Me.楺滂.UseVisualStyleBackColor = True
        '
        '楺滄
        '
        Me.楺滄.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺滄.AutoSize = True
        Me.楺滄.Font = New System.Drawing.Font(枅枝.旘斐朰 + 枅枝.斲斐朱 + 枅枝.斦斐朲 + 枅枝.旟斐朳 + 枅枝.斡斐朴 + 枅枝.旔斐朵, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.楺滄.Location = New System.Drawing.Point(12, 498)
        Me.楺滄.Size = New System.Drawing.Size(444, 22)
        Me.楺滄.TabIndex = 16
        Me.楺滄.Text = 枅枝.斳斐朶 + 枅枝.斝斐朷 + 枅枝.斞斐朸 + 枅枝.斓斐朹 + 枅枝.旞斐机 + 枅枝.旖斐朻 + 枅枝.斜斐朼 + 枅枝.斧斐朽 + 枅枝.斑斐朾 + 枅枝.旜斐朿 + 枅枝.旭斐杀 + 枅枝.斛斐杁 + 枅枝.旍斐杂 + 枅枝.於斐权 + 枅枝.旖斐杄 + 枅枝.旑斐杅 + 枅枝.旚斐杆 + 枅枝.斖斐杇 + 枅枝.斒斐杈 + 枅枝.斱斐杉 + 枅枝.斑斐杊 + 枅枝.族斐杋 + 枅枝.斾斐杌 + 枅枝.旟斐杍 + 枅枝.旅斐李 + 枅枝.旍斐杏 + 枅枝.斦斐材 + 枅枝.旚斐村 + 枅枝.斪斐杒 + 枅枝.旪斐杓 + 枅枝.斚斐杔 + 枅枝.斗斐杕 + 枅枝.旌斐杖 + 枅枝.斠斐杗 + 枅枝.旙斐杘 + 枅枝.斩斐杙 + 枅枝.斣斐杚 + 枅枝.斬斐杛 + 枅枝.旰斐杜 + 枅枝.旲斐杝 + 枅枝.旲斐杞 + 枅枝.斣斐束 + 枅枝.族斐杠 + 枅枝.斗斐条 + 枅枝.旍斐杢 + 枅枝.无斐杣 + 枅枝.旁斐杤 + 枅枝.旌斐来 + 枅枝.旮斐杦 + 枅枝.斴斐杧 + 枅枝.方斐杨 + 枅枝.斪斐杩 + 枅枝.早斐杪 + 枅枝.旫斐杫
        Me.楺滄.UseVisualStyleBackColor = True
        '
        '楺滆
        '
        Me.楺滆.Interval = 10
        '
        '楺滈
        '
        Me.楺滈.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.楺滈.Controls.Add(Me.楺溬)
        Me.楺滈.Controls.Add(Me.楺滀)
        Me.楺滈.Controls.Add(Me.楺滂)
        Me.楺滈.Controls.Add(Me.楺溮)
        Me.楺滈.Controls.Add(Me.楺溰)
        Me.楺滈.Font = New System.Drawing.Font(枅枝.旣斐杬 + 枅枝.斗斐杭 + 枅枝.旅斐杮 + 枅枝.斖斐杯 + 枅枝.斾斐杰 + 枅枝.斤斐東, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.楺滈.Location = New System.Drawing.Point(12, 317)
        Me.楺滈.Size = New System.Drawing.Size(331, 170)
        Me.楺滈.TabIndex = 10
        Me.楺滈.TabStop = False
        Me.楺滈.Text = 枅枝.斶斐杲 + 枅枝.斓斐杳 + 枅枝.斧斐杴 + 枅枝.斞斐杵 + 枅枝.斔斐杶 + 枅枝.旧斐杷 + 枅枝.旄斐杸 + 枅枝.斚斐杹 + 枅枝.旰斐杺 + 枅枝.斒斐杻 + 枅枝.旊斐杼 + 枅枝.旍斐杽 + 枅枝.旇斐松 + 枅枝.斖斐板
        '
        '楺湆
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(861, 533)
        Me.Controls.Add(Me.楺滈)
        Me.Controls.Add(Me.楺滄)
        Me.Controls.Add(Me.楺溾)
        Me.Controls.Add(Me.楺溲)
        Me.Controls.Add(Me.楺溺)
        Me.Controls.Add(Me.楺溴)
        Me.Controls.Add(Me.楺湚)
        Me.Font = New System.Drawing.Font(枅枝.斪斐枀 + 枅枝.旀斐极 + 枅枝.旄斐枂 + 枅枝.旗斐枃 + 枅枝.旭斐构 + 枅枝.旧斐枅, 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Icon = CType(resources.GetObject(枅枝.方斑斑 + 枅枝.斛斑斒 + 枅枝.旗斑斓 + 枅枝.旘斑斔 + 枅枝.斿斑斕 + 枅枝.斴斑斖 + 枅枝.旮斑斗 + 枅枝.斶斑斘 + 枅枝.旗斑料 + 枅枝.斧斑斚), System.Drawing.Icon)
        Me.Name = 枅枝.旣斑斛 + 枅枝.旂斑斜 + 枅枝.斨斑斝 + 枅枝.斥斑斞 + 枅枝.施斑斟 + 枅枝.斢斑斠 + 枅枝.既斑斡 + 枅枝.旟斑斢 + 枅枝.旭斑斣 + 枅枝.斳斑斤 + 枅枝.旜斑斥 + 枅枝.旮斑斦 + 枅枝.旪斑斧 + 枅枝.方斑斨 + 枅枝.早斑斩 + 枅枝.旪斑斪
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = 枅枝.斦斑斫 + 枅枝.斜斑斬 + 枅枝.旳斑断 + 枅枝.斢斑斮 + 枅枝.旫斑斯 + 枅枝.旛斑新 + 枅枝.斮斑斱 + 枅枝.旤斑斲 + 枅枝.斱斑斳 + 枅枝.斿斑斴 + 枅枝.斸斑斵
        Me.TopMost = True
        Me.楺湎.ResumeLayout(False)
        Me.楺湐.ResumeLayout(False)
        Me.楺湐.PerformLayout()
        Me.楺溜.ResumeLayout(False)
        Me.楺溜.PerformLayout()
        CType(Me.楺溠, System.ComponentModel.ISupportInitialize).EndInit()
        Me.楺溌.ResumeLayout(False)
        Me.楺溌.PerformLayout()
        CType(Me.楺源, System.ComponentModel.ISupportInitialize).EndInit()
        Me.楺湼.ResumeLayout(False)
        Me.楺湼.PerformLayout()
        CType(Me.楺満, System.ComponentModel.ISupportInitialize).EndInit()
        Me.楺湬.ResumeLayout(False)
        Me.楺湬.PerformLayout()
        CType(Me.楺湰, System.ComponentModel.ISupportInitialize).EndInit()
        Me.楺湜.ResumeLayout(False)
        Me.楺湜.PerformLayout()
        CType(Me.楺湠, System.ComponentModel.ISupportInitialize).EndInit()
        Me.楺湚.ResumeLayout(False)
        CType(Me.楺溰, System.ComponentModel.ISupportInitialize).EndInit()
        Me.楺溴.ResumeLayout(False)
        Me.楺溴.PerformLayout()
        Me.楺滈.ResumeLayout(False)
        Me.楺滈.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 楺湎 As System.Windows.Forms.GroupBox
    Friend WithEvents 楺湐 As System.Windows.Forms.GroupBox
    Friend WithEvents 楺湒 As System.Windows.Forms.TextBox
    Friend WithEvents 楺湔 As System.Windows.Forms.TextBox
    Friend WithEvents 楺湖 As System.Windows.Forms.TextBox
    Friend WithEvents 楺湘 As System.Windows.Forms.TextBox
    Friend WithEvents 楺湚 As System.Windows.Forms.Panel
    Friend WithEvents 楺湜 As System.Windows.Forms.GroupBox
    Friend WithEvents 楺湞 As System.Windows.Forms.Label
    Friend WithEvents 楺湠 As System.Windows.Forms.NumericUpDown
    Friend WithEvents 楺湢 As System.Windows.Forms.CheckBox
    Friend WithEvents 楺湤 As System.Windows.Forms.TextBox
    Friend WithEvents 楺湦 As System.Windows.Forms.TextBox
    Friend WithEvents 楺湨 As System.Windows.Forms.TextBox
    Friend WithEvents 楺湪 As System.Windows.Forms.TextBox
    Friend WithEvents 楺湬 As System.Windows.Forms.GroupBox
    Friend WithEvents 楺湮 As System.Windows.Forms.Label
    Friend WithEvents 楺湰 As System.Windows.Forms.NumericUpDown
    Friend WithEvents 楺湲 As System.Windows.Forms.CheckBox
    Friend WithEvents 楺湴 As System.Windows.Forms.TextBox
    Friend WithEvents 楺湶 As System.Windows.Forms.TextBox
    Friend WithEvents 楺湸 As System.Windows.Forms.TextBox
    Friend WithEvents 楺湺 As System.Windows.Forms.TextBox
    Friend WithEvents 楺湼 As System.Windows.Forms.GroupBox
    Friend WithEvents 楺湾 As System.Windows.Forms.Label
    Friend WithEvents 楺満 As System.Windows.Forms.NumericUpDown
    Friend WithEvents 楺溂 As System.Windows.Forms.CheckBox
    Friend WithEvents 楺溄 As System.Windows.Forms.TextBox
    Friend WithEvents 楺溆 As System.Windows.Forms.TextBox
    Friend WithEvents 楺溈 As System.Windows.Forms.TextBox
    Friend WithEvents 楺溊 As System.Windows.Forms.TextBox
    Friend WithEvents 楺溌 As System.Windows.Forms.GroupBox
    Friend WithEvents 楺溎 As System.Windows.Forms.Label
    Friend WithEvents 楺源 As System.Windows.Forms.NumericUpDown
    Friend WithEvents 楺溒 As System.Windows.Forms.CheckBox
    Friend WithEvents 楺溔 As System.Windows.Forms.TextBox
    Friend WithEvents 楺準 As System.Windows.Forms.TextBox
    Friend WithEvents 楺溘 As System.Windows.Forms.TextBox
    Friend WithEvents 楺溚 As System.Windows.Forms.TextBox
    Friend WithEvents 楺溜 As System.Windows.Forms.GroupBox
    Friend WithEvents 楺溞 As System.Windows.Forms.Label
    Friend WithEvents 楺溠 As System.Windows.Forms.NumericUpDown
    Friend WithEvents 楺溢 As System.Windows.Forms.CheckBox
    Friend WithEvents 楺溤 As System.Windows.Forms.TextBox
    Friend WithEvents 楺溦 As System.Windows.Forms.TextBox
    Friend WithEvents 楺溨 As System.Windows.Forms.TextBox
    Friend WithEvents 楺溪 As System.Windows.Forms.TextBox
    Friend WithEvents 楺溬 As System.Windows.Forms.CheckBox
    Friend WithEvents 楺溮 As System.Windows.Forms.Button
    Friend WithEvents 楺溰 As System.Windows.Forms.NumericUpDown
    Friend WithEvents 楺溲 As System.Windows.Forms.Button
    Friend WithEvents 楺溴 As System.Windows.Forms.GroupBox
    Friend WithEvents 楺溶 As System.Windows.Forms.Button
    Friend WithEvents 楺溸 As System.Windows.Forms.CheckBox
    Friend WithEvents 楺溺 As System.Windows.Forms.Button
    Friend WithEvents 楺溼 As System.Windows.Forms.ToolTip
    Friend WithEvents 楺溾 As System.Windows.Forms.Button
    Friend WithEvents 楺滀 As System.Windows.Forms.CheckBox
    Friend WithEvents 楺滂 As System.Windows.Forms.CheckBox
    Friend WithEvents 楺滄 As System.Windows.Forms.CheckBox
    Friend WithEvents 楺滆 As System.Windows.Forms.Timer
    Friend WithEvents 楺滈 As System.Windows.Forms.GroupBox

End Class
