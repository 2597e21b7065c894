''' <summary>
''' Tests the account manager end to end by clicking buttons and setting controls on Form1 and Form2
''' inside Ui calls. Each test then checks what the controls show and what reaches the XML files
''' under DataFolder, which Data and Record read back. Dialogs are answered by handing a Reply to
''' Dialog, whose result is checked against a caption or against Nothing when no dialog should
''' appear. All tests share one data folder and the flags on xAccounts.Read, so a test that changes
''' a flag, a file or an open form restores it in a Finally block. NextStart is used where a value
''' must survive a fresh start.
''' </summary>
Public Class AccountTests
    <Fact>
    Public Sub FirstStartWritesDefaultsAndShowsTheDefaultCategory()
        Dim text As String = Ui(Function() Forms().Form1.Text)
        Assert.Equal("xAccounts", text)
        Assert.Equal("There is no account with Default category", FirstLabel)
        ' After the first start the settings file and AppData1 to AppData4 must all exist; the
        ' four AppData files are the templates that the CreateSettings routines write when a file
        ' is absent.
        For Each f In {"Settings.xml", "AppData1.xml", "AppData2.xml", "AppData3.xml", "AppData4.xml"}
            Assert.True(File.Exists(Path.Combine(DataFolder, f)), f)
        Next
        Assert.True(Directory.Exists(Path.Combine(DataFolder, "CategoryPics")))
        ' DescendantsAndSelf finds the first cName however deep it sits, and the category template
        ' writes "Default category" into it.
        Assert.Equal("Default category", Data("AppData2.xml").Root.DescendantsAndSelf("cName").First().Value)
        Assert.Equal("Default email record", Data("AppData4.xml").Root.DescendantsAndSelf("eAddress").First().Value)
        Assert.Equal(New Point(360, 240), FirstPlace)
        ' Counts every direct child of the Settings.xml root, so adding or removing one setting
        ' element changes the expected 203.
        Assert.Equal(203, Data("Settings.xml").Root.Elements().Count())
    End Sub

    <Fact>
    Public Sub NewAccountIsStoredEncryptedAndShownDecrypted()
        AddAccount("Bank of Tests", "alice", "s3cret!")
        Dim rec As XElement = Record("Bank of Tests")
        ' The stored username must differ from the typed one, and Plain has to turn it back into
        ' the typed text.
        Assert.NotEqual("alice", rec.Element("aUsername").Value)
        Assert.Equal("alice", Plain(rec.Element("aUsername").Value))
        Assert.Equal("s3cret!", Plain(rec.Element("aPassword").Value))
        Assert.Equal("notes of Bank of Tests", Plain(rec.Element("aNotes").Value))
        Assert.Equal("000000", rec.Element("aCategory").Value)
        Assert.Equal(Date.Now.Year & "," & Date.Now.Month & "," & Date.Now.Day, rec.Element("aDate").Value)
        Assert.Equal("0", rec.Element("x3").Value)
        Choose("Bank of Tests")
        Dim shown As String() = Ui(Function() {Forms().Form1.TextBox02.Text, Forms().Form1.TextBox03.Text, Forms().Form1.TextBox03a.Text, Forms().Form1.DateBox06.Value.Date.ToString("yyyy-MM-dd")})
        ' The expected "7" equals the length of "s3cret!", seven characters.
        Assert.Equal({"alice", "s3cret!", "7", Date.Today.ToString("yyyy-MM-dd")}, shown)
    End Sub

    <Fact>
    Public Sub CopyButtonPutsItsFieldOnTheClipboard()
        AddAccount("Copy Shop", "bob", "pw-bob")
        Choose("Copy Shop")
        Dim copied As String = Ui(Function()
                                      ' The click and the clipboard read happen inside the same Ui
                                      ' call, so GetText sees what that button just copied.
                                      Forms().Form1.CopyButton02.PerformClick()
                                      Return Clipboard.GetText()
                                  End Function)
        Assert.Equal("bob", copied)
        copied = Ui(Function()
                        Forms().Form1.CopyButton12.PerformClick()
                        Return Clipboard.GetText()
                    End Function)
        Assert.Equal("notes of Copy Shop", copied)
    End Sub

    <Fact>
    Public Sub DeleteAsksAndRemovesTheRowFromListAndFile()
        AddAccount("Old Forum", "carol", "pw")
        AddAccount("New Forum", "carol", "pw")
        Choose("Old Forum")
        WaitFor(Function() Forms().Form1.DeleteButton1.Enabled)
        ' Answering No must leave the record in the file, which the next line checks.
        Assert.Equal("Confirm Closing", Dialog(Sub() Forms().Form1.DeleteButton1.PerformClick(), Reply(DialogResult.No)))
        Assert.NotNull(Record("Old Forum"))
        Dialog(Sub() Forms().Form1.DeleteButton1.PerformClick(), Reply(DialogResult.Yes))
        Assert.Null(Record("Old Forum"))
        ' The account after it stays listed.
        Assert.Equal({"New Forum"}, Ui(Function() Forms().Form1.DataGridView0.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).Where(Function(t) t.EndsWith(" Forum")).ToArray()))
    End Sub

    <Fact>
    Public Sub EditSavesReencryptedAndMarksAShortTitle()
        AddAccount("Mail Box", "dave", "old-pw")
        Choose("Mail Box")
        WaitFor(Function() Forms().Form1.EditButton1.Enabled)
        Dim marks As Boolean() = Ui(Function()
                                        With Forms().Form1
                                            .EditButton1.PerformClick()
                                            ' A two-character title must show ValidPicture01, and
                                            ' a longer title must hide it again; the result is
                                            ' read before and after the change within one Ui call.
                                            .TextBox01.Text = "Ma"
                                            Dim shortMark As Boolean = .ValidPicture01.Visible
                                            .TextBox01.Text = "Mail Box 2"
                                            .TextBox03.Text = "new-pw"
                                            Return {shortMark, .ValidPicture01.Visible}
                                        End With
                                    End Function)
        Assert.Equal({True, False}, marks)
        Ui(Sub() Forms().Form1.SaveButton1.PerformClick())
        ' Saving under a new title replaces the old record rather than adding a second one, and
        ' the username is kept while the password is re-encrypted.
        Assert.Null(Record("Mail Box"))
        Assert.Equal("new-pw", Plain(Record("Mail Box 2").Element("aPassword").Value))
        Assert.Equal("dave", Plain(Record("Mail Box 2").Element("aUsername").Value))
        Assert.False(Ui(Function() Forms().Form1.TextBox03.Enabled))
        ' Cancel leaves the record as it was.
        WaitFor(Function() Forms().Form1.EditButton1.Enabled)
        Ui(Sub()
               Forms().Form1.EditButton1.PerformClick()
               Forms().Form1.TextBox03.Text = "dropped"
               Forms().Form1.CancelButton1.PerformClick()
           End Sub)
        Assert.False(Ui(Function() Forms().Form1.TextBox03.Enabled Or Forms().Form1.SaveButton1.Enabled))
        Assert.Equal("new-pw", Plain(Record("Mail Box 2").Element("aPassword").Value))
        ' A file that cannot be written is reported.
        Dim accounts As String = Path.Combine(DataFolder, "AppData1.xml")
        ' Moving AppData1.xml aside and creating a directory with the same path makes the save
        ' fail, and the test expects a dialog to report it. The Finally block puts the real file
        ' back, or later tests would lose their accounts.
        File.Move(accounts, accounts & ".kept")
        Directory.CreateDirectory(accounts)
        Try
            WaitFor(Function() Forms().Form1.EditButton1.Enabled)
            Ui(Sub() Forms().Form1.EditButton1.PerformClick())
            Assert.NotNull(Dialog(Sub() Forms().Form1.SaveButton1.PerformClick(), Reply(DialogResult.OK)))
        Finally
            Directory.Delete(accounts)
            File.Move(accounts & ".kept", accounts)
        End Try
    End Sub

    <Fact>
    Public Sub AddNeedsAThreeCharacterTitleAndACategory()
        Ui(Sub()
               Forms().Form1.NewButton1.PerformClick()
               Forms().Form2.TextBox01.Text = "X"
               ' Index 1 is a real category, but the one-character title alone must keep
               ' AddButton1 disabled.
               Forms().Form2.ComboBox2.SelectedIndex = 1
           End Sub)
        ' A fixed pause is used here because polling cannot show that the button stays disabled;
        ' the form gets time to react before the check.
        Thread.Sleep(600)
        Assert.False(Ui(Function() Forms().Form2.AddButton1.Enabled))
        Ui(Sub()
               Forms().Form2.TextBox01.Text = "Xyz"
               ' With a valid title, index 0 still keeps the button disabled, so the first entry
               ' of ComboBox2 does not count as a chosen category.
               Forms().Form2.ComboBox2.SelectedIndex = 0
           End Sub)
        Thread.Sleep(600)
        Assert.False(Ui(Function() Forms().Form2.AddButton1.Enabled))
        Ui(Sub() Forms().Form2.ComboBox2.SelectedIndex = 1)
        WaitFor(Function() Forms().Form2.AddButton1.Enabled)
        Assert.True(Ui(Function() Forms().Form2.AddButton1.Enabled))
        ' Cancelling with Yes closes Form2 so that the next test does not start with it open.
        Dialog(Sub() Forms().Form2.CancelButton1.PerformClick(), Reply(DialogResult.Yes))
    End Sub

    <Fact>
    Public Sub CancelOfANewAccountAsksUnlessSet11()
        Ui(Sub() Forms().Form1.NewButton1.PerformClick())
        ' While Form2 is open masterbuttons is False; after a confirmed cancel it is True again
        ' and Form2Box1 is back to "0".
        Assert.False(Ui(Function() Forms().Form1.masterbuttons))
        Assert.Equal("Confirm Closing", Dialog(Sub() Forms().Form2.CancelButton1.PerformClick(), Reply(DialogResult.No)))
        Assert.True(Ui(Function() Forms().Form2.Visible))
        Dialog(Sub() Forms().Form2.CancelButton1.PerformClick(), Reply(DialogResult.Yes))
        Assert.Equal("0", Ui(Function() Forms().Form1.Form2Box1.Text))
        Assert.True(Ui(Function() Forms().Form1.masterbuttons))
        Try
            Ui(Sub()
                   ' With set011 at "1", Cancel closes Form2 without asking, so Dialog returns
                   ' Nothing and Form2Box1 still returns to "0".
                   xAccounts.Read.set011 = "1"
                   Forms().Form1.NewButton1.PerformClick()
               End Sub)
            Assert.Null(Dialog(Sub() Forms().Form2.CancelButton1.PerformClick(), Reply(DialogResult.No)))
            Assert.Equal("0", Ui(Function() Forms().Form1.Form2Box1.Text))
        Finally
            Ui(Sub() xAccounts.Read.set011 = "0")
        End Try
    End Sub

    <Fact>
    Public Sub BulletsHideUsernameAndPasswordAndFollowSet07()
        Dim hidden As Boolean() = Ui(Function()
                                         With Forms().Form1
                                             ' Checking B02 hides only TextBox02, the username,
                                             ' while B03 left unchecked keeps the password
                                             ' readable.
                                             .CheckBoxB02.Checked = True
                                             .CheckBoxB03.Checked = False
                                             Return {.TextBox02.UseSystemPasswordChar, .TextBox03.UseSystemPasswordChar}
                                         End With
                                     End Function)
        Assert.Equal({True, False}, hidden)
        Try
            hidden = Ui(Function()
                            ' Form1's boxes are still B02 on and B03 off here, and with set007 at
                            ' "1" Form2 opens with that same pair of hidden and shown fields.
                            xAccounts.Read.set007 = "1"
                            Forms().Form1.NewButton1.PerformClick()
                            Return {Forms().Form2.TextBox02.UseSystemPasswordChar, Forms().Form2.TextBox03.UseSystemPasswordChar}
                        End Function)
            Assert.Equal({True, False}, hidden)
        Finally
            Ui(Sub()
                   xAccounts.Read.set007 = "0"
                   Forms().Form1.CheckBoxB02.Checked = False
               End Sub)
            Dialog(Sub() Forms().Form2.CancelButton1.PerformClick(), Reply(DialogResult.Yes))
        End Try
    End Sub

    <Fact>
    Public Sub WebButtonStartsTheWebSiteAddress()
        Dim marker As String = Path.Combine(Root, "web-started")
        Dim site As String = Path.Combine(Root, "site.sh")
        ' The script only creates the marker file, so the marker's existence proves that
        ' WebButton05 started whatever path TextBox05 holds. chmod makes the script executable,
        ' and the test assumes a system with /bin/sh.
        File.WriteAllText(site, "#!/bin/sh" & vbLf & "touch '" & marker & "'" & vbLf)
        Process.Start("chmod", "+x " & site).WaitForExit()
        Ui(Sub()
               Forms().Form1.TextBox05.Text = site
               Forms().Form1.WebButton05.PerformClick()
           End Sub)
        ' The started process runs on its own, so the test checks every 50 ms for up to five
        ' seconds before asserting.
        Dim until As Date = Date.Now.AddSeconds(5)
        While Not File.Exists(marker) And Date.Now < until
            Thread.Sleep(50)
        End While
        Assert.True(File.Exists(marker))
    End Sub

    <Fact>
    Public Sub TheAccountShownAtStartKeepsItsOwnDate()
        ' The first account of the default category, dated through Edit, is the one shown at start.
        AddAccount("Dated", "dd", "pw")
        Ui(Sub()
               If Forms().Form1.Form3Box1.Text = "1" Then Forms().Form3.Close()
               Forms().Form1.CategoryButtonT.PerformClick()
           End Sub)
        Choose(Ui(Function() CStr(Forms().Form1.DataGridView0.Item(0, 0).Value)))
        WaitFor(Function() Forms().Form1.EditButton1.Enabled)
        Ui(Sub()
               Forms().Form1.EditButton1.PerformClick()
               ' 17 May 2020 is saved through Edit; after NextStart the date box must show that
               ' date, and SecsBox06 must hold the stored form "2020,5,17".
               Forms().Form1.DateBox06.Value = New Date(2020, 5, 17)
               Forms().Form1.SaveButton1.PerformClick()
           End Sub)
        NextStart()
        Assert.Equal({"2020-05-17", "2020,5,17"}, Ui(Function() {Forms().Form1.DateBox06.Value.ToString("yyyy-MM-dd"), Forms().Form1.SecsBox06.Text}))
    End Sub

    <Fact>
    Public Sub MovingAndResizingAreKeptForTheNextStart()
        Ui(Sub()
               Forms().Form1.Left = 40
               Forms().Form1.Top = 30
               ' Setting Left and Top alone is not what gets tested; the stored WinLeft, WinTop,
               ' WinWidth and WinHeight are read only after OnResizeEnd is raised on the form.
               Raise(Forms().Form1, "OnResizeEnd", EventArgs.Empty)
           End Sub)
        Dim settings As XElement = Data("Settings.xml").Root
        Assert.Equal("40", settings.Element("WinLeft").Value)
        Assert.Equal("30", settings.Element("WinTop").Value)
        Assert.Equal(Ui(Function() Forms().Form1.Width).ToString(), settings.Element("WinWidth").Value)
        Assert.Equal(Ui(Function() Forms().Form1.Height).ToString(), settings.Element("WinHeight").Value)
        ' A place saved before: the next start, with no category list open, opens there.
        Ui(Sub()
               If Forms().Form1.Form3Box1.Text = "1" Then Forms().Form3.Close()
           End Sub)
        Dim doc As XDocument = Data("Settings.xml")
        ' The saved place is edited directly in the file before the restart, so a form that opens
        ' at 55, 45 proves it reads WinLeft and WinTop at start.
        doc.Root.Element("WinLeft").Value = "55"
        doc.Root.Element("WinTop").Value = "45"
        doc.Save(Path.Combine(DataFolder, "Settings.xml"))
        NextStart()
        Dim place As Integer() = Ui(Function() {Forms().Form1.Left, Forms().Form1.Top})
        Assert.Equal({55, 45}, place)
    End Sub
End Class
