<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class חלון_הגדרות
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(חלון_הגדרות))
        Me.מסגרת_גופן = New System.Windows.Forms.GroupBox()
        Me.תווית_גופן = New System.Windows.Forms.Label()
        Me.לחצן_בחר_גופן = New System.Windows.Forms.Button()
        Me.דיאלוג_גופן = New System.Windows.Forms.FontDialog()
        Me.לחצן_אישור = New System.Windows.Forms.Button()
        Me.לחצן_ביטול = New System.Windows.Forms.Button()
        Me.מסגרת_גופן.SuspendLayout()
        Me.SuspendLayout()
        '
        'מסגרת_גופן
        '
        Me.מסגרת_גופן.Controls.Add(Me.תווית_גופן)
        Me.מסגרת_גופן.Controls.Add(Me.לחצן_בחר_גופן)
        Me.מסגרת_גופן.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.מסגרת_גופן.Location = New System.Drawing.Point(12, 12)
        Me.מסגרת_גופן.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.מסגרת_גופן.Size = New System.Drawing.Size(578, 110)
        Me.מסגרת_גופן.TabIndex = 0
        Me.מסגרת_גופן.TabStop = False
        Me.מסגרת_גופן.Text = "גופן תוצאות"
        '
        'תווית_גופן
        '
        Me.תווית_גופן.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.תווית_גופן.Location = New System.Drawing.Point(25, 34)
        Me.תווית_גופן.Size = New System.Drawing.Size(359, 38)
        Me.תווית_גופן.TabIndex = 1
        Me.תווית_גופן.Text = "הגופן הנבחר הוא:"
        Me.תווית_גופן.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'לחצן_בחר_גופן
        '
        Me.לחצן_בחר_גופן.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.לחצן_בחר_גופן.Image = CType(resources.GetObject("לחצן_בחר_גופן.Image"), System.Drawing.Image)
        Me.לחצן_בחר_גופן.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.לחצן_בחר_גופן.Location = New System.Drawing.Point(390, 34)
        Me.לחצן_בחר_גופן.Size = New System.Drawing.Size(169, 38)
        Me.לחצן_בחר_גופן.TabIndex = 0
        Me.לחצן_בחר_גופן.Text = "בחר גופן ..."
        Me.לחצן_בחר_גופן.UseVisualStyleBackColor = True
        '
        'דיאלוג_גופן
        '
        Me.דיאלוג_גופן.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.דיאלוג_גופן.ShowEffects = False
        '
        'לחצן_אישור
        '
        Me.לחצן_אישור.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.לחצן_אישור.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.לחצן_אישור.Image = CType(resources.GetObject("לחצן_אישור.Image"), System.Drawing.Image)
        Me.לחצן_אישור.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.לחצן_אישור.Location = New System.Drawing.Point(115, 158)
        Me.לחצן_אישור.Size = New System.Drawing.Size(157, 44)
        Me.לחצן_אישור.TabIndex = 2
        Me.לחצן_אישור.Text = "אישור"
        Me.לחצן_אישור.UseVisualStyleBackColor = True
        '
        'לחצן_ביטול
        '
        Me.לחצן_ביטול.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.לחצן_ביטול.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(177, Byte))
        Me.לחצן_ביטול.Image = CType(resources.GetObject("לחצן_ביטול.Image"), System.Drawing.Image)
        Me.לחצן_ביטול.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.לחצן_ביטול.Location = New System.Drawing.Point(347, 158)
        Me.לחצן_ביטול.Size = New System.Drawing.Size(157, 44)
        Me.לחצן_ביטול.TabIndex = 3
        Me.לחצן_ביטול.Text = "ביטול"
        Me.לחצן_ביטול.UseVisualStyleBackColor = True
        '
        'חלון_הגדרות
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(619, 231)
        Me.Controls.Add(Me.לחצן_ביטול)
        Me.Controls.Add(Me.לחצן_אישור)
        Me.Controls.Add(Me.מסגרת_גופן)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "חלון_הגדרות"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RightToLeftLayout = True
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "הגדרות"
        Me.מסגרת_גופן.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents מסגרת_גופן As System.Windows.Forms.GroupBox
    Friend WithEvents לחצן_בחר_גופן As System.Windows.Forms.Button
    Friend WithEvents דיאלוג_גופן As System.Windows.Forms.FontDialog
    Friend WithEvents תווית_גופן As System.Windows.Forms.Label
    Friend WithEvents לחצן_אישור As System.Windows.Forms.Button
    Friend WithEvents לחצן_ביטול As System.Windows.Forms.Button
End Class
