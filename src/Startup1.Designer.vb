<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Startup1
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TitleLabel1 = New System.Windows.Forms.Label()
        Me.VersionLabel1 = New System.Windows.Forms.Label()
        Me.CopyrightLabel1 = New System.Windows.Forms.Label()
        Me.DescriptionBox1 = New System.Windows.Forms.TextBox()
        Me.OKButton1 = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Icon_about
        Me.PictureBox1.Location = New System.Drawing.Point(15, 15)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.TabStop = False
        '
        'TitleLabel1
        '
        Me.TitleLabel1.AutoSize = True
        Me.TitleLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.TitleLabel1.Location = New System.Drawing.Point(80, 15)
        Me.TitleLabel1.Name = "TitleLabel1"
        '
        'VersionLabel1
        '
        Me.VersionLabel1.AutoSize = True
        Me.VersionLabel1.Location = New System.Drawing.Point(80, 40)
        Me.VersionLabel1.Name = "VersionLabel1"
        '
        'CopyrightLabel1
        '
        Me.CopyrightLabel1.AutoSize = True
        Me.CopyrightLabel1.Location = New System.Drawing.Point(80, 58)
        Me.CopyrightLabel1.Name = "CopyrightLabel1"
        '
        'DescriptionBox1
        '
        Me.DescriptionBox1.Location = New System.Drawing.Point(15, 85)
        Me.DescriptionBox1.Multiline = True
        Me.DescriptionBox1.Name = "DescriptionBox1"
        Me.DescriptionBox1.ReadOnly = True
        Me.DescriptionBox1.Size = New System.Drawing.Size(330, 110)
        Me.DescriptionBox1.TabStop = False
        '
        'OKButton1
        '
        Me.OKButton1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OKButton1.Location = New System.Drawing.Point(270, 205)
        Me.OKButton1.Name = "OKButton1"
        Me.OKButton1.Size = New System.Drawing.Size(75, 23)
        Me.OKButton1.Text = "OK"
        Me.OKButton1.UseVisualStyleBackColor = True
        '
        'Startup1
        '
        Me.AcceptButton = Me.OKButton1
        Me.ClientSize = New System.Drawing.Size(360, 240)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TitleLabel1)
        Me.Controls.Add(Me.VersionLabel1)
        Me.Controls.Add(Me.CopyrightLabel1)
        Me.Controls.Add(Me.DescriptionBox1)
        Me.Controls.Add(Me.OKButton1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Startup1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TitleLabel1 As System.Windows.Forms.Label
    Friend WithEvents VersionLabel1 As System.Windows.Forms.Label
    Friend WithEvents CopyrightLabel1 As System.Windows.Forms.Label
    Friend WithEvents DescriptionBox1 As System.Windows.Forms.TextBox
    Friend WithEvents OKButton1 As System.Windows.Forms.Button
End Class
