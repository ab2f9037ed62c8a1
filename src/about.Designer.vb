<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class about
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(about))
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.updatenotavailable = New System.Windows.Forms.Label()
        Me.updateavailable = New System.Windows.Forms.Label()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.Updatebtn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(12, 12)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(401, 96)
        Me.RichTextBox1.TabIndex = 3
        Me.RichTextBox1.Text = resources.GetString("RichTextBox1.Text")
        '
        'updatenotavailable
        '
        Me.updatenotavailable.AutoSize = True
        Me.updatenotavailable.ForeColor = System.Drawing.Color.ForestGreen
        Me.updatenotavailable.Location = New System.Drawing.Point(12, 111)
        Me.updatenotavailable.Name = "updatenotavailable"
        Me.updatenotavailable.Size = New System.Drawing.Size(123, 13)
        Me.updatenotavailable.TabIndex = 65
        Me.updatenotavailable.Text = "Newest Version Installed"
        Me.updatenotavailable.Visible = False
        '
        'updateavailable
        '
        Me.updateavailable.AutoSize = True
        Me.updateavailable.ForeColor = System.Drawing.Color.OrangeRed
        Me.updateavailable.Location = New System.Drawing.Point(12, 111)
        Me.updateavailable.Name = "updateavailable"
        Me.updateavailable.Size = New System.Drawing.Size(325, 13)
        Me.updateavailable.TabIndex = 64
        Me.updateavailable.Text = "Update Available, visit the website to download the newest version."
        Me.updateavailable.Visible = False
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(13, 151)
        Me.ProgressBar2.Maximum = 40
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(399, 12)
        Me.ProgressBar2.TabIndex = 63
        '
        'Updatebtn
        '
        Me.Updatebtn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Updatebtn.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Updatebtn.Location = New System.Drawing.Point(13, 127)
        Me.Updatebtn.Name = "Updatebtn"
        Me.Updatebtn.Size = New System.Drawing.Size(399, 23)
        Me.Updatebtn.TabIndex = 62
        Me.Updatebtn.Text = "Check For Updates"
        Me.Updatebtn.UseVisualStyleBackColor = True
        '
        'about
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(425, 168)
        Me.Controls.Add(Me.updatenotavailable)
        Me.Controls.Add(Me.updateavailable)
        Me.Controls.Add(Me.ProgressBar2)
        Me.Controls.Add(Me.Updatebtn)
        Me.Controls.Add(Me.RichTextBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "about"
        Me.ShowIcon = False
        Me.Text = "About"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents updatenotavailable As System.Windows.Forms.Label
    Friend WithEvents updateavailable As System.Windows.Forms.Label
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents Updatebtn As System.Windows.Forms.Button
End Class
