Public Class AccountTests
    <Fact>
    Public Sub FirstStartWritesDefaultsAndShowsTheDefaultCategory()
        Dim text As String = Ui(Function() Forms().Form1.Text)
        Assert.Equal("xAccounts", text)
        Assert.Equal("There is no account with Default category", FirstLabel)
        For Each f In {"Settings.xml", "AppData1.xml", "AppData2.xml", "AppData3.xml", "AppData4.xml"}
            Assert.True(File.Exists(Path.Combine(DataFolder, f)), f)
        Next
        Assert.True(Directory.Exists(Path.Combine(DataFolder, "CategoryPics")))
        Assert.Equal("Default category", Data("AppData2.xml").Root.DescendantsAndSelf("cName").First().Value)
        Assert.Equal("Default email record", Data("AppData4.xml").Root.DescendantsAndSelf("eAddress").First().Value)
        Assert.Equal("360", Data("Settings.xml").Root.Element("WinLeft").Value)
    End Sub

    <Fact>
    Public Sub NewAccountIsStoredEncryptedAndShownDecrypted()
        AddAccount("Bank of Tests", "alice", "s3cret!")
        Dim rec As XElement = Record("Bank of Tests")
        Assert.NotEqual("alice", rec.Element("aUsername").Value)
        Assert.Equal("alice", Plain(rec.Element("aUsername").Value))
        Assert.Equal("s3cret!", Plain(rec.Element("aPassword").Value))
        Assert.Equal("notes of Bank of Tests", Plain(rec.Element("aNotes").Value))
        Assert.Equal("000000", rec.Element("aCategory").Value)
        Assert.Equal(Date.Now.Year & "," & Date.Now.Month & "," & Date.Now.Day, rec.Element("aDate").Value)
        Assert.Equal("0", rec.Element("x3").Value)
        Choose("Bank of Tests")
        Dim shown As String() = Ui(Function() {Forms().Form1.TextBox02.Text, Forms().Form1.TextBox03.Text, Forms().Form1.TextBox03a.Text, Forms().Form1.DateBox06.Value.Date.ToString("yyyy-MM-dd")})
        Assert.Equal({"alice", "s3cret!", "7", Date.Today.ToString("yyyy-MM-dd")}, shown)
    End Sub

    <Fact>
    Public Sub CopyButtonPutsItsFieldOnTheClipboard()
        AddAccount("Copy Shop", "bob", "pw-bob")
        Choose("Copy Shop")
        Dim copied As String = Ui(Function()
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
        Choose("Old Forum")
        WaitFor(Function() Forms().Form1.DeleteButton1.Enabled)
        Assert.Equal("Confirm Closing", Dialog(Sub() Forms().Form1.DeleteButton1.PerformClick(), Reply(DialogResult.No)))
        Assert.NotNull(Record("Old Forum"))
        Dialog(Sub() Forms().Form1.DeleteButton1.PerformClick(), Reply(DialogResult.Yes))
        Assert.Null(Record("Old Forum"))
        Assert.False(Ui(Function() Forms().Form1.DataGridView0.Rows.Cast(Of DataGridViewRow).Any(Function(r) CStr(r.Cells(0).Value) = "Old Forum")))
    End Sub
End Class
