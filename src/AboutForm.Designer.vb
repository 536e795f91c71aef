<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutForm))
        LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Button1 = New System.Windows.Forms.Button()
        Label1 = New System.Windows.Forms.Label()
        PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LinkLabel1
        '
        LinkLabel1.Font = New System.Drawing.Font(AboutFormText.LinkFont0 + AboutFormText.LinkFont1 + AboutFormText.LinkFont2 + AboutFormText.LinkFont3 + AboutFormText.LinkFont4 + AboutFormText.LinkFont5, 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        LinkLabel1.Location = New System.Drawing.Point(135, 364)
        LinkLabel1.Size = New System.Drawing.Size(431, 40)
        LinkLabel1.TabIndex = 5
        LinkLabel1.TabStop = True
        LinkLabel1.Text = AboutFormText.LinkText00 + AboutFormText.LinkText01 + AboutFormText.LinkText02 + AboutFormText.LinkText03 + AboutFormText.LinkText04 + AboutFormText.LinkText05 + AboutFormText.LinkText06 + AboutFormText.LinkText07 + AboutFormText.LinkText08 + AboutFormText.LinkText09 + AboutFormText.LinkText10 +
            AboutFormText.LinkText11 + AboutFormText.LinkText12 + AboutFormText.LinkText13 + AboutFormText.LinkText14 +
            AboutFormText.LinkText15 + AboutFormText.LinkText16 + AboutFormText.LinkText17 + AboutFormText.LinkText18 +
            AboutFormText.LinkText19 + AboutFormText.LinkText20 + AboutFormText.LinkText21 + AboutFormText.LinkText22 +
            AboutFormText.LinkText23 + AboutFormText.LinkText24 + AboutFormText.LinkText25 + AboutFormText.LinkText26 + AboutFormText.LinkText27 + AboutFormText.LinkText28 + AboutFormText.LinkText29 +
            AboutFormText.LinkText30 + AboutFormText.LinkText31 + AboutFormText.LinkText32 + AboutFormText.LinkText33 +
            AboutFormText.LinkText34 + AboutFormText.LinkText35 + AboutFormText.LinkText36 + AboutFormText.LinkText37 +
            AboutFormText.LinkText38 + AboutFormText.LinkText39 + AboutFormText.LinkText40 + AboutFormText.LinkText41 +
            AboutFormText.LinkText42 + AboutFormText.LinkText43 + vbCrLf
        LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Button1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Button1.Location = New System.Drawing.Point(259, 407)
        Button1.Size = New System.Drawing.Size(199, 40)
        Button1.TabIndex = 8
        Button1.Text = AboutFormText.ButtonText0 + AboutFormText.ButtonText1 + AboutFormText.ButtonText2 +
            AboutFormText.ButtonText3 + AboutFormText.ButtonText4 +
            AboutFormText.ButtonText5 + AboutFormText.ButtonText6 +
            AboutFormText.ButtonText7 + AboutFormText.ButtonText8
        Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Label1.Location = New System.Drawing.Point(12, 24)
        Label1.Size = New System.Drawing.Size(418, 319)
        Label1.TabIndex = 9
        Label1.Text = resources.GetString(AboutFormText.LabelKey00 + AboutFormText.LabelKey01 + AboutFormText.LabelKey02 + AboutFormText.LabelKey03 + AboutFormText.LabelKey04 + AboutFormText.LabelKey05 + AboutFormText.LabelKey06 + AboutFormText.LabelKey07 + AboutFormText.LabelKey08 + AboutFormText.LabelKey09 + AboutFormText.LabelKey10)
        '
        'PictureBox1
        '
        PictureBox1.Image = CType(resources.GetObject(AboutFormText.ImageKey00 + AboutFormText.ImageKey01 + AboutFormText.ImageKey02 + AboutFormText.ImageKey03 + AboutFormText.ImageKey04 + AboutFormText.ImageKey05 + AboutFormText.ImageKey06 + AboutFormText.ImageKey07 + AboutFormText.ImageKey08 + AboutFormText.ImageKey09 + AboutFormText.ImageKey10 + AboutFormText.ImageKey11 + AboutFormText.ImageKey12 + AboutFormText.ImageKey13 + AboutFormText.ImageKey14 + AboutFormText.ImageKey15 + AboutFormText.ImageKey16), System.Drawing.Image)
        PictureBox1.Location = New System.Drawing.Point(461, 24)
        PictureBox1.Size = New System.Drawing.Size(227, 236)
        PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        PictureBox1.TabIndex = 10
        PictureBox1.TabStop = False
        '
        'AboutForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(700, 459)
        Me.Controls.Add(PictureBox1)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Button1)
        Me.Controls.Add(LinkLabel1)
        Me.Font = New System.Drawing.Font(AboutFormText.FormFont0 + AboutFormText.FormFont1 + AboutFormText.FormFont2 + AboutFormText.FormFont3 + AboutFormText.FormFont4 + AboutFormText.FormFont5, 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = AboutFormText.FormName0 + AboutFormText.FormName1 + AboutFormText.FormName2 + AboutFormText.FormName3 + AboutFormText.FormName4
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = AboutFormText.FormTitle0 + AboutFormText.FormTitle1 + AboutFormText.FormTitle2 + AboutFormText.FormTitle3 + AboutFormText.FormTitle4
        CType(PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
