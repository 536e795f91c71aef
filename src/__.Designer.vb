<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 楺滠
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(楺滠))
        Me.楺滨 = New System.Windows.Forms.Button()
        Me.楺滪 = New System.Windows.Forms.ListBox()
        Me.楺滬 = New System.Windows.Forms.OpenFileDialog()
        Me.楺滮 = New System.Windows.Forms.Timer(Me.components)
        Me.楺滰 = New System.Windows.Forms.CheckBox()
        Me.楺滲 = New System.Windows.Forms.ComboBox()
        Me.楺滴 = New System.Windows.Forms.Button()
        Me.楺滶 = New System.Windows.Forms.Button()
        Me.楺滸 = New System.Windows.Forms.Button()
        Me.楺滺 = New System.Windows.Forms.CheckBox()
        Me.楺滼 = New System.Windows.Forms.CheckBox()
        Me.楺滾 = New System.Windows.Forms.Button()
        Me.楺漀 = New System.Windows.Forms.Button()
        Me.楺漂 = New System.Windows.Forms.Label()
        Me.楺漄 = New System.Windows.Forms.Button()
        Me.楺漆 = New System.Windows.Forms.FolderBrowserDialog()
        Me.楺漈 = New System.Windows.Forms.Button()
        Me.楺漊 = New System.Windows.Forms.GroupBox()
        Me.楺漊.SuspendLayout
        Me.SuspendLayout
        '
        '楺滨
        '
        Me.楺滨.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)  _
            Or System.Windows.Forms.AnchorStyles.None),System.Windows.Forms.AnchorStyles)
        Me.楺滨.Font = New System.Drawing.Font(""&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1502)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1506)&Global.Microsoft.VisualBasic.ChrW(1491)&Global.Microsoft.VisualBasic.ChrW(1491)&Global.Microsoft.VisualBasic.ChrW(1497), 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177,Byte))
        Me.楺滨.Image = CType(resources.GetObject(""&Global.Microsoft.VisualBasic.ChrW(1504)&Global.Microsoft.VisualBasic.ChrW(1471)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1503)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1499)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1525)),System.Drawing.Image)
        Me.楺滨.Location = New System.Drawing.Point(787, 12)
        Me.楺滨.Size = New System.Drawing.Size(115, 93)
        Me.楺滨.TabIndex = 0
        Me.楺滨.Text = ""&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1464)&Global.Microsoft.VisualBasic.ChrW(1507)&Global.Microsoft.VisualBasic.ChrW(1490)&Global.Microsoft.VisualBasic.ChrW(1491)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)
        Me.楺滨.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.楺滨.UseVisualStyleBackColor = true
        '
        '楺滪
        '
        Me.楺滪.AllowDrop = true
        Me.楺滪.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.楺滪.Font = New System.Drawing.Font(""&Global.Microsoft.VisualBasic.ChrW(1506)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1503)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177,Byte))
        Me.楺滪.FormattingEnabled = true
        Me.楺滪.HorizontalScrollbar = true
        Me.楺滪.ItemHeight = 18
        Me.楺滪.Location = New System.Drawing.Point(12, 143)
        Me.楺滪.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.楺滪.Size = New System.Drawing.Size(814, 310)
        Me.楺滪.TabIndex = 1
        '
        '楺滬
        '
        Me.楺滬.FileName = ""&Global.Microsoft.VisualBasic.ChrW(1499)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1511)&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1510)&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1505)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1511)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1511)
        Me.楺滬.Filter = resources.GetString(""&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1501)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1511)&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1510)&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1505)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1511)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1511)&Global.Microsoft.VisualBasic.ChrW(1498))
        Me.楺滬.Multiselect = true
        '
        '楺滮
        '
        '
        '楺滰
        '
        Me.楺滰.Font = New System.Drawing.Font(""&Global.Microsoft.VisualBasic.ChrW(1499)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177,Byte))
        Me.楺滰.Location = New System.Drawing.Point(12, 104)
        Me.楺滰.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.楺滰.Size = New System.Drawing.Size(128, 22)
        Me.楺滰.TabIndex = 24
        Me.楺滰.Text = ""&Global.Microsoft.VisualBasic.ChrW(1494)&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1504)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1514)
        Me.楺滰.UseVisualStyleBackColor = true
        '
        '楺滲
        '
        Me.楺滲.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.楺滲.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.楺滲.Font = New System.Drawing.Font(""&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1491)&Global.Microsoft.VisualBasic.ChrW(1488)&Global.Microsoft.VisualBasic.ChrW(1502)&Global.Microsoft.VisualBasic.ChrW(1494)&Global.Microsoft.VisualBasic.ChrW(1464)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1504)&Global.Microsoft.VisualBasic.ChrW(1494)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1491)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1497), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177,Byte))
        Me.楺滲.FormattingEnabled = true
        Me.楺滲.Location = New System.Drawing.Point(12, 56)
        Me.楺滲.Size = New System.Drawing.Size(451, 26)
        Me.楺滲.TabIndex = 31
        '
        '楺滴
        '
        Me.楺滴.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)  _
            Or System.Windows.Forms.AnchorStyles.None),System.Windows.Forms.AnchorStyles)
        Me.楺滴.Font = New System.Drawing.Font(""&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1491)&Global.Microsoft.VisualBasic.ChrW(1513)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177,Byte))
        Me.楺滴.Image = CType(resources.GetObject(""&Global.Microsoft.VisualBasic.ChrW(1504)&Global.Microsoft.VisualBasic.ChrW(1471)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1503)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1499)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1508)),System.Drawing.Image)
        Me.楺滴.Location = New System.Drawing.Point(5, 100)
        Me.楺滴.Size = New System.Drawing.Size(50, 60)
        Me.楺滴.TabIndex = 33
        Me.楺滴.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.楺滴.UseVisualStyleBackColor = true
        '
        '楺滶
        '
        Me.楺滶.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)  _
            Or System.Windows.Forms.AnchorStyles.None),System.Windows.Forms.AnchorStyles)
        Me.楺滶.Font = New System.Drawing.Font(""&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1505)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177,Byte))
        Me.楺滶.Image = CType(resources.GetObject(""&Global.Microsoft.VisualBasic.ChrW(1504)&Global.Microsoft.VisualBasic.ChrW(1464)&Global.Microsoft.VisualBasic.ChrW(1511)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1473)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1499)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1499)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1499)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1499)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1514)),System.Drawing.Image)
        Me.楺滶.Location = New System.Drawing.Point(5, 253)
        Me.楺滶.Size = New System.Drawing.Size(50, 60)
        Me.楺滶.TabIndex = 31
        Me.楺滶.UseVisualStyleBackColor = true
        '
        '楺滸
        '
        Me.楺滸.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)  _
            Or System.Windows.Forms.AnchorStyles.None),System.Windows.Forms.AnchorStyles)
        Me.楺滸.Font = New System.Drawing.Font(""&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1505)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1510)&Global.Microsoft.VisualBasic.ChrW(1492), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177,Byte))
        Me.楺滸.Image = CType(resources.GetObject(""&Global.Microsoft.VisualBasic.ChrW(1504)&Global.Microsoft.VisualBasic.ChrW(1451)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1452)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1516)&Global.Microsoft.VisualBasic.ChrW(1492)),System.Drawing.Image)
        Me.楺滸.Location = New System.Drawing.Point(5, 179)
        Me.楺滸.Size = New System.Drawing.Size(50, 60)
        Me.楺滸.TabIndex = 32
        Me.楺滸.UseVisualStyleBackColor = true
        '
        '楺滺
        '
        Me.楺滺.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)  _
            Or System.Windows.Forms.AnchorStyles.None),System.Windows.Forms.AnchorStyles)
        Me.楺滺.Font = New System.Drawing.Font(""&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1511)&Global.Microsoft.VisualBasic.ChrW(1501)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1502), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177,Byte))
        Me.楺滺.Location = New System.Drawing.Point(352, 104)
        Me.楺滺.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.楺滺.Size = New System.Drawing.Size(128, 22)
        Me.楺滺.TabIndex = 34
        Me.楺滺.Text = ""&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1513)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1488)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1503)&Global.Microsoft.VisualBasic.ChrW(1492)
        Me.楺滺.UseVisualStyleBackColor = true
        Me.楺滺.Visible = false
        '
        '楺滼
        '
        Me.楺滼.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)  _
            Or System.Windows.Forms.AnchorStyles.None),System.Windows.Forms.AnchorStyles)
        Me.楺滼.Font = New System.Drawing.Font(""&Global.Microsoft.VisualBasic.ChrW(1510)&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1488)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177,Byte))
        Me.楺滼.Location = New System.Drawing.Point(199, 104)
        Me.楺滼.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.楺滼.Size = New System.Drawing.Size(128, 22)
        Me.楺滼.TabIndex = 35
        Me.楺滼.Text = ""&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1511)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1488)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)
        Me.楺滼.UseVisualStyleBackColor = true
        Me.楺滼.Visible = false
        '
        '楺滾
        '
        Me.楺滾.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)  _
            Or System.Windows.Forms.AnchorStyles.None),System.Windows.Forms.AnchorStyles)
        Me.楺滾.Font = New System.Drawing.Font(""&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1488)&Global.Microsoft.VisualBasic.ChrW(1513)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1514), 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177,Byte))
        Me.楺滾.Image = CType(resources.GetObject(""&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1464)&Global.Microsoft.VisualBasic.ChrW(1507)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1502)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1513)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1504)&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1501)),System.Drawing.Image)
        Me.楺滾.Location = New System.Drawing.Point(659, 12)
        Me.楺滾.Size = New System.Drawing.Size(92, 93)
        Me.楺滾.TabIndex = 36
        Me.楺滾.Text = ""&Global.Microsoft.VisualBasic.ChrW(1504)&Global.Microsoft.VisualBasic.ChrW(1502)&Global.Microsoft.VisualBasic.ChrW(1510)&Global.Microsoft.VisualBasic.ChrW(1488)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1501)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1501)
        Me.楺滾.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.楺滾.UseVisualStyleBackColor = true
        '
        '楺漀
        '
        Me.楺漀.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)  _
            Or System.Windows.Forms.AnchorStyles.None),System.Windows.Forms.AnchorStyles)
        Me.楺漀.Font = New System.Drawing.Font(""&Global.Microsoft.VisualBasic.ChrW(1488)&Global.Microsoft.VisualBasic.ChrW(1513)&Global.Microsoft.VisualBasic.ChrW(1508)&Global.Microsoft.VisualBasic.ChrW(1508)&Global.Microsoft.VisualBasic.ChrW(1512), 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177,Byte))
        Me.楺漀.ForeColor = System.Drawing.Color.Red
        Me.楺漀.Image = CType(resources.GetObject(""&Global.Microsoft.VisualBasic.ChrW(1513)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1506)&Global.Microsoft.VisualBasic.ChrW(1504)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1502)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1510)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1513)&Global.Microsoft.VisualBasic.ChrW(1504)&Global.Microsoft.VisualBasic.ChrW(1497)),System.Drawing.Image)
        Me.楺漀.Location = New System.Drawing.Point(500, 12)
        Me.楺漀.Size = New System.Drawing.Size(63, 93)
        Me.楺漀.TabIndex = 37
        Me.楺漀.Text = ""&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1488)&Global.Microsoft.VisualBasic.ChrW(1513)&Global.Microsoft.VisualBasic.ChrW(1508)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1494)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1488)&Global.Microsoft.VisualBasic.ChrW(1492)
        Me.楺漀.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.楺漀.UseVisualStyleBackColor = true
        '
        '楺漂
        '
        Me.楺漂.AutoSize = true
        Me.楺漂.Font = New System.Drawing.Font(""&Global.Microsoft.VisualBasic.ChrW(1494)&Global.Microsoft.VisualBasic.ChrW(1502)&Global.Microsoft.VisualBasic.ChrW(1503)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1501)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1494)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177,Byte))
        Me.楺漂.Location = New System.Drawing.Point(12, 25)
        Me.楺漂.Size = New System.Drawing.Size(144, 18)
        Me.楺漂.TabIndex = 39
        Me.楺漂.Text = ""&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1513)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1502)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1488)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1511)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1513)&Global.Microsoft.VisualBasic.ChrW(1502)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)
        '
        '楺漄
        '
        Me.楺漄.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)  _
            Or System.Windows.Forms.AnchorStyles.None),System.Windows.Forms.AnchorStyles)
        Me.楺漄.Font = New System.Drawing.Font(""&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1491)&Global.Microsoft.VisualBasic.ChrW(1513)&Global.Microsoft.VisualBasic.ChrW(1492), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177,Byte))
        Me.楺漄.Image = CType(resources.GetObject(""&Global.Microsoft.VisualBasic.ChrW(1504)&Global.Microsoft.VisualBasic.ChrW(1471)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1503)&Global.Microsoft.VisualBasic.ChrW(1500)&Global.Microsoft.VisualBasic.ChrW(1499)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1496)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1508)),System.Drawing.Image)
        Me.楺漄.Location = New System.Drawing.Point(5, 21)
        Me.楺漄.Size = New System.Drawing.Size(50, 60)
        Me.楺漄.TabIndex = 40
        Me.楺漄.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.楺漄.UseVisualStyleBackColor = true
        '
        '楺漆
        '
        '
        '楺漈
        '
        Me.楺漈.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)  _
            Or System.Windows.Forms.AnchorStyles.None),System.Windows.Forms.AnchorStyles)
        Me.楺漈.Font = New System.Drawing.Font(""&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1511)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1492), 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177,Byte))
        Me.楺漈.Image = CType(resources.GetObject(""&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1490)&Global.Microsoft.VisualBasic.ChrW(1491)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1499)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1489)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)),System.Drawing.Image)
        Me.楺漈.Location = New System.Drawing.Point(590, 12)
        Me.楺漈.Size = New System.Drawing.Size(63, 93)
        Me.楺漈.TabIndex = 41
        Me.楺漈.Text = ""&Global.Microsoft.VisualBasic.ChrW(1506)&Global.Microsoft.VisualBasic.ChrW(1491)&Global.Microsoft.VisualBasic.ChrW(1499)&Global.Microsoft.VisualBasic.ChrW(1503)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1503)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1514)
        Me.楺漈.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.楺漈.UseVisualStyleBackColor = true
        '
        '楺漊
        '
        Me.楺漊.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)  _
            Or System.Windows.Forms.AnchorStyles.None),System.Windows.Forms.AnchorStyles)
        Me.楺漊.Controls.Add(Me.楺漄)
        Me.楺漊.Controls.Add(Me.楺滸)
        Me.楺漊.Controls.Add(Me.楺滶)
        Me.楺漊.Controls.Add(Me.楺滴)
        Me.楺漊.Location = New System.Drawing.Point(841, 136)
        Me.楺漊.Size = New System.Drawing.Size(61, 325)
        Me.楺漊.TabIndex = 42
        Me.楺漊.TabStop = false
        '
        '楺滠
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8!, 16!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(914, 480)
        Me.Controls.Add(Me.楺漊)
        Me.Controls.Add(Me.楺漈)
        Me.Controls.Add(Me.楺漂)
        Me.Controls.Add(Me.楺漀)
        Me.Controls.Add(Me.楺滾)
        Me.Controls.Add(Me.楺滺)
        Me.Controls.Add(Me.楺滼)
        Me.Controls.Add(Me.楺滲)
        Me.Controls.Add(Me.楺滪)
        Me.Controls.Add(Me.楺滰)
        Me.Controls.Add(Me.楺滨)
        Me.Icon = CType(resources.GetObject(""&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1499)&Global.Microsoft.VisualBasic.ChrW(1504)&Global.Microsoft.VisualBasic.ChrW(1491)&Global.Microsoft.VisualBasic.ChrW(1511)&Global.Microsoft.VisualBasic.ChrW(1492)),System.Drawing.Icon)
        Me.Name = ""&Global.Microsoft.VisualBasic.ChrW(1502)&Global.Microsoft.VisualBasic.ChrW(1505)&Global.Microsoft.VisualBasic.ChrW(1468)&Global.Microsoft.VisualBasic.ChrW(1485)&Global.Microsoft.VisualBasic.ChrW(1468)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1508)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1513)&Global.Microsoft.VisualBasic.ChrW(8207)&"-"&Global.Microsoft.VisualBasic.ChrW(1490)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1494)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1502)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1497)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = true
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = ""&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(1499)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1504)&Global.Microsoft.VisualBasic.ChrW(1514)&Global.Microsoft.VisualBasic.ChrW(32)&Global.Microsoft.VisualBasic.ChrW(1495)&Global.Microsoft.VisualBasic.ChrW(1497)&Global.Microsoft.VisualBasic.ChrW(1508)&Global.Microsoft.VisualBasic.ChrW(1493)&Global.Microsoft.VisualBasic.ChrW(1513)&Global.Microsoft.VisualBasic.ChrW(32)&Global.Microsoft.VisualBasic.ChrW(8207)&"-"&Global.Microsoft.VisualBasic.ChrW(32)&Global.Microsoft.VisualBasic.ChrW(1490)&Global.Microsoft.VisualBasic.ChrW(1512)&Global.Microsoft.VisualBasic.ChrW(1505)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(32)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(1491)&Global.Microsoft.VisualBasic.ChrW(1490)&Global.Microsoft.VisualBasic.ChrW(1502)&Global.Microsoft.VisualBasic.ChrW(1492)&Global.Microsoft.VisualBasic.ChrW(32)&"5.0"
        Me.楺漊.ResumeLayout(false)
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents 楺滨 As System.Windows.Forms.Button
    Friend WithEvents 楺滪 As System.Windows.Forms.ListBox
    Friend WithEvents 楺滬 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents 楺滮 As System.Windows.Forms.Timer
    Friend WithEvents 楺滰 As System.Windows.Forms.CheckBox
    Friend WithEvents 楺滲 As System.Windows.Forms.ComboBox
    Friend WithEvents 楺滴 As System.Windows.Forms.Button
    Friend WithEvents 楺滶 As System.Windows.Forms.Button
    Friend WithEvents 楺滸 As System.Windows.Forms.Button
    Friend WithEvents 楺滺 As System.Windows.Forms.CheckBox
    Friend WithEvents 楺滼 As System.Windows.Forms.CheckBox
    Friend WithEvents 楺滾 As System.Windows.Forms.Button
    Friend WithEvents 楺漀 As System.Windows.Forms.Button
    Friend WithEvents 楺漂 As System.Windows.Forms.Label
    Friend WithEvents 楺漄 As System.Windows.Forms.Button
    Friend WithEvents 楺漆 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents 楺漈 As System.Windows.Forms.Button
    Friend WithEvents 楺漊 As System.Windows.Forms.GroupBox
End Class
