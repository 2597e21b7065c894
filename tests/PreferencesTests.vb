''' <summary>
''' Each test runs with the Preferences1 window open: the constructor opens it from Form1's menu
''' unless FormPBox1 is "1", and Dispose closes it if it is still open. The tests cover OK writing
''' Settings.xml and renamed labels showing after a reload, e-mail addresses in AppData4.xml, a
''' dropped picture being scaled into CategoryPics and listed in AppData3.xml, and ShowButton1
''' starting explorer.exe. Pick reveals the tab holding a list before selecting a row, and file
''' helpers read the saved XML straight from disk.
''' </summary>
Public Class PreferencesTests
    Implements IDisposable

    Public Sub New()
        Ui(Sub()
               If Forms().Form1.FormPBox1.Text <> "1" Then Forms().Form1.PreferencesToolStripMenuItem.PerformClick()
           End Sub)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui(Sub()
               If Forms().Form1.FormPBox1.Text = "1" Then Forms().Preferences1.Close()
           End Sub)
    End Sub

    Private Function Addresses() As String()
        ' Reads every eAddress value from AppData4.xml as saved on disk.
        Return Data("AppData4.xml").Root.DescendantsAndSelf("eAddress").Select(Function(a) a.Value).ToArray()
    End Function

    Private Sub Pick(list As ListView, text As String)
        Ui(Sub()
               ' Reveal brings forward the tab page holding the list, as a user must before
               ' choosing a row.
               Reveal(list)
               ' First throws when no row has this text, which fails the test.
               list.Items.Cast(Of ListViewItem).First(Function(i) i.Text = text).Selected = True
           End Sub)
    End Sub

    <Fact>
    Public Sub OkWritesTheSettingsAndRenamedLabelsShowAtTheNextStart()
        ' CheckBox02 starts unchecked, so the "1" saved later shows that the change came from this
        ' test.
        Assert.False(Ui(Function() Forms().Preferences1.CheckBox02.Checked))
        Ui(Sub()
               With Forms().Preferences1
                   .CheckBox02.Checked = True
                   ' Press reveals the tab holding the edit button before clicking it, and the
                   ' label name boxes are filled after that.
                   Press(.EditButtonD1)
                   .TextBoxD2.Text = "Login & name: "
                   ' The ampersand and the entity-like text must come back unchanged after the XML
                   ' round trip, as the assertion after NextStart shows.
                   .TextBoxD3.Text = "Pass &lt;: "
                   .TextBoxD12.Text = ""
                   .OK_Button.PerformClick()
               End With
           End Sub)
        Dim settings As XElement = Data("Settings.xml").Root
        ' CheckBox02 is saved as Set05 and is also read back into Read.set005.
        Assert.Equal("1", settings.Element("Set05").Value)
        Assert.Equal("Login & name: ", settings.Element("Set15").Value)
        Assert.Equal("Title: ", settings.Element("Set14").Value)
        Assert.Equal("1", xAccounts.Read.set005)
        Ui(Sub()
               If Forms().Form1.Form3Box1.Text = "1" Then Forms().Form3.Close()
           End Sub)
        ' Running Form1's Load again reads Settings.xml back, as the next start would.
        NextStart()
        ' An emptied name reads back empty, so the default label shows.
        Assert.Equal({"Login & name: ", "Login & name: ", "Title: ", "Notes: ", "Pass &lt;: "}, Ui(Function() {Forms().Form1.Label2.Text, Forms().Form1.LabelS2.Text, Forms().Form1.Label1.Text, Forms().Form1.Label12.Text, Forms().Form1.Label3.Text}))
    End Sub

    <Fact>
    Public Sub EmailAddressesAreAddedEditedAndDeleted()
        ' TypeIn answers the new-address dialog; a list holding only its title shows that a valid
        ' address opens no second prompt.
        Assert.Equal({"New e-mail address"}, Dialogs(Sub() Press(Forms().Preferences1.NewButtonE1), TypeIn("eve@mail.example")))
        Assert.Contains("eve@mail.example", Addresses())
        ' The address feeds the e-mail chooser.
        Assert.Contains("eve@mail.example", Ui(Function()
                                                   ' Raising OnClick makes the combo refill its items,
                                                   ' as a user's click would.
                                                   Raise(Forms().Form1.ComboBox1, "OnClick", EventArgs.Empty)
                                                   Return Forms().Form1.ComboBox1.Items.Cast(Of String).ToArray()
                                               End Function))
        Pick(Ui(Function() Forms().Preferences1.ListViewP2), "eve@mail.example")
        WaitFor(Function() Forms().Preferences1.EditButtonE1.Enabled)
        Dialogs(Sub() Press(Forms().Preferences1.EditButtonE1), TypeIn("eve@post.example"))
        Assert.Contains("eve@post.example", Addresses())
        Assert.DoesNotContain("eve@mail.example", Addresses())
        ' A second address makes sure the list still has an entry after the deleted one.
        Dialogs(Sub() Press(Forms().Preferences1.NewButtonE1), TypeIn("carol@mail.example"))
        Pick(Ui(Function() Forms().Preferences1.ListViewP2), "eve@post.example")
        WaitFor(Function() Forms().Preferences1.DelButtonE1.Enabled)
        ' Deleting asks first, and Yes removes the address from AppData4.xml.
        Assert.Equal("Confirm Closing", Dialog(Sub() Press(Forms().Preferences1.DelButtonE1), Reply(DialogResult.Yes)))
        Assert.DoesNotContain("eve@post.example", Addresses())
        ' The address after the deleted one stays listed.
        Assert.Contains("carol@mail.example", Ui(Function() Forms().Preferences1.ListViewP2.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()))
    End Sub

    <Fact>
    Public Sub AnInvalidAddressAsksUnlessSet27AndDeleteAsksUnlessSet28()
        ' "nobody" is not a valid address, so a "Confirm Closing" prompt follows, and No leaves it
        ' out.
        Assert.Equal({"New e-mail address", "Confirm Closing"}, Dialogs(Sub() Press(Forms().Preferences1.NewButtonE1), TypeIn("nobody"), Reply(DialogResult.No)))
        Assert.DoesNotContain("nobody", Addresses())
        Ui(Sub() Forms().Preferences1.CheckBox10.Checked = True)
        ' With CheckBox10 checked there is no second prompt, so the No reply is never used and the
        ' address is added.
        Assert.Equal({"New e-mail address"}, Dialogs(Sub() Press(Forms().Preferences1.NewButtonE1), TypeIn("nobody"), Reply(DialogResult.No)))
        Assert.Contains("nobody", Addresses())
        ' Cancel on either prompt adds or changes nothing.
        Dim before As String() = Addresses()
        ' Reply(Cancel) closes the input dialog without typing, and the later equality shows that
        ' nothing was added or changed.
        Dialogs(Sub() Press(Forms().Preferences1.NewButtonE1), Reply(DialogResult.Cancel))
        Pick(Ui(Function() Forms().Preferences1.ListViewP2), "nobody")
        WaitFor(Function() Forms().Preferences1.EditButtonE1.Enabled)
        Dialogs(Sub() Press(Forms().Preferences1.EditButtonE1), Reply(DialogResult.Cancel))
        Assert.Equal(before, Addresses())
        Try
            ' With set028 at "1", Delete removes the address without a dialog, so Dialog returns
            ' Nothing.
            Ui(Sub() xAccounts.Read.set028 = "1")
            Pick(Ui(Function() Forms().Preferences1.ListViewP2), "nobody")
            WaitFor(Function() Forms().Preferences1.DelButtonE1.Enabled)
            Assert.Null(Dialog(Sub() Press(Forms().Preferences1.DelButtonE1), Reply(DialogResult.No)))
            Assert.DoesNotContain("nobody", Addresses())
        Finally
            Ui(Sub()
                   ' Both settings are restored for later tests, because they are shared program
                   ' state.
                   xAccounts.Read.set028 = "0"
                   Forms().Preferences1.CheckBox10.Checked = False
               End Sub)
        End Try
    End Sub

    Private Sub Drop(picture As String)
        ' A 100 x 50 PNG is written to the given path for the drop.
        Using b As New Bitmap(100, 50)
            b.Save(picture, Imaging.ImageFormat.Png)
        End Using
        ' The drop is raised with a FileDrop data object holding the one path and Copy as both the
        ' allowed and the chosen effect.
        Ui(Sub() Raise(Forms().Preferences1.PictureBoxC2, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, {picture}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)))
    End Sub

    <Fact>
    Public Sub DroppedPictureIsScaledListedChosenAndDeleted()
        Drop(Path.Combine(Root, "sample.png"))
        ' The last CatPics record is the picture just dropped.
        Dim pic As XElement = Data("AppData3.xml").Root.DescendantsAndSelf("CatPics").Last()
        Assert.Equal("sample", pic.Element("pName0").Value)
        Dim saved As String = pic.Element("pName1").Value
        Assert.Equal(Path.Combine(DataFolder, "CategoryPics"), Path.GetDirectoryName(saved))
        Using img As Image = Image.FromFile(saved)
            ' The 100 x 50 picture is saved as a 48 x 24 JPEG, keeping its 2:1 shape even though a
            ' PNG was dropped.
            Assert.Equal(New Size(48, 24), img.Size)
            Assert.Equal(Imaging.ImageFormat.Jpeg, img.RawFormat)
        End Using
        ' A category with the picture shows it in Form1.
        Ui(Sub()
               If Forms().Form1.Form3Box1.Text <> "1" Then Forms().Form1.OpenButton1.PerformClick()
           End Sub)
        WaitFor(Function() Forms().Form3.AddCategoryToolStripMenuItem.Enabled)
        Ui(Sub()
               Forms().Form3.AddCategoryToolStripMenuItem.PerformClick()
               Forms().Form3a.NameBox3a.Text = "Pictured"
               ' The last combo item is the newest picture, the one just dropped.
               Forms().Form3a.ComboBox1.SelectedIndex = Forms().Form3a.ComboBox1.Items.Count - 1
           End Sub)
        WaitFor(Function() Forms().Form3a.AddButton3a.Enabled)
        Dim shown As Size = Ui(Function()
                                   Forms().Form3a.AddButton3a.PerformClick()
                                   ' CategoryButtonE jumps to the last category, which is the one
                                   ' just added, so its picture is what PictureBox1 shows.
                                   Forms().Form1.CategoryButtonE.PerformClick()
                                   Return Forms().Form1.PictureBox1.Image.Size
                               End Function)
        Assert.Equal(New Size(48, 24), shown)
        ' Delete asks, then removes the record and the file; the picture after it stays listed.
        Drop(Path.Combine(Root, "after.png"))
        Pick(Ui(Function() Forms().Preferences1.ListViewP1), "sample")
        WaitFor(Function() Forms().Preferences1.DelButtonC1.Enabled)
        Assert.Equal("Confirm Closing", Dialog(Sub() Press(Forms().Preferences1.DelButtonC1), Reply(DialogResult.Yes)))
        Assert.False(File.Exists(saved))
        Assert.DoesNotContain("sample", Data("AppData3.xml").Root.DescendantsAndSelf("pName0").Select(Function(p) p.Value))
        Assert.Contains("after", Ui(Function() Forms().Preferences1.ListViewP1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()))
        ' A picture whose file is gone gives no path, and Add stays off.
        File.Delete(Data("AppData3.xml").Root.DescendantsAndSelf("CatPics").Last().Element("pName1").Value)
        WaitFor(Function() Forms().Form3.AddCategoryToolStripMenuItem.Enabled)
        Ui(Sub()
               Forms().Form3.AddCategoryToolStripMenuItem.PerformClick()
               Forms().Form3a.NameBox3a.Text = "Unpictured"
               Forms().Form3a.ComboBox1.SelectedIndex = 1
               ' Moving to index 1 and then to the last item makes sure the choice changes to the
               ' picture whose file is gone.
               Forms().Form3a.ComboBox1.SelectedIndex = Forms().Form3a.ComboBox1.Items.Count - 1
           End Sub)
        ' A fixed pause lets the timers run before checking values that must stay empty and off.
        Thread.Sleep(600)
        Assert.Equal({"", "False"}, Ui(Function() {Forms().Form3a.PathBox1.Text, CStr(Forms().Form3a.AddButton3a.Enabled)}))
        Ui(Sub() Forms().Form3a.Close())
    End Sub

    <Fact>
    Public Sub ShowStartsExplorerWithTheDataFolder()
        Dim bin As String = Path.Combine(Root, "bin")
        Dim marker As String = Path.Combine(Root, "explorer-args")
        Directory.CreateDirectory(bin)
        File.WriteAllText(Path.Combine(bin, "explorer.exe"), "#!/bin/sh" & vbLf & "printf '%s' ""$1"" > '" & marker & "'" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(bin, "explorer.exe")).WaitForExit()
        ' Putting bin first on PATH makes the program's process start find this script; the change
        ' lasts for the rest of the test run.
        Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
        Ui(Sub() Press(Forms().Preferences1.ShowButton1))
        ' The program is started on its own, so the marker is polled for up to five seconds.
        Dim until As Date = Date.Now.AddSeconds(5)
        While Not File.Exists(marker) And Date.Now < until
            Thread.Sleep(50)
        End While
        ' Backslashes become slashes before GetFullPath, so a path built with Windows separators
        ' still compares equal to DataFolder.
        Assert.Equal(DataFolder, Path.GetFullPath(File.ReadAllText(marker).Replace("\", "/")))
    End Sub
End Class
