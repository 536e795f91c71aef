<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3))
        Me.BrowseButton = New System.Windows.Forms.Button()
        Me.SaveFolderLabel = New System.Windows.Forms.Label()
        Me.IndexNameBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'BrowseButton
        '
        Me.BrowseButton.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.BrowseButton.Location = New System.Drawing.Point(12, 49)
        Me.BrowseButton.Size = New System.Drawing.Size(143, 36)
        Me.BrowseButton.TabIndex = 25
        Me.BrowseButton.Text = "מקום שמירה"
        Me.BrowseButton.UseVisualStyleBackColor = True
        '
        'SaveFolderLabel
        '
        Me.SaveFolderLabel.BackColor = System.Drawing.SystemColors.Control
        Me.SaveFolderLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SaveFolderLabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.SaveFolderLabel.Location = New System.Drawing.Point(187, 49)
        Me.SaveFolderLabel.Size = New System.Drawing.Size(383, 36)
        Me.SaveFolderLabel.TabIndex = 26
        '
        'IndexNameBox
        '
        Me.IndexNameBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.IndexNameBox.Location = New System.Drawing.Point(187, 117)
        Me.IndexNameBox.Size = New System.Drawing.Size(383, 26)
        Me.IndexNameBox.TabIndex = 27
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 120)
        Me.Label3.Size = New System.Drawing.Size(81, 18)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "שם המאגר"
        '
        'OK_Button
        '
        Me.OK_Button.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.OK_Button.Image = CType(resources.GetObject("לחצן_אישור.Image"), System.Drawing.Image)
        Me.OK_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK_Button.Location = New System.Drawing.Point(176, 199)
        Me.OK_Button.Size = New System.Drawing.Size(192, 48)
        Me.OK_Button.TabIndex = 29
        Me.OK_Button.Text = "אישור"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(582, 273)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.BrowseButton)
        Me.Controls.Add(Me.SaveFolderLabel)
        Me.Controls.Add(Me.IndexNameBox)
        Me.Controls.Add(Me.Label3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "חלון_צור_אינדקס_חדש"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "הגדרות אינדקס חדש"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents SaveFolderLabel As System.Windows.Forms.Label
    Friend WithEvents IndexNameBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OK_Button As System.Windows.Forms.Button

End Class
