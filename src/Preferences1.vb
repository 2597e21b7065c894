' Preferences dialog that shows the stored settings in its controls on load and writes them back
' to the settings XML when OK is pressed. Load reads the shared setNNN strings. A ticked option is
' exactly "1", and an empty or "0" text value falls back to a built-in default. Load then copies
' the rows of Form1.DataGridView4 and DataGridView5 into ListViewP1 and ListViewP2, dropping each
' grid's first row. The picture and e-mail handlers edit the grids' bound DataTables, rewrite
' settingsxml4 or settingsxml5 straight away and rebuild the list, so list item n always stands
' for grid row n + 1. Timers poll focus and selection to enable menu items and buttons, and to
' fade the form in.
Imports System.IO
Imports System.Xml

''' <summary>
''' State used by the handlers lives in the form's controls, in the shared setNNN strings and in
''' Form1's grids, XML paths and folder names, so each handler reads and writes those directly
''' rather than passing values between methods.
''' </summary>
Public Class Preferences1
    ''' <summary>
    ''' Every setting arrives as a string. Check boxes are ticked only on exactly "1", so "", "0" or
    ''' any other text leaves them clear. Text settings treat both "" and "0" as unset, so a default
    ''' label the user saved as "0" reloads as the built-in text.
    ''' </summary>
    Private Sub Preferences1_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Keeps the dialog above Form1; NewButtonE1_Click and EditButtonE1_Click lower it while
        ' their InputBox is open and raise it again afterwards.
        Me.TopMost = True
        ToolTip1.SetToolTip(CheckBox01, "If this checkbox is enabled, " & Form1.AppTitle & " will not prompt you with confirmation when accessing developer's web site")
        'READ SETTINGS XML FILE AND SET SOFTWARE ACCORDINGLY
        'WEB SITE ACCESS CONFIRMATION
        If set001 = "1" Then
            CheckBox01.Checked = True
        Else
            CheckBox01.Checked = False
        End If
        'EXPORT FOLDER/PATH PATH
        If set002 = "" Or set002 = "0" Then
            ' The Desktop fallback means PathBox1 is never empty after load, and OK_Button_Click
            ' saves whatever PathBox1 shows into Set02, so after the first OK the Desktop path
            ' becomes the stored value.
            PathBox1.Text = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Else
            PathBox1.Text = set002
        End If
        'EXPORT FILE PATH
        If set003 = "" Or set003 = "0" Then
            PathBoxB1.Text = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Else
            PathBoxB1.Text = set003
        End If
        'EXPORT FILE TYPE
        If set004 = "1" Then
            RadioButtonB1.Checked = True
        ElseIf set004 = "2" Then
            RadioButtonB2.Checked = True
        ElseIf set004 = "3" Then
            RadioButtonB3.Checked = True
        ElseIf set004 = "4" Then
            RadioButtonB4.Checked = True
        Else
            RadioButtonB1.Checked = False
            RadioButtonB2.Checked = False
            RadioButtonB3.Checked = False
            RadioButtonB4.Checked = False
        End If
        'OVERWRITE CONFIRMATION
        If set005 = "1" Then
            CheckBox02.Checked = True
        Else
            CheckBox02.Checked = False
        End If
        'FILE REMINDER
        If set006 = "1" Then
            CheckBox03.Checked = True
        Else
            CheckBox03.Checked = False
        End If
        'PROTECT USERNAMES
        If set007 = "1" Then
            CheckBox04.Checked = True
        Else
            CheckBox04.Checked = False
        End If
        'PROTECT PASSWORDS
        If set008 = "1" Then
            CheckBox05.Checked = True
        Else
            CheckBox05.Checked = False
        End If
        'WEB PROTOCOL
        If set009 = "" Or set009 = "0" Then  ' Nothing set
            ' Both "" and "0" select the first protocol entry, and OK_Button_Click stores
            ' SelectedIndex as text, so index 0 round-trips as "0".
            ComboBox1.SelectedIndex = 0
        Else
            ' For example, "2" selects the third entry. A non-numeric value makes CInt throw, and
            ' an index beyond the item count makes SelectedIndex throw, either of which ends Load
            ' early.
            ComboBox1.SelectedIndex = CInt(set009)
        End If
        'ACCOUNT DELETION CONFIRMATION
        If set010 = "1" Then
            CheckBox06.Checked = True
        Else
            CheckBox06.Checked = False
        End If
        'ACCOUNT CREATION CANCELLATION CONFIRMATION
        If set011 = "1" Then
            CheckBox07.Checked = True
        Else
            CheckBox07.Checked = False
        End If
        'CATEGORY REMOVAL CONFIRMATION
        If set012 = "1" Then
            CheckBox08.Checked = True
        Else
            CheckBox08.Checked = False
        End If
        'CATEGORY PICTURE DELETION
        If set013 = "1" Then
            CheckBox09.Checked = True
        Else
            CheckBox09.Checked = False
        End If
        'DEFAULT TITLE
        If set014 = "" Or set014 = "0" Then
            ' These built-in label texts are the same ones DefaultButtonD1_Click restores, so the
            ' two places have to change together.
            TextBoxD1.Text = "Title: "
        Else
            TextBoxD1.Text = set014
        End If
        'DEFAULT USERNAME
        If set015 = "" Or set015 = "0" Then
            TextBoxD2.Text = "Username: "
        Else
            TextBoxD2.Text = set015
        End If
        'DEFAULT PASSWORD
        If set016 = "" Or set016 = "0" Then
            TextBoxD3.Text = "Password: "
        Else
            TextBoxD3.Text = set016
        End If
        'DEFAULT EMAIL
        If set017 = "" Or set017 = "0" Then
            TextBoxD4.Text = "Email address: "
        Else
            TextBoxD4.Text = set017
        End If
        'DEFAULT WEBSITE
        If set018 = "" Or set018 = "0" Then
            TextBoxD5.Text = "Web site: "
        Else
            TextBoxD5.Text = set018
        End If
        'DEFAULT CREATIONDATE
        If set019 = "" Or set019 = "0" Then
            TextBoxD6.Text = "Creation date: "
        Else
            TextBoxD6.Text = set019
        End If
        'DEFAULT UNTITLED1
        If set020 = "" Or set020 = "0" Then
            TextBoxD7.Text = "Untitled 1: "
        Else
            TextBoxD7.Text = set020
        End If
        'DEFAULT UNTITLED2
        If set021 = "" Or set021 = "0" Then
            TextBoxD8.Text = "Untitled 2: "
        Else
            TextBoxD8.Text = set021
        End If
        'DEFAULT UNTITLED3
        If set022 = "" Or set022 = "0" Then
            TextBoxD9.Text = "Untitled 3: "
        Else
            TextBoxD9.Text = set022
        End If
        'DEFAULT UNTITLED4
        If set023 = "" Or set023 = "0" Then
            TextBoxD10.Text = "Untitled 4: "
        Else
            TextBoxD10.Text = set023
        End If
        'DEFAULT UNTITLED5
        If set024 = "" Or set024 = "0" Then
            TextBoxD11.Text = "Untitled 5: "
        Else
            TextBoxD11.Text = set024
        End If
        'DEFAULT NOTES
        If set025 = "" Or set025 = "0" Then
            TextBoxD12.Text = "Notes: "
        Else
            TextBoxD12.Text = set025
        End If
        'DEFAULT EMAIL
        If set026 = "" Or set026 = "0" Then
            ' Same ""/"0" fallback as the label defaults; EmailBoxA1's text is what
            ' NewButtonE1_Click offers as the InputBox default.
            EmailBoxA1.Text = "support@vendor.example"
        Else
            EmailBoxA1.Text = set026
        End If
        'CONFIRM IF E-MAIL ADDRESS APPEARS INVALID
        If set027 = "1" Then
            CheckBox10.Checked = True
        Else
            CheckBox10.Checked = False
        End If
        'CONFIRMATION IF DELETING AN E-MAIL ADDRESS
        If set028 = "1" Then
            CheckBox11.Checked = True
        Else
            CheckBox11.Checked = False
        End If
        'Pictures
        ListViewP1.Items.Clear()
        Dim i As Integer
        ' Each grid row becomes one item: column 0 is the item text and columns 1 to 3 are
        ' subitems 1 to 3. For pictures, subitem 1 is the saved image path that
        ' PictureBoxC2_DragDrop puts in column 1 and that the preview and delete handlers read.
        For i = 0 To Form1.DataGridView4.RowCount - 1
            ListViewP1.Items.Add(CStr(Form1.DataGridView4.Item(0, i).Value))
            ListViewP1.Items(i).SubItems.Add(CStr(Form1.DataGridView4.Item(1, i).Value))
            ListViewP1.Items(i).SubItems.Add(CStr(Form1.DataGridView4.Item(2, i).Value))
            ListViewP1.Items(i).SubItems.Add(CStr(Form1.DataGridView4.Item(3, i).Value))
        Next i
        ' Removes the item built from grid row 0, so list index n corresponds to grid row n + 1.
        ' DelButtonC1_Click relies on that offset, and the removal needs at least one grid row to
        ' exist.
        ListViewP1.Items.RemoveAt(0)
        'E-mail addresses
        ListViewP2.Items.Clear()
        Dim k As Integer
        For k = 0 To Form1.DataGridView5.RowCount - 1
            ListViewP2.Items.Add(CStr(Form1.DataGridView5.Item(0, k).Value))
            ListViewP2.Items(k).SubItems.Add(CStr(Form1.DataGridView5.Item(1, k).Value))
            ListViewP2.Items(k).SubItems.Add(CStr(Form1.DataGridView5.Item(2, k).Value))
            ListViewP2.Items(k).SubItems.Add(CStr(Form1.DataGridView5.Item(3, k).Value))
        Next k
        ' Same first-row removal for the e-mail list; EditButtonE1_Click and DelButtonE1_Click add
        ' 1 to the selected index to reach the matching grid row.
        ListViewP2.Items.RemoveAt(0)
        'MENU STRIP
        QuitToolStripMenuItem.Enabled = False
        'SYSTEM FOLDER
        SystemPath1.Text = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & Form1.CompanyFolder & "\" & Form1.AppFolder & "\"
        'PICTURES
        PictureBoxC2.AllowDrop = True
    End Sub
    ''' <summary>
    ''' Edits each Data/SetNN node of the existing settings file in place and saves only once at the
    ''' end. If any node is missing, SelectSingleNode returns Nothing and the InnerText assignment
    ''' throws. The general Catch then shows the message and nothing is written to disk.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        'SAVE CURRENT SETTINGS TO XML FILE
        Dim cxml As New XmlDocument()
        ' With no resolver, Load does not fetch external DTDs or entities that the settings file
        ' might reference.
        cxml.XmlResolver = Nothing
        ' Saved as loaded, so an emptied SetNN stays empty, not an indented line break (Mono).
        cxml.PreserveWhitespace = True
        Try
            'LOADS THE SETTINGS.XML FILE AND EDIT IT
            cxml.Load(Form1.settingsxml0)
            Dim upd00 As XmlNode
            'WEB SITE ACCESS CONFIRMATION
            upd00 = cxml.SelectSingleNode("Data/Set01")
            ' Check boxes are saved as "1" or "0", which is the form Load tests for.
            If CheckBox01.Checked = True Then
                upd00.InnerText = "1"
            Else
                upd00.InnerText = "0"
            End If
            'EXPORT FOLDER/PATH PATH
            Dim upd01 As XmlNode
            upd01 = cxml.SelectSingleNode("Data/Set02")
            upd01.InnerText = PathBox1.Text
            'EXPORT FILE PATH
            Dim upd03 As XmlNode
            upd03 = cxml.SelectSingleNode("Data/Set03")
            upd03.InnerText = PathBoxB1.Text
            'EXPORT FILE TYPE
            Dim upd04 As XmlNode
            upd04 = cxml.SelectSingleNode("Data/Set04")
            If RadioButtonB1.Checked = True Then
                upd04.InnerText = "1"
            ElseIf RadioButtonB2.Checked = True Then
                upd04.InnerText = "2"
            ElseIf RadioButtonB3.Checked = True Then
                upd04.InnerText = "3"
            ElseIf RadioButtonB4.Checked = True Then
                upd04.InnerText = "4"
            Else
                upd04.InnerText = "0"
            End If
            'OVERWRITE CONFIRMATION
            Dim upd05 As XmlNode
            upd05 = cxml.SelectSingleNode("Data/Set05")
            If CheckBox02.Checked = True Then
                upd05.InnerText = "1"
            Else
                upd05.InnerText = "0"
            End If
            'FILE REMINDER
            Dim upd06 As XmlNode
            upd06 = cxml.SelectSingleNode("Data/Set06")
            If CheckBox03.Checked = True Then
                upd06.InnerText = "1"
            Else
                upd06.InnerText = "0"
            End If
            'PROTECT USERNAMES
            Dim upd07 As XmlNode
            upd07 = cxml.SelectSingleNode("Data/Set07")
            If CheckBox04.Checked = True Then
                upd07.InnerText = "1"
            Else
                upd07.InnerText = "0"
            End If
            'PROTECT PASSWORDS
            Dim upd08 As XmlNode
            upd08 = cxml.SelectSingleNode("Data/Set08")
            If CheckBox05.Checked = True Then
                upd08.InnerText = "1"
            Else
                upd08.InnerText = "0"
            End If
            'WEB PROTOCOL
            Dim upd09 As XmlNode
            upd09 = cxml.SelectSingleNode("Data/Set09")
            ' Saves the index as text; index 0 is written as "0", which Load maps back to index 0.
            upd09.InnerText = CStr(ComboBox1.SelectedIndex)
            'ACCOUNT DELETION CONFIRMATION
            Dim upd10 As XmlNode
            upd10 = cxml.SelectSingleNode("Data/Set10")
            If CheckBox06.Checked = True Then
                upd10.InnerText = "1"
            Else
                upd10.InnerText = "0"
            End If
            'ACCOUNT CREATION CANCELLATION CONFIRMATION
            Dim upd11 As XmlNode
            upd11 = cxml.SelectSingleNode("Data/Set11")
            If CheckBox07.Checked = True Then
                upd11.InnerText = "1"
            Else
                upd11.InnerText = "0"
            End If
            'CATEGORY REMOVAL CONFIRMATION
            Dim upd12 As XmlNode
            upd12 = cxml.SelectSingleNode("Data/Set12")
            If CheckBox08.Checked = True Then
                upd12.InnerText = "1"
            Else
                upd12.InnerText = "0"
            End If
            'CATEGORY PICTURE DELETION
            Dim upd13 As XmlNode
            ' CheckBox09 is stored in Set13, which DelButtonC1_Click reads as set013 to decide
            ' whether to skip its delete confirmation.
            upd13 = cxml.SelectSingleNode("Data/Set13")
            If CheckBox09.Checked = True Then
                upd13.InnerText = "1"
            Else
                upd13.InnerText = "0"
            End If
            'DEFAULT TITLE
            Dim upd14 As XmlNode
            upd14 = cxml.SelectSingleNode("Data/Set14")
            ' Text settings are saved verbatim; a box left empty or set to "0" comes back as its
            ' built-in default on the next load.
            upd14.InnerText = TextBoxD1.Text
            'DEFAULT USERNAME
            Dim upd15 As XmlNode
            upd15 = cxml.SelectSingleNode("Data/Set15")
            upd15.InnerText = TextBoxD2.Text
            'DEFAULT PASSWORD
            Dim upd16 As XmlNode
            upd16 = cxml.SelectSingleNode("Data/Set16")
            upd16.InnerText = TextBoxD3.Text
            'DEFAULT EMAIL
            Dim upd17 As XmlNode
            upd17 = cxml.SelectSingleNode("Data/Set17")
            upd17.InnerText = TextBoxD4.Text
            'DEFAULT WEBSITE
            Dim upd18 As XmlNode
            upd18 = cxml.SelectSingleNode("Data/Set18")
            upd18.InnerText = TextBoxD5.Text
            'DEFAULT CREATIONDATE
            Dim upd19 As XmlNode
            upd19 = cxml.SelectSingleNode("Data/Set19")
            upd19.InnerText = TextBoxD6.Text
            'DEFAULT UNTITLED1
            Dim upd20 As XmlNode
            upd20 = cxml.SelectSingleNode("Data/Set20")
            upd20.InnerText = TextBoxD7.Text
            'DEFAULT UNTITLED2
            Dim upd21 As XmlNode
            upd21 = cxml.SelectSingleNode("Data/Set21")
            upd21.InnerText = TextBoxD8.Text
            'DEFAULT UNTITLED3
            Dim upd22 As XmlNode
            upd22 = cxml.SelectSingleNode("Data/Set22")
            upd22.InnerText = TextBoxD9.Text
            'DEFAULT UNTITLED4
            Dim upd23 As XmlNode
            upd23 = cxml.SelectSingleNode("Data/Set23")
            upd23.InnerText = TextBoxD10.Text
            'DEFAULT UNTITLED5
            Dim upd24 As XmlNode
            upd24 = cxml.SelectSingleNode("Data/Set24")
            upd24.InnerText = TextBoxD11.Text
            'DEFAULT NOTES
            Dim upd25 As XmlNode
            upd25 = cxml.SelectSingleNode("Data/Set25")
            upd25.InnerText = TextBoxD12.Text
            'DEFAULT E-MAIL
            Dim upd26 As XmlNode
            upd26 = cxml.SelectSingleNode("Data/Set26")
            upd26.InnerText = EmailBoxA1.Text
            'CONFIRM IF E-MAIL ADDRESS APPEARS INVALID
            Dim upd27 As XmlNode
            upd27 = cxml.SelectSingleNode("Data/Set27")
            If CheckBox10.Checked = True Then
                upd27.InnerText = "1"
            Else
                upd27.InnerText = "0"
            End If
            'E-MAIL ADDRESS DELETION CONFIRMATION
            Dim upd28 As XmlNode
            ' CheckBox11 is stored in Set28, read by DelButtonE1_Click as set028 to skip the
            ' e-mail delete confirmation.
            upd28 = cxml.SelectSingleNode("Data/Set28")
            If CheckBox11.Checked = True Then
                upd28.InnerText = "1"
            Else
                upd28.InnerText = "0"
            End If
            'SAVES THE SETTINGS.XML FILE
            cxml.Save(Form1.settingsxml0)
        Catch ex As FileNotFoundException
            ' Raised when the file at Form1.settingsxml0 does not exist; it shows the same message
            ' as any other failure.
            MsgBox("Application has encountered an error in reading its file")
        Catch exp As Exception
            MsgBox("Application has encountered an error in reading its file")
        Finally
            ' Finally runs after both success and failure, so ReadSettings is called and the
            ' dialog closes either way; a failed save still closes the form after its message.
            ReadSettings()
            Close()
        End Try
    End Sub
    ''' <summary>
    ''' GetDirectoryName strips only the trailing separator from SystemPath1's text. For example,
    ''' "C:\A\Co\App\" gives "C:\A\Co\App", so Explorer opens the application folder itself and not
    ''' its parent.
    ''' </summary>
    Private Sub ShowButton1_Click(sender As Object, e As EventArgs) Handles ShowButton1.Click
        Dim cData As String
        cData = SystemPath1.Text
        Try
            Diagnostics.Process.Start("explorer.exe", Path.GetDirectoryName(cData))
        Catch ex As FileNotFoundException
            MsgBox("The system file cannot be found")
        Catch exp As Exception
            ' Failures other than a missing file are only written to the console; the user sees
            ' nothing.
            Console.WriteLine("An unidentified error occurred.")
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Reports the closed state to Form1 as "0" and hands over the dialog's last Left and Top. It
    ''' then fades out in ten steps from opacity 1.0 down to 0.1, sleeping 5 ms after each step,
    ''' which blocks the UI thread for about 50 ms.
    ''' </summary>
    Private Sub Preferences1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Form1.FormPBox1.Text = "0"
        Form1.FormPLBox1.Text = CStr(Me.Left)
        Form1.FormPTBox1.Text = CStr(Me.Top)
        For i As Integer = 100 To 10 Step -10
            Me.Opacity = i / 100
            Me.Refresh()
            Threading.Thread.Sleep(5)
        Next
    End Sub
    ''' <summary>
    ''' Raises opacity by 0.25 per tick, so starting from 0 the form is fully opaque after four
    ''' ticks, and the timer then stops itself.
    ''' </summary>
    Private Sub TimerO_Tick(sender As Object, e As EventArgs) Handles TimerO.Tick
        Me.Opacity += 0.25
        If Me.Opacity >= 1 Then
            TimerO.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' TryCast yields Nothing when the focused control is not of that type. TextBox and RichTextBox
    ''' are separate TextBoxBase classes, so at most one cast succeeds and the action runs once.
    ''' Copy, Paste, Select All and Undo follow the same pattern.
    ''' </summary>
    Private Sub CutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CutToolStripMenuItem.Click
        Dim ctl As RichTextBox = TryCast(Me.ActiveControl, RichTextBox)
        Dim ctd As TextBox = TryCast(Me.ActiveControl, TextBox)

        If ctl IsNot Nothing Then
            ctl.Cut()
        End If
        If ctd IsNot Nothing Then
            ctd.Cut()
        End If
    End Sub
    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem.Click
        Dim ctl2 As RichTextBox = TryCast(Me.ActiveControl, RichTextBox)
        Dim ctd2 As TextBox = TryCast(Me.ActiveControl, TextBox)

        If ctl2 IsNot Nothing Then
            ctl2.Copy()
        End If
        If ctd2 IsNot Nothing Then
            ctd2.Copy()
        End If
    End Sub
    Private Sub PasteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasteToolStripMenuItem.Click
        Dim ctl3 As RichTextBox = TryCast(Me.ActiveControl, RichTextBox)
        Dim ctd3 As TextBox = TryCast(Me.ActiveControl, TextBox)

        If ctl3 IsNot Nothing Then
            ctl3.Paste()
        End If
        If ctd3 IsNot Nothing Then
            ctd3.Paste()
        End If
    End Sub
    Private Sub SelectAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllToolStripMenuItem.Click
        Dim ctl4 As RichTextBox = TryCast(Me.ActiveControl, RichTextBox)
        Dim ctd4 As TextBox = TryCast(Me.ActiveControl, TextBox)

        If ctl4 IsNot Nothing Then
            ctl4.SelectAll()
        End If
        If ctd4 IsNot Nothing Then
            ctd4.SelectAll()
        End If
    End Sub
    Private Sub UndoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UndoToolStripMenuItem.Click
        Dim ctl6 As RichTextBox = TryCast(Me.ActiveControl, RichTextBox)
        Dim ctd6 As TextBox = TryCast(Me.ActiveControl, TextBox)

        If ctl6 IsNot Nothing Then
            ctl6.Undo()
        End If
        If ctd6 IsNot Nothing Then
            ctd6.Undo()
        End If
    End Sub
    Private Sub RedoToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim ctl5 As RichTextBox = TryCast(Me.ActiveControl, RichTextBox)

        If ctl5 IsNot Nothing Then
            ctl5.Redo()
        End If
    End Sub
    ''' <summary>
    ''' The second menu set (the items ending in 1) acts only on RichTextBox controls; Timer0_Tick
    ''' enables those items only while a RichTextBox has focus.
    ''' </summary>
    Private Sub UndoToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles UndoToolStripMenuItem1.Click
        Dim ctl6 As RichTextBox = TryCast(Me.ActiveControl, RichTextBox)

        If ctl6 IsNot Nothing Then
            ctl6.Undo()
        End If
    End Sub
    Private Sub RedoToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles RedoToolStripMenuItem.Click
        Dim ctl4 As RichTextBox = TryCast(Me.ActiveControl, RichTextBox)

        If ctl4 IsNot Nothing Then
            ctl4.Redo()
        End If
    End Sub
    Private Sub CutToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CutToolStripMenuItem1.Click
        Dim ctl As RichTextBox = TryCast(Me.ActiveControl, RichTextBox)

        If ctl IsNot Nothing Then
            ctl.Cut()
        End If
    End Sub
    Private Sub CopyToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem1.Click
        Dim ctl2 As RichTextBox = TryCast(Me.ActiveControl, RichTextBox)

        If ctl2 IsNot Nothing Then
            ctl2.Copy()
        End If
    End Sub
    Private Sub PasteToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PasteToolStripMenuItem1.Click
        Dim ctl3 As RichTextBox = TryCast(Me.ActiveControl, RichTextBox)

        If ctl3 IsNot Nothing Then
            ctl3.Paste()
        End If
    End Sub
    Private Sub SelectAllToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SelectAllToolStripMenuItem1.Click
        Dim ctl4 As RichTextBox = TryCast(Me.ActiveControl, RichTextBox)

        If ctl4 IsNot Nothing Then
            ctl4.SelectAll()
        End If
    End Sub
    ''' <summary>
    ''' Polls the focused control on every tick, because the menu items' state is not updated
    ''' anywhere else. In the TextBox branch only the first menu set is touched, so the second set
    ''' keeps whatever state it had before.
    ''' </summary>
    Private Sub Timer0_Tick(sender As Object, e As EventArgs) Handles Timer0.Tick
        If TypeOf Me.ActiveControl Is TextBox Then
            If CType(Me.ActiveControl, TextBox).CanUndo = True Then
                UndoToolStripMenuItem.Enabled = True
            Else
                UndoToolStripMenuItem.Enabled = False
            End If
            If CType(Me.ActiveControl, TextBox).CanSelect = True Then
                SelectAllToolStripMenuItem.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
            End If
            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True
        ElseIf TypeOf Me.ActiveControl Is RichTextBox Then
            If CType(Me.ActiveControl, RichTextBox).CanUndo = True Then
                UndoToolStripMenuItem.Enabled = True
                UndoToolStripMenuItem1.Enabled = True
            Else
                UndoToolStripMenuItem.Enabled = False
                UndoToolStripMenuItem1.Enabled = False
            End If
            If CType(Me.ActiveControl, RichTextBox).CanRedo = True Then
                RedoToolStripMenuItem.Enabled = True
            Else
                RedoToolStripMenuItem.Enabled = False
            End If
            If CType(Me.ActiveControl, RichTextBox).CanSelect = True Then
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
            ' With no text control focused, every edit item in both sets is disabled.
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
    ''' Opens the folder picker at the current export folder. If the path is empty, or assigning it
    ''' throws, the picker falls back to the Desktop root. PathBox1 changes only when the user
    ''' confirms with OK.
    ''' </summary>
    Private Sub OpenButton1_Click(sender As Object, e As EventArgs) Handles OpenButton1.Click
        Dim fbd As New FolderBrowserDialog
        Dim ex As Exception
        With fbd
            Dim d As String
            d = PathBox1.Text
            If d <> "" Then
                Try
                    .SelectedPath = PathBox1.Text
                Catch ex
                    .RootFolder = Environment.SpecialFolder.Desktop
                    .SelectedPath = CStr(0)
                End Try
            Else
                .RootFolder = Environment.SpecialFolder.Desktop
                .SelectedPath = CStr(0)
            End If
            .Description = "Choose a default export folder"
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                PathBox1.Text = .SelectedPath
            End If
        End With
    End Sub
    ''' <summary>
    ''' Same flow as OpenButton1_Click, but for PathBoxB1, whose text OK_Button_Click saves as
    ''' Set03.
    ''' </summary>
    Private Sub SelectButtonB1_Click(sender As Object, e As EventArgs) Handles SelectButtonB1.Click
        Dim fbd As New FolderBrowserDialog
        Dim ex As Exception
        With fbd
            Dim d As String
            d = PathBoxB1.Text
            If d <> "" Then
                Try
                    .SelectedPath = PathBoxB1.Text
                Catch ex
                    .RootFolder = Environment.SpecialFolder.Desktop
                    .SelectedPath = CStr(0)
                End Try
            Else
                .RootFolder = Environment.SpecialFolder.Desktop
                .SelectedPath = CStr(0)
            End If
            .Description = "Choose a default export folder"
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                PathBoxB1.Text = .SelectedPath
            End If
        End With
    End Sub
    ''' <summary>
    ''' Only file-list drags get the Copy effect; any other payload leaves Effect at None, so it
    ''' cannot be dropped.
    ''' </summary>
    Private Sub PictureBoxC2_DragEnter(sender As Object, e As DragEventArgs) Handles PictureBoxC2.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub
    ''' <summary>
    ''' The drag payload is the form itself, which carries no FileDrop data, so
    ''' PictureBoxC2_DragEnter does not accept it as a drop.
    ''' </summary>
    Private Sub PictureBoxC2_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBoxC2.MouseDown
        Me.DoDragDrop(Me, DragDropEffects.Copy)
    End Sub
    ''' <summary>
    ''' Handles each dropped file in turn. It frames the image onto white, scales it to fit 48 by
    ''' 48, saves it as a JPEG under CategoryPics, adds a row to DataGridView4's table and rewrites
    ''' settingsxml4. It then rebuilds ListViewP1 and reports how many files succeeded.
    ''' </summary>
    Private Sub PictureBoxC2_DragDrop(sender As Object, e As DragEventArgs) Handles PictureBoxC2.DragDrop
        ' FIRST INITIALIZE VARIABLES
        Dim ap_files As Array = e.Data.GetData(DataFormats.FileDrop)
        Dim fi As IO.FileInfo
        Dim u As Integer
        Dim status As Integer = 0
        Dim o, newextension As String
        Dim oldImage As Image

        ' GO AHEAD READ FILE(S) ONTO DATAGRID
        For u = 0 To ap_files.Length - 1
            ' ACCEPT FILETYPE
            fi = New IO.FileInfo(CStr(ap_files(u)))
            ' A folder ends the whole handler. Files handled before it stay saved in the grid and
            ' the XML, but the list and the status label are not refreshed.
            If (fi.Attributes And IO.FileAttributes.Directory) = IO.FileAttributes.Directory Then
                MsgBox("Please drag and drop a sample image")
                Exit Sub
            End If
            ' The extension test is case-insensitive through LCase. Any other extension also
            ' leaves the handler silently, with the same skipped refresh as the folder case.
            If LCase(fi.Extension) = ".bmp" Or LCase(fi.Extension) = ".jpg" Or LCase(fi.Extension) = ".jpeg" Or LCase(fi.Extension) = ".png" Or LCase(fi.Extension) = ".tif" Or LCase(fi.Extension) = ".tiff" Then
                ' GO AHEAD
                ' INITIALIZE/DEFINE VARIABLES
                newextension = ".jpg"
                ' Thumbnails go into CategoryPics under the same AppData path shown in
                ' SystemPath1, and every one is saved with a .jpg name whatever the source format.
                Dim o1 As String = IO.Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & Form1.CompanyFolder & "\" & Form1.AppFolder & "\" & "CategoryPics")
                ' GET TIME
                Dim currentTime As New DateTime
                currentTime = System.DateTime.Now
                ' Joins the file index, year, month, day and tick count with no separators or
                ' padding. For example, month 1 day 12 and month 11 day 2 both give the digits
                ' "112", so uniqueness rests mainly on TickCount.
                Dim on1 As String = CStr(u) & currentTime.Year & currentTime.Month & currentTime.Day & Environment.TickCount

                ' CREATE INDVIDUAL FULL PATH
                o = IO.Path.Combine(o1, on1 & newextension)
                Try
                    ' LOAD FINE IMAGE AND RESCALE
                    oldImage = Nothing
                    ' A border of 0 keeps the original size but draws the image over white, so
                    ' transparent areas become white before the JPEG save, which stores no alpha.
                    Dim source As Image = Image.FromFile(fi.FullName), framed As Image = RectFrame(source, 0)
                    ' Fits the image inside 48 by 48 while keeping its aspect ratio; the result
                    ' can be smaller than 48 on one side.
                    oldImage = Rescale(framed, 48, 48, Drawing2D.InterpolationMode.HighQualityBicubic)
                    ' Disposing the image loaded by Image.FromFile releases its hold on the
                    ' dropped file.
                    source.Dispose() : framed.Dispose()
                    oldImage.Save(o, Drawing.Imaging.ImageFormat.Jpeg)
                    oldImage.Dispose()
                    ' INITIALIZE VARIABLES FOR DATEGRIDE
                    Dim origin As New DateTime(1980, 1, 1, 0, 0, 0)
                    Dim start As New DateTime
                    start = DateTime.Now
                    Dim diff As TimeSpan = start.Subtract(origin)
                    ' Whole seconds from the start of 1980 to now, rounded by CInt. It is stored
                    ' in column 2 of the new row.
                    Dim num As Integer = CInt(diff.TotalSeconds)
                    ' WRITE TO DATA GRID VIEW 4
                    Form1.DataGridView4.DataSource.Rows.Add(Path.GetFileNameWithoutExtension(fi.Name), o, num, on1, "0", "0", "0")
                    ' WRITE TO XML FILE
                    Dim dummytable As DataTable
                    ' Each new row holds the file name without extension, the thumbnail path, the
                    ' seconds value, the on1 name and three "0" columns. EndEdit commits the grid
                    ' before the bound table is written to settingsxml4, and this happens after
                    ' every image, so the file on disk keeps up with the grid.
                    Form1.DataGridView4.EndEdit()
                    dummytable = DirectCast(Form1.DataGridView4.DataSource, DataTable)
                    dummytable.WriteXml(Form1.settingsxml4)
                    ' Only files that got through the thumbnail save and the XML write are
                    ' counted; any exception skips that file without a message.
                    status = status + 1
                Catch exp As Exception
                    ' Do nothing
                End Try
            Else
                Exit Sub
            End If
        Next u
        ListViewP1.Items.Clear()
        Dim k As Integer
        ' Rebuilds ListViewP1 from the grid in the same way as Load, including the removal of row
        ' 0, so the new thumbnails appear.
        For k = 0 To Form1.DataGridView4.RowCount - 1
            ListViewP1.Items.Add(CStr(Form1.DataGridView4.Item(0, k).Value))
            ListViewP1.Items(k).SubItems.Add(CStr(Form1.DataGridView4.Item(1, k).Value))
            ListViewP1.Items(k).SubItems.Add(CStr(Form1.DataGridView4.Item(2, k).Value))
            ListViewP1.Items(k).SubItems.Add(CStr(Form1.DataGridView4.Item(3, k).Value))
        Next k
        ListViewP1.Items.RemoveAt(0)
        ' Exactly one success gives the singular text; any other count, including 0, gives "N
        ' images have been copied". Timer2 hides the label again on its next tick.
        If status = 1 Then
            LabelC6.Visible = True
            Timer2.Enabled = True
            LabelC6.Text = "One image has been copied."
        Else
            LabelC6.Visible = True
            Timer2.Enabled = True
            LabelC6.Text = CStr(status) & " images have been copied"
        End If
    End Sub
    ''' <summary>
    ''' Returns a new bitmap larger than Source by Border pixels on each side, cleared to white,
    ''' with Source drawn at offset (Border, Border). For example, 100x50 with Border 2 gives
    ''' 104x54. A Nothing source throws before anything is allocated. The caller owns and must
    ''' dispose the result.
    ''' </summary>
    Private Function RectFrame(ByVal Source As Image, ByVal Border As Integer, Optional ByVal Quality As System.Drawing.Drawing2D.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic) As Image
        ' Checks if the Source is defined
        If IsNothing(Source) Then Throw New NullReferenceException("Error: Source not defined...")
        Dim NewWidth As Integer
        Dim NewHeight As Integer
        NewWidth = Source.Width + (Border * 2)
        NewHeight = Source.Height + (Border * 2)
        Dim NewSize As New System.Drawing.Rectangle(0, 0, NewWidth, NewHeight)
        Dim OldSize As New System.Drawing.Rectangle(Border, Border, Source.Width, Source.Height)
        Dim NewImage As Bitmap = New Bitmap(NewSize.Width, NewSize.Height)
        Dim OldImage As Bitmap = New Bitmap(Source.Width + (Border * 2), Source.Height + (Border * 2))
        Dim Graph As Graphics = Graphics.FromImage(NewImage)
        Graph.Clear(Color.White)
        Graph.InterpolationMode = Quality
        Graph.DrawImage(Source, OldSize)
        Graph.Dispose() : OldImage.Dispose()
        Return NewImage
    End Function
    ''' <summary>
    ''' Fits Source into SizeW by SizeH keeping its proportions. The side with the larger ratio to
    ''' its target is set to the target, and the other side is scaled to match. For example, 200x100
    ''' into 48x48 compares 4.17 with 2.08, so Ratio is 0.24 and the result is 48x24; 100x200 gives
    ''' 24x48, and a square gives 48x48. Small images are scaled up the same way.
    ''' </summary>
    Private Function Rescale(ByVal Source As Image, ByVal SizeW As Integer, ByVal SizeH As Integer, Optional ByVal Quality As System.Drawing.Drawing2D.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic) As Image
        ' Checks if the Source is defined
        If IsNothing(Source) Then Throw New NullReferenceException("Error: Source not defined...")
        Dim NewSize As New System.Drawing.Rectangle
        Dim Factor, Ratio As Double
        If (Source.Size.Width / SizeW > Source.Size.Height / SizeH) Then
            Ratio = SizeW / Source.Size.Width
            Factor = (Ratio * Source.Size.Height)
            NewSize.Width = SizeW
            NewSize.Height = Factor
        ElseIf (Source.Size.Width / SizeW < Source.Size.Height / SizeH) Then
            Factor = SizeH / Source.Size.Height
            Ratio = (Factor * Source.Size.Width)
            NewSize.Width = Ratio
            NewSize.Height = SizeH
        Else
            NewSize.Width = SizeW
            NewSize.Height = SizeH
        End If
        ' The Double sizes are rounded to whole pixels when assigned to Width and Height. The
        ' bitmap is exactly the fitted size and is not padded out to the full target box.
        Dim NewImage As Bitmap = New Bitmap(NewSize.Width, NewSize.Height)
        Dim Graph As Graphics = Graphics.FromImage(NewImage)
        Graph.InterpolationMode = Quality
        Graph.DrawImage(Source, NewSize)
        Graph.Dispose()
        Return NewImage
    End Function
    ''' <summary>
    ''' Resizes the first column on every tick so it stays 4 pixels narrower than ListViewP1 as the
    ''' form is resized.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ListViewP1.Columns(0).Width = ListViewP1.Width - 4
        ListViewP2.Columns(0).Width = ListViewP1.Width - 4
    End Sub
    ''' <summary>
    ''' Works as a one-shot timer: the first tick after the status message hides the label and stops
    ''' the timer.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        LabelC6.Visible = False ' erase labels
        Timer2.Enabled = False ' disable timers
    End Sub
    ''' <summary>
    ''' Polls the selections so the delete and edit buttons are enabled only while an item is
    ''' selected in their list.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        If ListViewP1.SelectedItems.Count >= 1 Then
            'activate button
            DelButtonC1.Enabled = True
        Else
            'disable button
            DelButtonC1.Enabled = False
        End If
        If ListViewP2.SelectedItems.Count >= 1 Then
            'activate button
            DelButtonE1.Enabled = True
            EditButtonE1.Enabled = True
        Else
            'disable buttons
            DelButtonE1.Enabled = False
            EditButtonE1.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Deletes the selected picture's table row, rewrites settingsxml4, rebuilds the list and then
    ''' deletes the thumbnail file. The confirmation uses grid row Index + 1, which matches the list
    ''' item because of the row-0 offset.
    ''' </summary>
    Private Sub DelButtonC1_Click(sender As Object, e As EventArgs) Handles DelButtonC1.Click
        If ListViewP1.SelectedItems.Count >= 1 Then
            'DELETE DATA ROW AND SAVE
            Dim ds3 As DataTable = DirectCast(Form1.DataGridView4.DataSource, DataTable)
            Dim i As Integer
            ' The thumbnail path is read from subitem 1 before the row is removed, because the
            ' list is rebuilt afterwards.
            Dim O As String = CStr(ListViewP1.Items(ListViewP1.SelectedItems(0).Index).SubItems(1).Text)
            ' Reads the loaded set013 value, not CheckBox09, so ticking that box here has no
            ' effect on this prompt until the value in set013 changes.
            If Not set013 = "1" Then
                If MessageBox.Show("Delete " & CStr(Form1.DataGridView4.Item(0, ListViewP1.SelectedItems(0).Index + 1).Value) & "?", "Confirm Closing", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                    i = 0
                    Exit Sub
                Else
                    i = 1
                End If
            Else
                i = 1
            End If
            If i = 1 Then
                ' Removes by table index, which assumes the table's row order matches the grid's
                ' display order.
                ds3.Rows.RemoveAt(ListViewP1.SelectedItems(0).Index + 1)
                ds3.AcceptChanges() 'Mono drops two grid rows for one removal: reload them
                ' UPDATE SOURCE
                Dim dummytable As DataTable
                Form1.DataGridView4.EndEdit()
                dummytable = DirectCast(Form1.DataGridView4.DataSource, DataTable)
                dummytable.WriteXml(Form1.settingsxml4)
                ' UPDATE LIST VIEW
                ListViewP1.Items.Clear()
                Dim ii As Integer
                For ii = 0 To Form1.DataGridView4.RowCount - 1
                    ListViewP1.Items.Add(CStr(Form1.DataGridView4.Item(0, ii).Value))
                    ListViewP1.Items(ii).SubItems.Add(CStr(Form1.DataGridView4.Item(1, ii).Value))
                    ListViewP1.Items(ii).SubItems.Add(CStr(Form1.DataGridView4.Item(2, ii).Value))
                    ListViewP1.Items(ii).SubItems.Add(CStr(Form1.DataGridView4.Item(3, ii).Value))
                Next ii
                ListViewP1.Items.RemoveAt(0)
                ' DELETE FILE
                Try
                    ' The file is deleted only after the XML has been saved, so if deletion fails
                    ' the row is gone but the JPEG stays on disk. Errors here are swallowed, and
                    ' the preview is cleared only on success.
                    Dim File As New System.IO.FileInfo(O)
                    File.Delete()
                    PictureBoxC1.Image = Nothing
                Catch exp As Exception
                    ' Do nothing
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Previews the selected thumbnail. The loaded image is copied into a new Bitmap and the
    ''' original is disposed, so the file is not held open and DelButtonC1_Click can delete it.
    ''' </summary>
    Private Sub ListViewP1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewP1.SelectedIndexChanged
        If ListViewP1.SelectedItems.Count >= 1 Then
            'DisplayImage
            Try
                Dim fin As Image
                Dim fname As String
                fname = CStr(ListViewP1.Items(ListViewP1.SelectedItems(0).Index).SubItems(1).Text)
                fin = Image.FromFile(fname)
                Dim imagefin As Bitmap = New Bitmap(fin)
                fin.Dispose()
                ' Disposes the previous preview image before replacing it, so each selection
                ' change does not leave a bitmap undisposed.
                If PictureBoxC1.Image IsNot Nothing Then PictureBoxC1.Image.Dispose()
                PictureBoxC1.Image = imagefin
            Catch exp As Exception
                PictureBoxC1.Image = Nothing
            End Try
        Else
            PictureBoxC1.Image = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Unlocks all twelve default-label boxes and the Default button, and swaps which of the Edit
    ''' and Unedit buttons is usable.
    ''' </summary>
    Private Sub EditButtonD1_Click(sender As Object, e As EventArgs) Handles EditButtonD1.Click
        EditButtonD1.Enabled = False
        UneditButtonD1.Enabled = True
        DefaultButtonD1.Enabled = True
        TextBoxD1.Enabled = True
        TextBoxD2.Enabled = True
        TextBoxD3.Enabled = True
        TextBoxD4.Enabled = True
        TextBoxD5.Enabled = True
        TextBoxD6.Enabled = True
        TextBoxD7.Enabled = True
        TextBoxD8.Enabled = True
        TextBoxD9.Enabled = True
        TextBoxD10.Enabled = True
        TextBoxD11.Enabled = True
        TextBoxD12.Enabled = True
    End Sub
    ''' <summary>
    ''' Locks the boxes again but keeps any text typed into them, which OK_Button_Click still saves.
    ''' </summary>
    Private Sub UneditButtonD1_Click(sender As Object, e As EventArgs) Handles UneditButtonD1.Click
        EditButtonD1.Enabled = True
        UneditButtonD1.Enabled = False
        DefaultButtonD1.Enabled = False
        TextBoxD1.Enabled = False
        TextBoxD2.Enabled = False
        TextBoxD3.Enabled = False
        TextBoxD4.Enabled = False
        TextBoxD5.Enabled = False
        TextBoxD6.Enabled = False
        TextBoxD7.Enabled = False
        TextBoxD8.Enabled = False
        TextBoxD9.Enabled = False
        TextBoxD10.Enabled = False
        TextBoxD11.Enabled = False
        TextBoxD12.Enabled = False
    End Sub
    ''' <summary>
    ''' Restores the same built-in texts that Load uses for unset values; nothing is stored until
    ''' OK_Button_Click runs.
    ''' </summary>
    Private Sub DefaultButtonD1_Click(sender As Object, e As EventArgs) Handles DefaultButtonD1.Click
        TextBoxD1.Text = "Title: "
        TextBoxD2.Text = "Username: "
        TextBoxD3.Text = "Password: "
        TextBoxD4.Text = "Email address: "
        TextBoxD5.Text = "Web site: "
        TextBoxD6.Text = "Creation date: "
        TextBoxD7.Text = "Untitled 1: "
        TextBoxD8.Text = "Untitled 2: "
        TextBoxD9.Text = "Untitled 3: "
        TextBoxD10.Text = "Untitled 4: "
        TextBoxD11.Text = "Untitled 5: "
        TextBoxD12.Text = "Notes: "
    End Sub
    ''' <summary>
    ''' Asks for a new address, checks it loosely, appends it to DataGridView5's table, rewrites
    ''' settingsxml5 and rebuilds ListViewP2.
    ''' </summary>
    Private Sub NewButtonE1_Click(sender As Object, e As EventArgs) Handles NewButtonE1.Click
        ' TopMost is dropped so the InputBox is not hidden behind this dialog. XPos -1 leaves the
        ' horizontal position at the default, and YPos places the box 400 pixels below Form2's
        ' top.
        Me.TopMost = False
        ' Declare variables.
        Dim prompt, Title, defltxt, ResponseAddress As String
        prompt = "Please enter an e-mail address"   ' Set prompt.
        Title = "New e-mail address"   ' Set title.
        defltxt = EmailBoxA1.Text   ' Set default value.
        ' Display message, title, and default value.
        ResponseAddress = InputBox(prompt, Title, defltxt, -1, Form2.Top + 400)
        ' Display dialog at specified position.
        Me.TopMost = True
        ' Cancel returns an empty string, and nothing is added.
        If ResponseAddress = "" Then Exit Sub
        'validate address
        Dim validAddress1, validAddress2, validAddress3, acceptAddress As Integer
        If ResponseAddress.Contains("@") Then
            validAddress1 = 1
        Else
            validAddress1 = 0
        End If
        If ResponseAddress.Contains(".") Then
            validAddress2 = 1
        Else
            validAddress2 = 0
        End If
        If Len(ResponseAddress) >= 7 Then
            validAddress3 = 1
        Else
            validAddress3 = 0
        End If
        ' START NEW ENTRY
        ' GET TIME
        Dim currentTime As New DateTime
        currentTime = System.DateTime.Now
        ' Timestamp text built from the year, month, day and tick count with no separators; it is
        ' stored in column 1 of the row.
        Dim ResponseDate As String = CStr(currentTime.Year & currentTime.Month & currentTime.Day() & Environment.TickCount)
        ' Reads CheckBox10's current state, so an unsaved tick in this dialog already skips the
        ' validity prompt.
        If CheckBox10.Checked = False Then
            If validAddress1 = 0 Or validAddress2 = 0 Or validAddress3 = 0 Then
                If MessageBox.Show("The e-mail address (" & ResponseAddress & ") you have entered does not appear valid.  Go ahead and list it?", "Confirm Closing", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                    acceptAddress = 0
                    Exit Sub
                Else
                    acceptAddress = 1
                End If
            Else ' valid address
                acceptAddress = 1
            End If
        Else
            acceptAddress = 1
        End If
        If acceptAddress = 1 Then
            ' record time at which time it is entered 
            Form1.DataGridView5.DataSource.Rows.Add(ResponseAddress, ResponseDate, "0", "0", "0")
            ' WRITE TO XML FILE
            Dim dummytable As DataTable
            ' The new row holds the address, the timestamp and three "0" columns. EndEdit commits
            ' the grid before its bound table is written to settingsxml5.
            Form1.DataGridView5.EndEdit()
            dummytable = DirectCast(Form1.DataGridView5.DataSource, DataTable)
            dummytable.WriteXml(Form1.settingsxml5)
            ' OUTSOURCE: LOAD DATA GRID COLUMNS TO LIST VIEW
            ListViewP2.Items.Clear()
            Dim i2 As Integer
            For i2 = 0 To Form1.DataGridView5.RowCount - 1
                ListViewP2.Items.Add(CStr(Form1.DataGridView5.Item(0, i2).Value))
                ListViewP2.Items(i2).SubItems.Add(CStr(Form1.DataGridView5.Item(1, i2).Value))
                ListViewP2.Items(i2).SubItems.Add(CStr(Form1.DataGridView5.Item(2, i2).Value))
                ListViewP2.Items(i2).SubItems.Add(CStr(Form1.DataGridView5.Item(3, i2).Value))
            Next i2
            ListViewP2.Items.RemoveAt(0)
            ' END NEW ENTRY
        End If
    End Sub
    ''' <summary>
    ''' Replaces the selected address through the grid cells of row Index + 1, using the same prompt
    ''' and validity rules as NewButtonE1_Click, then saves settingsxml5 and rebuilds the list.
    ''' </summary>
    Private Sub EditButtonE1_Click(sender As Object, e As EventArgs) Handles EditButtonE1.Click
        If ListViewP2.SelectedItems.Count >= 1 Then
            Dim v As Integer
            ' Adds 1 to the list index because the list leaves out grid row 0.
            v = ListViewP2.SelectedItems(0).Index + 1
            ' SET DECLARATIONS
            Dim p, T, D, ResponseAddress As String
            Me.TopMost = False

            p = "Please enter an e-mail address"   ' Set prompt.
            T = "Updating an e-mail address"   ' Set title.
            D = ListViewP2.Items(ListViewP2.SelectedItems(0).Index).SubItems(0).Text()
            ResponseAddress = InputBox(p, T, D, -1, Form2.Top + 400)
            Me.TopMost = True
            ' Cancel returns an empty string, and the address is left as it was.
            If ResponseAddress = "" Then Exit Sub
            ' START VALIDATE ADDRESS
            Dim validAccount1, validAccount2, validAccount3, acceptAccount As Integer
            If ResponseAddress.Contains("@") Then
                validAccount1 = 1
            Else
                validAccount1 = 0
            End If
            If ResponseAddress.Contains(".") Then
                validAccount2 = 1
            Else
                validAccount2 = 0
            End If
            If Len(ResponseAddress) >= 7 Then
                validAccount3 = 1
            Else
                validAccount3 = 0
            End If
            ' GET TIME
            Dim currentTime As New DateTime
            currentTime = System.DateTime.Now
            Dim ResponseDate As String
            ResponseDate = CStr(currentTime.Year & currentTime.Month & currentTime.Day() & Environment.TickCount)
            If CheckBox10.Checked = False Then
                If validAccount1 = 0 Or validAccount2 = 0 Or validAccount3 = 0 Then
                    If MessageBox.Show("The e-mail address (" & ResponseAddress & ") you have entered does not appear valid.  Go ahead and list it?", "Confirm Closing", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                        acceptAccount = 0
                        Exit Sub
                    Else
                        acceptAccount = 1
                    End If
                Else ' valid address
                    acceptAccount = 1
                End If
            Else
                acceptAccount = 1
            End If
            ' Overwrites columns 0 to 4 of grid row v with the new address and a fresh timestamp.
            ' Columns 2 to 4 are cleared to "", whereas new rows start with "0".
            If acceptAccount = 1 Then
                'EDIT ENTRY
                Form1.DataGridView5.Item(0, v).Value = ResponseAddress
                Form1.DataGridView5.Item(1, v).Value = ResponseDate
                Form1.DataGridView5.Item(2, v).Value = ""
                Form1.DataGridView5.Item(3, v).Value = ""
                Form1.DataGridView5.Item(4, v).Value = ""
                ' WRITE TO XML FILE
                Dim dummytable As DataTable
                ' The values were set through grid cells, so EndEdit commits any pending cell edit
                ' into the bound DataTable before WriteXml reads it.
                Form1.DataGridView5.EndEdit()
                dummytable = DirectCast(Form1.DataGridView5.DataSource, DataTable)
                dummytable.WriteXml(Form1.settingsxml5)
                ' OUTSOURCE: LOAD DATA GRID COLUMNS TO LIST VIEW
                ListViewP2.Items.Clear()
                Dim ii As Integer
                For ii = 0 To Form1.DataGridView5.RowCount - 1
                    ListViewP2.Items.Add(CStr(Form1.DataGridView5.Item(0, ii).Value))
                    ListViewP2.Items(ii).SubItems.Add(CStr(Form1.DataGridView5.Item(1, ii).Value))
                    ListViewP2.Items(ii).SubItems.Add(CStr(Form1.DataGridView5.Item(2, ii).Value))
                    ListViewP2.Items(ii).SubItems.Add(CStr(Form1.DataGridView5.Item(3, ii).Value))
                Next ii
                ListViewP2.Items.RemoveAt(0)
            End If
        Else
            ' do nothing
        End If
    End Sub
    ''' <summary>
    ''' Deletes the selected e-mail row from the bound table using the same Index + 1 offset. It
    ''' asks for confirmation unless set028 is "1", then saves settingsxml5 and rebuilds ListViewP2.
    ''' </summary>
    Private Sub DelButtonE1_Click(sender As Object, e As EventArgs) Handles DelButtonE1.Click
        If ListViewP2.SelectedItems.Count >= 1 Then
            Dim x As Integer
            'DELETE DATA ROW AND SAVE
            Dim ds1 As DataTable = DirectCast(Form1.DataGridView5.DataSource, DataTable)
            If Not set028 = "1" Then
                If MessageBox.Show("Delete " & CStr(Form1.DataGridView5.Item(0, ListViewP2.SelectedItems(0).Index + 1).Value) & "?", "Confirm Closing", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                    x = 0
                    Exit Sub
                Else
                    x = 1
                End If
            Else
                x = 1
            End If
            If x = 1 Then
                ' Removes by table index, which assumes the table's row order matches the grid's
                ' display order.
                ds1.Rows.RemoveAt(ListViewP2.SelectedItems(0).Index + 1)
                ds1.AcceptChanges() 'Mono drops two grid rows for one removal: reload them
                ' UPDATE SOURCE
                Dim dummytable As DataTable
                Form1.DataGridView5.EndEdit()
                dummytable = DirectCast(Form1.DataGridView5.DataSource, DataTable)
                dummytable.WriteXml(Form1.settingsxml5)
                ' UPDATE LIST VIEW
                ListViewP2.Items.Clear()
                Dim ip As Integer
                For ip = 0 To Form1.DataGridView5.RowCount - 1
                    ListViewP2.Items.Add(CStr(Form1.DataGridView5.Item(0, ip).Value))
                    ListViewP2.Items(ip).SubItems.Add(CStr(Form1.DataGridView5.Item(1, ip).Value))
                    ListViewP2.Items(ip).SubItems.Add(CStr(Form1.DataGridView5.Item(2, ip).Value))
                    ListViewP2.Items(ip).SubItems.Add(CStr(Form1.DataGridView5.Item(3, ip).Value))
                Next ip
                ListViewP2.Items.RemoveAt(0)
            End If
        Else
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Lets the user edit the default address in EmailBoxA1 only while CheckBox0a is ticked; the
    ''' box's text is saved as Set26 whether or not it is enabled.
    ''' </summary>
    Private Sub CheckBox0a_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox0a.CheckedChanged
        If CheckBox0a.Checked = True Then
            EmailBoxA1.Enabled = True
        Else
            EmailBoxA1.Enabled = False
        End If
    End Sub
End Class
