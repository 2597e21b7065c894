<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Preferences1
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.GroupBoxB1 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonB4 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonB3 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonB2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonB1 = New System.Windows.Forms.RadioButton()
        Me.GroupBoxB2 = New System.Windows.Forms.GroupBox()
        Me.SelectButtonB1 = New System.Windows.Forms.Button()
        Me.PathBoxB1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer0 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UndoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ShowButton1 = New System.Windows.Forms.Button()
        Me.SystemPath1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox0a = New System.Windows.Forms.CheckBox()
        Me.EmailBoxA1 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CheckBox09 = New System.Windows.Forms.CheckBox()
        Me.CheckBox08 = New System.Windows.Forms.CheckBox()
        Me.CheckBox07 = New System.Windows.Forms.CheckBox()
        Me.CheckBox06 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.CheckBox05 = New System.Windows.Forms.CheckBox()
        Me.CheckBox04 = New System.Windows.Forms.CheckBox()
        Me.CheckBox01 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.OpenButton1 = New System.Windows.Forms.Button()
        Me.PathBox1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CheckBox02 = New System.Windows.Forms.CheckBox()
        Me.CheckBox03 = New System.Windows.Forms.CheckBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.LabelC6 = New System.Windows.Forms.Label()
        Me.DelButtonC1 = New System.Windows.Forms.Button()
        Me.GroupBoxC1 = New System.Windows.Forms.GroupBox()
        Me.PictureBoxC2 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ListViewP1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PictureBoxC1 = New System.Windows.Forms.PictureBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.DefaultButtonD1 = New System.Windows.Forms.Button()
        Me.UneditButtonD1 = New System.Windows.Forms.Button()
        Me.EditButtonD1 = New System.Windows.Forms.Button()
        Me.TextBoxD12 = New System.Windows.Forms.TextBox()
        Me.TextBoxD11 = New System.Windows.Forms.TextBox()
        Me.TextBoxD10 = New System.Windows.Forms.TextBox()
        Me.TextBoxD9 = New System.Windows.Forms.TextBox()
        Me.TextBoxD8 = New System.Windows.Forms.TextBox()
        Me.TextBoxD7 = New System.Windows.Forms.TextBox()
        Me.TextBoxD6 = New System.Windows.Forms.TextBox()
        Me.TextBoxD5 = New System.Windows.Forms.TextBox()
        Me.TextBoxD4 = New System.Windows.Forms.TextBox()
        Me.TextBoxD3 = New System.Windows.Forms.TextBox()
        Me.TextBoxD2 = New System.Windows.Forms.TextBox()
        Me.TextBoxD1 = New System.Windows.Forms.TextBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.DelButtonE1 = New System.Windows.Forms.Button()
        Me.EditButtonE1 = New System.Windows.Forms.Button()
        Me.NewButtonE1 = New System.Windows.Forms.Button()
        Me.ListViewP2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TimerO = New System.Windows.Forms.Timer(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBoxB1.SuspendLayout()
        Me.GroupBoxB2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBoxC1.SuspendLayout()
        CType(Me.PictureBoxC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxC1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(27, 495)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(700, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(316, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'GroupBoxB1
        '
        Me.GroupBoxB1.Controls.Add(Me.RadioButtonB4)
        Me.GroupBoxB1.Controls.Add(Me.RadioButtonB3)
        Me.GroupBoxB1.Controls.Add(Me.RadioButtonB2)
        Me.GroupBoxB1.Controls.Add(Me.RadioButtonB1)
        Me.GroupBoxB1.Location = New System.Drawing.Point(21, 669)
        Me.GroupBoxB1.Name = "GroupBoxB1"
        Me.GroupBoxB1.Size = New System.Drawing.Size(410, 60)
        Me.GroupBoxB1.TabIndex = 11
        Me.GroupBoxB1.TabStop = False
        Me.GroupBoxB1.Text = "Export format"
        Me.GroupBoxB1.Visible = False
        '
        'RadioButtonB4
        '
        Me.RadioButtonB4.AutoSize = True
        Me.RadioButtonB4.Location = New System.Drawing.Point(230, 25)
        Me.RadioButtonB4.Name = "RadioButtonB4"
        Me.RadioButtonB4.Size = New System.Drawing.Size(47, 17)
        Me.RadioButtonB4.TabIndex = 3
        Me.RadioButtonB4.Text = "TIFF"
        Me.RadioButtonB4.UseVisualStyleBackColor = True
        '
        'RadioButtonB3
        '
        Me.RadioButtonB3.AutoSize = True
        Me.RadioButtonB3.Location = New System.Drawing.Point(160, 25)
        Me.RadioButtonB3.Name = "RadioButtonB3"
        Me.RadioButtonB3.Size = New System.Drawing.Size(48, 17)
        Me.RadioButtonB3.TabIndex = 2
        Me.RadioButtonB3.Text = "PNG"
        Me.RadioButtonB3.UseVisualStyleBackColor = True
        '
        'RadioButtonB2
        '
        Me.RadioButtonB2.AutoSize = True
        Me.RadioButtonB2.Location = New System.Drawing.Point(90, 25)
        Me.RadioButtonB2.Name = "RadioButtonB2"
        Me.RadioButtonB2.Size = New System.Drawing.Size(52, 17)
        Me.RadioButtonB2.TabIndex = 1
        Me.RadioButtonB2.Text = "JPEG"
        Me.RadioButtonB2.UseVisualStyleBackColor = True
        '
        'RadioButtonB1
        '
        Me.RadioButtonB1.AutoSize = True
        Me.RadioButtonB1.Checked = True
        Me.RadioButtonB1.Location = New System.Drawing.Point(20, 25)
        Me.RadioButtonB1.Name = "RadioButtonB1"
        Me.RadioButtonB1.Size = New System.Drawing.Size(48, 17)
        Me.RadioButtonB1.TabIndex = 0
        Me.RadioButtonB1.TabStop = True
        Me.RadioButtonB1.Text = "BMP"
        Me.RadioButtonB1.UseVisualStyleBackColor = True
        '
        'GroupBoxB2
        '
        Me.GroupBoxB2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GroupBoxB2.Controls.Add(Me.SelectButtonB1)
        Me.GroupBoxB2.Controls.Add(Me.PathBoxB1)
        Me.GroupBoxB2.Controls.Add(Me.Label4)
        Me.GroupBoxB2.Location = New System.Drawing.Point(161, 565)
        Me.GroupBoxB2.Name = "GroupBoxB2"
        Me.GroupBoxB2.Size = New System.Drawing.Size(410, 90)
        Me.GroupBoxB2.TabIndex = 10
        Me.GroupBoxB2.TabStop = False
        Me.GroupBoxB2.Text = "Export file and folder"
        Me.GroupBoxB2.Visible = False
        '
        'SelectButtonB1
        '
        Me.SelectButtonB1.Location = New System.Drawing.Point(320, 50)
        Me.SelectButtonB1.Name = "SelectButtonB1"
        Me.SelectButtonB1.Size = New System.Drawing.Size(60, 23)
        Me.SelectButtonB1.TabIndex = 2
        Me.SelectButtonB1.Text = "Select"
        Me.SelectButtonB1.UseVisualStyleBackColor = True
        '
        'PathBoxB1
        '
        Me.PathBoxB1.Location = New System.Drawing.Point(90, 22)
        Me.PathBoxB1.Name = "PathBoxB1"
        Me.PathBoxB1.ReadOnly = True
        Me.PathBoxB1.Size = New System.Drawing.Size(290, 20)
        Me.PathBoxB1.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Folder path: "
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(754, 24)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QuitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'QuitToolStripMenuItem
        '
        Me.QuitToolStripMenuItem.Name = "QuitToolStripMenuItem"
        Me.QuitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.QuitToolStripMenuItem.Size = New System.Drawing.Size(135, 22)
        Me.QuitToolStripMenuItem.Text = "Exit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem, Me.ToolStripSeparator2, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.SelectAllToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.UndoToolStripMenuItem.Text = "Undo"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(160, 6)
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.CutToolStripMenuItem.Text = "Cut"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.CopyToolStripMenuItem.Text = "Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.PasteToolStripMenuItem.Text = "Paste"
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select All"
        '
        'Timer0
        '
        Me.Timer0.Enabled = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem1, Me.RedoToolStripMenuItem, Me.ToolStripSeparator3, Me.CutToolStripMenuItem1, Me.CopyToolStripMenuItem1, Me.PasteToolStripMenuItem1, Me.ToolStripSeparator5, Me.SelectAllToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(125, 148)
        '
        'UndoToolStripMenuItem1
        '
        Me.UndoToolStripMenuItem1.Name = "UndoToolStripMenuItem1"
        Me.UndoToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.UndoToolStripMenuItem1.Text = "Undo"
        '
        'RedoToolStripMenuItem
        '
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        Me.RedoToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.RedoToolStripMenuItem.Text = "Redo"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(121, 6)
        '
        'CutToolStripMenuItem1
        '
        Me.CutToolStripMenuItem1.Name = "CutToolStripMenuItem1"
        Me.CutToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.CutToolStripMenuItem1.Text = "Cut"
        '
        'CopyToolStripMenuItem1
        '
        Me.CopyToolStripMenuItem1.Name = "CopyToolStripMenuItem1"
        Me.CopyToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.CopyToolStripMenuItem1.Text = "Copy"
        '
        'PasteToolStripMenuItem1
        '
        Me.PasteToolStripMenuItem1.Name = "PasteToolStripMenuItem1"
        Me.PasteToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.PasteToolStripMenuItem1.Text = "Paste"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(121, 6)
        '
        'SelectAllToolStripMenuItem1
        '
        Me.SelectAllToolStripMenuItem1.Name = "SelectAllToolStripMenuItem1"
        Me.SelectAllToolStripMenuItem1.Size = New System.Drawing.Size(124, 22)
        Me.SelectAllToolStripMenuItem1.Text = "Select All"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ShowButton1)
        Me.TabPage2.Controls.Add(Me.SystemPath1)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(732, 419)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "System"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ShowButton1
        '
        Me.ShowButton1.Location = New System.Drawing.Point(110, 45)
        Me.ShowButton1.Name = "ShowButton1"
        Me.ShowButton1.Size = New System.Drawing.Size(60, 23)
        Me.ShowButton1.TabIndex = 2
        Me.ShowButton1.Text = "Show"
        Me.ShowButton1.UseVisualStyleBackColor = True
        '
        'SystemPath1
        '
        Me.SystemPath1.Location = New System.Drawing.Point(110, 20)
        Me.SystemPath1.Name = "SystemPath1"
        Me.SystemPath1.ReadOnly = True
        Me.SystemPath1.Size = New System.Drawing.Size(595, 20)
        Me.SystemPath1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(21, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "System folder: "
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.CheckBox11)
        Me.TabPage1.Controls.Add(Me.CheckBox10)
        Me.TabPage1.Controls.Add(Me.CheckBox0a)
        Me.TabPage1.Controls.Add(Me.EmailBoxA1)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.CheckBox09)
        Me.TabPage1.Controls.Add(Me.CheckBox08)
        Me.TabPage1.Controls.Add(Me.CheckBox07)
        Me.TabPage1.Controls.Add(Me.CheckBox06)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.ComboBox1)
        Me.TabPage1.Controls.Add(Me.CheckBox05)
        Me.TabPage1.Controls.Add(Me.CheckBox04)
        Me.TabPage1.Controls.Add(Me.CheckBox01)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(732, 419)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Settings"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(20, 235)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(329, 17)
        Me.CheckBox11.TabIndex = 14
        Me.CheckBox11.Text = "Don't prompt me for confirmation when deleting an email address"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.Location = New System.Drawing.Point(20, 195)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(335, 34)
        Me.CheckBox10.TabIndex = 13
        Me.CheckBox10.Text = "Don't prompt me for confirmation if an e-mail address appears invalid"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox0a
        '
        Me.CheckBox0a.AutoSize = True
        Me.CheckBox0a.Location = New System.Drawing.Point(610, 45)
        Me.CheckBox0a.Name = "CheckBox0a"
        Me.CheckBox0a.Size = New System.Drawing.Size(44, 17)
        Me.CheckBox0a.TabIndex = 12
        Me.CheckBox0a.TabStop = False
        Me.CheckBox0a.Text = "Edit"
        Me.CheckBox0a.UseVisualStyleBackColor = True
        '
        'EmailBoxA1
        '
        Me.EmailBoxA1.Enabled = False
        Me.EmailBoxA1.Location = New System.Drawing.Point(450, 45)
        Me.EmailBoxA1.Name = "EmailBoxA1"
        Me.EmailBoxA1.Size = New System.Drawing.Size(150, 20)
        Me.EmailBoxA1.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(365, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Default e-mail: "
        '
        'CheckBox09
        '
        Me.CheckBox09.AutoSize = True
        Me.CheckBox09.Location = New System.Drawing.Point(20, 170)
        Me.CheckBox09.Name = "CheckBox09"
        Me.CheckBox09.Size = New System.Drawing.Size(335, 17)
        Me.CheckBox09.TabIndex = 7
        Me.CheckBox09.Text = "Don't prompt me for confirmation when deleting a category picture"
        Me.CheckBox09.UseVisualStyleBackColor = True
        '
        'CheckBox08
        '
        Me.CheckBox08.AutoSize = True
        Me.CheckBox08.Location = New System.Drawing.Point(20, 145)
        Me.CheckBox08.Name = "CheckBox08"
        Me.CheckBox08.Size = New System.Drawing.Size(306, 17)
        Me.CheckBox08.TabIndex = 6
        Me.CheckBox08.Text = "Don't prompt me for confirmation when removing a category"
        Me.CheckBox08.UseVisualStyleBackColor = True
        '
        'CheckBox07
        '
        Me.CheckBox07.AutoSize = True
        Me.CheckBox07.Location = New System.Drawing.Point(20, 120)
        Me.CheckBox07.Name = "CheckBox07"
        Me.CheckBox07.Size = New System.Drawing.Size(321, 17)
        Me.CheckBox07.TabIndex = 5
        Me.CheckBox07.Text = "Don't prompt me for account creation cancellation confirmation"
        Me.CheckBox07.UseVisualStyleBackColor = True
        '
        'CheckBox06
        '
        Me.CheckBox06.AutoSize = True
        Me.CheckBox06.Location = New System.Drawing.Point(20, 95)
        Me.CheckBox06.Name = "CheckBox06"
        Me.CheckBox06.Size = New System.Drawing.Size(304, 17)
        Me.CheckBox06.TabIndex = 4
        Me.CheckBox06.Text = "Don't prompt me for confirmation when deleting an account"
        Me.CheckBox06.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(365, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Web protocol: "
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"- Choose one -", "http://", "http://www.", "https://", "https://www.", "(blank)"})
        Me.ComboBox1.Location = New System.Drawing.Point(450, 20)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox1.TabIndex = 8
        '
        'CheckBox05
        '
        Me.CheckBox05.AutoSize = True
        Me.CheckBox05.Location = New System.Drawing.Point(20, 70)
        Me.CheckBox05.Name = "CheckBox05"
        Me.CheckBox05.Size = New System.Drawing.Size(160, 17)
        Me.CheckBox05.TabIndex = 3
        Me.CheckBox05.Text = "Protect passwords at startup"
        Me.CheckBox05.UseVisualStyleBackColor = True
        '
        'CheckBox04
        '
        Me.CheckBox04.AutoSize = True
        Me.CheckBox04.Location = New System.Drawing.Point(20, 45)
        Me.CheckBox04.Name = "CheckBox04"
        Me.CheckBox04.Size = New System.Drawing.Size(161, 17)
        Me.CheckBox04.TabIndex = 2
        Me.CheckBox04.Text = "Protect usernames at startup"
        Me.CheckBox04.UseVisualStyleBackColor = True
        '
        'CheckBox01
        '
        Me.CheckBox01.AutoSize = True
        Me.CheckBox01.Location = New System.Drawing.Point(20, 20)
        Me.CheckBox01.Name = "CheckBox01"
        Me.CheckBox01.Size = New System.Drawing.Size(222, 17)
        Me.CheckBox01.TabIndex = 1
        Me.CheckBox01.Text = "No confirmation when accessing web site"
        Me.CheckBox01.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.OpenButton1)
        Me.GroupBox1.Controls.Add(Me.PathBox1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(21, 572)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(410, 85)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Open folder"
        Me.GroupBox1.Visible = False
        '
        'OpenButton1
        '
        Me.OpenButton1.Location = New System.Drawing.Point(320, 50)
        Me.OpenButton1.Name = "OpenButton1"
        Me.OpenButton1.Size = New System.Drawing.Size(60, 23)
        Me.OpenButton1.TabIndex = 2
        Me.OpenButton1.Text = "Select"
        Me.OpenButton1.UseVisualStyleBackColor = True
        '
        'PathBox1
        '
        Me.PathBox1.Location = New System.Drawing.Point(90, 22)
        Me.PathBox1.Name = "PathBox1"
        Me.PathBox1.ReadOnly = True
        Me.PathBox1.Size = New System.Drawing.Size(290, 20)
        Me.PathBox1.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Folder path: "
        '
        'CheckBox02
        '
        Me.CheckBox02.AutoSize = True
        Me.CheckBox02.Location = New System.Drawing.Point(21, 788)
        Me.CheckBox02.Name = "CheckBox02"
        Me.CheckBox02.Size = New System.Drawing.Size(237, 17)
        Me.CheckBox02.TabIndex = 10
        Me.CheckBox02.Text = "No confirmation when overwriting existing file"
        Me.CheckBox02.UseVisualStyleBackColor = True
        '
        'CheckBox03
        '
        Me.CheckBox03.AutoSize = True
        Me.CheckBox03.Location = New System.Drawing.Point(21, 813)
        Me.CheckBox03.Name = "CheckBox03"
        Me.CheckBox03.Size = New System.Drawing.Size(183, 17)
        Me.CheckBox03.TabIndex = 11
        Me.CheckBox03.Text = "Don't remind me of an existing file"
        Me.CheckBox03.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(7, 30)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(740, 445)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.LabelC6)
        Me.TabPage3.Controls.Add(Me.DelButtonC1)
        Me.TabPage3.Controls.Add(Me.GroupBoxC1)
        Me.TabPage3.Controls.Add(Me.ListViewP1)
        Me.TabPage3.Controls.Add(Me.PictureBoxC1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(732, 419)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Pictures"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'LabelC6
        '
        Me.LabelC6.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.LabelC6.Location = New System.Drawing.Point(460, 267)
        Me.LabelC6.Name = "LabelC6"
        Me.LabelC6.Size = New System.Drawing.Size(200, 58)
        Me.LabelC6.TabIndex = 17
        Me.LabelC6.Text = "                    "
        '
        'DelButtonC1
        '
        Me.DelButtonC1.Location = New System.Drawing.Point(289, 325)
        Me.DelButtonC1.Name = "DelButtonC1"
        Me.DelButtonC1.Size = New System.Drawing.Size(66, 23)
        Me.DelButtonC1.TabIndex = 16
        Me.DelButtonC1.TabStop = False
        Me.DelButtonC1.Text = "Delete"
        Me.DelButtonC1.UseVisualStyleBackColor = True
        '
        'GroupBoxC1
        '
        Me.GroupBoxC1.Controls.Add(Me.PictureBoxC2)
        Me.GroupBoxC1.Controls.Add(Me.Label5)
        Me.GroupBoxC1.Location = New System.Drawing.Point(460, 20)
        Me.GroupBoxC1.Name = "GroupBoxC1"
        Me.GroupBoxC1.Size = New System.Drawing.Size(200, 240)
        Me.GroupBoxC1.TabIndex = 15
        Me.GroupBoxC1.TabStop = False
        Me.GroupBoxC1.Text = "<<<     New category pictures     >>>"
        '
        'PictureBoxC2
        '
        Me.PictureBoxC2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxC2.Image = My.Resources.Resources.DropImages
        Me.PictureBoxC2.Location = New System.Drawing.Point(36, 90)
        Me.PictureBoxC2.Name = "PictureBoxC2"
        Me.PictureBoxC2.Size = New System.Drawing.Size(128, 128)
        Me.PictureBoxC2.TabIndex = 13
        Me.PictureBoxC2.TabStop = False
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(20, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 60)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Drag and drop one or more image files (.bmp, .jpg, .png, .tif) at a time onto the " & _
            "drop below"
        '
        'ListViewP1
        '
        Me.ListViewP1.AutoArrange = False
        Me.ListViewP1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.ListViewP1.FullRowSelect = True
        Me.ListViewP1.GridLines = True
        Me.ListViewP1.HideSelection = False
        Me.ListViewP1.Location = New System.Drawing.Point(95, 20)
        Me.ListViewP1.MultiSelect = False
        Me.ListViewP1.Name = "ListViewP1"
        Me.ListViewP1.Size = New System.Drawing.Size(260, 300)
        Me.ListViewP1.TabIndex = 14
        Me.ListViewP1.TabStop = False
        Me.ListViewP1.UseCompatibleStateImageBehavior = False
        Me.ListViewP1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Image files"
        Me.ColumnHeader1.Width = 144
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Files"
        Me.ColumnHeader2.Width = 0
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "TSecs"
        Me.ColumnHeader3.Width = 0
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Ticks"
        Me.ColumnHeader4.Width = 0
        '
        'PictureBoxC1
        '
        Me.PictureBoxC1.BackColor = System.Drawing.Color.DarkGray
        Me.PictureBoxC1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxC1.Location = New System.Drawing.Point(20, 20)
        Me.PictureBoxC1.Name = "PictureBoxC1"
        Me.PictureBoxC1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBoxC1.TabIndex = 12
        Me.PictureBoxC1.TabStop = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.DefaultButtonD1)
        Me.TabPage4.Controls.Add(Me.UneditButtonD1)
        Me.TabPage4.Controls.Add(Me.EditButtonD1)
        Me.TabPage4.Controls.Add(Me.TextBoxD12)
        Me.TabPage4.Controls.Add(Me.TextBoxD11)
        Me.TabPage4.Controls.Add(Me.TextBoxD10)
        Me.TabPage4.Controls.Add(Me.TextBoxD9)
        Me.TabPage4.Controls.Add(Me.TextBoxD8)
        Me.TabPage4.Controls.Add(Me.TextBoxD7)
        Me.TabPage4.Controls.Add(Me.TextBoxD6)
        Me.TabPage4.Controls.Add(Me.TextBoxD5)
        Me.TabPage4.Controls.Add(Me.TextBoxD4)
        Me.TabPage4.Controls.Add(Me.TextBoxD3)
        Me.TabPage4.Controls.Add(Me.TextBoxD2)
        Me.TabPage4.Controls.Add(Me.TextBoxD1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(732, 419)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Labels"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'DefaultButtonD1
        '
        Me.DefaultButtonD1.Enabled = False
        Me.DefaultButtonD1.Location = New System.Drawing.Point(200, 95)
        Me.DefaultButtonD1.Name = "DefaultButtonD1"
        Me.DefaultButtonD1.Size = New System.Drawing.Size(66, 23)
        Me.DefaultButtonD1.TabIndex = 15
        Me.DefaultButtonD1.Text = "Default"
        Me.DefaultButtonD1.UseVisualStyleBackColor = True
        '
        'UneditButtonD1
        '
        Me.UneditButtonD1.Enabled = False
        Me.UneditButtonD1.Location = New System.Drawing.Point(200, 50)
        Me.UneditButtonD1.Name = "UneditButtonD1"
        Me.UneditButtonD1.Size = New System.Drawing.Size(66, 23)
        Me.UneditButtonD1.TabIndex = 14
        Me.UneditButtonD1.Text = "Unedit"
        Me.UneditButtonD1.UseVisualStyleBackColor = True
        '
        'EditButtonD1
        '
        Me.EditButtonD1.Location = New System.Drawing.Point(200, 20)
        Me.EditButtonD1.Name = "EditButtonD1"
        Me.EditButtonD1.Size = New System.Drawing.Size(66, 23)
        Me.EditButtonD1.TabIndex = 13
        Me.EditButtonD1.Text = "Edit"
        Me.EditButtonD1.UseVisualStyleBackColor = True
        '
        'TextBoxD12
        '
        Me.TextBoxD12.Enabled = False
        Me.TextBoxD12.Location = New System.Drawing.Point(20, 295)
        Me.TextBoxD12.Name = "TextBoxD12"
        Me.TextBoxD12.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxD12.TabIndex = 12
        Me.TextBoxD12.Text = "Notes: "
        '
        'TextBoxD11
        '
        Me.TextBoxD11.Enabled = False
        Me.TextBoxD11.Location = New System.Drawing.Point(20, 270)
        Me.TextBoxD11.Name = "TextBoxD11"
        Me.TextBoxD11.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxD11.TabIndex = 11
        Me.TextBoxD11.Text = "Untitled 5: "
        '
        'TextBoxD10
        '
        Me.TextBoxD10.Enabled = False
        Me.TextBoxD10.Location = New System.Drawing.Point(20, 245)
        Me.TextBoxD10.Name = "TextBoxD10"
        Me.TextBoxD10.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxD10.TabIndex = 10
        Me.TextBoxD10.Text = "Untitled 4: "
        '
        'TextBoxD9
        '
        Me.TextBoxD9.Enabled = False
        Me.TextBoxD9.Location = New System.Drawing.Point(20, 220)
        Me.TextBoxD9.Name = "TextBoxD9"
        Me.TextBoxD9.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxD9.TabIndex = 9
        Me.TextBoxD9.Text = "Untitled 3: "
        '
        'TextBoxD8
        '
        Me.TextBoxD8.Enabled = False
        Me.TextBoxD8.Location = New System.Drawing.Point(20, 195)
        Me.TextBoxD8.Name = "TextBoxD8"
        Me.TextBoxD8.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxD8.TabIndex = 8
        Me.TextBoxD8.Text = "Untitled 2: "
        '
        'TextBoxD7
        '
        Me.TextBoxD7.Enabled = False
        Me.TextBoxD7.Location = New System.Drawing.Point(20, 170)
        Me.TextBoxD7.Name = "TextBoxD7"
        Me.TextBoxD7.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxD7.TabIndex = 7
        Me.TextBoxD7.Text = "Untitled 1: "
        '
        'TextBoxD6
        '
        Me.TextBoxD6.Enabled = False
        Me.TextBoxD6.Location = New System.Drawing.Point(20, 145)
        Me.TextBoxD6.Name = "TextBoxD6"
        Me.TextBoxD6.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxD6.TabIndex = 6
        Me.TextBoxD6.Text = "Creation date: "
        '
        'TextBoxD5
        '
        Me.TextBoxD5.Enabled = False
        Me.TextBoxD5.Location = New System.Drawing.Point(20, 120)
        Me.TextBoxD5.Name = "TextBoxD5"
        Me.TextBoxD5.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxD5.TabIndex = 5
        Me.TextBoxD5.Text = "Web site: "
        '
        'TextBoxD4
        '
        Me.TextBoxD4.Enabled = False
        Me.TextBoxD4.Location = New System.Drawing.Point(20, 95)
        Me.TextBoxD4.Name = "TextBoxD4"
        Me.TextBoxD4.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxD4.TabIndex = 4
        Me.TextBoxD4.Text = "Email address: "
        '
        'TextBoxD3
        '
        Me.TextBoxD3.Enabled = False
        Me.TextBoxD3.Location = New System.Drawing.Point(20, 70)
        Me.TextBoxD3.Name = "TextBoxD3"
        Me.TextBoxD3.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxD3.TabIndex = 3
        Me.TextBoxD3.Text = "Password: "
        '
        'TextBoxD2
        '
        Me.TextBoxD2.Enabled = False
        Me.TextBoxD2.Location = New System.Drawing.Point(20, 45)
        Me.TextBoxD2.Name = "TextBoxD2"
        Me.TextBoxD2.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxD2.TabIndex = 2
        Me.TextBoxD2.Text = "Username: "
        '
        'TextBoxD1
        '
        Me.TextBoxD1.Enabled = False
        Me.TextBoxD1.Location = New System.Drawing.Point(20, 20)
        Me.TextBoxD1.Name = "TextBoxD1"
        Me.TextBoxD1.Size = New System.Drawing.Size(150, 20)
        Me.TextBoxD1.TabIndex = 1
        Me.TextBoxD1.Text = "Title: "
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.DelButtonE1)
        Me.TabPage5.Controls.Add(Me.EditButtonE1)
        Me.TabPage5.Controls.Add(Me.NewButtonE1)
        Me.TabPage5.Controls.Add(Me.ListViewP2)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(732, 419)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Email"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'DelButtonE1
        '
        Me.DelButtonE1.Enabled = False
        Me.DelButtonE1.Location = New System.Drawing.Point(214, 325)
        Me.DelButtonE1.Name = "DelButtonE1"
        Me.DelButtonE1.Size = New System.Drawing.Size(66, 23)
        Me.DelButtonE1.TabIndex = 171
        Me.DelButtonE1.TabStop = False
        Me.DelButtonE1.Text = "Delete"
        Me.DelButtonE1.UseVisualStyleBackColor = True
        '
        'EditButtonE1
        '
        Me.EditButtonE1.Enabled = False
        Me.EditButtonE1.Location = New System.Drawing.Point(310, 49)
        Me.EditButtonE1.Name = "EditButtonE1"
        Me.EditButtonE1.Size = New System.Drawing.Size(66, 23)
        Me.EditButtonE1.TabIndex = 2
        Me.EditButtonE1.Text = "Edit"
        Me.EditButtonE1.UseVisualStyleBackColor = True
        '
        'NewButtonE1
        '
        Me.NewButtonE1.Location = New System.Drawing.Point(310, 20)
        Me.NewButtonE1.Name = "NewButtonE1"
        Me.NewButtonE1.Size = New System.Drawing.Size(66, 23)
        Me.NewButtonE1.TabIndex = 1
        Me.NewButtonE1.Text = "New"
        Me.NewButtonE1.UseVisualStyleBackColor = True
        '
        'ListViewP2
        '
        Me.ListViewP2.AutoArrange = False
        Me.ListViewP2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.ListViewP2.FullRowSelect = True
        Me.ListViewP2.GridLines = True
        Me.ListViewP2.HideSelection = False
        Me.ListViewP2.Location = New System.Drawing.Point(20, 20)
        Me.ListViewP2.MultiSelect = False
        Me.ListViewP2.Name = "ListViewP2"
        Me.ListViewP2.Size = New System.Drawing.Size(260, 300)
        Me.ListViewP2.TabIndex = 170
        Me.ListViewP2.TabStop = False
        Me.ListViewP2.UseCompatibleStateImageBehavior = False
        Me.ListViewP2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Email addresses"
        Me.ColumnHeader5.Width = 144
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Files"
        Me.ColumnHeader6.Width = 0
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "TSecs"
        Me.ColumnHeader7.Width = 0
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Ticks"
        Me.ColumnHeader8.Width = 0
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Width = 0
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Timer2
        '
        Me.Timer2.Interval = 3500
        '
        'Timer3
        '
        Me.Timer3.Enabled = True
        Me.Timer3.Interval = 250
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.MediumSeaGreen
        Me.Label7.Location = New System.Drawing.Point(270, 480)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(214, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Some changes will take effect after a restart"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TimerO
        '
        Me.TimerO.Enabled = True
        Me.TimerO.Interval = 50
        '
        'Preferences1
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(754, 540)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.CheckBox03)
        Me.Controls.Add(Me.GroupBoxB1)
        Me.Controls.Add(Me.CheckBox02)
        Me.Controls.Add(Me.GroupBoxB2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Preferences1"
        Me.Opacity = 0R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Preferences1"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBoxB1.ResumeLayout(False)
        Me.GroupBoxB1.PerformLayout()
        Me.GroupBoxB2.ResumeLayout(False)
        Me.GroupBoxB2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBoxC1.ResumeLayout(False)
        CType(Me.PictureBoxC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxC1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer0 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents UndoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBoxB1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonB4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonB3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonB2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonB1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxB2 As System.Windows.Forms.GroupBox
    Friend WithEvents SelectButtonB1 As System.Windows.Forms.Button
    Friend WithEvents PathBoxB1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ShowButton1 As System.Windows.Forms.Button
    Friend WithEvents SystemPath1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents CheckBox03 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox02 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox01 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OpenButton1 As System.Windows.Forms.Button
    Friend WithEvents PathBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents CheckBox05 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox04 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox07 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox06 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox08 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents PictureBoxC1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxC2 As System.Windows.Forms.PictureBox
    Friend WithEvents ListViewP1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GroupBoxC1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DelButtonC1 As System.Windows.Forms.Button
    Friend WithEvents CheckBox09 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelC6 As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents UneditButtonD1 As System.Windows.Forms.Button
    Friend WithEvents EditButtonD1 As System.Windows.Forms.Button
    Friend WithEvents TextBoxD12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxD11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxD10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxD9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxD8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxD7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxD6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxD5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxD4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxD3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxD2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxD1 As System.Windows.Forms.TextBox
    Friend WithEvents DefaultButtonD1 As System.Windows.Forms.Button
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents ListViewP2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents EditButtonE1 As System.Windows.Forms.Button
    Friend WithEvents NewButtonE1 As System.Windows.Forms.Button
    Friend WithEvents EmailBoxA1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents CheckBox0a As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents DelButtonE1 As System.Windows.Forms.Button
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TimerO As System.Windows.Forms.Timer
End Class
