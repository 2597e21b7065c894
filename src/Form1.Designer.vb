Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QuitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowEDiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseEDiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MyAppsWebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UsersGuideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VersionHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.PreferencesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutMyAppToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UndoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.CutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.SelectAllToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.Form4HBox1 = New System.Windows.Forms.TextBox
        Me.Form4Box1 = New System.Windows.Forms.TextBox
        Me.Form4WBox1 = New System.Windows.Forms.TextBox
        Me.Form4TBox1 = New System.Windows.Forms.TextBox
        Me.Form4LBox1 = New System.Windows.Forms.TextBox
        Me.Form3HBox1 = New System.Windows.Forms.TextBox
        Me.Form3Box1 = New System.Windows.Forms.TextBox
        Me.Form3WBox1 = New System.Windows.Forms.TextBox
        Me.Form3TBox1 = New System.Windows.Forms.TextBox
        Me.Form3LBox1 = New System.Windows.Forms.TextBox
        Me.Form2HBox1 = New System.Windows.Forms.TextBox
        Me.Form2Box1 = New System.Windows.Forms.TextBox
        Me.Form2WBox1 = New System.Windows.Forms.TextBox
        Me.Form2TBox1 = New System.Windows.Forms.TextBox
        Me.Form2LBox1 = New System.Windows.Forms.TextBox
        Me.FormPHBox1 = New System.Windows.Forms.TextBox
        Me.FormPLBox1 = New System.Windows.Forms.TextBox
        Me.FormPBox1 = New System.Windows.Forms.TextBox
        Me.FormPWBox1 = New System.Windows.Forms.TextBox
        Me.FormPTBox1 = New System.Windows.Forms.TextBox
        Me.HeightBox0 = New System.Windows.Forms.TextBox
        Me.WidthBox0 = New System.Windows.Forms.TextBox
        Me.HeightBox1 = New System.Windows.Forms.TextBox
        Me.WidthBox1 = New System.Windows.Forms.TextBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.DiceButton03 = New System.Windows.Forms.Button
        Me.WebButton05 = New System.Windows.Forms.Button
        Me.CopyButton11 = New System.Windows.Forms.Button
        Me.CopyButton07 = New System.Windows.Forms.Button
        Me.CopyButton10 = New System.Windows.Forms.Button
        Me.CopyButton06 = New System.Windows.Forms.Button
        Me.CopyButton09 = New System.Windows.Forms.Button
        Me.CopyButton05 = New System.Windows.Forms.Button
        Me.CopyButton08 = New System.Windows.Forms.Button
        Me.CopyButton04 = New System.Windows.Forms.Button
        Me.CopyButton03 = New System.Windows.Forms.Button
        Me.CopyButton02 = New System.Windows.Forms.Button
        Me.CopyButton01 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ValidPicture01 = New System.Windows.Forms.PictureBox
        Me.CheckBoxB03 = New System.Windows.Forms.CheckBox
        Me.CheckBoxB02 = New System.Windows.Forms.CheckBox
        Me.SecsBox06 = New System.Windows.Forms.TextBox
        Me.TextBox03a = New System.Windows.Forms.TextBox
        Me.TextBox02a = New System.Windows.Forms.TextBox
        Me.DateBox06 = New System.Windows.Forms.DateTimePicker
        Me.TextBox08 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox04 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox07 = New System.Windows.Forms.TextBox
        Me.TextBox09 = New System.Windows.Forms.TextBox
        Me.TextBox03 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox02 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox05 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBox01 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.OpenButton1 = New System.Windows.Forms.Button
        Me.CancelButton1 = New System.Windows.Forms.Button
        Me.SaveButton1 = New System.Windows.Forms.Button
        Me.CatIndexBox1 = New System.Windows.Forms.TextBox
        Me.CategoryBox1 = New System.Windows.Forms.TextBox
        Me.CategoryButtonR = New System.Windows.Forms.Button
        Me.CategoryButtonL = New System.Windows.Forms.Button
        Me.CategoryButtonE = New System.Windows.Forms.Button
        Me.CategoryButtonT = New System.Windows.Forms.Button
        Me.DeleteButton1 = New System.Windows.Forms.Button
        Me.CopyButton12 = New System.Windows.Forms.Button
        Me.EditButton1 = New System.Windows.Forms.Button
        Me.NewButton1 = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.RTextBox12 = New System.Windows.Forms.RichTextBox
        Me.DataGridView0 = New System.Windows.Forms.DataGridView
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBoxS1 = New System.Windows.Forms.GroupBox
        Me.LabelS12 = New System.Windows.Forms.Label
        Me.RTextBoxS12 = New System.Windows.Forms.RichTextBox
        Me.CheckBoxB03s = New System.Windows.Forms.CheckBox
        Me.CheckBoxB02s = New System.Windows.Forms.CheckBox
        Me.TextBoxS03a = New System.Windows.Forms.TextBox
        Me.TextBoxS02a = New System.Windows.Forms.TextBox
        Me.DateBoxS06 = New System.Windows.Forms.DateTimePicker
        Me.TextBoxS08 = New System.Windows.Forms.TextBox
        Me.TextBoxS10 = New System.Windows.Forms.TextBox
        Me.TextBoxS04 = New System.Windows.Forms.TextBox
        Me.LabelS8 = New System.Windows.Forms.Label
        Me.LabelS10 = New System.Windows.Forms.Label
        Me.LabelS4 = New System.Windows.Forms.Label
        Me.TextBoxS07 = New System.Windows.Forms.TextBox
        Me.TextBoxS09 = New System.Windows.Forms.TextBox
        Me.TextBoxS03 = New System.Windows.Forms.TextBox
        Me.LabelS7 = New System.Windows.Forms.Label
        Me.LabelS9 = New System.Windows.Forms.Label
        Me.LabelS3 = New System.Windows.Forms.Label
        Me.TextBoxS02 = New System.Windows.Forms.TextBox
        Me.LabelS6 = New System.Windows.Forms.Label
        Me.TextBoxS11 = New System.Windows.Forms.TextBox
        Me.LabelS2 = New System.Windows.Forms.Label
        Me.TextBoxS05 = New System.Windows.Forms.TextBox
        Me.LabelS11 = New System.Windows.Forms.Label
        Me.TextBoxS01 = New System.Windows.Forms.TextBox
        Me.LabelS5 = New System.Windows.Forms.Label
        Me.LabelS1 = New System.Windows.Forms.Label
        Me.ListViewS1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.CheckBoxS1 = New System.Windows.Forms.CheckBox
        Me.SearchBox1 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.SearchButton1 = New System.Windows.Forms.Button
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Form3aHBox1 = New System.Windows.Forms.TextBox
        Me.Form3aBox1 = New System.Windows.Forms.TextBox
        Me.Form3aWBox1 = New System.Windows.Forms.TextBox
        Me.Form3aTBox1 = New System.Windows.Forms.TextBox
        Me.Form3aLBox1 = New System.Windows.Forms.TextBox
        Me.DataGridView3 = New System.Windows.Forms.DataGridView
        Me.ListButton3 = New System.Windows.Forms.Button
        Me.ListButton0 = New System.Windows.Forms.Button
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridView4 = New System.Windows.Forms.DataGridView
        Me.Form3bHBox1 = New System.Windows.Forms.TextBox
        Me.Form3bBox1 = New System.Windows.Forms.TextBox
        Me.Form3bWBox1 = New System.Windows.Forms.TextBox
        Me.Form3bTBox1 = New System.Windows.Forms.TextBox
        Me.Form3bLBox1 = New System.Windows.Forms.TextBox
        Me.DataBox4 = New System.Windows.Forms.TextBox
        Me.DataBox3 = New System.Windows.Forms.TextBox
        Me.DataGridView5 = New System.Windows.Forms.DataGridView
        Me.DataBox5 = New System.Windows.Forms.TextBox
        Me.ListButton5 = New System.Windows.Forms.Button
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.DataBox1 = New System.Windows.Forms.TextBox
        Me.TimerO = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.ValidPicture01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBoxS1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.WindowToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(824, 24)
        Me.MenuStrip1.TabIndex = 0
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
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem, Me.ToolStripSeparator2, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripSeparator4, Me.SelectAllToolStripMenuItem})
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
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(160, 6)
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select All"
        '
        'WindowToolStripMenuItem
        '
        Me.WindowToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowEDiceToolStripMenuItem, Me.CloseEDiceToolStripMenuItem})
        Me.WindowToolStripMenuItem.Name = "WindowToolStripMenuItem"
        Me.WindowToolStripMenuItem.Size = New System.Drawing.Size(51, 20)
        Me.WindowToolStripMenuItem.Text = "eDice"
        '
        'ShowEDiceToolStripMenuItem
        '
        Me.ShowEDiceToolStripMenuItem.Name = "ShowEDiceToolStripMenuItem"
        Me.ShowEDiceToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.ShowEDiceToolStripMenuItem.Text = "Show eDice"
        '
        'CloseEDiceToolStripMenuItem
        '
        Me.CloseEDiceToolStripMenuItem.Name = "CloseEDiceToolStripMenuItem"
        Me.CloseEDiceToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.CloseEDiceToolStripMenuItem.Text = "Close eDice"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MyAppsWebsiteToolStripMenuItem, Me.UsersGuideToolStripMenuItem, Me.VersionHistoryToolStripMenuItem, Me.SupportToolStripMenuItem, Me.ToolStripSeparator1, Me.PreferencesToolStripMenuItem, Me.AboutMyAppToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(45, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'MyAppsWebsiteToolStripMenuItem
        '
        Me.MyAppsWebsiteToolStripMenuItem.Name = "MyAppsWebsiteToolStripMenuItem"
        Me.MyAppsWebsiteToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.MyAppsWebsiteToolStripMenuItem.Text = "xAccounts' Website"
        '
        'UsersGuideToolStripMenuItem
        '
        Me.UsersGuideToolStripMenuItem.Name = "UsersGuideToolStripMenuItem"
        Me.UsersGuideToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.UsersGuideToolStripMenuItem.Text = "User's Guide"
        '
        'VersionHistoryToolStripMenuItem
        '
        Me.VersionHistoryToolStripMenuItem.Name = "VersionHistoryToolStripMenuItem"
        Me.VersionHistoryToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.VersionHistoryToolStripMenuItem.Text = "Version History"
        '
        'SupportToolStripMenuItem
        '
        Me.SupportToolStripMenuItem.Name = "SupportToolStripMenuItem"
        Me.SupportToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.SupportToolStripMenuItem.Text = "Support"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(177, 6)
        '
        'PreferencesToolStripMenuItem
        '
        Me.PreferencesToolStripMenuItem.Name = "PreferencesToolStripMenuItem"
        Me.PreferencesToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
        Me.PreferencesToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.PreferencesToolStripMenuItem.Text = "Preferences"
        '
        'AboutMyAppToolStripMenuItem
        '
        Me.AboutMyAppToolStripMenuItem.Name = "AboutMyAppToolStripMenuItem"
        Me.AboutMyAppToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AboutMyAppToolStripMenuItem.Text = "About xAccounts"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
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
        'Form4HBox1
        '
        Me.Form4HBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form4HBox1.Location = New System.Drawing.Point(140, 795)
        Me.Form4HBox1.Name = "Form4HBox1"
        Me.Form4HBox1.ShortcutsEnabled = False
        Me.Form4HBox1.Size = New System.Drawing.Size(30, 20)
        Me.Form4HBox1.TabIndex = 100
        Me.Form4HBox1.TabStop = False
        Me.Form4HBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form4HBox1.Visible = False
        '
        'Form4Box1
        '
        Me.Form4Box1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form4Box1.Location = New System.Drawing.Point(10, 795)
        Me.Form4Box1.Name = "Form4Box1"
        Me.Form4Box1.ShortcutsEnabled = False
        Me.Form4Box1.Size = New System.Drawing.Size(20, 20)
        Me.Form4Box1.TabIndex = 96
        Me.Form4Box1.TabStop = False
        Me.Form4Box1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form4Box1.Visible = False
        '
        'Form4WBox1
        '
        Me.Form4WBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form4WBox1.Location = New System.Drawing.Point(105, 795)
        Me.Form4WBox1.Name = "Form4WBox1"
        Me.Form4WBox1.ShortcutsEnabled = False
        Me.Form4WBox1.Size = New System.Drawing.Size(30, 20)
        Me.Form4WBox1.TabIndex = 99
        Me.Form4WBox1.TabStop = False
        Me.Form4WBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form4WBox1.Visible = False
        '
        'Form4TBox1
        '
        Me.Form4TBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form4TBox1.Location = New System.Drawing.Point(70, 795)
        Me.Form4TBox1.Name = "Form4TBox1"
        Me.Form4TBox1.ShortcutsEnabled = False
        Me.Form4TBox1.Size = New System.Drawing.Size(30, 20)
        Me.Form4TBox1.TabIndex = 98
        Me.Form4TBox1.TabStop = False
        Me.Form4TBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form4TBox1.Visible = False
        '
        'Form4LBox1
        '
        Me.Form4LBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form4LBox1.Location = New System.Drawing.Point(35, 795)
        Me.Form4LBox1.Name = "Form4LBox1"
        Me.Form4LBox1.ShortcutsEnabled = False
        Me.Form4LBox1.Size = New System.Drawing.Size(30, 20)
        Me.Form4LBox1.TabIndex = 97
        Me.Form4LBox1.TabStop = False
        Me.Form4LBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form4LBox1.Visible = False
        '
        'Form3HBox1
        '
        Me.Form3HBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form3HBox1.Location = New System.Drawing.Point(140, 720)
        Me.Form3HBox1.Name = "Form3HBox1"
        Me.Form3HBox1.ShortcutsEnabled = False
        Me.Form3HBox1.Size = New System.Drawing.Size(30, 20)
        Me.Form3HBox1.TabIndex = 95
        Me.Form3HBox1.TabStop = False
        Me.Form3HBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3HBox1.Visible = False
        '
        'Form3Box1
        '
        Me.Form3Box1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form3Box1.Location = New System.Drawing.Point(10, 720)
        Me.Form3Box1.Name = "Form3Box1"
        Me.Form3Box1.ShortcutsEnabled = False
        Me.Form3Box1.Size = New System.Drawing.Size(20, 20)
        Me.Form3Box1.TabIndex = 91
        Me.Form3Box1.TabStop = False
        Me.Form3Box1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3Box1.Visible = False
        '
        'Form3WBox1
        '
        Me.Form3WBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form3WBox1.Location = New System.Drawing.Point(105, 720)
        Me.Form3WBox1.Name = "Form3WBox1"
        Me.Form3WBox1.ShortcutsEnabled = False
        Me.Form3WBox1.Size = New System.Drawing.Size(30, 20)
        Me.Form3WBox1.TabIndex = 94
        Me.Form3WBox1.TabStop = False
        Me.Form3WBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3WBox1.Visible = False
        '
        'Form3TBox1
        '
        Me.Form3TBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form3TBox1.Location = New System.Drawing.Point(70, 720)
        Me.Form3TBox1.Name = "Form3TBox1"
        Me.Form3TBox1.ShortcutsEnabled = False
        Me.Form3TBox1.Size = New System.Drawing.Size(30, 20)
        Me.Form3TBox1.TabIndex = 93
        Me.Form3TBox1.TabStop = False
        Me.Form3TBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3TBox1.Visible = False
        '
        'Form3LBox1
        '
        Me.Form3LBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form3LBox1.Location = New System.Drawing.Point(35, 720)
        Me.Form3LBox1.Name = "Form3LBox1"
        Me.Form3LBox1.ShortcutsEnabled = False
        Me.Form3LBox1.Size = New System.Drawing.Size(30, 20)
        Me.Form3LBox1.TabIndex = 92
        Me.Form3LBox1.TabStop = False
        Me.Form3LBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3LBox1.Visible = False
        '
        'Form2HBox1
        '
        Me.Form2HBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form2HBox1.Location = New System.Drawing.Point(140, 695)
        Me.Form2HBox1.Name = "Form2HBox1"
        Me.Form2HBox1.ShortcutsEnabled = False
        Me.Form2HBox1.Size = New System.Drawing.Size(30, 20)
        Me.Form2HBox1.TabIndex = 90
        Me.Form2HBox1.TabStop = False
        Me.Form2HBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form2HBox1.Visible = False
        '
        'Form2Box1
        '
        Me.Form2Box1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form2Box1.Location = New System.Drawing.Point(10, 695)
        Me.Form2Box1.Name = "Form2Box1"
        Me.Form2Box1.ShortcutsEnabled = False
        Me.Form2Box1.Size = New System.Drawing.Size(20, 20)
        Me.Form2Box1.TabIndex = 86
        Me.Form2Box1.TabStop = False
        Me.Form2Box1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form2Box1.Visible = False
        '
        'Form2WBox1
        '
        Me.Form2WBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form2WBox1.Location = New System.Drawing.Point(105, 695)
        Me.Form2WBox1.Name = "Form2WBox1"
        Me.Form2WBox1.ShortcutsEnabled = False
        Me.Form2WBox1.Size = New System.Drawing.Size(30, 20)
        Me.Form2WBox1.TabIndex = 89
        Me.Form2WBox1.TabStop = False
        Me.Form2WBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form2WBox1.Visible = False
        '
        'Form2TBox1
        '
        Me.Form2TBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form2TBox1.Location = New System.Drawing.Point(70, 695)
        Me.Form2TBox1.Name = "Form2TBox1"
        Me.Form2TBox1.ShortcutsEnabled = False
        Me.Form2TBox1.Size = New System.Drawing.Size(30, 20)
        Me.Form2TBox1.TabIndex = 88
        Me.Form2TBox1.TabStop = False
        Me.Form2TBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form2TBox1.Visible = False
        '
        'Form2LBox1
        '
        Me.Form2LBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form2LBox1.Location = New System.Drawing.Point(35, 695)
        Me.Form2LBox1.Name = "Form2LBox1"
        Me.Form2LBox1.ShortcutsEnabled = False
        Me.Form2LBox1.Size = New System.Drawing.Size(30, 20)
        Me.Form2LBox1.TabIndex = 87
        Me.Form2LBox1.TabStop = False
        Me.Form2LBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form2LBox1.Visible = False
        '
        'FormPHBox1
        '
        Me.FormPHBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FormPHBox1.Location = New System.Drawing.Point(140, 670)
        Me.FormPHBox1.Name = "FormPHBox1"
        Me.FormPHBox1.ShortcutsEnabled = False
        Me.FormPHBox1.Size = New System.Drawing.Size(30, 20)
        Me.FormPHBox1.TabIndex = 105
        Me.FormPHBox1.TabStop = False
        Me.FormPHBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FormPHBox1.Visible = False
        '
        'FormPLBox1
        '
        Me.FormPLBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FormPLBox1.Location = New System.Drawing.Point(35, 670)
        Me.FormPLBox1.Name = "FormPLBox1"
        Me.FormPLBox1.ShortcutsEnabled = False
        Me.FormPLBox1.Size = New System.Drawing.Size(30, 20)
        Me.FormPLBox1.TabIndex = 102
        Me.FormPLBox1.TabStop = False
        Me.FormPLBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FormPLBox1.Visible = False
        '
        'FormPBox1
        '
        Me.FormPBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FormPBox1.Location = New System.Drawing.Point(10, 670)
        Me.FormPBox1.Name = "FormPBox1"
        Me.FormPBox1.ShortcutsEnabled = False
        Me.FormPBox1.Size = New System.Drawing.Size(20, 20)
        Me.FormPBox1.TabIndex = 101
        Me.FormPBox1.TabStop = False
        Me.FormPBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FormPBox1.Visible = False
        '
        'FormPWBox1
        '
        Me.FormPWBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FormPWBox1.Location = New System.Drawing.Point(105, 670)
        Me.FormPWBox1.Name = "FormPWBox1"
        Me.FormPWBox1.ShortcutsEnabled = False
        Me.FormPWBox1.Size = New System.Drawing.Size(30, 20)
        Me.FormPWBox1.TabIndex = 104
        Me.FormPWBox1.TabStop = False
        Me.FormPWBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FormPWBox1.Visible = False
        '
        'FormPTBox1
        '
        Me.FormPTBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FormPTBox1.Location = New System.Drawing.Point(70, 670)
        Me.FormPTBox1.Name = "FormPTBox1"
        Me.FormPTBox1.ShortcutsEnabled = False
        Me.FormPTBox1.Size = New System.Drawing.Size(30, 20)
        Me.FormPTBox1.TabIndex = 103
        Me.FormPTBox1.TabStop = False
        Me.FormPTBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FormPTBox1.Visible = False
        '
        'HeightBox0
        '
        Me.HeightBox0.Location = New System.Drawing.Point(218, 670)
        Me.HeightBox0.Name = "HeightBox0"
        Me.HeightBox0.ReadOnly = True
        Me.HeightBox0.Size = New System.Drawing.Size(40, 20)
        Me.HeightBox0.TabIndex = 140
        Me.HeightBox0.TabStop = False
        Me.HeightBox0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.HeightBox0.Visible = False
        '
        'WidthBox0
        '
        Me.WidthBox0.Location = New System.Drawing.Point(175, 670)
        Me.WidthBox0.Name = "WidthBox0"
        Me.WidthBox0.ReadOnly = True
        Me.WidthBox0.Size = New System.Drawing.Size(40, 20)
        Me.WidthBox0.TabIndex = 139
        Me.WidthBox0.TabStop = False
        Me.WidthBox0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.WidthBox0.Visible = False
        '
        'HeightBox1
        '
        Me.HeightBox1.Location = New System.Drawing.Point(218, 694)
        Me.HeightBox1.Name = "HeightBox1"
        Me.HeightBox1.ReadOnly = True
        Me.HeightBox1.Size = New System.Drawing.Size(40, 20)
        Me.HeightBox1.TabIndex = 138
        Me.HeightBox1.TabStop = False
        Me.HeightBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.HeightBox1.Visible = False
        '
        'WidthBox1
        '
        Me.WidthBox1.Location = New System.Drawing.Point(175, 695)
        Me.WidthBox1.Name = "WidthBox1"
        Me.WidthBox1.ReadOnly = True
        Me.WidthBox1.Size = New System.Drawing.Size(40, 20)
        Me.WidthBox1.TabIndex = 137
        Me.WidthBox1.TabStop = False
        Me.WidthBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.WidthBox1.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(10, 40)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(804, 580)
        Me.TabControl1.TabIndex = 150
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(796, 554)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Accounts"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.DiceButton03)
        Me.GroupBox3.Controls.Add(Me.WebButton05)
        Me.GroupBox3.Controls.Add(Me.CopyButton11)
        Me.GroupBox3.Controls.Add(Me.CopyButton07)
        Me.GroupBox3.Controls.Add(Me.CopyButton10)
        Me.GroupBox3.Controls.Add(Me.CopyButton06)
        Me.GroupBox3.Controls.Add(Me.CopyButton09)
        Me.GroupBox3.Controls.Add(Me.CopyButton05)
        Me.GroupBox3.Controls.Add(Me.CopyButton08)
        Me.GroupBox3.Controls.Add(Me.CopyButton04)
        Me.GroupBox3.Controls.Add(Me.CopyButton03)
        Me.GroupBox3.Controls.Add(Me.CopyButton02)
        Me.GroupBox3.Controls.Add(Me.CopyButton01)
        Me.GroupBox3.Location = New System.Drawing.Point(710, 10)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(74, 530)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        '
        'DiceButton03
        '
        Me.DiceButton03.Location = New System.Drawing.Point(40, 128)
        Me.DiceButton03.Name = "DiceButton03"
        Me.DiceButton03.Size = New System.Drawing.Size(24, 24)
        Me.DiceButton03.TabIndex = 4
        Me.DiceButton03.TabStop = False
        Me.DiceButton03.UseVisualStyleBackColor = True
        Me.DiceButton03.Visible = False
        '
        'WebButton05
        '
        Me.WebButton05.Image = My.Resources.Resources.BtnGlobe
        Me.WebButton05.Location = New System.Drawing.Point(40, 218)
        Me.WebButton05.Name = "WebButton05"
        Me.WebButton05.Size = New System.Drawing.Size(24, 24)
        Me.WebButton05.TabIndex = 3
        Me.WebButton05.TabStop = False
        Me.WebButton05.UseVisualStyleBackColor = True
        '
        'CopyButton11
        '
        Me.CopyButton11.Image = CType(resources.GetObject("CopyButton11.Image"), System.Drawing.Image)
        Me.CopyButton11.Location = New System.Drawing.Point(10, 486)
        Me.CopyButton11.Name = "CopyButton11"
        Me.CopyButton11.Size = New System.Drawing.Size(24, 24)
        Me.CopyButton11.TabIndex = 2
        Me.CopyButton11.TabStop = False
        Me.CopyButton11.UseVisualStyleBackColor = True
        '
        'CopyButton07
        '
        Me.CopyButton07.Image = CType(resources.GetObject("CopyButton07.Image"), System.Drawing.Image)
        Me.CopyButton07.Location = New System.Drawing.Point(10, 306)
        Me.CopyButton07.Name = "CopyButton07"
        Me.CopyButton07.Size = New System.Drawing.Size(24, 24)
        Me.CopyButton07.TabIndex = 2
        Me.CopyButton07.TabStop = False
        Me.CopyButton07.UseVisualStyleBackColor = True
        '
        'CopyButton10
        '
        Me.CopyButton10.Image = CType(resources.GetObject("CopyButton10.Image"), System.Drawing.Image)
        Me.CopyButton10.Location = New System.Drawing.Point(10, 443)
        Me.CopyButton10.Name = "CopyButton10"
        Me.CopyButton10.Size = New System.Drawing.Size(24, 24)
        Me.CopyButton10.TabIndex = 2
        Me.CopyButton10.TabStop = False
        Me.CopyButton10.UseVisualStyleBackColor = True
        '
        'CopyButton06
        '
        Me.CopyButton06.Image = CType(resources.GetObject("CopyButton06.Image"), System.Drawing.Image)
        Me.CopyButton06.Location = New System.Drawing.Point(10, 263)
        Me.CopyButton06.Name = "CopyButton06"
        Me.CopyButton06.Size = New System.Drawing.Size(24, 24)
        Me.CopyButton06.TabIndex = 2
        Me.CopyButton06.TabStop = False
        Me.CopyButton06.UseVisualStyleBackColor = True
        '
        'CopyButton09
        '
        Me.CopyButton09.Image = CType(resources.GetObject("CopyButton09.Image"), System.Drawing.Image)
        Me.CopyButton09.Location = New System.Drawing.Point(10, 398)
        Me.CopyButton09.Name = "CopyButton09"
        Me.CopyButton09.Size = New System.Drawing.Size(24, 24)
        Me.CopyButton09.TabIndex = 2
        Me.CopyButton09.TabStop = False
        Me.CopyButton09.UseVisualStyleBackColor = True
        '
        'CopyButton05
        '
        Me.CopyButton05.Image = CType(resources.GetObject("CopyButton05.Image"), System.Drawing.Image)
        Me.CopyButton05.Location = New System.Drawing.Point(10, 218)
        Me.CopyButton05.Name = "CopyButton05"
        Me.CopyButton05.Size = New System.Drawing.Size(24, 24)
        Me.CopyButton05.TabIndex = 2
        Me.CopyButton05.TabStop = False
        Me.CopyButton05.UseVisualStyleBackColor = True
        '
        'CopyButton08
        '
        Me.CopyButton08.Image = CType(resources.GetObject("CopyButton08.Image"), System.Drawing.Image)
        Me.CopyButton08.Location = New System.Drawing.Point(10, 353)
        Me.CopyButton08.Name = "CopyButton08"
        Me.CopyButton08.Size = New System.Drawing.Size(24, 24)
        Me.CopyButton08.TabIndex = 2
        Me.CopyButton08.TabStop = False
        Me.CopyButton08.UseVisualStyleBackColor = True
        '
        'CopyButton04
        '
        Me.CopyButton04.Image = CType(resources.GetObject("CopyButton04.Image"), System.Drawing.Image)
        Me.CopyButton04.Location = New System.Drawing.Point(10, 173)
        Me.CopyButton04.Name = "CopyButton04"
        Me.CopyButton04.Size = New System.Drawing.Size(24, 24)
        Me.CopyButton04.TabIndex = 2
        Me.CopyButton04.TabStop = False
        Me.CopyButton04.UseVisualStyleBackColor = True
        '
        'CopyButton03
        '
        Me.CopyButton03.Image = CType(resources.GetObject("CopyButton03.Image"), System.Drawing.Image)
        Me.CopyButton03.Location = New System.Drawing.Point(10, 128)
        Me.CopyButton03.Name = "CopyButton03"
        Me.CopyButton03.Size = New System.Drawing.Size(24, 24)
        Me.CopyButton03.TabIndex = 2
        Me.CopyButton03.TabStop = False
        Me.CopyButton03.UseVisualStyleBackColor = True
        '
        'CopyButton02
        '
        Me.CopyButton02.Image = CType(resources.GetObject("CopyButton02.Image"), System.Drawing.Image)
        Me.CopyButton02.Location = New System.Drawing.Point(10, 83)
        Me.CopyButton02.Name = "CopyButton02"
        Me.CopyButton02.Size = New System.Drawing.Size(24, 24)
        Me.CopyButton02.TabIndex = 2
        Me.CopyButton02.TabStop = False
        Me.CopyButton02.UseVisualStyleBackColor = True
        '
        'CopyButton01
        '
        Me.CopyButton01.Image = CType(resources.GetObject("CopyButton01.Image"), System.Drawing.Image)
        Me.CopyButton01.Location = New System.Drawing.Point(10, 38)
        Me.CopyButton01.Name = "CopyButton01"
        Me.CopyButton01.Size = New System.Drawing.Size(24, 24)
        Me.CopyButton01.TabIndex = 2
        Me.CopyButton01.TabStop = False
        Me.CopyButton01.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ComboBox1)
        Me.GroupBox2.Controls.Add(Me.ValidPicture01)
        Me.GroupBox2.Controls.Add(Me.CheckBoxB03)
        Me.GroupBox2.Controls.Add(Me.CheckBoxB02)
        Me.GroupBox2.Controls.Add(Me.SecsBox06)
        Me.GroupBox2.Controls.Add(Me.TextBox03a)
        Me.GroupBox2.Controls.Add(Me.TextBox02a)
        Me.GroupBox2.Controls.Add(Me.DateBox06)
        Me.GroupBox2.Controls.Add(Me.TextBox08)
        Me.GroupBox2.Controls.Add(Me.TextBox10)
        Me.GroupBox2.Controls.Add(Me.TextBox04)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.TextBox07)
        Me.GroupBox2.Controls.Add(Me.TextBox09)
        Me.GroupBox2.Controls.Add(Me.TextBox03)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.TextBox02)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.TextBox11)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.TextBox05)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.TextBox01)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(360, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(340, 530)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Enabled = False
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"- Choose one -"})
        Me.ComboBox1.Location = New System.Drawing.Point(170, 175)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(150, 21)
        Me.ComboBox1.TabIndex = 167
        Me.ComboBox1.TabStop = False
        '
        'ValidPicture01
        '
        Me.ValidPicture01.Image = My.Resources.Resources.red
        Me.ValidPicture01.Location = New System.Drawing.Point(298, 15)
        Me.ValidPicture01.Name = "ValidPicture01"
        Me.ValidPicture01.Size = New System.Drawing.Size(22, 22)
        Me.ValidPicture01.TabIndex = 166
        Me.ValidPicture01.TabStop = False
        '
        'CheckBoxB03
        '
        Me.CheckBoxB03.AutoSize = True
        Me.CheckBoxB03.Location = New System.Drawing.Point(215, 132)
        Me.CheckBoxB03.Name = "CheckBoxB03"
        Me.CheckBoxB03.Size = New System.Drawing.Size(57, 17)
        Me.CheckBoxB03.TabIndex = 165
        Me.CheckBoxB03.Text = "Bullets"
        Me.CheckBoxB03.UseVisualStyleBackColor = True
        '
        'CheckBoxB02
        '
        Me.CheckBoxB02.AutoSize = True
        Me.CheckBoxB02.Location = New System.Drawing.Point(215, 88)
        Me.CheckBoxB02.Name = "CheckBoxB02"
        Me.CheckBoxB02.Size = New System.Drawing.Size(57, 17)
        Me.CheckBoxB02.TabIndex = 163
        Me.CheckBoxB02.Text = "Bullets"
        Me.CheckBoxB02.UseVisualStyleBackColor = True
        '
        'SecsBox06
        '
        Me.SecsBox06.Location = New System.Drawing.Point(219, 242)
        Me.SecsBox06.Name = "SecsBox06"
        Me.SecsBox06.ReadOnly = True
        Me.SecsBox06.Size = New System.Drawing.Size(100, 20)
        Me.SecsBox06.TabIndex = 6
        Me.SecsBox06.TabStop = False
        Me.SecsBox06.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SecsBox06.Visible = False
        '
        'TextBox03a
        '
        Me.TextBox03a.Location = New System.Drawing.Point(280, 130)
        Me.TextBox03a.Name = "TextBox03a"
        Me.TextBox03a.ReadOnly = True
        Me.TextBox03a.Size = New System.Drawing.Size(40, 20)
        Me.TextBox03a.TabIndex = 5
        Me.TextBox03a.TabStop = False
        Me.TextBox03a.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox02a
        '
        Me.TextBox02a.Location = New System.Drawing.Point(280, 85)
        Me.TextBox02a.Name = "TextBox02a"
        Me.TextBox02a.ReadOnly = True
        Me.TextBox02a.Size = New System.Drawing.Size(40, 20)
        Me.TextBox02a.TabIndex = 4
        Me.TextBox02a.TabStop = False
        Me.TextBox02a.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DateBox06
        '
        Me.DateBox06.Checked = False
        Me.DateBox06.Enabled = False
        Me.DateBox06.Location = New System.Drawing.Point(20, 265)
        Me.DateBox06.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.DateBox06.MinDate = New Date(1990, 1, 1, 0, 0, 0, 0)
        Me.DateBox06.Name = "DateBox06"
        Me.DateBox06.Size = New System.Drawing.Size(300, 20)
        Me.DateBox06.TabIndex = 6
        '
        'TextBox08
        '
        Me.TextBox08.Enabled = False
        Me.TextBox08.Location = New System.Drawing.Point(20, 355)
        Me.TextBox08.Name = "TextBox08"
        Me.TextBox08.Size = New System.Drawing.Size(300, 20)
        Me.TextBox08.TabIndex = 8
        '
        'TextBox10
        '
        Me.TextBox10.Enabled = False
        Me.TextBox10.Location = New System.Drawing.Point(20, 445)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(300, 20)
        Me.TextBox10.TabIndex = 10
        '
        'TextBox04
        '
        Me.TextBox04.Enabled = False
        Me.TextBox04.Location = New System.Drawing.Point(20, 175)
        Me.TextBox04.Name = "TextBox04"
        Me.TextBox04.Size = New System.Drawing.Size(140, 20)
        Me.TextBox04.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 335)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Untitled 2: "
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(20, 425)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Untitled 4: "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 155)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Email address: "
        '
        'TextBox07
        '
        Me.TextBox07.Enabled = False
        Me.TextBox07.Location = New System.Drawing.Point(20, 310)
        Me.TextBox07.Name = "TextBox07"
        Me.TextBox07.Size = New System.Drawing.Size(300, 20)
        Me.TextBox07.TabIndex = 7
        '
        'TextBox09
        '
        Me.TextBox09.Enabled = False
        Me.TextBox09.Location = New System.Drawing.Point(20, 400)
        Me.TextBox09.Name = "TextBox09"
        Me.TextBox09.Size = New System.Drawing.Size(300, 20)
        Me.TextBox09.TabIndex = 9
        '
        'TextBox03
        '
        Me.TextBox03.Enabled = False
        Me.TextBox03.Location = New System.Drawing.Point(20, 130)
        Me.TextBox03.Name = "TextBox03"
        Me.TextBox03.Size = New System.Drawing.Size(180, 20)
        Me.TextBox03.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(20, 290)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Untitled 1: "
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(20, 380)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Untitled 3: "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Password: "
        '
        'TextBox02
        '
        Me.TextBox02.Enabled = False
        Me.TextBox02.Location = New System.Drawing.Point(20, 85)
        Me.TextBox02.Name = "TextBox02"
        Me.TextBox02.Size = New System.Drawing.Size(180, 20)
        Me.TextBox02.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(20, 245)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Creation date: "
        '
        'TextBox11
        '
        Me.TextBox11.Enabled = False
        Me.TextBox11.Location = New System.Drawing.Point(20, 490)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(300, 20)
        Me.TextBox11.TabIndex = 11
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Username: "
        '
        'TextBox05
        '
        Me.TextBox05.Enabled = False
        Me.TextBox05.Location = New System.Drawing.Point(20, 220)
        Me.TextBox05.Name = "TextBox05"
        Me.TextBox05.Size = New System.Drawing.Size(300, 20)
        Me.TextBox05.TabIndex = 5
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(20, 470)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Untitled 5: "
        '
        'TextBox01
        '
        Me.TextBox01.Enabled = False
        Me.TextBox01.Location = New System.Drawing.Point(20, 40)
        Me.TextBox01.Name = "TextBox01"
        Me.TextBox01.Size = New System.Drawing.Size(300, 20)
        Me.TextBox01.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 200)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Web site: "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Title: "
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.OpenButton1)
        Me.GroupBox1.Controls.Add(Me.CancelButton1)
        Me.GroupBox1.Controls.Add(Me.SaveButton1)
        Me.GroupBox1.Controls.Add(Me.CatIndexBox1)
        Me.GroupBox1.Controls.Add(Me.CategoryBox1)
        Me.GroupBox1.Controls.Add(Me.CategoryButtonR)
        Me.GroupBox1.Controls.Add(Me.CategoryButtonL)
        Me.GroupBox1.Controls.Add(Me.CategoryButtonE)
        Me.GroupBox1.Controls.Add(Me.CategoryButtonT)
        Me.GroupBox1.Controls.Add(Me.DeleteButton1)
        Me.GroupBox1.Controls.Add(Me.CopyButton12)
        Me.GroupBox1.Controls.Add(Me.EditButton1)
        Me.GroupBox1.Controls.Add(Me.NewButton1)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.RTextBox12)
        Me.GroupBox1.Controls.Add(Me.DataGridView0)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(340, 530)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'Label13
        '
        Me.Label13.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label13.Location = New System.Drawing.Point(110, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(220, 30)
        Me.Label13.TabIndex = 163
        Me.Label13.Text = "                    "
        '
        'OpenButton1
        '
        Me.OpenButton1.Location = New System.Drawing.Point(10, 14)
        Me.OpenButton1.Name = "OpenButton1"
        Me.OpenButton1.Size = New System.Drawing.Size(26, 26)
        Me.OpenButton1.TabIndex = 153
        Me.OpenButton1.TabStop = False
        Me.OpenButton1.Text = "←"
        Me.OpenButton1.UseVisualStyleBackColor = True
        '
        'CancelButton1
        '
        Me.CancelButton1.Enabled = False
        Me.CancelButton1.Location = New System.Drawing.Point(270, 365)
        Me.CancelButton1.Name = "CancelButton1"
        Me.CancelButton1.Size = New System.Drawing.Size(60, 23)
        Me.CancelButton1.TabIndex = 169
        Me.CancelButton1.TabStop = False
        Me.CancelButton1.Text = "Cancel"
        Me.CancelButton1.UseVisualStyleBackColor = True
        '
        'SaveButton1
        '
        Me.SaveButton1.Enabled = False
        Me.SaveButton1.Location = New System.Drawing.Point(204, 365)
        Me.SaveButton1.Name = "SaveButton1"
        Me.SaveButton1.Size = New System.Drawing.Size(60, 23)
        Me.SaveButton1.TabIndex = 168
        Me.SaveButton1.TabStop = False
        Me.SaveButton1.Text = "Save"
        Me.SaveButton1.UseVisualStyleBackColor = True
        '
        'CatIndexBox1
        '
        Me.CatIndexBox1.Location = New System.Drawing.Point(310, 44)
        Me.CatIndexBox1.Name = "CatIndexBox1"
        Me.CatIndexBox1.ReadOnly = True
        Me.CatIndexBox1.Size = New System.Drawing.Size(20, 20)
        Me.CatIndexBox1.TabIndex = 162
        Me.CatIndexBox1.TabStop = False
        Me.CatIndexBox1.Text = "0"
        Me.CatIndexBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CatIndexBox1.Visible = False
        '
        'CategoryBox1
        '
        Me.CategoryBox1.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.CategoryBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CategoryBox1.Location = New System.Drawing.Point(68, 308)
        Me.CategoryBox1.Name = "CategoryBox1"
        Me.CategoryBox1.ReadOnly = True
        Me.CategoryBox1.Size = New System.Drawing.Size(204, 20)
        Me.CategoryBox1.TabIndex = 167
        Me.CategoryBox1.TabStop = False
        Me.CategoryBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CategoryButtonR
        '
        Me.CategoryButtonR.Image = My.Resources.Resources.right
        Me.CategoryButtonR.Location = New System.Drawing.Point(276, 305)
        Me.CategoryButtonR.Name = "CategoryButtonR"
        Me.CategoryButtonR.Size = New System.Drawing.Size(26, 26)
        Me.CategoryButtonR.TabIndex = 166
        Me.CategoryButtonR.UseVisualStyleBackColor = True
        '
        'CategoryButtonL
        '
        Me.CategoryButtonL.Image = My.Resources.Resources.left
        Me.CategoryButtonL.Location = New System.Drawing.Point(38, 305)
        Me.CategoryButtonL.Name = "CategoryButtonL"
        Me.CategoryButtonL.Size = New System.Drawing.Size(26, 26)
        Me.CategoryButtonL.TabIndex = 165
        Me.CategoryButtonL.UseVisualStyleBackColor = True
        '
        'CategoryButtonE
        '
        Me.CategoryButtonE.Image = My.Resources.Resources.right_end
        Me.CategoryButtonE.Location = New System.Drawing.Point(304, 305)
        Me.CategoryButtonE.Name = "CategoryButtonE"
        Me.CategoryButtonE.Size = New System.Drawing.Size(26, 26)
        Me.CategoryButtonE.TabIndex = 164
        Me.CategoryButtonE.UseVisualStyleBackColor = True
        '
        'CategoryButtonT
        '
        Me.CategoryButtonT.Image = My.Resources.Resources.left_end
        Me.CategoryButtonT.Location = New System.Drawing.Point(10, 305)
        Me.CategoryButtonT.Name = "CategoryButtonT"
        Me.CategoryButtonT.Size = New System.Drawing.Size(26, 26)
        Me.CategoryButtonT.TabIndex = 162
        Me.CategoryButtonT.UseVisualStyleBackColor = True
        '
        'DeleteButton1
        '
        Me.DeleteButton1.Location = New System.Drawing.Point(10, 365)
        Me.DeleteButton1.Name = "DeleteButton1"
        Me.DeleteButton1.Size = New System.Drawing.Size(60, 23)
        Me.DeleteButton1.TabIndex = 18
        Me.DeleteButton1.Text = "Delete"
        Me.DeleteButton1.UseVisualStyleBackColor = True
        '
        'CopyButton12
        '
        Me.CopyButton12.Image = CType(resources.GetObject("CopyButton12.Image"), System.Drawing.Image)
        Me.CopyButton12.Location = New System.Drawing.Point(306, 394)
        Me.CopyButton12.Name = "CopyButton12"
        Me.CopyButton12.Size = New System.Drawing.Size(24, 24)
        Me.CopyButton12.TabIndex = 17
        Me.CopyButton12.TabStop = False
        Me.CopyButton12.UseVisualStyleBackColor = True
        '
        'EditButton1
        '
        Me.EditButton1.Enabled = False
        Me.EditButton1.Location = New System.Drawing.Point(204, 340)
        Me.EditButton1.Name = "EditButton1"
        Me.EditButton1.Size = New System.Drawing.Size(60, 23)
        Me.EditButton1.TabIndex = 15
        Me.EditButton1.TabStop = False
        Me.EditButton1.Text = "Edit"
        Me.EditButton1.UseVisualStyleBackColor = True
        '
        'NewButton1
        '
        Me.NewButton1.Location = New System.Drawing.Point(10, 340)
        Me.NewButton1.Name = "NewButton1"
        Me.NewButton1.Size = New System.Drawing.Size(60, 23)
        Me.NewButton1.TabIndex = 14
        Me.NewButton1.TabStop = False
        Me.NewButton1.Text = "New"
        Me.NewButton1.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(10, 400)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 13)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "Notes: "
        '
        'RTextBox12
        '
        Me.RTextBox12.ContextMenuStrip = Me.ContextMenuStrip1
        Me.RTextBox12.Enabled = False
        Me.RTextBox12.Location = New System.Drawing.Point(10, 420)
        Me.RTextBox12.Name = "RTextBox12"
        Me.RTextBox12.Size = New System.Drawing.Size(320, 90)
        Me.RTextBox12.TabIndex = 12
        Me.RTextBox12.Text = ""
        '
        'DataGridView0
        '
        Me.DataGridView0.AllowUserToAddRows = False
        Me.DataGridView0.AllowUserToDeleteRows = False
        Me.DataGridView0.AllowUserToResizeColumns = False
        Me.DataGridView0.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Lavender
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        Me.DataGridView0.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView0.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView0.Location = New System.Drawing.Point(10, 70)
        Me.DataGridView0.MultiSelect = False
        Me.DataGridView0.Name = "DataGridView0"
        Me.DataGridView0.ReadOnly = True
        Me.DataGridView0.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DataGridView0.RowHeadersVisible = False
        Me.DataGridView0.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView0.Size = New System.Drawing.Size(320, 230)
        Me.DataGridView0.TabIndex = 151
        Me.DataGridView0.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.DarkGray
        Me.PictureBox1.Location = New System.Drawing.Point(45, 15)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBoxS1)
        Me.TabPage2.Controls.Add(Me.ListViewS1)
        Me.TabPage2.Controls.Add(Me.CheckBoxS1)
        Me.TabPage2.Controls.Add(Me.SearchBox1)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.ComboBox2)
        Me.TabPage2.Controls.Add(Me.SearchButton1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(796, 554)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Search"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBoxS1
        '
        Me.GroupBoxS1.Controls.Add(Me.LabelS12)
        Me.GroupBoxS1.Controls.Add(Me.RTextBoxS12)
        Me.GroupBoxS1.Controls.Add(Me.CheckBoxB03s)
        Me.GroupBoxS1.Controls.Add(Me.CheckBoxB02s)
        Me.GroupBoxS1.Controls.Add(Me.TextBoxS03a)
        Me.GroupBoxS1.Controls.Add(Me.TextBoxS02a)
        Me.GroupBoxS1.Controls.Add(Me.DateBoxS06)
        Me.GroupBoxS1.Controls.Add(Me.TextBoxS08)
        Me.GroupBoxS1.Controls.Add(Me.TextBoxS10)
        Me.GroupBoxS1.Controls.Add(Me.TextBoxS04)
        Me.GroupBoxS1.Controls.Add(Me.LabelS8)
        Me.GroupBoxS1.Controls.Add(Me.LabelS10)
        Me.GroupBoxS1.Controls.Add(Me.LabelS4)
        Me.GroupBoxS1.Controls.Add(Me.TextBoxS07)
        Me.GroupBoxS1.Controls.Add(Me.TextBoxS09)
        Me.GroupBoxS1.Controls.Add(Me.TextBoxS03)
        Me.GroupBoxS1.Controls.Add(Me.LabelS7)
        Me.GroupBoxS1.Controls.Add(Me.LabelS9)
        Me.GroupBoxS1.Controls.Add(Me.LabelS3)
        Me.GroupBoxS1.Controls.Add(Me.TextBoxS02)
        Me.GroupBoxS1.Controls.Add(Me.LabelS6)
        Me.GroupBoxS1.Controls.Add(Me.TextBoxS11)
        Me.GroupBoxS1.Controls.Add(Me.LabelS2)
        Me.GroupBoxS1.Controls.Add(Me.TextBoxS05)
        Me.GroupBoxS1.Controls.Add(Me.LabelS11)
        Me.GroupBoxS1.Controls.Add(Me.TextBoxS01)
        Me.GroupBoxS1.Controls.Add(Me.LabelS5)
        Me.GroupBoxS1.Controls.Add(Me.LabelS1)
        Me.GroupBoxS1.Location = New System.Drawing.Point(365, 20)
        Me.GroupBoxS1.Name = "GroupBoxS1"
        Me.GroupBoxS1.Size = New System.Drawing.Size(420, 470)
        Me.GroupBoxS1.TabIndex = 172
        Me.GroupBoxS1.TabStop = False
        '
        'LabelS12
        '
        Me.LabelS12.AutoSize = True
        Me.LabelS12.Location = New System.Drawing.Point(15, 360)
        Me.LabelS12.Name = "LabelS12"
        Me.LabelS12.Size = New System.Drawing.Size(41, 13)
        Me.LabelS12.TabIndex = 221
        Me.LabelS12.Text = "Notes: "
        '
        'RTextBoxS12
        '
        Me.RTextBoxS12.ContextMenuStrip = Me.ContextMenuStrip1
        Me.RTextBoxS12.Enabled = False
        Me.RTextBoxS12.Location = New System.Drawing.Point(101, 357)
        Me.RTextBoxS12.Name = "RTextBoxS12"
        Me.RTextBoxS12.Size = New System.Drawing.Size(300, 90)
        Me.RTextBoxS12.TabIndex = 220
        Me.RTextBoxS12.Text = ""
        '
        'CheckBoxB03s
        '
        Me.CheckBoxB03s.AutoSize = True
        Me.CheckBoxB03s.Location = New System.Drawing.Point(295, 89)
        Me.CheckBoxB03s.Name = "CheckBoxB03s"
        Me.CheckBoxB03s.Size = New System.Drawing.Size(56, 17)
        Me.CheckBoxB03s.TabIndex = 219
        Me.CheckBoxB03s.Text = "Hide it"
        Me.CheckBoxB03s.UseVisualStyleBackColor = True
        '
        'CheckBoxB02s
        '
        Me.CheckBoxB02s.AutoSize = True
        Me.CheckBoxB02s.Location = New System.Drawing.Point(295, 60)
        Me.CheckBoxB02s.Name = "CheckBoxB02s"
        Me.CheckBoxB02s.Size = New System.Drawing.Size(56, 17)
        Me.CheckBoxB02s.TabIndex = 218
        Me.CheckBoxB02s.Text = "Hide it"
        Me.CheckBoxB02s.UseVisualStyleBackColor = True
        '
        'TextBoxS03a
        '
        Me.TextBoxS03a.Location = New System.Drawing.Point(360, 87)
        Me.TextBoxS03a.Name = "TextBoxS03a"
        Me.TextBoxS03a.ReadOnly = True
        Me.TextBoxS03a.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxS03a.TabIndex = 211
        Me.TextBoxS03a.TabStop = False
        Me.TextBoxS03a.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxS02a
        '
        Me.TextBoxS02a.Location = New System.Drawing.Point(360, 57)
        Me.TextBoxS02a.Name = "TextBoxS02a"
        Me.TextBoxS02a.ReadOnly = True
        Me.TextBoxS02a.Size = New System.Drawing.Size(40, 20)
        Me.TextBoxS02a.TabIndex = 208
        Me.TextBoxS02a.TabStop = False
        Me.TextBoxS02a.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DateBoxS06
        '
        Me.DateBoxS06.Checked = False
        Me.DateBoxS06.Enabled = False
        Me.DateBoxS06.Location = New System.Drawing.Point(100, 177)
        Me.DateBoxS06.MaxDate = New Date(9998, 12, 31, 0, 0, 0, 0)
        Me.DateBoxS06.MinDate = New Date(1990, 1, 1, 0, 0, 0, 0)
        Me.DateBoxS06.Name = "DateBoxS06"
        Me.DateBoxS06.Size = New System.Drawing.Size(300, 20)
        Me.DateBoxS06.TabIndex = 212
        '
        'TextBoxS08
        '
        Me.TextBoxS08.Enabled = False
        Me.TextBoxS08.Location = New System.Drawing.Point(100, 237)
        Me.TextBoxS08.Name = "TextBoxS08"
        Me.TextBoxS08.Size = New System.Drawing.Size(300, 20)
        Me.TextBoxS08.TabIndex = 214
        '
        'TextBoxS10
        '
        Me.TextBoxS10.Enabled = False
        Me.TextBoxS10.Location = New System.Drawing.Point(100, 297)
        Me.TextBoxS10.Name = "TextBoxS10"
        Me.TextBoxS10.Size = New System.Drawing.Size(300, 20)
        Me.TextBoxS10.TabIndex = 216
        '
        'TextBoxS04
        '
        Me.TextBoxS04.Enabled = False
        Me.TextBoxS04.Location = New System.Drawing.Point(100, 117)
        Me.TextBoxS04.Name = "TextBoxS04"
        Me.TextBoxS04.Size = New System.Drawing.Size(140, 20)
        Me.TextBoxS04.TabIndex = 209
        '
        'LabelS8
        '
        Me.LabelS8.AutoSize = True
        Me.LabelS8.Location = New System.Drawing.Point(15, 240)
        Me.LabelS8.Name = "LabelS8"
        Me.LabelS8.Size = New System.Drawing.Size(58, 13)
        Me.LabelS8.TabIndex = 202
        Me.LabelS8.Text = "Untitled 2: "
        '
        'LabelS10
        '
        Me.LabelS10.AutoSize = True
        Me.LabelS10.Location = New System.Drawing.Point(15, 300)
        Me.LabelS10.Name = "LabelS10"
        Me.LabelS10.Size = New System.Drawing.Size(58, 13)
        Me.LabelS10.TabIndex = 196
        Me.LabelS10.Text = "Untitled 4: "
        '
        'LabelS4
        '
        Me.LabelS4.AutoSize = True
        Me.LabelS4.Location = New System.Drawing.Point(15, 120)
        Me.LabelS4.Name = "LabelS4"
        Me.LabelS4.Size = New System.Drawing.Size(78, 13)
        Me.LabelS4.TabIndex = 197
        Me.LabelS4.Text = "Email address: "
        '
        'TextBoxS07
        '
        Me.TextBoxS07.Enabled = False
        Me.TextBoxS07.Location = New System.Drawing.Point(100, 207)
        Me.TextBoxS07.Name = "TextBoxS07"
        Me.TextBoxS07.Size = New System.Drawing.Size(300, 20)
        Me.TextBoxS07.TabIndex = 213
        '
        'TextBoxS09
        '
        Me.TextBoxS09.Enabled = False
        Me.TextBoxS09.Location = New System.Drawing.Point(100, 267)
        Me.TextBoxS09.Name = "TextBoxS09"
        Me.TextBoxS09.Size = New System.Drawing.Size(300, 20)
        Me.TextBoxS09.TabIndex = 215
        '
        'TextBoxS03
        '
        Me.TextBoxS03.Enabled = False
        Me.TextBoxS03.Location = New System.Drawing.Point(100, 87)
        Me.TextBoxS03.Name = "TextBoxS03"
        Me.TextBoxS03.Size = New System.Drawing.Size(180, 20)
        Me.TextBoxS03.TabIndex = 207
        '
        'LabelS7
        '
        Me.LabelS7.AutoSize = True
        Me.LabelS7.Location = New System.Drawing.Point(15, 210)
        Me.LabelS7.Name = "LabelS7"
        Me.LabelS7.Size = New System.Drawing.Size(58, 13)
        Me.LabelS7.TabIndex = 195
        Me.LabelS7.Text = "Untitled 1: "
        '
        'LabelS9
        '
        Me.LabelS9.AutoSize = True
        Me.LabelS9.Location = New System.Drawing.Point(15, 270)
        Me.LabelS9.Name = "LabelS9"
        Me.LabelS9.Size = New System.Drawing.Size(58, 13)
        Me.LabelS9.TabIndex = 200
        Me.LabelS9.Text = "Untitled 3: "
        '
        'LabelS3
        '
        Me.LabelS3.AutoSize = True
        Me.LabelS3.Location = New System.Drawing.Point(15, 90)
        Me.LabelS3.Name = "LabelS3"
        Me.LabelS3.Size = New System.Drawing.Size(59, 13)
        Me.LabelS3.TabIndex = 201
        Me.LabelS3.Text = "Password: "
        '
        'TextBoxS02
        '
        Me.TextBoxS02.Enabled = False
        Me.TextBoxS02.Location = New System.Drawing.Point(100, 57)
        Me.TextBoxS02.Name = "TextBoxS02"
        Me.TextBoxS02.Size = New System.Drawing.Size(180, 20)
        Me.TextBoxS02.TabIndex = 205
        '
        'LabelS6
        '
        Me.LabelS6.AutoSize = True
        Me.LabelS6.Location = New System.Drawing.Point(15, 180)
        Me.LabelS6.Name = "LabelS6"
        Me.LabelS6.Size = New System.Drawing.Size(76, 13)
        Me.LabelS6.TabIndex = 198
        Me.LabelS6.Text = "Creation date: "
        '
        'TextBoxS11
        '
        Me.TextBoxS11.Enabled = False
        Me.TextBoxS11.Location = New System.Drawing.Point(100, 327)
        Me.TextBoxS11.Name = "TextBoxS11"
        Me.TextBoxS11.Size = New System.Drawing.Size(300, 20)
        Me.TextBoxS11.TabIndex = 217
        '
        'LabelS2
        '
        Me.LabelS2.AutoSize = True
        Me.LabelS2.Location = New System.Drawing.Point(15, 60)
        Me.LabelS2.Name = "LabelS2"
        Me.LabelS2.Size = New System.Drawing.Size(61, 13)
        Me.LabelS2.TabIndex = 199
        Me.LabelS2.Text = "Username: "
        '
        'TextBoxS05
        '
        Me.TextBoxS05.Enabled = False
        Me.TextBoxS05.Location = New System.Drawing.Point(100, 147)
        Me.TextBoxS05.Name = "TextBoxS05"
        Me.TextBoxS05.Size = New System.Drawing.Size(300, 20)
        Me.TextBoxS05.TabIndex = 210
        '
        'LabelS11
        '
        Me.LabelS11.AutoSize = True
        Me.LabelS11.Location = New System.Drawing.Point(15, 330)
        Me.LabelS11.Name = "LabelS11"
        Me.LabelS11.Size = New System.Drawing.Size(58, 13)
        Me.LabelS11.TabIndex = 194
        Me.LabelS11.Text = "Untitled 5: "
        '
        'TextBoxS01
        '
        Me.TextBoxS01.Enabled = False
        Me.TextBoxS01.Location = New System.Drawing.Point(100, 27)
        Me.TextBoxS01.Name = "TextBoxS01"
        Me.TextBoxS01.Size = New System.Drawing.Size(300, 20)
        Me.TextBoxS01.TabIndex = 206
        '
        'LabelS5
        '
        Me.LabelS5.AutoSize = True
        Me.LabelS5.Location = New System.Drawing.Point(15, 150)
        Me.LabelS5.Name = "LabelS5"
        Me.LabelS5.Size = New System.Drawing.Size(55, 13)
        Me.LabelS5.TabIndex = 203
        Me.LabelS5.Text = "Web site: "
        '
        'LabelS1
        '
        Me.LabelS1.AutoSize = True
        Me.LabelS1.Location = New System.Drawing.Point(15, 30)
        Me.LabelS1.Name = "LabelS1"
        Me.LabelS1.Size = New System.Drawing.Size(33, 13)
        Me.LabelS1.TabIndex = 204
        Me.LabelS1.Text = "Title: "
        '
        'ListViewS1
        '
        Me.ListViewS1.AutoArrange = False
        Me.ListViewS1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12})
        Me.ListViewS1.FullRowSelect = True
        Me.ListViewS1.GridLines = True
        Me.ListViewS1.HideSelection = False
        Me.ListViewS1.Location = New System.Drawing.Point(20, 110)
        Me.ListViewS1.MultiSelect = False
        Me.ListViewS1.Name = "ListViewS1"
        Me.ListViewS1.Size = New System.Drawing.Size(310, 380)
        Me.ListViewS1.TabIndex = 171
        Me.ListViewS1.TabStop = False
        Me.ListViewS1.UseCompatibleStateImageBehavior = False
        Me.ListViewS1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Titles"
        Me.ColumnHeader1.Width = 140
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Usernames"
        Me.ColumnHeader2.Width = 0
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Passwords"
        Me.ColumnHeader3.Width = 0
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Email addresses"
        Me.ColumnHeader4.Width = 0
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Web sites"
        Me.ColumnHeader5.Width = 166
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Width = 0
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Width = 0
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Width = 0
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Width = 0
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Width = 0
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Width = 0
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Width = 0
        '
        'CheckBoxS1
        '
        Me.CheckBoxS1.AutoSize = True
        Me.CheckBoxS1.Location = New System.Drawing.Point(120, 75)
        Me.CheckBoxS1.Name = "CheckBoxS1"
        Me.CheckBoxS1.Size = New System.Drawing.Size(96, 17)
        Me.CheckBoxS1.TabIndex = 165
        Me.CheckBoxS1.Text = "Exact matches"
        Me.CheckBoxS1.UseVisualStyleBackColor = True
        '
        'SearchBox1
        '
        Me.SearchBox1.Enabled = False
        Me.SearchBox1.Location = New System.Drawing.Point(120, 50)
        Me.SearchBox1.Name = "SearchBox1"
        Me.SearchBox1.Size = New System.Drawing.Size(140, 20)
        Me.SearchBox1.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(20, 53)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(82, 13)
        Me.Label15.TabIndex = 164
        Me.Label15.Text = "Search phrase: "
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(20, 23)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(69, 13)
        Me.Label14.TabIndex = 163
        Me.Label14.Text = "Search field: "
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"- Choose one -", "Title", "Web site"})
        Me.ComboBox2.Location = New System.Drawing.Point(120, 20)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(140, 21)
        Me.ComboBox2.TabIndex = 162
        '
        'SearchButton1
        '
        Me.SearchButton1.Location = New System.Drawing.Point(270, 48)
        Me.SearchButton1.Name = "SearchButton1"
        Me.SearchButton1.Size = New System.Drawing.Size(66, 23)
        Me.SearchButton1.TabIndex = 161
        Me.SearchButton1.Text = "Search"
        Me.SearchButton1.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(260, 828)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(180, 71)
        Me.DataGridView1.TabIndex = 160
        Me.DataGridView1.TabStop = False
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 250
        '
        'Form3aHBox1
        '
        Me.Form3aHBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form3aHBox1.Location = New System.Drawing.Point(140, 745)
        Me.Form3aHBox1.Name = "Form3aHBox1"
        Me.Form3aHBox1.ShortcutsEnabled = False
        Me.Form3aHBox1.Size = New System.Drawing.Size(30, 20)
        Me.Form3aHBox1.TabIndex = 158
        Me.Form3aHBox1.TabStop = False
        Me.Form3aHBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3aHBox1.Visible = False
        '
        'Form3aBox1
        '
        Me.Form3aBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form3aBox1.Location = New System.Drawing.Point(10, 745)
        Me.Form3aBox1.Name = "Form3aBox1"
        Me.Form3aBox1.ShortcutsEnabled = False
        Me.Form3aBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form3aBox1.TabIndex = 154
        Me.Form3aBox1.TabStop = False
        Me.Form3aBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3aBox1.Visible = False
        '
        'Form3aWBox1
        '
        Me.Form3aWBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form3aWBox1.Location = New System.Drawing.Point(105, 745)
        Me.Form3aWBox1.Name = "Form3aWBox1"
        Me.Form3aWBox1.ShortcutsEnabled = False
        Me.Form3aWBox1.Size = New System.Drawing.Size(30, 20)
        Me.Form3aWBox1.TabIndex = 157
        Me.Form3aWBox1.TabStop = False
        Me.Form3aWBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3aWBox1.Visible = False
        '
        'Form3aTBox1
        '
        Me.Form3aTBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form3aTBox1.Location = New System.Drawing.Point(70, 745)
        Me.Form3aTBox1.Name = "Form3aTBox1"
        Me.Form3aTBox1.ShortcutsEnabled = False
        Me.Form3aTBox1.Size = New System.Drawing.Size(30, 20)
        Me.Form3aTBox1.TabIndex = 156
        Me.Form3aTBox1.TabStop = False
        Me.Form3aTBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3aTBox1.Visible = False
        '
        'Form3aLBox1
        '
        Me.Form3aLBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form3aLBox1.Location = New System.Drawing.Point(35, 745)
        Me.Form3aLBox1.Name = "Form3aLBox1"
        Me.Form3aLBox1.ShortcutsEnabled = False
        Me.Form3aLBox1.Size = New System.Drawing.Size(30, 20)
        Me.Form3aLBox1.TabIndex = 155
        Me.Form3aLBox1.TabStop = False
        Me.Form3aLBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3aLBox1.Visible = False
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.AllowUserToOrderColumns = True
        Me.DataGridView3.AllowUserToResizeRows = False
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView3.Location = New System.Drawing.Point(260, 670)
        Me.DataGridView3.MultiSelect = False
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.ReadOnly = True
        Me.DataGridView3.Size = New System.Drawing.Size(180, 130)
        Me.DataGridView3.TabIndex = 159
        Me.DataGridView3.TabStop = False
        '
        'ListButton3
        '
        Me.ListButton3.Location = New System.Drawing.Point(175, 770)
        Me.ListButton3.Name = "ListButton3"
        Me.ListButton3.Size = New System.Drawing.Size(66, 23)
        Me.ListButton3.TabIndex = 160
        Me.ListButton3.Text = "List"
        Me.ListButton3.UseVisualStyleBackColor = True
        '
        'ListButton0
        '
        Me.ListButton0.Location = New System.Drawing.Point(175, 721)
        Me.ListButton0.Name = "ListButton0"
        Me.ListButton0.Size = New System.Drawing.Size(66, 23)
        Me.ListButton0.TabIndex = 162
        Me.ListButton0.Text = "List"
        Me.ListButton0.UseVisualStyleBackColor = True
        '
        'Timer3
        '
        Me.Timer3.Enabled = True
        Me.Timer3.Interval = 250
        '
        'DataGridView4
        '
        Me.DataGridView4.AllowUserToAddRows = False
        Me.DataGridView4.AllowUserToDeleteRows = False
        Me.DataGridView4.AllowUserToOrderColumns = True
        Me.DataGridView4.AllowUserToResizeRows = False
        Me.DataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView4.Location = New System.Drawing.Point(445, 670)
        Me.DataGridView4.MultiSelect = False
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.ReadOnly = True
        Me.DataGridView4.Size = New System.Drawing.Size(180, 130)
        Me.DataGridView4.TabIndex = 163
        Me.DataGridView4.TabStop = False
        '
        'Form3bHBox1
        '
        Me.Form3bHBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form3bHBox1.Location = New System.Drawing.Point(140, 770)
        Me.Form3bHBox1.Name = "Form3bHBox1"
        Me.Form3bHBox1.ShortcutsEnabled = False
        Me.Form3bHBox1.Size = New System.Drawing.Size(30, 20)
        Me.Form3bHBox1.TabIndex = 168
        Me.Form3bHBox1.TabStop = False
        Me.Form3bHBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3bHBox1.Visible = False
        '
        'Form3bBox1
        '
        Me.Form3bBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form3bBox1.Location = New System.Drawing.Point(10, 770)
        Me.Form3bBox1.Name = "Form3bBox1"
        Me.Form3bBox1.ShortcutsEnabled = False
        Me.Form3bBox1.Size = New System.Drawing.Size(20, 20)
        Me.Form3bBox1.TabIndex = 164
        Me.Form3bBox1.TabStop = False
        Me.Form3bBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3bBox1.Visible = False
        '
        'Form3bWBox1
        '
        Me.Form3bWBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form3bWBox1.Location = New System.Drawing.Point(105, 770)
        Me.Form3bWBox1.Name = "Form3bWBox1"
        Me.Form3bWBox1.ShortcutsEnabled = False
        Me.Form3bWBox1.Size = New System.Drawing.Size(30, 20)
        Me.Form3bWBox1.TabIndex = 167
        Me.Form3bWBox1.TabStop = False
        Me.Form3bWBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3bWBox1.Visible = False
        '
        'Form3bTBox1
        '
        Me.Form3bTBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form3bTBox1.Location = New System.Drawing.Point(70, 770)
        Me.Form3bTBox1.Name = "Form3bTBox1"
        Me.Form3bTBox1.ShortcutsEnabled = False
        Me.Form3bTBox1.Size = New System.Drawing.Size(30, 20)
        Me.Form3bTBox1.TabIndex = 166
        Me.Form3bTBox1.TabStop = False
        Me.Form3bTBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3bTBox1.Visible = False
        '
        'Form3bLBox1
        '
        Me.Form3bLBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Form3bLBox1.Location = New System.Drawing.Point(35, 770)
        Me.Form3bLBox1.Name = "Form3bLBox1"
        Me.Form3bLBox1.ShortcutsEnabled = False
        Me.Form3bLBox1.Size = New System.Drawing.Size(30, 20)
        Me.Form3bLBox1.TabIndex = 165
        Me.Form3bLBox1.TabStop = False
        Me.Form3bLBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Form3bLBox1.Visible = False
        '
        'DataBox4
        '
        Me.DataBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DataBox4.Location = New System.Drawing.Point(472, 805)
        Me.DataBox4.Name = "DataBox4"
        Me.DataBox4.Size = New System.Drawing.Size(136, 20)
        Me.DataBox4.TabIndex = 0
        Me.DataBox4.TabStop = False
        Me.DataBox4.Text = "Category pictures"
        Me.DataBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DataBox3
        '
        Me.DataBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DataBox3.Location = New System.Drawing.Point(283, 805)
        Me.DataBox3.Name = "DataBox3"
        Me.DataBox3.Size = New System.Drawing.Size(136, 20)
        Me.DataBox3.TabIndex = 0
        Me.DataBox3.TabStop = False
        Me.DataBox3.Text = "Categories"
        Me.DataBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DataGridView5
        '
        Me.DataGridView5.AllowUserToAddRows = False
        Me.DataGridView5.AllowUserToDeleteRows = False
        Me.DataGridView5.AllowUserToOrderColumns = True
        Me.DataGridView5.AllowUserToResizeRows = False
        Me.DataGridView5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView5.Location = New System.Drawing.Point(630, 670)
        Me.DataGridView5.MultiSelect = False
        Me.DataGridView5.Name = "DataGridView5"
        Me.DataGridView5.ReadOnly = True
        Me.DataGridView5.Size = New System.Drawing.Size(180, 130)
        Me.DataGridView5.TabIndex = 163
        Me.DataGridView5.TabStop = False
        '
        'DataBox5
        '
        Me.DataBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DataBox5.Location = New System.Drawing.Point(650, 805)
        Me.DataBox5.Name = "DataBox5"
        Me.DataBox5.Size = New System.Drawing.Size(136, 20)
        Me.DataBox5.TabIndex = 0
        Me.DataBox5.TabStop = False
        Me.DataBox5.Text = "Email addresses"
        Me.DataBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ListButton5
        '
        Me.ListButton5.Location = New System.Drawing.Point(175, 795)
        Me.ListButton5.Name = "ListButton5"
        Me.ListButton5.Size = New System.Drawing.Size(66, 23)
        Me.ListButton5.TabIndex = 169
        Me.ListButton5.Text = "List"
        Me.ListButton5.UseVisualStyleBackColor = True
        '
        'Timer4
        '
        Me.Timer4.Enabled = True
        Me.Timer4.Interval = 250
        '
        'Timer5
        '
        Me.Timer5.Enabled = True
        '
        'DataBox1
        '
        Me.DataBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DataBox1.Location = New System.Drawing.Point(284, 885)
        Me.DataBox1.Name = "DataBox1"
        Me.DataBox1.Size = New System.Drawing.Size(136, 20)
        Me.DataBox1.TabIndex = 0
        Me.DataBox1.TabStop = False
        Me.DataBox1.Text = "Search"
        Me.DataBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TimerO
        '
        Me.TimerO.Enabled = True
        Me.TimerO.Interval = 50
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(824, 635)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ListButton5)
        Me.Controls.Add(Me.DataBox3)
        Me.Controls.Add(Me.DataBox1)
        Me.Controls.Add(Me.DataBox5)
        Me.Controls.Add(Me.DataBox4)
        Me.Controls.Add(Me.Form3bHBox1)
        Me.Controls.Add(Me.Form3bBox1)
        Me.Controls.Add(Me.Form3bWBox1)
        Me.Controls.Add(Me.Form3bTBox1)
        Me.Controls.Add(Me.Form3bLBox1)
        Me.Controls.Add(Me.DataGridView5)
        Me.Controls.Add(Me.DataGridView4)
        Me.Controls.Add(Me.ListButton0)
        Me.Controls.Add(Me.Form3aHBox1)
        Me.Controls.Add(Me.ListButton3)
        Me.Controls.Add(Me.DataGridView3)
        Me.Controls.Add(Me.Form3aBox1)
        Me.Controls.Add(Me.Form3aWBox1)
        Me.Controls.Add(Me.Form3aTBox1)
        Me.Controls.Add(Me.Form3aLBox1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.HeightBox0)
        Me.Controls.Add(Me.FormPBox1)
        Me.Controls.Add(Me.WidthBox0)
        Me.Controls.Add(Me.FormPHBox1)
        Me.Controls.Add(Me.WidthBox1)
        Me.Controls.Add(Me.HeightBox1)
        Me.Controls.Add(Me.Form2TBox1)
        Me.Controls.Add(Me.FormPLBox1)
        Me.Controls.Add(Me.FormPWBox1)
        Me.Controls.Add(Me.FormPTBox1)
        Me.Controls.Add(Me.Form4HBox1)
        Me.Controls.Add(Me.Form2Box1)
        Me.Controls.Add(Me.Form3HBox1)
        Me.Controls.Add(Me.Form4Box1)
        Me.Controls.Add(Me.Form4WBox1)
        Me.Controls.Add(Me.Form4TBox1)
        Me.Controls.Add(Me.Form3Box1)
        Me.Controls.Add(Me.Form4LBox1)
        Me.Controls.Add(Me.Form3WBox1)
        Me.Controls.Add(Me.Form3TBox1)
        Me.Controls.Add(Me.Form2HBox1)
        Me.Controls.Add(Me.Form3LBox1)
        Me.Controls.Add(Me.Form2LBox1)
        Me.Controls.Add(Me.Form2WBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Opacity = 0
        Me.Text = "Form1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.ValidPicture01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBoxS1.ResumeLayout(False)
        Me.GroupBoxS1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
