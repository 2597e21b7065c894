<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox01 = New System.Windows.Forms.TextBox()
        Me.TextBox02 = New System.Windows.Forms.TextBox()
        Me.CheckBoxB02 = New System.Windows.Forms.CheckBox()
        Me.TextBox02a = New System.Windows.Forms.TextBox()
        Me.TextBox03 = New System.Windows.Forms.TextBox()
        Me.CheckBoxB03 = New System.Windows.Forms.CheckBox()
        Me.TextBox03a = New System.Windows.Forms.TextBox()
        Me.TextBox04 = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TextBox05 = New System.Windows.Forms.TextBox()
        Me.DateBox06 = New System.Windows.Forms.DateTimePicker()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.TextBox07 = New System.Windows.Forms.TextBox()
        Me.TextBox08 = New System.Windows.Forms.TextBox()
        Me.TextBox09 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.RTextBox12 = New System.Windows.Forms.RichTextBox()
        Me.AddButton1 = New System.Windows.Forms.Button()
        Me.CancelButton1 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Title: "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Username: "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Password: "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 155)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Email address: "
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 200)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Web site: "
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 245)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Creation date: "
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(350, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Untitled 1: "
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(350, 65)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Untitled 2: "
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(350, 110)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Untitled 3: "
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(350, 155)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Untitled 4: "
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(350, 200)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Untitled 5: "
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(350, 245)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Notes: "
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(20, 290)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Category: "
        '
        'TextBox01
        '
        Me.TextBox01.Location = New System.Drawing.Point(20, 40)
        Me.TextBox01.Name = "TextBox01"
        Me.TextBox01.Size = New System.Drawing.Size(300, 20)
        Me.TextBox01.TabIndex = 1
        '
        'TextBox02
        '
        Me.TextBox02.Location = New System.Drawing.Point(20, 85)
        Me.TextBox02.Name = "TextBox02"
        Me.TextBox02.Size = New System.Drawing.Size(180, 20)
        Me.TextBox02.TabIndex = 2
        '
        'CheckBoxB02
        '
        Me.CheckBoxB02.AutoSize = True
        Me.CheckBoxB02.Location = New System.Drawing.Point(215, 88)
        Me.CheckBoxB02.Name = "CheckBoxB02"
        Me.CheckBoxB02.TabStop = False
        Me.CheckBoxB02.Text = "Bullets"
        '
        'TextBox02a
        '
        Me.TextBox02a.Location = New System.Drawing.Point(280, 85)
        Me.TextBox02a.Name = "TextBox02a"
        Me.TextBox02a.ReadOnly = True
        Me.TextBox02a.Size = New System.Drawing.Size(40, 20)
        Me.TextBox02a.TabStop = False
        '
        'TextBox03
        '
        Me.TextBox03.Location = New System.Drawing.Point(20, 130)
        Me.TextBox03.Name = "TextBox03"
        Me.TextBox03.Size = New System.Drawing.Size(180, 20)
        Me.TextBox03.TabIndex = 3
        '
        'CheckBoxB03
        '
        Me.CheckBoxB03.AutoSize = True
        Me.CheckBoxB03.Location = New System.Drawing.Point(215, 132)
        Me.CheckBoxB03.Name = "CheckBoxB03"
        Me.CheckBoxB03.TabStop = False
        Me.CheckBoxB03.Text = "Bullets"
        '
        'TextBox03a
        '
        Me.TextBox03a.Location = New System.Drawing.Point(280, 130)
        Me.TextBox03a.Name = "TextBox03a"
        Me.TextBox03a.ReadOnly = True
        Me.TextBox03a.Size = New System.Drawing.Size(40, 20)
        Me.TextBox03a.TabStop = False
        '
        'TextBox04
        '
        Me.TextBox04.Location = New System.Drawing.Point(20, 175)
        Me.TextBox04.Name = "TextBox04"
        Me.TextBox04.Size = New System.Drawing.Size(140, 20)
        Me.TextBox04.TabIndex = 4
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Location = New System.Drawing.Point(170, 175)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox1.TabStop = False
        '
        'TextBox05
        '
        Me.TextBox05.Location = New System.Drawing.Point(20, 220)
        Me.TextBox05.Name = "TextBox05"
        Me.TextBox05.Size = New System.Drawing.Size(300, 20)
        Me.TextBox05.TabIndex = 5
        '
        'DateBox06
        '
        Me.DateBox06.Location = New System.Drawing.Point(20, 265)
        Me.DateBox06.Name = "DateBox06"
        Me.DateBox06.Size = New System.Drawing.Size(300, 20)
        Me.DateBox06.TabIndex = 6
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Location = New System.Drawing.Point(20, 310)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(300, 21)
        Me.ComboBox2.TabIndex = 7
        '
        'TextBox07
        '
        Me.TextBox07.Location = New System.Drawing.Point(350, 40)
        Me.TextBox07.Name = "TextBox07"
        Me.TextBox07.Size = New System.Drawing.Size(300, 20)
        Me.TextBox07.TabIndex = 8
        '
        'TextBox08
        '
        Me.TextBox08.Location = New System.Drawing.Point(350, 85)
        Me.TextBox08.Name = "TextBox08"
        Me.TextBox08.Size = New System.Drawing.Size(300, 20)
        Me.TextBox08.TabIndex = 9
        '
        'TextBox09
        '
        Me.TextBox09.Location = New System.Drawing.Point(350, 130)
        Me.TextBox09.Name = "TextBox09"
        Me.TextBox09.Size = New System.Drawing.Size(300, 20)
        Me.TextBox09.TabIndex = 10
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(350, 175)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(300, 20)
        Me.TextBox10.TabIndex = 11
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(350, 220)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(300, 20)
        Me.TextBox11.TabIndex = 12
        '
        'RTextBox12
        '
        Me.RTextBox12.Location = New System.Drawing.Point(350, 265)
        Me.RTextBox12.Name = "RTextBox12"
        Me.RTextBox12.Size = New System.Drawing.Size(300, 66)
        Me.RTextBox12.TabIndex = 13
        Me.RTextBox12.Text = ""
        '
        'AddButton1
        '
        Me.AddButton1.Enabled = False
        Me.AddButton1.Location = New System.Drawing.Point(494, 345)
        Me.AddButton1.Name = "AddButton1"
        Me.AddButton1.Size = New System.Drawing.Size(75, 23)
        Me.AddButton1.TabIndex = 14
        Me.AddButton1.Text = "Add"
        Me.AddButton1.UseVisualStyleBackColor = True
        '
        'CancelButton1
        '
        Me.CancelButton1.Location = New System.Drawing.Point(575, 345)
        Me.CancelButton1.Name = "CancelButton1"
        Me.CancelButton1.Size = New System.Drawing.Size(75, 23)
        Me.CancelButton1.TabIndex = 15
        Me.CancelButton1.Text = "Cancel"
        Me.CancelButton1.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 250
        '
        'Form2
        '
        Me.CancelButton = Me.CancelButton1
        Me.ClientSize = New System.Drawing.Size(670, 380)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.TextBox01)
        Me.Controls.Add(Me.TextBox02)
        Me.Controls.Add(Me.CheckBoxB02)
        Me.Controls.Add(Me.TextBox02a)
        Me.Controls.Add(Me.TextBox03)
        Me.Controls.Add(Me.CheckBoxB03)
        Me.Controls.Add(Me.TextBox03a)
        Me.Controls.Add(Me.TextBox04)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.TextBox05)
        Me.Controls.Add(Me.DateBox06)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.TextBox07)
        Me.Controls.Add(Me.TextBox08)
        Me.Controls.Add(Me.TextBox09)
        Me.Controls.Add(Me.TextBox10)
        Me.Controls.Add(Me.TextBox11)
        Me.Controls.Add(Me.RTextBox12)
        Me.Controls.Add(Me.AddButton1)
        Me.Controls.Add(Me.CancelButton1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = "Form2"
        Me.ShowInTaskbar = False
        Me.Text = "Creating new account"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox01 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox02 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxB02 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox02a As System.Windows.Forms.TextBox
    Friend WithEvents TextBox03 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBoxB03 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox03a As System.Windows.Forms.TextBox
    Friend WithEvents TextBox04 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox05 As System.Windows.Forms.TextBox
    Friend WithEvents DateBox06 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox07 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox08 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox09 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents RTextBox12 As System.Windows.Forms.RichTextBox
    Friend WithEvents AddButton1 As System.Windows.Forms.Button
    Friend WithEvents CancelButton1 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
