Imports System.Xml

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the category at row CatIndex of DataGridView3. Column 1 of that row filters the
    ''' accounts, column 0 is its shown name and column 2 is its picture path. The label counts the
    ''' accounts that pass the filter. Any exception, including an out-of-range CatIndex, empties
    ''' the label and the picture.
    ''' </summary>
    Sub xToggle(ByVal CatIndex As Integer)
        Try
            Dim CatValue As String = DataGridView3(1, CatIndex).Value
            Dim RowCount As Integer
            Dim xView As DataView
            xView = myData0.Tables(0).DefaultView
            ' Apostrophes are doubled so that a value stays inside the quoted literal. For
            ' example, Bob's becomes aCategory = 'Bob''s'. DataGridView0 is bound to this table,
            ' so setting the filter changes the rows the grid shows.
            xView.RowFilter = "aCategory = '" & Replace(CatValue, "'", "''") & "'"
            Dim CategoryName As String = DataGridView3(0, CatIndex).Value
            CategoryBox1.Text = CategoryName
            Dim CategoryImage As String
            ' Row 0 always gets "000000", whatever its column 2 holds, so the first category
            ' always shows the built-in picture.
            If CatIndex = 0 Then
                CategoryImage = "000000"
            Else
                CategoryImage = DataGridView3(2, CatIndex).Value
            End If
            ' The old image is disposed before it is replaced. If a later step throws, the Catch
            ' sets Image to Nothing, so the disposed image is never drawn again.
            If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
            If CategoryImage = "000000" Then
                PictureBox1.Image = My.Resources.DefaultPicture
            Else
                Dim originalImage As System.Drawing.Image
                ' Image.FromFile keeps the file open for as long as that image lives.
                originalImage = System.Drawing.Image.FromFile(CategoryImage)
                Dim newImage As Image
                ' Copying into a new Bitmap and disposing the loaded image releases the file. The
                ' picture file can then be changed or deleted while its copy is on screen.
                newImage = New Bitmap(originalImage)
                originalImage.Dispose()
                PictureBox1.Image = newImage
            End If
            ' This is read after the filter is set, so it counts only the matching rows. For
            ' example, with 3 matches the label reads "There are 3 accounts with" and the name.
            RowCount = DataGridView0.RowCount
            If RowCount = 0 Then
                Label13.Text = "There is no account with " & CategoryName
            ElseIf RowCount = 1 Then
                Label13.Text = "There is one account with " & CategoryName
            Else
                Label13.Text = "There are " & RowCount & " accounts with " & CategoryName
            End If
        Catch ex As Exception
            Label13.Text = ""
            PictureBox1.Image = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' CatIndexBox1 holds the current category index as text, and the first, previous, next and
    ''' last buttons all share it. When Form3Box1 is "1", the selection in Form3.ListView3 is moved
    ''' to match. The empty Catch ignores failures there, such as an empty list.
    ''' </summary>
    Private Sub CategoryButtonT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CategoryButtonT.Click
        Try
            xToggle(0)
            CatIndexBox1.Text = "0"
            If Form3Box1.Text = "1" Then Form3.ListView3.Items(0).Selected = True
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CategoryButtonL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CategoryButtonL.Click
        ' Index 0 is the first category, so there is nothing before it.
        If CatIndexBox1.Text = "0" Then
            Exit Sub
        Else
            ' CatIndexBox1 must hold integer text, because this CInt runs outside the Try. xToggle
            ' runs before the box is updated, so both use the old value minus one. For example,
            ' "3" shows row 2 and then stores "2".
            xToggle(CInt(CatIndexBox1.Text) - 1)
            CatIndexBox1.Text = CInt(CatIndexBox1.Text) - 1
            Try
                If Form3Box1.Text = "1" Then
                    ' SelectedItems(0) throws when nothing is selected in ListView3. The Catch
                    ' then leaves that list as it is.
                    If Form3.ListView3.SelectedItems(0).Index = 0 Then
                        Exit Sub
                    Else
                        Dim SelectedIndex As Integer = Form3.ListView3.SelectedItems(0).Index
                        Form3.ListView3.Items(SelectedIndex - 1).Selected = True
                    End If
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub CategoryButtonR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CategoryButtonR.Click
        ' The last valid category index. For example, 6 rows give 5.
        Dim RowCount As Integer = DataGridView3.RowCount - 1
        ' The box text is compared with an Integer, so Visual Basic converts the text to a number.
        ' For example, "5" >= 5 is true, and nothing happens.
        If CatIndexBox1.Text >= RowCount Then
            Exit Sub
        Else
            xToggle(CInt(CatIndexBox1.Text) + 1)
            CatIndexBox1.Text = CInt(CatIndexBox1.Text) + 1
            If Form3Box1.Text = "1" Then
                Try
                    ' If ListView3 is already on its last item, its selection stays where it is.
                    If Form3.ListView3.SelectedItems(0).Index = Form3.ListView3.Items.Count - 1 Then
                        Exit Sub
                    Else
                        Dim SelectedIndex As Integer = Form3.ListView3.SelectedItems(0).Index
                        Form3.ListView3.Items(SelectedIndex + 1).Selected = True
                    End If
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    Private Sub CategoryButtonE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CategoryButtonE.Click
        Try
            ' RowCount - 1 is the index of the last category row.
            Dim rows As Integer = DataGridView3.RowCount - 1
            xToggle(rows)
            CatIndexBox1.Text = rows
            ' Selects the last item of ListView3 so that it matches the last category.
            If Form3Box1.Text = "1" Then Form3.ListView3.Items(Form3.ListView3.Items.Count - 1).Selected = True
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills the detail boxes from the current row of DataGridView0. Columns 1 to 3 and 6 to 11 are
    ''' stored encrypted and are passed through RijndaelSimple.Decrypt with the same arguments that
    ''' SaveButton1_Click uses to encrypt them. Columns 0 and 4 are stored as plain text.
    ''' </summary>
    Private Sub DataGridView0_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView0.CurrentCellChanged
        ' With no rows left after filtering, every box is emptied and the date is set to now.
        If DataGridView0.RowCount <> 0 Then
            Dim txt As String
            Try
                ' A DBNull cell cannot be converted to String. That exception, or any decryption
                ' failure, jumps to the Catch, which empties all the boxes, including ones already
                ' filled.
                TextBox01.Text = DataGridView0.Item(0, DataGridView0.CurrentCell.RowIndex).Value
                TextBox02.Text = RijndaelSimple.Decrypt(DataGridView0.Item(1, DataGridView0.CurrentCell.RowIndex).Value, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256")
                TextBox03.Text = RijndaelSimple.Decrypt(DataGridView0.Item(2, DataGridView0.CurrentCell.RowIndex).Value, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256")
                TextBox04.Text = RijndaelSimple.Decrypt(DataGridView0.Item(3, DataGridView0.CurrentCell.RowIndex).Value, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256")
                TextBox05.Text = DataGridView0.Item(4, DataGridView0.CurrentCell.RowIndex).Value
                TextBox07.Text = RijndaelSimple.Decrypt(DataGridView0.Item(6, DataGridView0.CurrentCell.RowIndex).Value, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256")
                TextBox08.Text = RijndaelSimple.Decrypt(DataGridView0.Item(7, DataGridView0.CurrentCell.RowIndex).Value, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256")
                TextBox09.Text = RijndaelSimple.Decrypt(DataGridView0.Item(8, DataGridView0.CurrentCell.RowIndex).Value, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256")
                TextBox10.Text = RijndaelSimple.Decrypt(DataGridView0.Item(9, DataGridView0.CurrentCell.RowIndex).Value, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256")
                TextBox11.Text = RijndaelSimple.Decrypt(DataGridView0.Item(10, DataGridView0.CurrentCell.RowIndex).Value, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256")
                RTextBox12.Text = RijndaelSimple.Decrypt(DataGridView0.Item(11, DataGridView0.CurrentCell.RowIndex).Value, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256")
                ' Column 5 holds the date in the comma-separated "year,month,day" form that
                ' SecsBox06 produces.
                txt = DataGridView0.Item(5, DataGridView0.CurrentCell.RowIndex).Value
                ' Its three parts are joined with spaces for CDate. An empty cell leaves DateBox06
                ' showing whatever it held before.
                If txt <> "" Then DateBox06.Value = CDate(StringModule1.NthField(txt, ",", 1) & " " & StringModule1.NthField(txt, ",", 2) & " " & StringModule1.NthField(txt, ",", 3))
            Catch ex As Exception
                TextBox01.Text = ""
                TextBox02.Text = ""
                TextBox03.Text = ""
                TextBox04.Text = ""
                TextBox05.Text = ""
                ' Date.Now is passed through CStr, and the Value assignment converts it back to a
                ' Date.
                DateBox06.Value = CStr(Date.Now)
                TextBox07.Text = ""
                TextBox08.Text = ""
                TextBox09.Text = ""
                TextBox10.Text = ""
                TextBox11.Text = ""
                RTextBox12.Text = ""
            End Try
        Else
            TextBox01.Text = ""
            TextBox02.Text = ""
            TextBox03.Text = ""
            TextBox04.Text = ""
            TextBox05.Text = ""
            DateBox06.Value = CStr(Date.Now)
            TextBox07.Text = ""
            TextBox08.Text = ""
            TextBox09.Text = ""
            TextBox10.Text = ""
            TextBox11.Text = ""
            RTextBox12.Text = ""
        End If
    End Sub

    Private Sub TextBox02_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox02.TextChanged
        ' Shows the length of the password field. It also updates when a row is loaded, because
        ' that sets the Text.
        TextBox02a.Text = Len(TextBox02.Text)
    End Sub

    Private Sub TextBox03_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox03.TextChanged
        TextBox03a.Text = Len(TextBox03.Text)
    End Sub

    Private Sub DateBox06_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateBox06.ValueChanged
        Try
            ' Builds "year,month,day" without leading zeros, so a March date has month "3". This
            ' runs on every change, including changes made in code, so SecsBox06 always follows
            ' the shown date, and SaveButton1 stores it.
            SecsBox06.Text = CStr(DateBox06.Value.Year) & "," & CStr(DateBox06.Value.Month) & "," & CStr(DateBox06.Value.Day)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub EditButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditButton1.Click
        ' masterbuttons is shared with the save, cancel and load code. Other handlers find edit
        ' mode by looking at SaveButton1.Enabled or CancelButton1.Enabled.
        masterbuttons = False
        ' The warning picture appears when the title is shorter than 3 characters.
        ' TextBox01_TextChanged keeps it current while typing.
        If Len(TextBox01.Text) >= 3 Then
            ValidPicture01.Visible = False
        Else
            ValidPicture01.Visible = True
        End If
        NewButton1.Enabled = False
        SaveButton1.Enabled = True
        CancelButton1.Enabled = True
        ComboBox1.Enabled = True
        TextBox01.Enabled = True
        TextBox02.Enabled = True
        TextBox03.Enabled = True
        TextBox04.Enabled = True
        TextBox05.Enabled = True
        TextBox07.Enabled = True
        DateBox06.Enabled = True
        TextBox08.Enabled = True
        TextBox09.Enabled = True
        TextBox10.Enabled = True
        TextBox11.Enabled = True
        RTextBox12.Enabled = True
    End Sub

    ''' <summary>
    ''' Needs a current cell in DataGridView0, because CurrentCell.RowIndex is read outside any Try.
    ''' Every field is written back into that row, re-encrypted in the same columns that
    ''' CurrentCellChanged decrypts.
    ''' </summary>
    Private Sub SaveButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton1.Click
        masterbuttons = True
        DataGridView0.Item(0, DataGridView0.CurrentCell.RowIndex).Value = TextBox01.Text
        DataGridView0.Item(1, DataGridView0.CurrentCell.RowIndex).Value = RijndaelSimple.Encrypt(TextBox02.Text, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256")
        DataGridView0.Item(2, DataGridView0.CurrentCell.RowIndex).Value = RijndaelSimple.Encrypt(TextBox03.Text, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256")
        DataGridView0.Item(3, DataGridView0.CurrentCell.RowIndex).Value = RijndaelSimple.Encrypt(TextBox04.Text, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256")
        DataGridView0.Item(4, DataGridView0.CurrentCell.RowIndex).Value = TextBox05.Text
        ' SecsBox06 holds the "year,month,day" text made by DateBox06_ValueChanged, not the picker
        ' value itself.
        DataGridView0.Item(5, DataGridView0.CurrentCell.RowIndex).Value = SecsBox06.Text
        DataGridView0.Item(6, DataGridView0.CurrentCell.RowIndex).Value = RijndaelSimple.Encrypt(TextBox07.Text, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256")
        DataGridView0.Item(7, DataGridView0.CurrentCell.RowIndex).Value = RijndaelSimple.Encrypt(TextBox08.Text, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256")
        DataGridView0.Item(8, DataGridView0.CurrentCell.RowIndex).Value = RijndaelSimple.Encrypt(TextBox09.Text, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256")
        DataGridView0.Item(9, DataGridView0.CurrentCell.RowIndex).Value = RijndaelSimple.Encrypt(TextBox10.Text, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256")
        DataGridView0.Item(10, DataGridView0.CurrentCell.RowIndex).Value = RijndaelSimple.Encrypt(TextBox11.Text, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256")
        DataGridView0.Item(11, DataGridView0.CurrentCell.RowIndex).Value = RijndaelSimple.Encrypt(RTextBox12.Text, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256")
        ' Columns 14 to 19 are set to "0" on every save, while columns 12 and 13 are left as they
        ' were.
        DataGridView0.Item(14, DataGridView0.CurrentCell.RowIndex).Value = "0"
        DataGridView0.Item(15, DataGridView0.CurrentCell.RowIndex).Value = "0"
        DataGridView0.Item(16, DataGridView0.CurrentCell.RowIndex).Value = "0"
        DataGridView0.Item(17, DataGridView0.CurrentCell.RowIndex).Value = "0"
        DataGridView0.Item(18, DataGridView0.CurrentCell.RowIndex).Value = "0"
        DataGridView0.Item(19, DataGridView0.CurrentCell.RowIndex).Value = "0"
        NewButton1.Enabled = True
        SaveButton1.Enabled = False
        CancelButton1.Enabled = False
        ComboBox1.Enabled = False
        TextBox01.Enabled = False
        TextBox02.Enabled = False
        TextBox03.Enabled = False
        TextBox04.Enabled = False
        TextBox05.Enabled = False
        TextBox07.Enabled = False
        DateBox06.Enabled = False
        TextBox08.Enabled = False
        TextBox09.Enabled = False
        TextBox10.Enabled = False
        TextBox11.Enabled = False
        RTextBox12.Enabled = False
        Try
            ' write out xml contents to file
            Dim saveDT As DataTable = DataGridView0.DataSource
            ' Commits any cell still being edited in the grid before the table is written.
            DataGridView0.EndEdit()
            saveDT = DataGridView0.DataSource
            ' Writes the whole bound table, including rows hidden by the category filter, over
            ' settingsxml2. This is the file that Load and the search tab read.
            saveDT.WriteXml(settingsxml2)
        Catch ex As Exception
            MsgBox("An error has occurred writing application's file")
        End Try
    End Sub

    ''' <summary>
    ''' Only locks the boxes again. No cell is written, so the stored row stays as it was, but
    ''' edited text stays on screen until the current cell changes.
    ''' </summary>
    Private Sub CancelButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton1.Click
        masterbuttons = True
        ValidPicture01.Visible = False
        NewButton1.Enabled = True
        SaveButton1.Enabled = False
        CancelButton1.Enabled = False
        ComboBox1.Enabled = False
        TextBox01.Enabled = False
        TextBox02.Enabled = False
        TextBox03.Enabled = False
        TextBox04.Enabled = False
        TextBox05.Enabled = False
        TextBox07.Enabled = False
        DateBox06.Enabled = False
        TextBox08.Enabled = False
        TextBox09.Enabled = False
        TextBox10.Enabled = False
        TextBox11.Enabled = False
        RTextBox12.Enabled = False
    End Sub

    Private Sub TextBox01_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox01.TextChanged
        ' The title warning appears only in edit mode, which is detected through
        ' SaveButton1.Enabled.
        If SaveButton1.Enabled = True Then
            If Len(TextBox01.Text) < 3 Then
                ValidPicture01.Visible = True
            Else
                ValidPicture01.Visible = False
            End If
        Else
            ValidPicture01.Visible = False
        End If
    End Sub

    Private Sub ShowEDiceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowEDiceToolStripMenuItem.Click
        Form4.Show()
        ' When no position is stored, Form4 is aligned to the top of this form and centred over
        ' it. For example, Left 100, Width 800 and Form4 width 300 give 100 + 250 = 350.
        If Form4LBox1.Text = "" Or Form4TBox1.Text = "" Then
            Form4.Top = Me.Top
            If Me.Width >= Form4.Width Then
                Form4.Left = Me.Left + (Me.Width - Form4.Width) / 2
            Else
                ' This gives the same value as the other branch. For example, Width 300 and Form4
                ' width 500 give 100 - 100 = 0. The Double result of / is rounded when it is
                ' assigned to Left.
                Form4.Left = Me.Left - (Form4.Width - Me.Width) / 2
            End If
        Else
            ' The stored position must be integer text, because CInt runs outside any Try.
            Form4.Left = CInt(Form4LBox1.Text)
            Form4.Top = CInt(Form4TBox1.Text)
        End If
        ' Marks Form4 as shown, so that the close menu item acts only after this.
        Form4Box1.Text = "1"
    End Sub

    Private Sub CloseEDiceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseEDiceToolStripMenuItem.Click
        ' Does nothing unless the show handler has set the flag to "1".
        If Form4Box1.Text = "1" Then Form4.Close()
    End Sub

    Private Sub CheckBoxB02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxB02.CheckedChanged
        If CheckBoxB02.Checked = True Then
            TextBox02.UseSystemPasswordChar = True
        Else
            TextBox02.UseSystemPasswordChar = False
        End If
    End Sub

    Private Sub CheckBoxB03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxB03.CheckedChanged
        If CheckBoxB03.Checked = True Then
            TextBox03.UseSystemPasswordChar = True
        Else
            TextBox03.UseSystemPasswordChar = False
        End If
    End Sub

    Private Sub TabControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.Click
        ' Any edit still pending is cancelled before the tab contents change.
        If CancelButton1.Enabled = True Then CancelButton1.PerformClick()
        If TabControl1.SelectedIndex = 0 Then
            Try
                ' On tab 0, myData1 is emptied. Any failure is ignored.
                myData1.Reset()
            Catch ex As Exception
            End Try
        ElseIf TabControl1.SelectedIndex = 1 Then
            Try
                ' On tab 1, the search data is reloaded from settingsxml2. Search therefore sees
                ' what was last saved, not edits that were never saved.
                myData1.Reset()
                myData1.ReadXml(settingsxml2)
                DataGridView1.DataSource = myData1
                DataGridView1.DataMember = "AppData1"
                DataGridView1.DataSource = myData1.Tables(0)
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs on every tick and enables Search only when a field other than index 0 is chosen and at
    ''' least 2 characters are typed. For example, "ab" with Title enables it, and "a" does not.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        Dim ComboIndex As Integer
        If ComboBox2.SelectedIndex >= 1 Then
            ComboIndex = 1
        Else
            ComboIndex = 0
        End If
        Dim TextLen As Integer
        If SearchBox1.Text <> "" Then
            If Len(SearchBox1.Text) >= 2 Then
                TextLen = 1
            Else
                TextLen = 0
            End If
        Else
            TextLen = 0
        End If
        If ComboIndex = 1 And TextLen = 1 Then
            SearchButton1.Enabled = True
        Else
            SearchButton1.Enabled = False
        End If
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' Index 0 means no field is chosen, so the search text box is locked.
        If ComboBox2.SelectedIndex = 0 Then
            SearchBox1.Enabled = False
        Else
            SearchBox1.Enabled = True
        End If
    End Sub

    Private Sub xSearch(ByVal sArea As String, ByVal kPhrase As String)
        Dim xView As DataView
        xView = myData1.Tables(0).DefaultView
        ' An exact-match filter on the chosen column, with the name in brackets and apostrophes
        ' doubled. For example, Joe's becomes [aTitle] = 'Joe''s'.
        xView.RowFilter = " [" & sArea & "] = '" & Replace(kPhrase, "'", "''") & "'"
    End Sub

    Private Sub SearchButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchButton1.Click
        ' ComboBox2 index 2 is "Web site"; index 1 is "Title".
        Dim sArea As String = "aTitle"
        ' Index 2 searches aWeb, and any other index searches aTitle.
        If ComboBox2.SelectedIndex = 2 Then sArea = "aWeb"
        ' The hit list is cleared first, so each search replaces the previous results.
        ListViewS1.Items.Clear()
        Try
            ' When CheckBoxS1 is checked, the filter keeps only exact matches. When it is
            ' unchecked, the filter is cleared, and the loop keeps rows whose field contains the
            ' text anywhere, ignoring case. For example, "mail" matches "Gmail".
            If CheckBoxS1.Checked = True Then
                xSearch(sArea, SearchBox1.Text)
            Else
                myData1.Tables(0).DefaultView.RowFilter = ""
            End If
            For Each rowV As DataRowView In myData1.Tables(0).DefaultView
                ' Or evaluates both sides. If CStr meets a DBNull, the exception ends the loop
                ' through the empty Catch, and the hits added so far remain in the list.
                If CheckBoxS1.Checked = True Or InStr(CStr(rowV(sArea)), SearchBox1.Text, CompareMethod.Text) > 0 Then
                    ' The 12 columns follow the file: title, username, password, e-mail, web site,
                    ' date, Untitled 1 to 5 and notes, the hidden ones as stored.
                    Dim item As ListViewItem = ListViewS1.Items.Add(CStr(rowV(0)))
                    ' Subitems 1 to 11 keep the stored text, still encrypted. They are decrypted
                    ' only when a hit is selected.
                    For col As Integer = 1 To 11
                        item.SubItems.Add(CStr(rowV(col)))
                    Next col
                End If
            Next rowV
        Catch ex As Exception
        End Try
    End Sub

    Private Sub SearchBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SearchBox1.KeyDown
        ' PerformClick does nothing until Timer4 enables Search.
        If e.KeyCode = Keys.Enter Then SearchButton1.PerformClick()
    End Sub

    Private Sub ListViewS1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewS1.SelectedIndexChanged
        ' Selecting a hit fills the search detail boxes. Subitems are decrypted exactly as the
        ' account grid does it, and any failure empties the boxes through xClearS.
        If ListViewS1.SelectedItems.Count >= 1 Then
            Dim item As ListViewItem = ListViewS1.SelectedItems(0)
            Dim txt As String
            Try
                TextBoxS01.Text = item.SubItems(0).Text
                TextBoxS02.Text = RijndaelSimple.Decrypt(item.SubItems(1).Text, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256")
                TextBoxS03.Text = RijndaelSimple.Decrypt(item.SubItems(2).Text, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256")
                TextBoxS04.Text = RijndaelSimple.Decrypt(item.SubItems(3).Text, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256")
                TextBoxS05.Text = item.SubItems(4).Text
                TextBoxS07.Text = RijndaelSimple.Decrypt(item.SubItems(6).Text, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256")
                TextBoxS08.Text = RijndaelSimple.Decrypt(item.SubItems(7).Text, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256")
                TextBoxS09.Text = RijndaelSimple.Decrypt(item.SubItems(8).Text, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256")
                TextBoxS10.Text = RijndaelSimple.Decrypt(item.SubItems(9).Text, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256")
                TextBoxS11.Text = RijndaelSimple.Decrypt(item.SubItems(10).Text, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256")
                RTextBoxS12.Text = RijndaelSimple.Decrypt(item.SubItems(11).Text, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256")
                txt = item.SubItems(5).Text
                ' An empty date part leaves DateBoxS06 as it was.
                If txt <> "" Then DateBoxS06.Value = CDate(StringModule1.NthField(txt, ",", 1) & " " & StringModule1.NthField(txt, ",", 2) & " " & StringModule1.NthField(txt, ",", 3))
            Catch ex As Exception
                xClearS()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Empties the text boxes of the search detail panel. DateBoxS06 is left unchanged.
    ''' </summary>
    Private Sub xClearS()
        TextBoxS01.Text = ""
        TextBoxS02.Text = ""
        TextBoxS03.Text = ""
        TextBoxS04.Text = ""
        TextBoxS05.Text = ""
        TextBoxS07.Text = ""
        TextBoxS08.Text = ""
        TextBoxS09.Text = ""
        TextBoxS10.Text = ""
        TextBoxS11.Text = ""
        RTextBoxS12.Text = ""
    End Sub

    Private Sub TextBoxS02_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxS02.TextChanged
        ' Shows the length of the password field in the search panel.
        TextBoxS02a.Text = Len(TextBoxS02.Text)
    End Sub

    Private Sub TextBoxS03_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxS03.TextChanged
        TextBoxS03a.Text = Len(TextBoxS03.Text)
    End Sub

    Private Sub CheckBoxB02s_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxB02s.CheckedChanged
        ' When checked, the field shows masked characters instead of its text.
        TextBoxS02.UseSystemPasswordChar = CheckBoxB02s.Checked
    End Sub

    Private Sub CheckBoxB03s_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxB03s.CheckedChanged
        TextBoxS03.UseSystemPasswordChar = CheckBoxB03s.Checked
    End Sub

    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        ' With no hit chosen, the detail fields stand empty.
        If ListViewS1.SelectedItems.Count = 0 Then xClearS()
    End Sub

    ''' <summary>
    ''' Each copy button puts its field of the shown account on the clipboard: 01 to 05 are
    ''' TextBox01 to TextBox05, 06 the date, 07 to 11 the Untitled boxes and 12 the notes.
    ''' </summary>
    Private Sub CopyButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyButton01.Click, CopyButton02.Click, CopyButton03.Click, CopyButton04.Click, CopyButton05.Click, CopyButton06.Click, CopyButton07.Click, CopyButton08.Click, CopyButton09.Click, CopyButton10.Click, CopyButton11.Click, CopyButton12.Click
        ' The order must match the button numbers. The last two characters of the button name,
        ' minus one, give the index. For example, CopyButton07 gives "07", then 7, then index 6,
        ' which is TextBox07. For DateBox06, Text is the date as the picker shows it.
        Dim fields() As Control = {TextBox01, TextBox02, TextBox03, TextBox04, TextBox05, DateBox06, TextBox07, TextBox08, TextBox09, TextBox10, TextBox11, RTextBox12}
        Try
            ' Clipboard.SetText refuses empty text; that failure is ignored.
            My.Computer.Clipboard.SetText(fields(CInt(Strings.Right(CType(sender, Button).Name, 2)) - 1).Text)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub WebButton05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebButton05.Click
        Try
            ' Opens the web site text through the shell, so a URL goes to the default browser. A
            ' failure to start it is ignored.
            Process.Start(TextBox05.Text)
        Catch ex As Exception
        End Try
    End Sub
End Class
