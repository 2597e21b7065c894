' Edits one row of Form1.DataGridView3. The user types a name (or copies it from NameBox3a) and
' picks a picture from ComboBox1, whose entries after the first two map to rows of
' Form1.DataGridView4. Update writes the row back, saves the table as XML and closes the form.
' Three timers poll the form: Timer1 gates the Update button, Timer0 matches the edit menus to the
' focused control, and TimerO fades the form in. Closing stores the form's position and size and a
' "0" in Form1's boxes, then fades the form out.
Imports System.IO.Path
Imports Microsoft
Imports Microsoft.VisualBasic.Strings
Imports System.Drawing.Drawing2D

Public Class Form3b
    ''' <summary>
    ''' Quit stays disabled for this form's whole life, and TopMost keeps it above Form1 while it is
    ''' open.
    ''' </summary>
    Private Sub Form3b_Load(sender As Object, e As EventArgs) Handles Me.Load
        QuitToolStripMenuItem.Enabled = False
        TopMost = True
    End Sub

    Private Sub Form3b_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Left, Top, Width and Height resolve to this form's own properties, not the Strings.Left
        ' function. The integers are turned into text as they are assigned.
        Form1.Form3bBox1.Text = "0"
        Form1.Form3bLBox1.Text = Left
        Form1.Form3bTBox1.Text = Top
        Form1.Form3bWBox1.Text = Width
        Form1.Form3bHBox1.Text = Height
        ' Fades the form out in ten steps from opacity 1.0 down to 0.1. Each step sleeps 5 ms on
        ' the UI thread, so closing blocks for about 50 ms plus repaint time.
        For x = 100 To 10 Step -10
            Opacity = x / 100
            Me.Refresh()
            System.Threading.Thread.Sleep(5)
        Next
    End Sub

    ''' <summary>
    ''' Each tick raises opacity by 0.25, so fading in from 0 takes four ticks. The timer then turns
    ''' itself off so it stops firing.
    ''' </summary>
    Private Sub TimerO_Tick(sender As Object, e As EventArgs) Handles TimerO.Tick
        Opacity += 0.25
        If Opacity >= 1.0 Then
            TimerO.Enabled = False
        End If
    End Sub

    Private Sub CutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CutToolStripMenuItem.Click
        ' RichTextBox and TextBox both derive from TextBoxBase but not from each other, so at most
        ' one of the two branches runs. Any other focused control makes the handler do nothing.
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Cut()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            CType(Me.ActiveControl, TextBox).Cut()
        End If
    End Sub

    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Copy()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            CType(Me.ActiveControl, TextBox).Copy()
        End If
    End Sub

    Private Sub PasteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Paste()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            CType(Me.ActiveControl, TextBox).Paste()
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).SelectAll()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            CType(Me.ActiveControl, TextBox).SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' TextBox keeps only one level of undo, while RichTextBox keeps an undo stack. Either way the
    ''' call goes to whichever box has focus.
    ''' </summary>
    Private Sub UndoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UndoToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Undo()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            CType(Me.ActiveControl, TextBox).Undo()
        End If
    End Sub

    Private Sub RedoToolStripMenuItem_Click(sender As Object, e As EventArgs)
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Redo()
        End If
    End Sub

    ''' <summary>
    ''' The menu items ending in 1 act only on a RichTextBox, matching the RichTextBox branch of
    ''' Timer0, which is the only branch that can enable them.
    ''' </summary>
    Private Sub UndoToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles UndoToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Undo()
        End If
    End Sub

    Private Sub RedoToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles RedoToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Redo()
        End If
    End Sub

    Private Sub CutToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CutToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Cut()
        End If
    End Sub

    Private Sub CopyToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Copy()
        End If
    End Sub

    Private Sub PasteToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PasteToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Paste()
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SelectAllToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' Polls the focused control and enables only the edit commands it supports. When a TextBox has
    ''' focus, the RichTextBox-only items keep whatever state the last tick gave them. When neither
    ''' kind of box has focus, every item is disabled.
    ''' </summary>
    Private Sub Timer0_Tick(sender As Object, e As EventArgs) Handles Timer0.Tick
        If TypeOf Me.ActiveControl Is TextBox Then
            If CType(Me.ActiveControl, TextBox).CanUndo Then
                UndoToolStripMenuItem.Enabled = True
            Else
                UndoToolStripMenuItem.Enabled = False
            End If
            If CType(Me.ActiveControl, TextBox).CanSelect Then
                SelectAllToolStripMenuItem.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
            End If
            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True
        ElseIf TypeOf Me.ActiveControl Is RichTextBox Then
            If CType(Me.ActiveControl, RichTextBox).CanUndo Then
                UndoToolStripMenuItem.Enabled = True
                UndoToolStripMenuItem1.Enabled = True
            Else
                UndoToolStripMenuItem.Enabled = False
                UndoToolStripMenuItem1.Enabled = False
            End If
            If CType(Me.ActiveControl, RichTextBox).CanRedo Then
                RedoToolStripMenuItem.Enabled = True
            Else
                RedoToolStripMenuItem.Enabled = False
            End If
            If CType(Me.ActiveControl, RichTextBox).CanSelect Then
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
        ' Close raises FormClosed, which writes the Form3b boxes.
        Close()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim T1 As Integer
        If Len(NameBox3b.Text) >= 3 Then
            T1 = 1
        Else
            T1 = 0
        End If
        Dim T2 As Integer = 0
        ' Index 0 is the blank entry. An empty PathBox1 means the picture load in
        ' ComboBox1_SelectedIndexChanged failed or was cleared.
        If ComboBox1.SelectedIndex = 0 Or PathBox1.Text = "" Then
            T2 = 0
        Else
            T2 = 1
        End If

        ' Update is enabled only when the new name has at least 3 characters and the chosen
        ' picture is not the first entry and could be read. It is polled every 250 ms.
        If T1 = 1 And T2 = 1 Then
            UpdateButton3a.Enabled = True
        Else
            UpdateButton3a.Enabled = False
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Index 0 clears the picture fields. Index 1 uses the built-in default picture with
        ' "000000" as the path and ticks. Any higher index n reads row n-1 of Form1.DataGridView4;
        ' for example, index 3 uses row 2.
        If ComboBox1.SelectedIndex = 0 Then
            PathBox1.Text = ""
            TicksBox1.Text = ""
            PictureBox3a.Image = Nothing
        ElseIf ComboBox1.SelectedIndex = 1 Then
            PathBox1.Text = "000000"
            TicksBox1.Text = "000000"
            PictureBox3a.Image = Rescale(My.Resources.DefaultPicture, 32, 32)
        Else
            Try
                Dim oldcategorypic As String = Form1.DataGridView4.Item(1, ComboBox1.SelectedIndex - 1).Value
                ' Image.FromFile keeps the file locked until the image is disposed. Copying it
                ' into a new Bitmap and disposing the original releases the file.
                Dim i As Image = Image.FromFile(oldcategorypic)
                Dim b As Bitmap = New Bitmap(i)
                i.Dispose()
                PictureBox3a.Image = Rescale(b, 32, 32)
                ' Rescale draws into a new bitmap, so the copy b is no longer needed once the
                ' thumbnail exists.
                b.Dispose()
                If ComboBox1.SelectedIndex = 1 Then
                    PathBox1.Text = "000000"
                    TicksBox1.Text = "000000"
                Else
                    PathBox1.Text = Form1.DataGridView4.Item(1, ComboBox1.SelectedIndex - 1).Value
                    TicksBox1.Text = Form1.DataGridView4.Item(3, ComboBox1.SelectedIndex - 1).Value
                End If
            Catch ex As Exception
                ' Any failure, such as a missing file, an unreadable image or a bad row, clears
                ' all three fields. Clearing PathBox1 makes Timer1 disable Update.
                PictureBox3a.Image = Nothing
                PathBox1.Text = ""
                TicksBox1.Text = ""
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Scales Source to fit within SizeW by SizeH while keeping its aspect ratio, and returns a
    ''' bitmap exactly that scaled size with no padding. The side with the larger ratio to its limit
    ''' sets the scale.
    ''' </summary>
    Private Function Rescale(Source As Image, SizeW As Integer, SizeH As Integer, Optional Quality As System.Drawing.Drawing2D.InterpolationMode = InterpolationMode.HighQualityBicubic) As Image
        If IsNothing(Source) Then
            Throw New System.NullReferenceException("Error: Source not defined...")
        End If
        Dim SW As Double
        Dim SH As Double
        Dim sizes As Rectangle
        ' Example: a 64x48 source with a 32x32 limit gives 64/32 = 2 against 48/32 = 1.5. So SW =
        ' 0.5, SH = 24, and the result is 32x24.
        If (Source.Size.Width / SizeW) > (Source.Size.Height / SizeH) Then
            SW = SizeW / Source.Size.Width
            SH = Source.Size.Height * SW
            sizes.Width = SizeW
            sizes.Height = CInt(SH)
        ElseIf (Source.Size.Width / SizeW) < (Source.Size.Height / SizeH) Then
            SH = SizeH / Source.Size.Height
            SW = Source.Size.Width * SH
            sizes.Width = CInt(SW)
            sizes.Height = SizeH
        Else
            sizes.Width = SizeW
            sizes.Height = SizeH
        End If
        ' The rectangle's X and Y are still 0, so the source fills the whole new bitmap.
        Dim bm As Bitmap = New Bitmap(sizes.Width, sizes.Height)
        Dim g As Graphics = Graphics.FromImage(bm)
        g.InterpolationMode = Quality
        g.DrawImage(Source, sizes)
        g.Dispose()
        Return bm
    End Function

    Private Sub UpdateButton3a_Click(sender As Object, e As EventArgs) Handles UpdateButton3a.Click
        ' IndexBox3 must hold a valid row number of DataGridView3, or CInt or Item throws. Column
        ' 1 is left as it was, while columns 4 and 5 are reset to "0".
        Form1.DataGridView3.Item(0, CInt(IndexBox3.Text)).Value = NameBox3b.Text
        Form1.DataGridView3.Item(2, CInt(IndexBox3.Text)).Value = PathBox1.Text
        Form1.DataGridView3.Item(3, CInt(IndexBox3.Text)).Value = TicksBox1.Text
        Form1.DataGridView3.Item(4, CInt(IndexBox3.Text)).Value = "0"
        Form1.DataGridView3.Item(5, CInt(IndexBox3.Text)).Value = "0"

        Dim dt As DataTable
        ' EndEdit commits any pending cell edit to the bound DataTable before the table is written
        ' out.
        Form1.DataGridView3.EndEdit()
        dt = CType(Form1.DataGridView3.DataSource, DataTable)
        ' The whole DataTable is saved to the file named by Form1.settingsxml3. Form1's
        ' ListButton3 click handler runs only after the file is written.
        dt.WriteXml(Form1.settingsxml3)
        Form1.ListButton3.PerformClick()
        ' Closing here also runs Form3b_FormClosed, which writes this form's geometry back to
        ' Form1.
        Me.Close()
    End Sub

    Private Sub UpdateButton3a_KeyDown(sender As Object, e As KeyEventArgs) Handles UpdateButton3a.KeyDown
        ' Enter triggers the click only while Timer1 has the button enabled, so the name and
        ' picture rules still apply.
        If e.KeyCode = Keys.Enter AndAlso UpdateButton3a.Enabled Then
            UpdateButton3a.PerformClick()
        End If
    End Sub

    Private Sub CopyButton3b_Click(sender As Object, e As EventArgs) Handles CopyButton3b.Click
        ' Copying the old name lets the user edit it in place. It also satisfies Timer1's rule of
        ' at least 3 characters whenever the old name is that long.
        NameBox3b.Text = NameBox3a.Text
    End Sub
End Class
