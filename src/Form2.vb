''' <summary>
''' New account window. Form1.NewButton1_Click fills its choosers and opens it; Add writes the new
''' account into the table behind Form1.DataGridView0 and into Form1.settingsxml2.
''' </summary>
Public Class Form2
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The labels follow Form1's, which Preferences can rename.
        Label1.Text = Form1.Label1.Text
        Label2.Text = Form1.Label2.Text
        Label3.Text = Form1.Label3.Text
        Label4.Text = Form1.Label4.Text
        Label5.Text = Form1.Label5.Text
        Label6.Text = Form1.Label6.Text
        Label7.Text = Form1.Label7.Text
        Label8.Text = Form1.Label8.Text
        Label9.Text = Form1.Label9.Text
        Label10.Text = Form1.Label10.Text
        Label11.Text = Form1.Label11.Text
        Label12.Text = Form1.Label12.Text
    End Sub

    Private Sub Form2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Form1.Form2Box1.Text = "0"
        Form1.Form2LBox1.Text = Me.Left
        Form1.Form2TBox1.Text = Me.Top
        Form1.Form2WBox1.Text = Me.Width
        Form1.Form2HBox1.Text = Me.Height
        ' Delete and Edit come back through Form1's Timer2.
        Form1.masterbuttons = True
    End Sub

    ''' <summary>
    ''' Add needs a title of at least three characters and a chosen category.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If Len(TextBox01.Text) >= 3 And ComboBox2.SelectedIndex >= 1 Then
            AddButton1.Enabled = True
        Else
            AddButton1.Enabled = False
        End If
    End Sub

    Private Sub AddButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton1.Click
        ' Seconds since 1 January 1980, as Form3a counts them for a category.
        Dim tspInSeconds As Integer = CInt(Date.Now.Subtract(New Date(1980, 1, 1, 0, 0, 0)).TotalSeconds)
        ' ComboBox2 index 0 is the placeholder, so index k is category row k - 1.
        Dim CatValue As String = CStr(Form1.DataGridView3.Item(1, ComboBox2.SelectedIndex - 1).Value)
        Dim aDate As String = CStr(DateBox06.Value.Year) & "," & CStr(DateBox06.Value.Month) & "," & CStr(DateBox06.Value.Day)
        Form1.DataGridView0.DataSource.Rows.Add(TextBox01.Text, _
            RijndaelSimple.Encrypt(TextBox02.Text, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256"), _
            RijndaelSimple.Encrypt(TextBox03.Text, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256"), _
            RijndaelSimple.Encrypt(TextBox04.Text, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256"), _
            TextBox05.Text, aDate, _
            RijndaelSimple.Encrypt(TextBox07.Text, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256"), _
            RijndaelSimple.Encrypt(TextBox08.Text, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256"), _
            RijndaelSimple.Encrypt(TextBox09.Text, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256"), _
            RijndaelSimple.Encrypt(TextBox10.Text, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256"), _
            RijndaelSimple.Encrypt(TextBox11.Text, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256"), _
            RijndaelSimple.Encrypt(RTextBox12.Text, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", "2", "YOUR_16_CHAR_IV_", "256"), _
            tspInSeconds, CatValue, "0", "0", "0", "0", "0", "0")
        Try
            ' write out xml contents to file
            Form1.DataGridView0.EndEdit()
            Dim saveDT As DataTable = Form1.DataGridView0.DataSource
            saveDT.WriteXml(Form1.settingsxml2)
        Catch ex As Exception
            MsgBox("An error has occurred writing application's file")
        End Try
        ' Refreshes the filter, picture and count of the category Form1 shows.
        Form1.xToggle(Val(Form1.CatIndexBox1.Text))
        Close()
    End Sub

    Private Sub CancelButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton1.Click
        ' When set011 is "1" the window closes without asking.
        If set011 <> "1" Then
            If MessageBox.Show("Cancel creating this account?", "Confirm Closing", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If
        Close()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Index 0 is the placeholder, so picking it never overwrites TextBox04.
        If ComboBox1.SelectedIndex >= 1 Then
            TextBox04.Text = ComboBox1.Text
        End If
    End Sub

    Private Sub TextBox02_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox02.TextChanged
        TextBox02a.Text = Len(TextBox02.Text)
    End Sub

    Private Sub TextBox03_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox03.TextChanged
        TextBox03a.Text = Len(TextBox03.Text)
    End Sub

    Private Sub CheckBoxB02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxB02.CheckedChanged
        TextBox02.UseSystemPasswordChar = CheckBoxB02.Checked
    End Sub

    Private Sub CheckBoxB03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxB03.CheckedChanged
        TextBox03.UseSystemPasswordChar = CheckBoxB03.Checked
    End Sub
End Class
