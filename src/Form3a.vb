''' <summary>
''' Collects a name and a picture choice, adds them as a new row to the table bound to
''' Form1.DataGridView3, saves that table to XML and rebuilds Form3.ListView3 from the grid. Picture
''' choices map to DataGridView4 on Form1: combo index 0 means none, index 1 the built-in default
''' picture with placeholder path and ticks, and any higher index the grid row one below it. Timer1
''' polls the name and the chosen path to decide whether Add is enabled. Timer0 polls the focused
''' control to enable the edit menu items that the click handlers route to it. On close the window
''' writes its state and bounds back to Form1 and fades out.
''' </summary>
Public Class Form3a
    Private Sub Form3a_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        With Me
            .QuitToolStripMenuItem.Enabled = False
            ' Keeps the window above other windows while it is open.
            .TopMost = True
        End With
    End Sub
    Private Sub Form3a_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        'CLOSING
        With Form1
            ' Form3aBox1 is set to "0" and the current bounds are copied into Form1's text boxes;
            ' the Integer properties are turned into text by implicit conversion.
            .Form3aBox1.Text = "0"
            .Form3aLBox1.Text = Left
            .Form3aTBox1.Text = Top
            .Form3aWBox1.Text = Width
            .Form3aHBox1.Text = Height
        End With
        ' Fades out synchronously: a runs 100, 90, … 10, giving ten steps from opacity 1.0 down to
        ' 0.1, each repainted and held for 5 ms.
        Dim a As Integer = 100
        Do
            Opacity = a / 100
            Refresh()
            Threading.Thread.Sleep(5)

            a -= 10
        Loop While a >= 10
    End Sub
    Private Sub TimerO_Tick(sender As Object, e As EventArgs) Handles TimerO.Tick
        ' Each tick raises opacity by a quarter, so starting from 0 the window is fully opaque
        ' after four ticks, and the timer then stops itself.
        Opacity += 0.25
        If Opacity >= 1 Then
            TimerO.Enabled = False
        End If
    End Sub
    Private Sub CutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CutToolStripMenuItem.Click
        ' RichTextBox and TextBox are separate subclasses of TextBoxBase, so at most one of these
        ' two checks matches; any other focused control makes the click do nothing.
        If TypeOf ActiveControl Is RichTextBox Then : CType(ActiveControl, RichTextBox).Cut() : End If
        If TypeOf ActiveControl Is TextBox Then : CType(ActiveControl, TextBox).Cut() : End If
    End Sub
    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf ActiveControl Is RichTextBox Then : CType(ActiveControl, RichTextBox).Copy() : End If
        If TypeOf ActiveControl Is TextBox Then : CType(ActiveControl, TextBox).Copy() : End If
    End Sub
    Private Sub PasteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf ActiveControl Is RichTextBox Then : CType(ActiveControl, RichTextBox).Paste() : End If
        If TypeOf ActiveControl Is TextBox Then : CType(ActiveControl, TextBox).Paste() : End If
    End Sub
    Private Sub SelectAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllToolStripMenuItem.Click
        If TypeOf ActiveControl Is RichTextBox Then : CType(ActiveControl, RichTextBox).SelectAll() : End If
        If TypeOf ActiveControl Is TextBox Then : CType(ActiveControl, TextBox).SelectAll() : End If
    End Sub
    Private Sub UndoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UndoToolStripMenuItem.Click
        If TypeOf ActiveControl Is RichTextBox Then : CType(ActiveControl, RichTextBox).Undo() : End If
        If TypeOf ActiveControl Is TextBox Then : CType(ActiveControl, TextBox).Undo() : End If
    End Sub
    Private Sub RedoToolStripMenuItem_Click(sender As Object, e As EventArgs)
        If TypeOf ActiveControl Is RichTextBox Then : CType(ActiveControl, RichTextBox).Redo() : End If
    End Sub
    Private Sub UndoToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles UndoToolStripMenuItem1.Click
        ' The menu items ending in 1 act only on a RichTextBox, while the items without the suffix
        ' also handle a plain TextBox.
        If TypeOf ActiveControl Is RichTextBox Then : CType(ActiveControl, RichTextBox).Undo() : End If
    End Sub
    Private Sub RedoToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles RedoToolStripMenuItem.Click
        If TypeOf ActiveControl Is RichTextBox Then : CType(ActiveControl, RichTextBox).Redo() : End If
    End Sub
    Private Sub CutToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CutToolStripMenuItem1.Click
        If TypeOf ActiveControl Is RichTextBox Then : CType(ActiveControl, RichTextBox).Cut() : End If
    End Sub
    Private Sub CopyToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem1.Click
        If TypeOf ActiveControl Is RichTextBox Then : CType(ActiveControl, RichTextBox).Copy() : End If
    End Sub
    Private Sub PasteToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PasteToolStripMenuItem1.Click
        If TypeOf ActiveControl Is RichTextBox Then : CType(ActiveControl, RichTextBox).Paste() : End If
    End Sub
    Private Sub SelectAllToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SelectAllToolStripMenuItem1.Click
        If TypeOf ActiveControl Is RichTextBox Then : CType(ActiveControl, RichTextBox).SelectAll() : End If
    End Sub
    Private Sub Timer0_Tick(sender As Object, e As EventArgs) Handles Timer0.Tick
        ' Runs on each tick to keep the menu state in step with whichever control has focus; Redo
        ' is offered only for a RichTextBox because only that branch sets it.
        If TypeOf ActiveControl Is TextBox Then
            If CType(ActiveControl, TextBox).CanUndo Then : UndoToolStripMenuItem.Enabled = True : Else : UndoToolStripMenuItem.Enabled = False : End If
            If CType(ActiveControl, TextBox).CanSelect Then : SelectAllToolStripMenuItem.Enabled = True : Else : SelectAllToolStripMenuItem.Enabled = False : End If
            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True
        ElseIf TypeOf ActiveControl Is RichTextBox Then
            If CType(ActiveControl, RichTextBox).CanUndo Then : UndoToolStripMenuItem.Enabled = True : UndoToolStripMenuItem1.Enabled = True : Else : UndoToolStripMenuItem.Enabled = False : UndoToolStripMenuItem1.Enabled = False : End If
            If CType(ActiveControl, RichTextBox).CanRedo Then : RedoToolStripMenuItem.Enabled = True : Else : RedoToolStripMenuItem.Enabled = False : End If
            If CType(ActiveControl, RichTextBox).CanSelect Then : SelectAllToolStripMenuItem1.Enabled = True : Else : SelectAllToolStripMenuItem1.Enabled = False : End If
            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True
            SelectAllToolStripMenuItem.Enabled = True
            CutToolStripMenuItem1.Enabled = True
            CopyToolStripMenuItem1.Enabled = True
            PasteToolStripMenuItem1.Enabled = True
        Else
            ' With no text control focused, every edit item in both menus is disabled.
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

    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click
        Close()
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        '1 = correct
        Dim nameOk As Integer
        Dim comboOk As Integer
        ' Add is enabled only for a name of at least three characters and a picture choice other
        ' than index 0 whose picture could be read. This is checked every 250 ms.
        If Len(NameBox3a.Text) >= 3 Then : nameOk = 1 : Else : nameOk = 0 : End If
        ' Uses non-short-circuit Or; index 1 passes because its path is the placeholder "000000",
        ' while index 0, or a load failure that cleared the path, fails.
        If ComboBox1.SelectedIndex = 0 Or PathBox1.Text = "" Then : comboOk = 0 : Else : comboOk = 1 : End If

        If nameOk = 1 And comboOk = 1 Then
            AddButton3a.Enabled = True
        Else
            AddButton3a.Enabled = False
        End If
    End Sub
    Private Sub AddButton3a_Click(sender As Object, e As EventArgs) Handles AddButton3a.Click
        Dim epoch, dt, now As Date
        Dim tspr As TimeSpan
        epoch = New Date(1980, 1, 1, 0, 0, 0)
        dt = epoch
        now = Date.Now
        tspr = now.Subtract(dt)
        ' Seconds elapsed since the fixed epoch built above, stored as the row's second column;
        ' CInt throws OverflowException once the span passes Integer.MaxValue seconds, about 68
        ' years after the epoch.
        Dim tspInSeconds As Integer = CInt(tspr.TotalSeconds)

        ' Guards the Enter-key path as well as the button, since no row is wanted without a
        ' picture choice.
        If ComboBox1.SelectedIndex = 0 Then Exit Sub

        If ComboBox1.SelectedIndex = 1 Then
            With Form1

                ' DataSource is used late-bound as a DataTable; columns are name, seconds, path,
                ' ticks and two "0" values, with "000000" standing in for path and ticks on the
                ' default picture.
                .DataGridView3.DataSource.Rows.Add(NameBox3a.Text, tspInSeconds, "000000", "000000", "0", "0")
            End With
        Else
            With Form1

                .DataGridView3.DataSource.Rows.Add(NameBox3a.Text, tspInSeconds, PathBox1.Text, TicksBox1.Text, "0", "0")
            End With
        End If


        Dim dt3 As DataTable

        ' Commits any pending cell edit so the table written to XML includes it.
        Form1.DataGridView3.EndEdit()
        dt3 = Form1.DataGridView3.DataSource
        dt3.WriteXml(Form1.settingsxml3)

        ' Triggers the button's Click handler on Form1 before the list on Form3 is rebuilt.
        Form1.ListButton3.PerformClick()
        Form3.ListView3.Items.Clear()

        Dim g As Integer
        ' The list is cleared first so Items(g) is the item added in the same pass; each row
        ' copies its first four cells, and a grid with no rows leaves the list empty.
        For g = 0 To Form1.DataGridView3.RowCount - 1
            Form3.ListView3.Items.Add(CStr(Form1.DataGridView3.Item(0, g).Value))
            Form3.ListView3.Items(g).SubItems.Add(CStr(Form1.DataGridView3.Item(1, g).Value))
            Form3.ListView3.Items(g).SubItems.Add(CStr(Form1.DataGridView3.Item(2, g).Value))
            Form3.ListView3.Items(g).SubItems.Add(CStr(Form1.DataGridView3.Item(3, g).Value))

        Next


        Close()
    End Sub
    Private Sub NameBox3a_KeyDown(sender As Object, e As KeyEventArgs) Handles NameBox3a.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' PerformClick raises no Click on a disabled button, so Enter adds a row only once
            ' Timer1 has enabled Add.
            AddButton3a.PerformClick()
        End If
    End Sub
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Disposes the previous preview before any branch replaces it, so each selection change
        ' releases the old bitmap.
        If PictureBox3a.Image IsNot Nothing Then PictureBox3a.Image.Dispose()
        If ComboBox1.SelectedIndex = 0 Then
            PathBox1.Text = "" : TicksBox1.Text = "" : PictureBox3a.Image = Nothing
        ElseIf ComboBox1.SelectedIndex = 1 Then
            PathBox1.Text = "000000" : TicksBox1.Text = "000000" : PictureBox3a.Image = Rescale(My.Resources.DefaultPicture, 32, 32, Drawing2D.InterpolationMode.HighQualityBicubic)
        Else
            Try
                Dim Path, Path1 As String, Image1 As Image, Image2 As Image
                ' Combo index n reads DataGridView4 row n - 1, column 1 as the file path; for
                ' example index 2 reads row 1.
                Path = CStr(Form1.DataGridView4.Item(1, ComboBox1.SelectedIndex - 1).Value)
                ' The loaded image is copied into a new Bitmap and the original disposed, so the
                ' file is not held open by Image.FromFile.
                Image1 = Image.FromFile(Path) : Image2 = New Bitmap(Image1) : Image1.Dispose()
                ' Rescale draws into its own bitmap, so the intermediate copy can be disposed
                ' right away.
                PictureBox3a.Image = Rescale(Image2, 32, 32, Drawing2D.InterpolationMode.HighQualityBicubic) : Image2.Dispose()
                If ComboBox1.SelectedIndex = 1 Then
                    PathBox1.Text = "000000"
                    TicksBox1.Text = "000000"
                Else
                    Path1 = CStr(Form1.DataGridView4.Item(1, ComboBox1.SelectedIndex - 1).Value)
                    PathBox1.Text = Path1
                    ' Column 3 of the same DataGridView4 row supplies the ticks value shown beside
                    ' the path.
                    TicksBox1.Text = CStr(Form1.DataGridView4.Item(3, ComboBox1.SelectedIndex - 1).Value)
                End If

            Catch ex As Exception
                ' Any failure to read the row or load the file leaves the preview, path and ticks
                ' empty instead of raising an error.
                PictureBox3a.Image = Nothing : PathBox1.Text = "" : TicksBox1.Text = ""
            End Try
        End If
    End Sub
    Private Function Rescale(ByVal Source As Image, ByVal SizeW As Integer, ByVal SizeH As Integer, Optional ByVal Quality As Drawing.Drawing2D.InterpolationMode = Drawing.Drawing2D.InterpolationMode.HighQualityBicubic) As Image
        ' A missing source is reported as NullReferenceException with a message rather than
        ' failing inside the drawing code.
        If IsNothing(Source) Then Throw New NullReferenceException("Error: Source not defined...")
        Dim destination As Bitmap, grafix As Drawing.Graphics, toRec As Drawing.Rectangle, changeW, changeH As Double

        ' Compares the two shrink ratios to find the limiting side and keeps the aspect ratio; a
        ' 64x32 source into 32x32 gives ratios 2 and 1, so the scale is 0.5 and the result is
        ' 32x16.
        If ((Source.Size.Width / SizeW) > (Source.Size.Height / SizeH)) Then
            changeW = SizeW / Source.Size.Width
            changeH = Source.Size.Height * changeW
            toRec.Width = SizeW
            toRec.Height = CInt(changeH)
        ElseIf ((Source.Size.Width / SizeW) < (Source.Size.Height / SizeH)) Then
            changeH = SizeH / Source.Size.Height
            changeW = Source.Size.Width * changeH
            toRec.Width = CInt(changeW)
            toRec.Height = SizeH
        Else
            ' Equal ratios mean the source already has the target's proportions, so it fills the
            ' box exactly.
            toRec.Width = SizeW
            toRec.Height = SizeH
        End If
        ' toRec keeps its default position 0,0, so the image is drawn from the top-left corner of
        ' a bitmap exactly the scaled size; the caller owns the returned bitmap.
        destination = New Bitmap(toRec.Width, toRec.Height)
        grafix = Drawing.Graphics.FromImage(destination)
        grafix.InterpolationMode = Quality
        grafix.DrawImage(Source, toRec)
        grafix.Dispose()
        Return destination

    End Function
End Class
