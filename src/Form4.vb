' Runs a generator window that builds a character pool from seven sets chosen by checkbox, passes
' that pool through ShuffleString, keeps a prefix of the length typed in NumBox1 and shows it in
' PassBox1, from where it can be copied or placed into text boxes on Form1 or Form2. Most state is
' kept consistent by polling timers: Timer2 rebuilds the pool, Timer5 shows its size, Timer3 and
' Timer6 enable options and the generate button, Timer4 limits the length, and Timer0 and Timer1
' refresh menu items. GenButton1_Click reads InputBox0 as Timer2 last built it, so a change of
' checkboxes reaches the generator only after Timer2's next tick. On closing, the window's
' position and size and a "0" flag are written into boxes on Form1.
Imports System.Threading

Public Class Form4

    ''' <summary>
    ''' Character sets assigned on every Timer2 tick and measured by Timer5; until Timer2 first
    ''' fires they are Nothing, which Len counts as 0.
    ''' </summary>
    Private input1 As String
    Private input2 As String
    Private input3 As String
    Private input4 As String
    Private input5 As String
    Private input6 As String
    Private input7 As String
    Private myLength As String

    Private Sub Form4_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        QuitToolStripMenuItem.Enabled = False
        Me.TopMost = True
    End Sub

    ''' <summary>
    ''' The flag and geometry are written before the fade, while Left, Top, Width and Height still
    ''' describe the window; the Integer values reach the Text properties through implicit
    ''' conversion.
    ''' </summary>
    Private Sub Form4_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        Form1.Form4Box1.Text = "0"
        Form1.Form4LBox1.Text = Me.Left
        Form1.Form4TBox1.Text = Me.Top
        Form1.Form4WBox1.Text = Me.Width
        Form1.Form4HBox1.Text = Me.Height

        'Form closing animation
        For i = 100 To 10 Step -10
            ' Opacity steps through 1.0, 0.9 and on down to 0.1, ten steps in all; Refresh
            ' repaints each step at once and the 5 ms Sleep blocks the UI thread, so the fade
            ' holds the window for at least about 50 ms.
            Me.Opacity = i / 100
            Me.Refresh()
            System.Threading.Thread.Sleep(5)
        Next

    End Sub

    ''' <summary>
    ''' Raises opacity by 0.25 per tick and stops the timer once the window is fully opaque;
    ''' starting from 0, four ticks reach 1.
    ''' </summary>
    Private Sub TimerO_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerO.Tick

        'Form opening animation
        Me.Opacity += 0.25
        If Me.Opacity >= 1 Then
            TimerO.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The edit commands act on whichever text control has focus; a control cannot be both a
    ''' RichTextBox and a TextBox, so at most one branch runs, and any other focused control is
    ''' ignored.
    ''' </summary>
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click

        If TypeOf ActiveControl Is RichTextBox Then
            CType(ActiveControl, RichTextBox).Cut()
        End If
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Cut()
        End If

    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click

        If TypeOf ActiveControl Is RichTextBox Then
            CType(ActiveControl, RichTextBox).Copy()
        End If
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Copy()
        End If

    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click

        If TypeOf ActiveControl Is RichTextBox Then
            CType(ActiveControl, RichTextBox).Paste()
        End If
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Paste()
        End If

    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click

        If TypeOf ActiveControl Is RichTextBox Then
            CType(ActiveControl, RichTextBox).SelectAll()
        End If
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).SelectAll()
        End If

    End Sub

    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click

        If TypeOf ActiveControl Is RichTextBox Then
            CType(ActiveControl, RichTextBox).Undo()
        End If
        If TypeOf ActiveControl Is TextBox Then
            CType(ActiveControl, TextBox).Undo()
        End If

    End Sub

    Private Sub RedoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If TypeOf ActiveControl Is RichTextBox Then
            CType(ActiveControl, RichTextBox).Redo()
        End If

    End Sub

    ''' <summary>
    ''' The items whose names end in 1 act only when a RichTextBox has focus, leaving plain
    ''' TextBoxes untouched.
    ''' </summary>
    Private Sub UndoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem1.Click

        If TypeOf ActiveControl Is RichTextBox Then
            CType(ActiveControl, RichTextBox).Undo()
        End If

    End Sub

    ''' <summary>
    ''' Redo is offered only for a RichTextBox, since TextBox has no Redo method.
    ''' </summary>
    Private Sub RedoToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem.Click

        If TypeOf ActiveControl Is RichTextBox Then
            CType(ActiveControl, RichTextBox).Redo()
        End If

    End Sub

    Private Sub CutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem1.Click

        If TypeOf ActiveControl Is RichTextBox Then
            CType(ActiveControl, RichTextBox).Cut()
        End If

    End Sub

    Private Sub CopyToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem1.Click

        If TypeOf ActiveControl Is RichTextBox Then
            CType(ActiveControl, RichTextBox).Copy()
        End If

    End Sub

    Private Sub PasteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem1.Click

        If TypeOf ActiveControl Is RichTextBox Then
            CType(ActiveControl, RichTextBox).Paste()
        End If

    End Sub

    Private Sub SelectAllToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click

        If TypeOf ActiveControl Is RichTextBox Then
            CType(ActiveControl, RichTextBox).SelectAll()
        End If

    End Sub

    ''' <summary>
    ''' Polls the focused control and matches the enabled state of both sets of edit items to it,
    ''' because the click handlers run Undo, Redo and the rest without checking CanUndo or CanRedo
    ''' themselves.
    ''' </summary>
    Private Sub Timer0_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer0.Tick

        'Disable actions
        If TypeOf ActiveControl Is TextBox Then
            If CType(ActiveControl, TextBox).CanUndo Then
                UndoToolStripMenuItem.Enabled = True
            Else
                UndoToolStripMenuItem.Enabled = False
            End If

            If CType(ActiveControl, TextBox).CanSelect Then
                SelectAllToolStripMenuItem.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
            End If

            'No Redo in TextBoxes
            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True
        ElseIf TypeOf ActiveControl Is RichTextBox Then
            If CType(ActiveControl, RichTextBox).CanUndo Then
                UndoToolStripMenuItem.Enabled = True
                UndoToolStripMenuItem1.Enabled = True
            Else
                UndoToolStripMenuItem.Enabled = False
                UndoToolStripMenuItem1.Enabled = False
            End If

            If CType(ActiveControl, RichTextBox).CanRedo Then
                RedoToolStripMenuItem.Enabled = True
            Else
                RedoToolStripMenuItem.Enabled = False
            End If

            If CType(ActiveControl, RichTextBox).CanSelect Then
                SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem1.Enabled = False
            End If

            ' A RichTextBox enables both sets of items, the plain SelectAll item included,
            ' whatever CanSelect says.
            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True
            SelectAllToolStripMenuItem.Enabled = True

            CutToolStripMenuItem1.Enabled = True
            CopyToolStripMenuItem1.Enabled = True
            PasteToolStripMenuItem1.Enabled = True

        Else
            ' Focus on anything else, such as a button or the track bar, disables every edit item
            ' of both sets.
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
    ''' Writes the same reset values as FormClosed before calling Close, which raises FormClosed and
    ''' writes them a second time.
    ''' </summary>
    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click

        'Close pane reset
        Form1.Form4Box1.Text = "0"
        Form1.Form4LBox1.Text = Me.Left
        Form1.Form4TBox1.Text = Me.Top
        Form1.Form4WBox1.Text = Me.Width
        Form1.Form4HBox1.Text = Me.Height
        Me.Close()

    End Sub
    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll

        'Type numbers with Trackbar
        Try
            ' Mirrors the track bar into NumBox1 as the user drags, the reverse of the Enter
            ' handling in NumBox1_KeyDown.
            NumBox1.Text = TrackBar1.Value
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' LenBox1 follows PassBox1 on every change, including each assignment GenButton1_Click makes,
    ''' so it is already current when GenButton1_Click compares it with the track bar.
    ''' </summary>
    Private Sub PassBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PassBox1.TextChanged

        'Show length of PassBox1
        LenBox1.Text = Len(PassBox1.Text)

    End Sub

    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged


        'HideBox functions
        If (CheckBox8.Checked = True) Then
            PassBox1.UseSystemPasswordChar = True
        Else
            PassBox1.UseSystemPasswordChar = False
        End If

    End Sub

    ''' <summary>
    ''' With PassBox1 empty every transfer item is disabled. Otherwise Form1.Form2Box1 chooses the
    ''' target: any value but "1" manages the items writing into Form1's boxes, "1" those writing
    ''' into Form2's, each item enabled only while its target box is enabled, the same tests the
    ''' click handlers repeat.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        'Make password actions
        If (PassBox1.Text <> "") Then
            If (Form1.Form2Box1.Text <> "1") Then
                If (Form1.TextBox02.Enabled = True) Then
                    MakeUsernameToolStripMenuItem.Enabled = True
                Else
                    MakeUsernameToolStripMenuItem.Enabled = False
                End If
                If (Form1.TextBox03.Enabled = True) Then
                    MakePasswordToolStripMenuItem.Enabled = True
                Else
                    MakePasswordToolStripMenuItem.Enabled = False
                End If
            Else
                If (Form2.TextBox02.Enabled = True) Then
                    MakeUsernameForNewAccountToolStripMenuItem.Enabled = True
                Else
                    MakeUsernameForNewAccountToolStripMenuItem.Enabled = False
                End If
                If (Form2.TextBox03.Enabled = True) Then
                    MakePasswordForNewAccountToolStripMenuItem.Enabled = True
                Else
                    MakePasswordForNewAccountToolStripMenuItem.Enabled = False
                End If
            End If

        Else
            MakeUsernameToolStripMenuItem.Enabled = False
            MakePasswordToolStripMenuItem.Enabled = False
            MakeUsernameForNewAccountToolStripMenuItem.Enabled = False
            MakePasswordForNewAccountToolStripMenuItem.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Reassigns the seven sets on every tick, then copies each checked set into its InputBox and
    ''' blanks the unchecked ones, so the InputBoxes always mirror the current checkboxes.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        'Combination algoithm
        input1 = "abcdefghijklmnopqrstuvwxyz"
        input2 = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
        input3 = "0123456789"
        input4 = "!""#$%&'()*+,-./:;<=>?@[\]^_`{|}~"
        input5 = "ΑαΒβΓγΔδΕεΖζΗηΘθΙιΚκΛλΜμΝνΞξΟοΠπΡρΣσΤτΥυΦφΧχΨψΩω"
        input6 = "あいうえおかきくけこさしすせそたちつてとなにぬねのはひふへほまみむめもやゆよらりるれろわんがぎぐげござじずぜぞだぢづでどばびぶべぼぱぴぷぺぽ"
        input7 = "アイウエオカキクケコサシスセソタチツテトナニヌネノハヒフヘホマミムメモヤユヨラリルレロワンガギグゲゴザジズゼゾダヂヅデドバビブベボパピプペポ"

        If CheckBox1.Checked = True Then
            InputBox1.Text = input1
        Else
            InputBox1.Text = ""
        End If
        If CheckBox2.Checked = True Then
            InputBox2.Text = input2
        Else
            InputBox2.Text = ""
        End If
        If CheckBox3.Checked = True Then
            InputBox3.Text = input3
        Else
            InputBox3.Text = ""
        End If
        If CheckBox4.Checked = True Then
            InputBox4.Text = input4
        Else
            InputBox4.Text = ""
        End If
        If CheckBox5.Checked = True Then
            InputBox5.Text = input5
        Else
            InputBox5.Text = ""
        End If
        If CheckBox6.Checked = True Then
            InputBox6.Text = input6
        Else
            InputBox6.Text = ""
        End If
        If CheckBox7.Checked = True Then
            InputBox7.Text = input7
        Else
            InputBox7.Text = ""
        End If

        ' The pool is joined in fixed order, lowercase first and katakana last; with only the
        ' first three sets checked it holds 26 + 26 + 10 = 62 characters, and with none checked it
        ' is empty.
        InputBox0.Text = InputBox1.Text & InputBox2.Text & InputBox3.Text & InputBox4.Text & InputBox5.Text & InputBox6.Text & InputBox7.Text

    End Sub

    ''' <summary>
    ''' CheckBox9 makes GenButton1_Click reshuffle until the first character is not a digit, so it
    ''' is unchecked and disabled when no set besides the digits (CheckBox3, left out of this test)
    ''' is chosen; with digits alone no shuffle could ever satisfy it.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick

        'Enable/disable checkboxes
        If CheckBox1.Checked = False And CheckBox2.Checked = False And CheckBox4.Checked = False And CheckBox5.Checked = False And CheckBox6.Checked = False And CheckBox7.Checked = False Then
            CheckBox9.Checked = False
            CheckBox9.Enabled = False
        Else
            CheckBox9.Enabled = True
        End If

        ' CheckBox10 reshuffles until the first character is an ASCII letter, which only the
        ' lowercase and uppercase sets supply, so it needs CheckBox1 or CheckBox2.
        If CheckBox1.Checked = False And CheckBox2.Checked = False Then
            CheckBox10.Checked = False
            CheckBox10.Enabled = False
        Else
            CheckBox10.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Keeps NumBox1 a plain whole number: text failing either test below is replaced by the track
    ''' bar value, and passing text above 200 is cut to "200". For example "250" becomes "200",
    ''' while "07", "12.5" and "" all revert to TrackBar1.Value.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick

        Dim Pattern1 = "."
        Dim Pattern2 = "/"
        Dim Pattern3 = ","

        Dim i, j As Integer

        'NumBox1 within limits
        If IsNumeric(NumBox1.Text) Then
            i = 1
        Else
            i = 0
        End If

        ' Mid from position 1 with length 1 gives the first character, or an empty string for
        ' empty text; a leading 0 or any '.', '/' or ',' fails even when IsNumeric accepts the
        ' text.
        If Mid(NumBox1.Text, 1, 1) <> "0" And IsNumeric(NumBox1.Text) And Not NumBox1.Text.Contains(Pattern1) And Not NumBox1.Text.Contains(Pattern2) And Not NumBox1.Text.Contains(Pattern3) Then
            j = 1
        Else
            j = 0
        End If

        If i = 1 And j = 1 Then
            If CDbl(NumBox1.Text) > 200 Then
                NumBox1.Text = "200"
            End If
        Else
            NumBox1.Text = TrackBar1.Value
        End If

    End Sub

    ''' <summary>
    ''' Shows in ComboBox1 the size of the pool Timer2 builds by summing the lengths of the checked
    ''' sets; lowercase, uppercase and digits give 26 + 26 + 10 = 62.
    ''' </summary>
    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick

        Dim x1, x2, x3, x4, x5, x6, x7 As Integer

        If CheckBox1.Checked = True Then
            x1 = Len(input1)
        Else
            x1 = 0
        End If
        If CheckBox2.Checked = True Then
            x2 = Len(input2)
        Else
            x2 = 0
        End If
        If CheckBox3.Checked = True Then
            x3 = Len(input3)
        Else
            x3 = 0
        End If
        If CheckBox4.Checked = True Then
            x4 = Len(input4)
        Else
            x4 = 0
        End If
        If CheckBox5.Checked = True Then
            x5 = Len(input5)
        Else
            x5 = 0
        End If
        If CheckBox6.Checked = True Then
            x6 = Len(input6)
        Else
            x6 = 0
        End If
        If CheckBox7.Checked = True Then
            x7 = Len(input7)
        Else
            x7 = 0
        End If

        ComboBox1.Text = x1 + x2 + x3 + x4 + x5 + x6 + x7

    End Sub

    ''' <summary>
    ''' GenButton1 needs at least one checked set and NumBox1 passing the same format test Timer4
    ''' uses, so GenButton1_Click is not offered a blank length or one starting with 0.
    ''' </summary>
    Private Sub Timer6_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer6.Tick

        Dim Pattern1 = "."
        Dim Pattern2 = "/"
        Dim Pattern3 = ","

        Dim i, j As Integer

        'NumBox1 within limits
        If CheckBox1.Checked = True Or CheckBox2.Checked = True Or CheckBox3.Checked = True Or CheckBox4.Checked = True Or CheckBox5.Checked = True Or CheckBox6.Checked = True Or CheckBox7.Checked = True Then
            i = 1
        Else
            i = 0
        End If

        If Mid(NumBox1.Text, 1, 1) <> "0" And IsNumeric(NumBox1.Text) And Not NumBox1.Text.Contains(Pattern1) And Not NumBox1.Text.Contains(Pattern2) And Not NumBox1.Text.Contains(Pattern3) Then
            j = 1
        Else
            j = 0
        End If

        If i = 1 And j = 1 Then
            GenButton1.Enabled = True
        Else
            GenButton1.Enabled = False
        End If

        ' Clipboard.SetText rejects an empty string, so CopyButton1 is enabled only while PassBox1
        ' has text.
        If PassBox1.Text.Length >= 1 Then
            CopyButton1.Enabled = True
        Else
            CopyButton1.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Builds the result from InputBox0 as last filled by Timer2. Strings.Left returns the whole
    ''' string when i exceeds its length, so the result is never longer than the pool: with a
    ''' 62-character pool and a length of 100, PassBox1 gets 62 characters.
    ''' </summary>
    Private Sub GenButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenButton1.Click

        'Get password options
        Dim i As Integer = Math.Min(CDbl(NumBox1.Text), Integer.MaxValue)

        Dim input As String

        ' The length conversion above sits outside the Try. GenButton1 is only enabled after
        ' Timer6 has found NumBox1 numeric and not starting with 0; a length past Integer.MaxValue,
        ' such as "9e9", is read as Integer.MaxValue.
        Try

            ' Neither rule is set, so one pass is taken with no retry.
            If CheckBox9.Checked = False And CheckBox10.Checked = False Then
                input = ShuffleString(InputBox0.Text)
                PassBox1.Text = Strings.Left(input, i)
            ElseIf CheckBox9.Checked = True And CheckBox10.Checked = False Then
                ' CheckBox9 alone: reshuffle while the first character is one of 0 to 9; a first
                ' character from any other set, punctuation or kana included, ends the loop.
                Do
                    input = ShuffleString(InputBox0.Text)
                    PassBox1.Text = Strings.Left(input, i)
                Loop While (Strings.Left(Strings.Left(input, i), 1) = "0" Or Strings.Left(Strings.Left(input, i), 1) = "1" Or Strings.Left(Strings.Left(input, i), 1) = "2" Or Strings.Left(Strings.Left(input, i), 1) = "3" Or Strings.Left(Strings.Left(input, i), 1) = "4" Or Strings.Left(Strings.Left(input, i), 1) = "5" Or Strings.Left(Strings.Left(input, i), 1) = "6" Or Strings.Left(Strings.Left(input, i), 1) = "7" Or Strings.Left(Strings.Left(input, i), 1) = "8" Or Strings.Left(Strings.Left(input, i), 1) = "9")
            ElseIf CheckBox9.Checked = False And CheckBox10.Checked = True Then
                ' CheckBox10 alone: reshuffle until the first character is one of the 52 ASCII
                ' letters; Greek letters and kana do not count.
                Do
                    input = ShuffleString(InputBox0.Text)
                    PassBox1.Text = Strings.Left(input, i)
                Loop While Not (Strings.Left(Strings.Left(input, i), 1) = "a" Or Strings.Left(Strings.Left(input, i), 1) = "b" Or Strings.Left(Strings.Left(input, i), 1) = "c" Or Strings.Left(Strings.Left(input, i), 1) = "d" Or Strings.Left(Strings.Left(input, i), 1) = "e" Or Strings.Left(Strings.Left(input, i), 1) = "f" Or Strings.Left(Strings.Left(input, i), 1) = "g" Or Strings.Left(Strings.Left(input, i), 1) = "h" Or Strings.Left(Strings.Left(input, i), 1) = "i" Or Strings.Left(Strings.Left(input, i), 1) = "j" Or Strings.Left(Strings.Left(input, i), 1) = "k" Or Strings.Left(Strings.Left(input, i), 1) = "l" Or Strings.Left(Strings.Left(input, i), 1) = "m" Or Strings.Left(Strings.Left(input, i), 1) = "n" Or Strings.Left(Strings.Left(input, i), 1) = "o" Or Strings.Left(Strings.Left(input, i), 1) = "p" Or Strings.Left(Strings.Left(input, i), 1) = "q" Or Strings.Left(Strings.Left(input, i), 1) = "r" Or Strings.Left(Strings.Left(input, i), 1) = "s" Or Strings.Left(Strings.Left(input, i), 1) = "t" Or Strings.Left(Strings.Left(input, i), 1) = "u" Or Strings.Left(Strings.Left(input, i), 1) = "v" Or Strings.Left(Strings.Left(input, i), 1) = "w" Or Strings.Left(Strings.Left(input, i), 1) = "x" Or Strings.Left(Strings.Left(input, i), 1) = "y" Or Strings.Left(Strings.Left(input, i), 1) = "z" Or Strings.Left(Strings.Left(input, i), 1) = "A" Or Strings.Left(Strings.Left(input, i), 1) = "B" Or Strings.Left(Strings.Left(input, i), 1) = "C" Or Strings.Left(Strings.Left(input, i), 1) = "D" Or Strings.Left(Strings.Left(input, i), 1) = "E" Or Strings.Left(Strings.Left(input, i), 1) = "F" Or Strings.Left(Strings.Left(input, i), 1) = "G" Or Strings.Left(Strings.Left(input, i), 1) = "H" Or Strings.Left(Strings.Left(input, i), 1) = "I" Or Strings.Left(Strings.Left(input, i), 1) = "J" Or Strings.Left(Strings.Left(input, i), 1) = "K" Or Strings.Left(Strings.Left(input, i), 1) = "L" Or Strings.Left(Strings.Left(input, i), 1) = "M" Or Strings.Left(Strings.Left(input, i), 1) = "N" Or Strings.Left(Strings.Left(input, i), 1) = "O" Or Strings.Left(Strings.Left(input, i), 1) = "P" Or Strings.Left(Strings.Left(input, i), 1) = "Q" Or Strings.Left(Strings.Left(input, i), 1) = "R" Or Strings.Left(Strings.Left(input, i), 1) = "S" Or Strings.Left(Strings.Left(input, i), 1) = "T" Or Strings.Left(Strings.Left(input, i), 1) = "U" Or Strings.Left(Strings.Left(input, i), 1) = "V" Or Strings.Left(Strings.Left(input, i), 1) = "W" Or Strings.Left(Strings.Left(input, i), 1) = "X" Or Strings.Left(Strings.Left(input, i), 1) = "Y" Or Strings.Left(Strings.Left(input, i), 1) = "Z")
            ElseIf CheckBox9.Checked = True And CheckBox10.Checked = True Then
                ' Both rules: a digit is never an ASCII letter, so this loop ends exactly when the
                ' first character is an ASCII letter, the same condition as CheckBox10 alone.
                Do
                    input = ShuffleString(InputBox0.Text)
                    PassBox1.Text = Strings.Left(input, i)
                Loop While (Strings.Left(Strings.Left(input, i), 1) = "0" Or Strings.Left(Strings.Left(input, i), 1) = "1" Or Strings.Left(Strings.Left(input, i), 1) = "2" Or Strings.Left(Strings.Left(input, i), 1) = "3" Or Strings.Left(Strings.Left(input, i), 1) = "4" Or Strings.Left(Strings.Left(input, i), 1) = "5" Or Strings.Left(Strings.Left(input, i), 1) = "6" Or Strings.Left(Strings.Left(input, i), 1) = "7" Or Strings.Left(Strings.Left(input, i), 1) = "8" Or Strings.Left(Strings.Left(input, i), 1) = "9") OrElse Not (Strings.Left(Strings.Left(input, i), 1) = "a" Or Strings.Left(Strings.Left(input, i), 1) = "b" Or Strings.Left(Strings.Left(input, i), 1) = "c" Or Strings.Left(Strings.Left(input, i), 1) = "d" Or Strings.Left(Strings.Left(input, i), 1) = "e" Or Strings.Left(Strings.Left(input, i), 1) = "f" Or Strings.Left(Strings.Left(input, i), 1) = "g" Or Strings.Left(Strings.Left(input, i), 1) = "h" Or Strings.Left(Strings.Left(input, i), 1) = "i" Or Strings.Left(Strings.Left(input, i), 1) = "j" Or Strings.Left(Strings.Left(input, i), 1) = "k" Or Strings.Left(Strings.Left(input, i), 1) = "l" Or Strings.Left(Strings.Left(input, i), 1) = "m" Or Strings.Left(Strings.Left(input, i), 1) = "n" Or Strings.Left(Strings.Left(input, i), 1) = "o" Or Strings.Left(Strings.Left(input, i), 1) = "p" Or Strings.Left(Strings.Left(input, i), 1) = "q" Or Strings.Left(Strings.Left(input, i), 1) = "r" Or Strings.Left(Strings.Left(input, i), 1) = "s" Or Strings.Left(Strings.Left(input, i), 1) = "t" Or Strings.Left(Strings.Left(input, i), 1) = "u" Or Strings.Left(Strings.Left(input, i), 1) = "v" Or Strings.Left(Strings.Left(input, i), 1) = "w" Or Strings.Left(Strings.Left(input, i), 1) = "x" Or Strings.Left(Strings.Left(input, i), 1) = "y" Or Strings.Left(Strings.Left(input, i), 1) = "z" Or Strings.Left(Strings.Left(input, i), 1) = "A" Or Strings.Left(Strings.Left(input, i), 1) = "B" Or Strings.Left(Strings.Left(input, i), 1) = "C" Or Strings.Left(Strings.Left(input, i), 1) = "D" Or Strings.Left(Strings.Left(input, i), 1) = "E" Or Strings.Left(Strings.Left(input, i), 1) = "F" Or Strings.Left(Strings.Left(input, i), 1) = "G" Or Strings.Left(Strings.Left(input, i), 1) = "H" Or Strings.Left(Strings.Left(input, i), 1) = "I" Or Strings.Left(Strings.Left(input, i), 1) = "J" Or Strings.Left(Strings.Left(input, i), 1) = "K" Or Strings.Left(Strings.Left(input, i), 1) = "L" Or Strings.Left(Strings.Left(input, i), 1) = "M" Or Strings.Left(Strings.Left(input, i), 1) = "N" Or Strings.Left(Strings.Left(input, i), 1) = "O" Or Strings.Left(Strings.Left(input, i), 1) = "P" Or Strings.Left(Strings.Left(input, i), 1) = "Q" Or Strings.Left(Strings.Left(input, i), 1) = "R" Or Strings.Left(Strings.Left(input, i), 1) = "S" Or Strings.Left(Strings.Left(input, i), 1) = "T" Or Strings.Left(Strings.Left(input, i), 1) = "U" Or Strings.Left(Strings.Left(input, i), 1) = "V" Or Strings.Left(Strings.Left(input, i), 1) = "W" Or Strings.Left(Strings.Left(input, i), 1) = "X" Or Strings.Left(Strings.Left(input, i), 1) = "Y" Or Strings.Left(Strings.Left(input, i), 1) = "Z")
            End If

            'NumBox and TrackBar sync issues resolver
            If CStr(TrackBar1.Value) = LenBox1.Text Then
                ' LenBox1 turns red when the generated length differs from the track bar, as when
                ' the pool is shorter than the requested length or a new length was typed into
                ' NumBox1 without pressing Enter to move the track bar.
                LenBox1.BackColor = Color.White
            Else
                LenBox1.BackColor = Color.FromArgb(192, 0, 0)
            End If

        Catch ex As Exception

            ' A failure inside the Try, such as a negative length making Strings.Left throw,
            ' blanks the output and its length display.
            PassBox1.Text = ""
            LenBox1.Text = ""

        End Try

    End Sub
    ''' <summary>
    ''' Any clipboard failure, such as another process holding the clipboard open, is swallowed and
    ''' nothing is reported.
    ''' </summary>
    Private Sub CopyButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyButton1.Click

        Try
            My.Computer.Clipboard.SetText(PassBox1.Text)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Copies the generated text into Form1's TextBox02 only while that box is enabled, the same
    ''' test Timer1 uses to enable this item.
    ''' </summary>
    Private Sub MakeUsernameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MakeUsernameToolStripMenuItem.Click

        If Form1.TextBox02.Enabled = True Then
            Form1.TextBox02.Text = PassBox1.Text
        End If

    End Sub

    Private Sub MakePasswordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MakePasswordToolStripMenuItem.Click

        If Form1.TextBox03.Enabled = True Then
            Form1.TextBox03.Text = PassBox1.Text
        End If

    End Sub

    ''' <summary>
    ''' Acts only when Form1.Form2Box1 holds "1", the flag Timer1 uses to offer this item, and only
    ''' while the Form2 box is enabled.
    ''' </summary>
    Private Sub MakeUsernameForNewAccountToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MakeUsernameForNewAccountToolStripMenuItem.Click
        If Form1.Form2Box1.Text = "1" Then
            If Form2.TextBox02.Enabled = True Then
                Form2.TextBox02.Text = PassBox1.Text
            End If
        End If
    End Sub

    Private Sub MakePasswordForNewAccountToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MakePasswordForNewAccountToolStripMenuItem.Click
        If Form1.Form2Box1.Text = "1" Then
            If Form2.TextBox03.Enabled = True Then
                Form2.TextBox03.Text = PassBox1.Text
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter pushes the typed length into the track bar through implicit conversion; text that
    ''' cannot be converted, or a value outside the track bar's range, throws, and the exception is
    ''' swallowed so the track bar keeps its previous value.
    ''' </summary>
    Private Sub NumBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumBox1.KeyDown

        If e.KeyCode = Keys.Enter Then
            Try
                TrackBar1.Value = NumBox1.Text
            Catch ex As Exception

            End Try
        End If

    End Sub


End Class
