''' <summary>
''' Shows the categories held in Form1's DataGridView3 as a list and lets the user add, edit or
''' delete them through Form3a and Form3b. Load copies the grid rows into ListView3 in order, so
''' list index i and grid row i name the same category, and selection, edit and delete all pass that
''' index back into Form1. Open and closed state lives as "0"/"1" text in Form1's Form3Box1,
''' Form3aBox1 and Form3bBox1. Timer1 reads those flags on each tick to enable the category menu
''' items, and Timer0 does the same for the edit menus based on the focused control. The window's
''' position and size are written back to Form1 whenever it closes.
''' </summary>
Public Class Form3
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Quit starts disabled, and nothing in this form enables it again.
        QuitToolStripMenuItem.Enabled = False

        ' Clearing first makes the list an exact copy of the grid rather than adding to leftover
        ' items.
        ListView3.Items.Clear()
        Dim I As Integer = 0
        For I = 0 To xAccounts.Form1.DataGridView3.RowCount - 1
            ' Grid column 0 becomes the item text (SubItems(0)), and columns 1 to 3 become
            ' subitems 1 to 3, so subitem 2 holds grid column 2.
            ListView3.Items.Add(xAccounts.Form1.DataGridView3.Item(0, I).Value)
            ListView3.Items(I).SubItems.Add(xAccounts.Form1.DataGridView3.Item(1, I).Value)
            ListView3.Items(I).SubItems.Add(xAccounts.Form1.DataGridView3.Item(2, I).Value)
            ListView3.Items(I).SubItems.Add(xAccounts.Form1.DataGridView3.Item(3, I).Value)
        Next
        Dim h As ColumnHeader
        For Each h In ListView3.Columns
            ' -2 is the ListView auto-size setting for a column width.
            h.Width = -2
        Next h
    End Sub

    Private Sub Form3_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' "0" tells Form1 this window is closed. The Close menu item writes the same values before
        ' calling Close, and those writes then run here a second time.
        xAccounts.Form1.Form3Box1.Text = "0" 'Form3
        ' Geometry is stored as text in Form1 so the window can later be restored at the same
        ' place and size.
        xAccounts.Form1.Form3LBox1.Text = Me.Left
        xAccounts.Form1.Form3TBox1.Text = Me.Top
        xAccounts.Form1.Form3WBox1.Text = Me.Width
        xAccounts.Form1.Form3HBox1.Text = Me.Height
        xAccounts.Form1.Left = Me.Left
        xAccounts.Form1.OpenButton1.Enabled = True

        ' Fade-out: opacity is set to 1.0, 0.9, down to 0.1, ten steps in all, because iopacity
        ' drops from 10 to 0 and ends the loop. Each step refreshes and sleeps 5 ms, so the UI
        ' thread is held for about 50 ms plus painting time.
        Dim iopacity As Integer = 100
        Do
            Me.Opacity = iopacity / 100
            Me.Refresh()
            Threading.Thread.Sleep(5)
            iopacity = iopacity - 10
        Loop Until iopacity < 10
    End Sub

    Private Sub Form3_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Dim W13 As Integer = 0
        Dim H13 As Integer = 0
        ' Fixed margins keep the list inside the form's frame, so a 400 by 300 form gives a 384 by
        ' 238 list.
        W13 = Me.Width - 16
        H13 = Me.Height - 62
        ListView3.Width = W13
        ListView3.Height = H13
    End Sub

    ''' <summary>
    ''' ResizeEnd applies the same sizing once the user finishes dragging.
    ''' </summary>
    Private Sub Form3_ResizeEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.ResizeEnd
        Dim W13 As Integer = 0
        Dim H13 As Integer = 0
        W13 = Me.Width - 16
        H13 = Me.Height - 62
        ListView3.Width = W13
        ListView3.Height = H13
    End Sub

    Private Sub TimerO_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerO.Tick
        ' Fade-in adds 0.25 per tick. Starting from 0, it reaches 1 on the fourth tick, and the
        ' timer then turns itself off.
        Me.Opacity = Me.Opacity + 0.25
        If Me.Opacity >= 1 Then
            TimerO.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' TextBox and RichTextBox do not derive from each other, so at most one branch runs. With any
    ''' other control focused, the command does nothing.
    ''' </summary>
    Private Sub CutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Cut()
        End If
        If TypeOf (Me.ActiveControl) Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Cut()
        End If
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Copy()
        End If
        If TypeOf (Me.ActiveControl) Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Copy()
        End If
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Paste()
        End If
        If TypeOf (Me.ActiveControl) Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Paste()
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).SelectAll()
        End If
        If TypeOf (Me.ActiveControl) Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).SelectAll()
        End If
    End Sub

    Private Sub UndoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Undo()
        End If
        If TypeOf (Me.ActiveControl) Is TextBox Then
            DirectCast(Me.ActiveControl, TextBox).Undo()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other edit handlers, this one has no Handles clause, so no control event is wired
    ''' to it here.
    ''' </summary>
    Private Sub RedoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Redo()
        End If
    End Sub

    ''' <summary>
    ''' The handlers whose names end in 1 act only when a RichTextBox has focus.
    ''' </summary>
    Private Sub UndoToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem1.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Undo()
        End If
    End Sub

    Private Sub RedoToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Redo()
        End If
    End Sub

    Private Sub CutToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem1.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Cut()
        End If
    End Sub

    Private Sub CopyToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem1.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Copy()
        End If
    End Sub

    Private Sub PasteToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem1.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).Paste()
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            DirectCast(Me.ActiveControl, RichTextBox).SelectAll()
        End If
    End Sub

    Private Sub Timer0_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer0.Tick
        ' Menu state is polled on each tick and follows whichever control currently has focus,
        ' since no focus event updates it.
        If TypeOf (Me.ActiveControl) Is TextBox Then
            If DirectCast(Me.ActiveControl, TextBox).CanUndo = True Then
                UndoToolStripMenuItem.Enabled = True
            Else
                UndoToolStripMenuItem.Enabled = False
            End If

            If DirectCast(Me.ActiveControl, TextBox).CanSelect = True Then
                SelectAllToolStripMenuItem.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
            End If

            ' For a TextBox, Cut, Copy and Paste are enabled whether or not text is selected or
            ' the clipboard holds anything.
            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True

        ElseIf TypeOf (Me.ActiveControl) Is RichTextBox Then
            If DirectCast(Me.ActiveControl, RichTextBox).CanUndo = True Then
                UndoToolStripMenuItem.Enabled = True
                UndoToolStripMenuItem1.Enabled = True
            Else
                UndoToolStripMenuItem.Enabled = False
                UndoToolStripMenuItem1.Enabled = False
            End If

            ' Redo is only handled in this branch, because CanRedo is read only from the
            ' RichTextBox.
            If DirectCast(Me.ActiveControl, RichTextBox).CanRedo = True Then
                RedoToolStripMenuItem.Enabled = True
            Else
                RedoToolStripMenuItem.Enabled = False
            End If

            If DirectCast(Me.ActiveControl, RichTextBox).CanSelect = True Then
                SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem1.Enabled = False
            End If

            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True
            SelectAllToolStripMenuItem.Enabled = True

            CutToolStripMenuItem1.Enabled = True
            CopyToolStripMenuItem1.Enabled = True
            PasteToolStripMenuItem1.Enabled = True
        Else
            ' With no text control focused, every edit command in both menus is disabled.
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

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        ' Same bookkeeping as FormClosed. Close then raises FormClosed, which repeats these writes
        ' and runs the fade-out.
        xAccounts.Form1.Form3Box1.Text = "0" 'Form3
        xAccounts.Form1.Form3LBox1.Text = Me.Left
        xAccounts.Form1.Form3TBox1.Text = Me.Top
        xAccounts.Form1.Form3WBox1.Text = Me.Width
        xAccounts.Form1.Form3HBox1.Text = Me.Height
        xAccounts.Form1.Left = Me.Left
        xAccounts.Form1.OpenButton1.Enabled = True
        Me.Close()
    End Sub

    Private Sub AddCategoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddCategoryToolStripMenuItem.Click
        ' ComboBox1 gets the two fixed entries and then DataGridView4 column 0 from row 1 onward,
        ' so grid row 0 is never listed. Index 0 ("- Select one -") is preselected.
        xAccounts.Form3a.Show()
        xAccounts.Form3a.ComboBox1.Items.Add("- Select one -")
        xAccounts.Form3a.ComboBox1.Items.Add("Default picture")
        For i4 As Integer = 1 To xAccounts.Form1.DataGridView4.RowCount - 1
            xAccounts.Form3a.ComboBox1.Items.Add(CStr(xAccounts.Form1.DataGridView4.Item(0, i4).Value))
        Next i4
        xAccounts.Form3a.ComboBox1.SelectedIndex = 0
        ' Centres the dialog horizontally over Form1. For example, Form1 at Left 100 and width 600
        ' with a 300-wide dialog gives 100 + 150 = 250. The division yields a Double, which VB
        ' rounds to Integer on assignment.
        xAccounts.Form3a.Left = xAccounts.Form1.Left + ((xAccounts.Form1.Width - xAccounts.Form3a.Width) / 2)
        xAccounts.Form3a.Top = xAccounts.Form1.Top
        ' The "1" flag makes Timer1 disable Add, Edit and Delete until it is reset.
        xAccounts.Form1.Form3aBox1.Text = "1" 'Form3a
    End Sub

    Private Sub EditCategoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditCategoryToolStripMenuItem.Click
        xAccounts.Form3b.Show()
        xAccounts.Form3b.ComboBox1.Items.Add("- Select one -")
        xAccounts.Form3b.ComboBox1.Items.Add("Default picture")
        For i4 As Integer = 1 To xAccounts.Form1.DataGridView4.RowCount - 1
            xAccounts.Form3b.ComboBox1.Items.Add(CStr(xAccounts.Form1.DataGridView4.Item(0, i4).Value))
        Next i4
        xAccounts.Form3b.ComboBox1.SelectedIndex = 0
        ' SelectedItems(0) throws if nothing is selected. Timer1 enables Edit only when an item at
        ' index 1 or above is selected and no dialog flag is set. The list index passed to
        ' IndexBox3 equals the DataGridView3 row because Load copied the rows in order.
        xAccounts.Form3b.NameBox3a.Text = ListView3.Items(ListView3.SelectedItems(0).Index).SubItems(0).Text
        xAccounts.Form3b.IndexBox3.Text = ListView3.SelectedItems(0).Index
        xAccounts.Form3b.Left = xAccounts.Form1.Left + ((xAccounts.Form1.Width - xAccounts.Form3b.Width) / 2)
        xAccounts.Form3b.Top = xAccounts.Form1.Top
        xAccounts.Form1.Form3bBox1.Text = "1" 'Form3b
    End Sub

    Private Sub ListView3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView3.SelectedIndexChanged
        ' SelectedIndexChanged also fires when the selection is cleared, and the count check skips
        ' that case.
        If ListView3.SelectedItems.Count >= 1 Then
            Dim temppic As String = ListView3.Items(ListView3.SelectedItems(0).Index).SubItems(2).Text
            Try
                ' Any exception from xToggle or from setting CatIndexBox1 is swallowed, and
                ' Form1's PictureBox1 is cleared instead.
                xAccounts.Form1.xToggle(ListView3.SelectedItems(0).Index)
                xAccounts.Form1.CatIndexBox1.Text = ListView3.SelectedItems(0).Index
            Catch ex As Exception
                xAccounts.Form1.PictureBox1.Image = Nothing
            End Try
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' All category changes stay blocked while Form1's Save or Cancel button is enabled. VB's
        ' Or evaluates both sides here.
        If xAccounts.Form1.SaveButton1.Enabled = True Or xAccounts.Form1.CancelButton1.Enabled = True Then
            AddCategoryToolStripMenuItem.Enabled = False
            DeleteCategoryToolStripMenuItem.Enabled = False
            EditCategoryToolStripMenuItem.Enabled = False
        ElseIf ListView3.SelectedItems.Count >= 1 Then
            Try
                ' Row 0 is the default category, which DeleteCategory refuses to remove, so Edit
                ' and Delete stay off for it.
                If ListView3.SelectedItems(0).Index >= 1 Then
                    If xAccounts.Form1.Form3aBox1.Text = "1" Or xAccounts.Form1.Form3bBox1.Text = "1" Then
                        AddCategoryToolStripMenuItem.Enabled = False
                        EditCategoryToolStripMenuItem.Enabled = False
                        DeleteCategoryToolStripMenuItem.Enabled = False
                    Else
                        AddCategoryToolStripMenuItem.Enabled = True
                        EditCategoryToolStripMenuItem.Enabled = True
                        DeleteCategoryToolStripMenuItem.Enabled = True
                    End If
                Else
                    ' VB's And on Booleans evaluates both flags. Add stays available only while
                    ' neither dialog flag is "1".
                    AddCategoryToolStripMenuItem.Enabled = xAccounts.Form1.Form3aBox1.Text <> "1" And xAccounts.Form1.Form3bBox1.Text <> "1"
                    DeleteCategoryToolStripMenuItem.Enabled = False
                    EditCategoryToolStripMenuItem.Enabled = False
                End If
            Catch ex As Exception
            End Try
        Else
            ' With nothing selected, only Add can be enabled, and only when no dialog flag is set.
            AddCategoryToolStripMenuItem.Enabled = xAccounts.Form1.Form3aBox1.Text <> "1" And xAccounts.Form1.Form3bBox1.Text <> "1"
            DeleteCategoryToolStripMenuItem.Enabled = False
            EditCategoryToolStripMenuItem.Enabled = False
        End If
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Runs every tick, so column 0 keeps tracking the list width minus 4, overriding the
        ' auto-size applied in Load.
        ListView3.Columns.Item(0).Width = ListView3.Width - 4
    End Sub

    Private Sub DeleteCategoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteCategoryToolStripMenuItem.Click
        If ListView3.SelectedItems.Count >= 1 Then
            ' DirectCast raises InvalidCastException if DataGridView3 is not bound directly to a
            ' DataTable.
            Dim DT14 As DataTable = DirectCast(xAccounts.Form1.DataGridView3.DataSource, DataTable)
            Dim doit3 As Integer = 0
            ' The first row is the default category and can never be deleted.
            If ListView3.SelectedItems(0).Index = 0 Then
                doit3 = 0
                MsgBox("You cannot delete the default category.")
                Exit Sub
            End If
            ' When Read.set012 is "1", the confirmation is skipped and deletion goes ahead at
            ' once.
            If Read.set012 <> "1" Then
                Dim result As [DialogResult] = MessageBox.Show("Delete " & CStr(xAccounts.Form1.DataGridView3.Item(0, ListView3.SelectedItems(0).Index).Value) & "?  If you choose 'Yes,' all accounts under this category will be deleted.", "Confirm Closing", MessageBoxButtons.YesNo)
                If result = DialogResult.No Then
                    doit3 = 0
                    Exit Sub
                Else
                    doit3 = 1
                End If
            Else
                doit3 = 1
            End If
            ' Account rows are deleted from last to first, so the indexes not yet visited still
            ' point at the same rows as earlier ones disappear from the grid.
            If doit3 = 1 Then
                ' Choosing the category filtered DataGridView0 to its accounts, so every row it
                ' shows is one of them.
                For row10 As Integer = xAccounts.Form1.DataGridView0.RowCount - 1 To 0 Step -1
                    CType(xAccounts.Form1.DataGridView0.Rows(row10).DataBoundItem, DataRowView).Delete()
                Next
                Dim DT24 As DataTable
                ' EndEdit commits any pending cell edit before the accounts table is written to
                ' settingsxml2.
                xAccounts.Form1.DataGridView0.EndEdit()
                DT24 = DirectCast(xAccounts.Form1.DataGridView0.DataSource, DataTable)
                DT24.WriteXml(xAccounts.Form1.settingsxml2)
                ' The list index is used directly as the DataTable row index. This holds while the
                ' grid rows stay in table order, as copied by Load.
                DT14.Rows.RemoveAt(ListView3.SelectedItems(0).Index) 'delete row in DataGridView3
                DT14.AcceptChanges() 'Mono drops two grid rows for one removal: reload them
                Dim DT34 As DataTable
                xAccounts.Form1.DataGridView3.EndEdit()
                DT34 = DirectCast(xAccounts.Form1.DataGridView3.DataSource, DataTable)
                ' After the category table is saved to settingsxml3, ListButton3's click handler
                ' runs as if the user had pressed it.
                DT34.WriteXml(xAccounts.Form1.settingsxml3)
                xAccounts.Form1.ListButton3.PerformClick()
            End If
        End If
    End Sub

    Private Sub ListView3_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles ListView3.Layout
        ' Layout fires whenever the list rearranges, so stripes are reapplied after rows change.
        ' Even rows (0, 2, 4 and so on) get the light tint (255, 250, 255), and odd rows are
        ' white.
        For z1 As Integer = 0 To ListView3.Items.Count - 1
            If z1 Mod 2 = 0 Then
                ListView3.Items(z1).BackColor = Color.FromArgb(255, 250, 255)
            Else
                ListView3.Items(z1).BackColor = Color.White
            End If
        Next
    End Sub
End Class
