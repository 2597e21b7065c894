' Handles the main form's menus, edit commands and toolbar. Each move of the window writes its
' position into the settings XML. Help items open web pages, asking first unless set001 is "1".
' Edit commands go to whichever TextBox or RichTextBox has focus. Preferences, Form2 and Form3
' open either at coordinates remembered in hidden text boxes or placed relative to this form.
' Timers poll focus, grid selection and the text "1" flags to enable or disable menu items and
' buttons. Deleting rewrites the grid's table to settingsxml2, the same file ListButton0 reloads
' from, and a failure in either ends the application.
Imports System.Xml
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "Preferences"
    ''' <summary>
    ''' Runs on every move, so each move re-reads and re-saves the whole settings file. Only a
    ''' missing file shows a message. Any other failure, such as an absent Data/WinLeft or
    ''' Data/WinTop node leaving oNode as Nothing, is caught by the empty general Catch and the
    ''' position is simply not stored.
    ''' </summary>
    Private Sub Form1_Move(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Move
        Dim settingsxml As New XmlDocument
        settingsxml.PreserveWhitespace = True 'an emptied SetNN stays empty
        Try
            settingsxml.Load(settingsxml0)
            Dim oNode As XmlNode = settingsxml.SelectSingleNode("Data/WinLeft")
            Dim oNode1 As XmlNode = settingsxml.SelectSingleNode("Data/WinTop")
            ' Left and Top are integers converted to text, e.g. a window at x=120 stores "120" in
            ' WinLeft.
            oNode.InnerText = Me.Left
            oNode1.InnerText = Me.Top
            settingsxml.Save(settingsxml0)
        Catch ex As System.IO.FileNotFoundException
            MsgBox("Application has encountered an error in reading its file")
        Catch ex As Exception
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Gives alternate rows a beige background so adjacent records in the grid are easier to tell
    ''' apart.
    ''' </summary>
    Private Sub DataGridView0_Layout(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LayoutEventArgs)
        With Me.DataGridView0
            .RowsDefaultCellStyle.BackColor = Color.White
            .AlternatingRowsDefaultCellStyle.BackColor = Color.Beige
        End With
    End Sub

    Private Sub TimerO_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerO.Tick
        ' Fade-in step: from an opacity of 0 the form reaches 1.0 after four ticks (0.25, 0.5,
        ' 0.75, 1.0), at which point the timer turns itself off.
        Me.Opacity = Me.Opacity + 0.25
        If Opacity >= 1 Then
            TimerO.Enabled = False
        End If
    End Sub


    Private Sub QuitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitToolStripMenuItem.Click
        Application.Exit()
    End Sub


    Private Sub MyAppsWebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyAppsWebsiteToolStripMenuItem.Click
        ' A set001 of "1" opens the page straight away; any other value asks first and opens it
        ' only on Yes. The three help handlers below follow the same pattern.
        If set001 = "1" Then
            ' Passing a URL to Process.Start lets the shell open it in the default browser.
            System.Diagnostics.Process.Start("http://www.appmaker.example/quicktime/eng/xaccounts.php")
        Else
            If MessageBox.Show("Access developer's web site?", "prompt", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                Process.Start("http://www.appmaker.example/quicktime/eng/xaccounts.php")
            End If
        End If
    End Sub


    Private Sub UsersGuideToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsersGuideToolStripMenuItem.Click
        If set001 = "1" Then
            System.Diagnostics.Process.Start("http://www.appmaker.example/quicktime/eng/xaccounts/usersguide.php")
        Else
            If MessageBox.Show("Access developer's web site?", "prompt", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                Process.Start("http://www.appmaker.example/quicktime/eng/xaccounts/usersguide.php")
            End If
        End If
    End Sub

    Private Sub VersionHistoryToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VersionHistoryToolStripMenuItem.Click
        If set001 = "1" Then
            System.Diagnostics.Process.Start("http://www.appmaker.example/quicktime/eng/xaccounts.php#history")
        Else
            If MessageBox.Show("Access developer's web site?", "prompt", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                Process.Start("http://www.appmaker.example/quicktime/eng/xaccounts.php#history")
            End If
        End If
    End Sub


    Private Sub SupportToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupportToolStripMenuItem.Click
        If set001 = "1" Then
            System.Diagnostics.Process.Start("http://support.appmaker.example/?p=2331")
        Else
            If MessageBox.Show("Access developer's web site?", "prompt", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                Process.Start("http://support.appmaker.example/?p=2331")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The settings file is loaded only to prove it can be read. If it is missing or unreadable,
    ''' the exception skips Show and positioning, so the preferences window stays hidden and an
    ''' error message appears instead.
    ''' </summary>
    Private Sub PreferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreferencesToolStripMenuItem.Click
        Try
            Dim settingsxml As New XmlDocument
            settingsxml.Load(settingsxml0)
            Preferences1.Show()
            ' With no saved coordinates the window is top-aligned and centred horizontally over
            ' this form. Both branches give Left + (Width - Preferences1.Width) / 2. Example: this
            ' form at Left 100, 800 wide, with a 400-wide window gives 300; a 1000-wide window
            ' gives 0.
            If FormPLBox1.Text = "" Or FormPTBox1.Text = "" Then
                Preferences1.Top = Me.Top
                If Me.Width >= Preferences1.Width Then
                    Preferences1.Left = Me.Left + (Me.Width - Preferences1.Width) / 2
                Else
                    Preferences1.Left = Me.Left - (Preferences1.Width - Me.Width) / 2
                End If
            Else
                ' CInt on non-numeric saved text throws, which the general Catch reports as the
                ' same file-reading error.
                Preferences1.Left = CInt(FormPLBox1.Text)
                Preferences1.Top = CInt(FormPTBox1.Text)
            End If
            ' Sets the "1" flag marking the preferences window as shown.
            FormPBox1.Text = "1"
        Catch ex As System.IO.FileNotFoundException
            MsgBox("An error has occurred reading application's file")
        Catch ex As Exception
            MsgBox("An error has occurred reading application's file")
        Finally
        End Try
    End Sub

    Private Sub AboutMyAppToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutMyAppToolStripMenuItem.Click
        ' ShowDialog blocks input to this form until Startup1 closes.
        Startup1.ShowDialog()
    End Sub

#End Region


#Region "Editing"

    ''' <summary>
    ''' The edit handlers act on ActiveControl. RichTextBox and TextBox are sibling classes, so at
    ''' most one branch runs. Any other focused control, such as the grid, makes the command do
    ''' nothing.
    ''' </summary>
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            Dim temprichtextbox0x As RichTextBox = CType(Me.ActiveControl, RichTextBox)
            temprichtextbox0x.Cut()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            Dim temptextbox0x As TextBox = CType(Me.ActiveControl, TextBox)
            temptextbox0x.Cut()
        End If
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            Dim temprichtextbox0x As RichTextBox = CType(Me.ActiveControl, RichTextBox)
            temprichtextbox0x.Copy()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            Dim temptextbox0x As TextBox = CType(Me.ActiveControl, TextBox)
            temptextbox0x.Copy()
        End If
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            Dim temprichtextbox0x As RichTextBox = CType(Me.ActiveControl, RichTextBox)
            temprichtextbox0x.Paste()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            Dim temptextbox0x As TextBox = CType(Me.ActiveControl, TextBox)
            temptextbox0x.Paste()
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            Dim temprichtextbox0x As RichTextBox = CType(Me.ActiveControl, RichTextBox)
            temprichtextbox0x.SelectAll()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            Dim temptextbox0x As TextBox = CType(Me.ActiveControl, TextBox)
            temptextbox0x.SelectAll()
        End If
    End Sub

    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            Dim temprichtextbox0x As RichTextBox = CType(Me.ActiveControl, RichTextBox)
            temprichtextbox0x.Undo()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            Dim temptextbox0x As TextBox = CType(Me.ActiveControl, TextBox)
            temptextbox0x.Undo()
        End If
    End Sub


    ''' <summary>
    ''' Redo exists only on RichTextBox, so there is no TextBox branch.
    ''' </summary>
    Private Sub RedoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If TypeOf Me.ActiveControl Is RichTextBox Then
            Dim temprichtextbox0x As RichTextBox = CType(Me.ActiveControl, RichTextBox)
            temprichtextbox0x.Redo()
        End If
    End Sub

    ''' <summary>
    ''' The items whose names end in "1" act only on a RichTextBox, and Timer1 enables them only
    ''' while one has focus.
    ''' </summary>
    Private Sub UndoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            Dim temprichtextbox0x As RichTextBox = CType(Me.ActiveControl, RichTextBox)
            temprichtextbox0x.Undo()
        End If

    End Sub

    ''' <summary>
    ''' Redo is offered only for a RichTextBox, because TextBox has no redo history.
    ''' </summary>
    Private Sub RedoToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            Dim temprichtextbox0x As RichTextBox = CType(Me.ActiveControl, RichTextBox)
            temprichtextbox0x.Redo()
        End If
    End Sub

    Private Sub CutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            Dim temprichtextbox0x As RichTextBox = CType(Me.ActiveControl, RichTextBox)
            temprichtextbox0x.Cut()
        End If
    End Sub

    Private Sub CopyToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            Dim temprichtextbox0x As RichTextBox = CType(Me.ActiveControl, RichTextBox)
            temprichtextbox0x.Copy()
        End If
    End Sub

    Private Sub PasteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            Dim temprichtextbox0x As RichTextBox = CType(Me.ActiveControl, RichTextBox)
            temprichtextbox0x.Paste()
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            Dim temprichtextbox0x As RichTextBox = CType(Me.ActiveControl, RichTextBox)
            temprichtextbox0x.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Polls on each tick instead of reacting to focus events, so the enabled states of the edit
    ''' items follow focus changes within one timer interval. Disabled items also block their
    ''' shortcut keys.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If TypeOf Me.ActiveControl Is TextBox Then
            Dim temptextbox0x As TextBox = CType(Me.ActiveControl, TextBox)
            If temptextbox0x.CanUndo Then
                UndoToolStripMenuItem.Enabled = True
            Else
                UndoToolStripMenuItem.Enabled = False
            End If
            If temptextbox0x.CanSelect Then
                SelectAllToolStripMenuItem.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
            End If
            ' For a plain TextBox, Cut, Copy and Paste are enabled whatever the selection or
            ' clipboard holds. The Redo item and the items ending in "1" are left in whatever
            ' state the last tick gave them.
            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True
        ElseIf TypeOf Me.ActiveControl Is RichTextBox Then
            Dim temprichtextbox0x As RichTextBox = CType(Me.ActiveControl, RichTextBox)
            If temprichtextbox0x.CanUndo Then
                UndoToolStripMenuItem.Enabled = True
                UndoToolStripMenuItem1.Enabled = True
            Else
                UndoToolStripMenuItem.Enabled = False
                UndoToolStripMenuItem1.Enabled = False
            End If
            If temprichtextbox0x.CanRedo Then
                RedoToolStripMenuItem.Enabled = True
            Else
                RedoToolStripMenuItem.Enabled = False
            End If
            If temprichtextbox0x.CanSelect Then
                SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem1.Enabled = False
            End If
            ' A focused RichTextBox enables both sets of Cut, Copy and Paste items and the main
            ' Select All. Only Undo, Redo and the second Select All depend on the control's state.
            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True
            SelectAllToolStripMenuItem.Enabled = True
            CutToolStripMenuItem1.Enabled = True
            CopyToolStripMenuItem1.Enabled = True
            PasteToolStripMenuItem1.Enabled = True
        Else
            ' With no text control focused, every edit item is disabled, so the edit commands
            ' cannot be used on the grid or the buttons.
            UndoToolStripMenuItem.Enabled = False
            CopyToolStripMenuItem.Enabled = False
            CutToolStripMenuItem.Enabled = False
            PasteToolStripMenuItem.Enabled = False
            SelectAllToolStripMenuItem.Enabled = False
            UndoToolStripMenuItem1.Enabled = False
            RedoToolStripMenuItem.Enabled = False
            CutToolStripMenuItem1.Enabled = False
            CopyToolStripMenuItem1.Enabled = False
            PasteToolStripMenuItem1.Enabled = False
            SelectAllToolStripMenuItem1.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Scales an image to fit inside SizeW by SizeH while keeping its aspect ratio. Whichever side
    ''' overflows more sets the ratio. Example: a 400x200 source for 100x100 has width factor 4,
    ''' which beats height factor 2, so the ratio is 0.25 and the result is 100x50. Equal factors
    ''' fill the box exactly.
    ''' </summary>
    Private Function Rescale(ByVal Source As Image, ByVal SizeW As Integer, ByVal SizeH As Integer, Optional ByVal Quality As System.Drawing.Drawing2D.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic) As Image
        If IsNothing(Source) Then Throw New NullReferenceException("Error: Source not defined...")
        Dim ratio As Double
        Dim nSize As Rectangle

        If (Source.Size.Width / SizeW) > (Source.Size.Height / SizeH) Then
            ratio = SizeW / Source.Size.Width
            nSize.Width = SizeW
            ' The Double product is rounded into the integer Height. The rectangle's X and Y stay
            ' at zero, so the image is drawn from the bitmap's top-left corner.
            nSize.Height = Source.Size.Height * ratio
        ElseIf (Source.Size.Width / SizeW) < (Source.Size.Height / SizeH) Then
            ratio = SizeH / Source.Size.Height
            nSize.Width = Source.Size.Width * ratio
            nSize.Height = SizeH
        Else
            nSize.Width = SizeW
            nSize.Height = SizeH
        End If
        ' The returned bitmap belongs to the caller, who must dispose it. The Graphics used to
        ' draw it is disposed here before returning.
        Dim newSource As New Bitmap(nSize.Width, nSize.Height)
        Dim screen As Graphics = Graphics.FromImage(newSource)

        screen.InterpolationMode = Quality
        screen.DrawImage(Source, nSize)
        screen.Dispose()
        Return newSource
    End Function

#End Region


#Region "ToolStrip"

    ''' <summary>
    ''' Opens Form2, positioned like the preferences window, with its combo boxes and defaults
    ''' filled from this form's grids and settings. It clears masterbuttons, which makes Timer2 keep
    ''' Delete and Edit disabled.
    ''' </summary>
    Private Sub NewButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewButton1.Click
        Form2.Show()
        masterbuttons = False
        If Form2LBox1.Text = "" Or Form2TBox1.Text = "" Then
            Form2.Top = Me.Top
            If Me.Width >= Form2.Width Then
                Form2.Left = Me.Left + (Me.Width - Form2.Width) / 2
            Else
                Form2.Left = Me.Left - (Form2.Width - Me.Width) / 2
            End If
        Else
            Form2.Left = CInt(Form2LBox1.Text)
            Form2.Top = CInt(Form2TBox1.Text)
        End If
        ' Index 0 is a placeholder entry. The DataGridView5 loop starts at row 1, so that grid's
        ' row 0 is never listed, whereas the DataGridView3 loop below starts at row 0.
        Form2.ComboBox1.Items.Add("- Choose one -")
        For countC As Integer = 1 To DataGridView5.RowCount - 1
            Form2.ComboBox1.Items.Add(CStr(DataGridView5.Item(0, countC).Value))
        Next countC
        Form2.ComboBox1.SelectedIndex = 0
        Form2.ComboBox2.Items.Add("- Choose one -")
        For countC As Integer = 0 To DataGridView3.RowCount - 1
            Form2.ComboBox2.Items.Add(CStr(DataGridView3.Item(0, countC).Value))
        Next countC
        If Form3Box1.Text = "1" Then
            If Form3.ListView3.SelectedItems.Count >= 1 Then
                Try
                    If Form3.ListView3.SelectedItems.Item(0).Index >= 1 Then
                        ' Shifts the selected Form3 list index by one into Form2's combo. Example:
                        ' list item 3 selects combo index 4. A list index of 0 leaves ComboBox2
                        ' with no selection. An out-of-range index throws, and the Catch falls
                        ' back to the placeholder.
                        Form2.ComboBox2.SelectedIndex = Form3.ListView3.SelectedItems.Item(0).Index + 1
                    End If
                Catch exC As Exception
                    Form2.ComboBox2.SelectedIndex = 0
                Exit Try
                End Try
            End If
        End If

        If set009 = "1" Then
            Form2.TextBox05.Text = "http://"
        ElseIf set009 = "2" Then
            Form2.TextBox05.Text = "http://www."
        ElseIf set009 = "3" Then
            Form2.TextBox05.Text = "https://"
        ElseIf set009 = "4" Then
            Form2.TextBox05.Text = "https://www."
        ElseIf set009 = "5" Then
            Form2.TextBox05.Text = ""
        Else
            Form2.TextBox05.Text = "http://"
        End If


        ' Form2's two checkboxes start ticked or unticked to match set007 and set008.
        If set007 = 1 Then
            Form2.CheckBoxB02.Checked = True
        Else
            Form2.CheckBoxB02.Checked = False
        End If
        If set008 = 1 Then
            Form2.CheckBoxB03.Checked = True
        Else
            Form2.CheckBoxB03.Checked = False
        End If

        ' Sets the "1" flag marking Form2 as shown.
        Form2Box1.Text = "1"

    End Sub


    Private Sub DeleteButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButton1.Click
        Dim passwordrecord(1) As String
        ' Reads columns 0 and 12 of the current row, so the grid must have at least 13 columns.
        ' Column 0 supplies the name shown in the confirmation.
        passwordrecord(0) = CStr(DataGridView0.Item(0, DataGridView0.CurrentCell.RowIndex).Value)
        passwordrecord(1) = CStr(DataGridView0.Item(12, DataGridView0.CurrentCell.RowIndex).Value)
        Dim answer As Integer
        ' A set010 of "1" skips the confirmation. Otherwise No leaves without changing anything.
        If set010 = "1" Then
            answer = 1
        Else
            If (MessageBox.Show("Delete " & passwordrecord(0) & "?", "Confirm Closing", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No) Then
                Exit Sub
            Else
                answer = 1
            End If
        End If
        If answer = 1 Then
            Try
                Dim row As DataGridViewRow
                ' Deletes every selected row through its bound DataRowView. Timer2 enables this
                ' button only while exactly one row is selected.
                For Each row In DataGridView0.SelectedRows
                    CType(row.DataBoundItem, DataRowView).Delete()
                Next row
                Dim tempdatatable1 As DataTable
                ' EndEdit commits any cell still being edited, so the write to settingsxml2
                ' includes it. Rows marked deleted are left out of the written XML, and
                ' AcceptChanges then removes them from the table. The cast holds because
                ' ListButton0 binds the grid straight to a DataTable.
                DataGridView0.EndEdit()
                tempdatatable1 = CType(DataGridView0.DataSource, DataTable)
                tempdatatable1.WriteXml(settingsxml2)
                tempdatatable1.AcceptChanges() 'Mono drops two grid rows for one removal: reload them
            Catch ex As Exception
                ' End stops the process immediately, without the usual form-closing events.
                MsgBox("An error has occured.  " & AppTitle & " will quit itself.")
                End
            Finally
            End Try
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds the list on every click so it reflects DataGridView5's current rows, again skipping
    ''' row 0 and resetting the selection to the placeholder.
    ''' </summary>
    Private Sub ComboBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.Click
        ComboBox1.Items.Clear()
        ComboBox1.Items.Add("- Choose one -")
        For countC As Integer = 1 To DataGridView5.RowCount - 1
            ComboBox1.Items.Add(CStr(DataGridView5.Item(0, countC).Value))
        Next countC
        ComboBox1.SelectedIndex = 0
    End Sub


    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Try
            ' The placeholder at index 0 is ignored, so choosing it leaves TextBox04 unchanged.
            If ComboBox1.SelectedIndex >= 1 Then
                TextBox04.Text = ComboBox1.Text
            End If
        Catch ex As Exception
        Finally
        End Try
    End Sub


    Private Sub ListButton0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListButton0.Click
        Dim ds As DataSet = New DataSet
        Try
            ' Reloads the grid from the file at settingsxml2. The final assignment binds straight
            ' to the first table, replacing the DataSet and DataMember set just before.
            ds.ReadXml(settingsxml2)
            DataGridView0.DataSource = ds
            DataGridView0.DataMember = "AppData1"
            DataGridView0.DataSource = ds.Tables(0)
        Catch ex As Exception
            MsgBox("An error has occured.  " & AppTitle & " will quit itself.")
            End
        Finally
        End Try
    End Sub


    Private Sub ListButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Clicks CategoryButtonT first. If Form3 is flagged as shown, it closes and re-shows Form3,
    ''' which with Visual Basic default form instances brings up a fresh instance. It then
    ''' repositions that instance the same way OpenButton1 does.
    ''' </summary>
    Private Sub ListButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListButton3.Click
        CategoryButtonT.PerformClick()
        If Form3Box1.Text = "1" Then
            Form3.Close()
            Form3.Show()
            If Form3LBox1.Text = "" Or Form3TBox1.Text = "" Then
                Form3.Left = Me.Left
                Form3.Top = Me.Top
            Else
                Form3.Left = CInt(Form3LBox1.Text)
                Form3.Top = CInt(Form3TBox1.Text)
            End If
            ' Moves this form 15 pixels to the right of Form3, using Form3's width at this point,
            ' before the saved size is applied below. Example: Form3 at Left 50, 230 wide, puts
            ' this form at 295.
            Me.Left = Form3.Left + Form3.Width + 15
            If Form3WBox1.Text = "" Or Form3HBox1.Text = "" Then
                Form3.Width = 230
                Form3.Height = 320
            Else
                Form3.Width = CInt(Form3WBox1.Text)
                Form3.Height = CInt(Form3HBox1.Text)
            End If
            ' Aligns Form3's top with this form, overriding any saved Top.
            Form3.Top = Me.Top
            Form3Box1.Text = "1"
        End If
    End Sub


    Private Sub OpenButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenButton1.Click
        Form3.Show()
        If Form3LBox1.Text = "" Or Form3TBox1.Text = "" Then
            Form3.Left = Me.Left
            Form3.Top = Me.Top
        Else
            Form3.Left = CInt(Form3LBox1.Text)
            Form3.Top = CInt(Form3TBox1.Text)
        End If
        Me.Left = Form3.Left + Form3.Width + 15
        If Form3WBox1.Text = "" Or Form3HBox1.Text = "" Then
            Form3.Width = 230
            Form3.Height = 320
        Else
            Form3.Width = CInt(Form3WBox1.Text)
            Form3.Height = CInt(Form3HBox1.Text)
        End If
        Form3.Top = Me.Top
        Form3Box1.Text = "1"

        ' Disabling the button stops a second click from repositioning Form3 and this form again.
        OpenButton1.Enabled = False
    End Sub


    Private Sub DataGridView0_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView0.SelectionChanged
    End Sub


    ''' <summary>
    ''' Delete and Edit need exactly one selected row and masterbuttons True. Zero or several
    ''' selected rows disable both.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If DataGridView0.SelectedRows.Count = 1 Then
            If masterbuttons = True Then
                DeleteButton1.Enabled = True
                EditButton1.Enabled = True
            Else
                DeleteButton1.Enabled = False
                EditButton1.Enabled = False
            End If
        Else
            DeleteButton1.Enabled = False
            EditButton1.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Enables the category arrow buttons only while CatIndexBox1 holds some text.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If CatIndexBox1.Text = "" Then
            CategoryButtonL.Enabled = False
            CategoryButtonR.Enabled = False
        Else
            CategoryButtonL.Enabled = True
            CategoryButtonR.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Form4Box1 "1" means the window is open: only Close is enabled. Any other value enables only
    ''' Show.
    ''' </summary>
    Private Sub Timer3_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        If Form4Box1.Text = "1" Then
            ShowEDiceToolStripMenuItem.Enabled = False
            CloseEDiceToolStripMenuItem.Enabled = True
        Else
            ShowEDiceToolStripMenuItem.Enabled = True
            CloseEDiceToolStripMenuItem.Enabled = False
        End If
    End Sub

#End Region



End Class
