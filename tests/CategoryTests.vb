''' <summary>
''' Drives the category window (Form3) and its add and edit windows (Form3a, Form3b) on the UI
''' thread, then checks both the controls and the XML files the program saved. AddCategory opens
''' Form3 only when needed, waits for the program's timers to enable each control, fills Form3a and
''' clicks Add. Pick selects a ListView3 row by its text and returns its index, which the tests
''' reuse as a row in Form1's DataGridView3 and, plus one, as the account form's category choice.
''' All tests share one running Form1 and one data folder, so categories from earlier tests stay,
''' and items are found by name rather than position.
''' </summary>
Public Class CategoryTests
    Private Function Categories() As String()
        ' Reads every cName value from AppData2.xml on disk, so the tests see what the program
        ' saved, not only what its lists show.
        Return Data("AppData2.xml").Root.DescendantsAndSelf("cName").Select(Function(c) c.Value).ToArray()
    End Function

    ''' <summary>Opens the category list and adds a category with the default picture through Form3a.</summary>
    Private Sub AddCategory(name As String)
        ' Form3Box1 holding "1" marks the category window as open, so a window an earlier test
        ' left open is reused instead of being opened again.
        Ui(Sub()
               If Forms().Form1.Form3Box1.Text <> "1" Then Forms().Form1.OpenButton1.PerformClick()
           End Sub)
        ' WaitFor gives up silently after five seconds, and PerformClick on a disabled menu item
        ' does nothing, so a timeout shows up later as a missing category rather than here.
        WaitFor(Function() Forms().Form3.AddCategoryToolStripMenuItem.Enabled)
        Ui(Sub()
               Forms().Form3.AddCategoryToolStripMenuItem.PerformClick()
               Forms().Form3a.NameBox3a.Text = name
               Forms().Form3a.ComboBox1.SelectedIndex = 1
           End Sub)
        ' Add is enabled some time after the fields change, so it is polled before it is clicked.
        WaitFor(Function() Forms().Form3a.AddButton3a.Enabled)
        Ui(Sub() Forms().Form3a.AddButton3a.PerformClick())
    End Sub

    ''' <summary>
    ''' Selects the first ListView3 row whose text equals name and returns its zero-based index;
    ''' First throws when no row matches, which fails the test. Selecting a row is also what the
    ''' later steps rely on to enable Edit and Delete and to move Form1's category.
    ''' </summary>
    Private Function Pick(name As String) As Integer
        Return Ui(Function()
                      Dim item As ListViewItem = Forms().Form3.ListView3.Items.Cast(Of ListViewItem).First(Function(i) i.Text = name)
                      item.Selected = True
                      Return item.Index
                  End Function)
    End Function

    <Fact>
    Public Sub AddedCategoryIsListedAndChoosingItFiltersForm1()
        AddCategory("Travel")
        Assert.Contains("Travel", Categories())
        Dim index As Integer = Pick("Travel")
        ' AddAccount sets Form2's ComboBox2.SelectedIndex, which lists the categories one place
        ' later than ListView3; for example, Travel at list row 3 is combo item 4.
        AddAccount("Train Pass", "tp", "pw", category:=index + 1)
        ' DataGridView3 holds the categories in list order, so column 1 of the same row must equal
        ' the aCategory value saved with the new account.
        Assert.Equal(Ui(Function() CStr(Forms().Form1.DataGridView3.Item(1, index).Value)), Record("Train Pass").Element("aCategory").Value)
        ' Picking again, now that the account exists, makes Form1 filter its account grid to this
        ' category.
        Pick("Travel")
        ' All four values are read in one UI call, so no timer tick can change the form between
        ' them.
        Dim shown As String() = Ui(Function() {Forms().Form1.CategoryBox1.Text, Forms().Form1.Label13.Text, CStr(Forms().Form1.DataGridView0.Item(0, 0).Value), CStr(Forms().Form1.DataGridView0.RowCount)})
        Assert.Equal({"Travel", "There is one account with Travel", "Train Pass", "1"}, shown)
    End Sub

    <Fact>
    Public Sub EditRenamesTheCategory()
        AddCategory("Hobby")
        Pick("Hobby")
        WaitFor(Function() Forms().Form3.EditCategoryToolStripMenuItem.Enabled)
        Ui(Sub()
               Forms().Form3.EditCategoryToolStripMenuItem.PerformClick()
               ' The copy button fills NameBox3b with the chosen name, so appending " Club" yields
               ' "Hobby Club".
               Forms().Form3b.CopyButton3b.PerformClick()
               Forms().Form3b.NameBox3b.Text &= " Club"
               Forms().Form3b.ComboBox1.SelectedIndex = 1
           End Sub)
        WaitFor(Function() Forms().Form3b.UpdateButton3a.Enabled)
        Ui(Sub() Forms().Form3b.UpdateButton3a.PerformClick())
        Assert.Contains("Hobby Club", Categories())
        ' Contains and DoesNotContain compare whole names, so this proves the old name was
        ' replaced rather than a second category added.
        Assert.DoesNotContain("Hobby", Categories())
    End Sub

    <Fact>
    Public Sub DeleteAsksUnlessSet12AndTakesTheCategoryAccounts()
        AddCategory("Games")
        ' A second category gives the list an entry after the deleted one, which is checked at the
        ' end.
        AddCategory("After Games")
        ' Pick is called afresh before each account, because the index it returns is read at that
        ' moment.
        AddAccount("Game One", "g1", "pw", category:=Pick("Games") + 1)
        AddAccount("Game Two", "g2", "pw", category:=Pick("Games") + 1)
        Pick("Games")
        WaitFor(Function() Forms().Form3.DeleteCategoryToolStripMenuItem.Enabled)
        ' With set012 at "0", Delete asks first, and answering No must leave the category in
        ' place.
        Assert.Equal("Confirm Closing", Dialog(Sub() Forms().Form3.DeleteCategoryToolStripMenuItem.PerformClick(), Reply(DialogResult.No)))
        Assert.Contains("Games", Categories())
        Try
            ' set012 is shared program state, so the Finally block puts it back for the tests that
            ' follow.
            Ui(Sub() xAccounts.Read.set012 = "1")
            Pick("Games")
            WaitFor(Function() Forms().Form3.DeleteCategoryToolStripMenuItem.Enabled)
            ' With set012 at "1" no dialog opens, so Dialog returns Nothing and the No reply is
            ' never used.
            Assert.Null(Dialog(Sub() Forms().Form3.DeleteCategoryToolStripMenuItem.PerformClick(), Reply(DialogResult.No)))
        Finally
            Ui(Sub() xAccounts.Read.set012 = "0")
        End Try
        Assert.DoesNotContain("Games", Categories())
        ' Deleting a category also removes its accounts from AppData1.xml.
        Assert.Null(Record("Game One"))
        Assert.Null(Record("Game Two"))
        ' The category after it stays listed.
        Assert.Contains("After Games", Ui(Function() Forms().Form3.ListView3.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()))
    End Sub

    <Fact>
    Public Sub ClosingAddOrEditLeavesTheCategoryListOpen()
        AddCategory("Kept Open")
        ' While Add is open, Add stays off, with no category chosen too.
        Ui(Sub()
               ' Clearing the selection checks the Add item's state with no category chosen.
               Forms().Form3.ListView3.SelectedItems.Clear()
               Forms().Form3.AddCategoryToolStripMenuItem.PerformClick()
           End Sub)
        ' A fixed pause lets the program's timers run before checking that Add stayed off; polling
        ' for a false value could pass before they ran.
        Thread.Sleep(600)
        Assert.False(Ui(Function() Forms().Form3.AddCategoryToolStripMenuItem.Enabled))
        Ui(Sub() Forms().Form3a.Close())
        Pick("Kept Open")
        WaitFor(Function() Forms().Form3.EditCategoryToolStripMenuItem.Enabled)
        ' Both open-and-close pairs run in one UI call, and Form3Box1 is read after each close.
        Dim flags As String() = Ui(Function()
                                       Forms().Form3.AddCategoryToolStripMenuItem.PerformClick()
                                       Forms().Form3a.CloseToolStripMenuItem.PerformClick()
                                       Dim afterAdd As String = Forms().Form1.Form3Box1.Text
                                       Forms().Form3.EditCategoryToolStripMenuItem.PerformClick()
                                       Forms().Form3b.CloseToolStripMenuItem.PerformClick()
                                       Return {afterAdd, Forms().Form1.Form3Box1.Text}
                                   End Function)
        ' "1" after each close means closing Form3a or Form3b leaves Form3 open.
        Assert.Equal({"1", "1"}, flags)
    End Sub

    <Fact>
    Public Sub TheDefaultCategoryIsNeverDeleted()
        AddCategory("Spare")
        Pick("Default category")
        ' Whatever dialog Delete opens is answered OK; the check is only that the default category
        ' survives.
        Dialog(Sub() Forms().Form3.DeleteCategoryToolStripMenuItem.PerformClick(), Reply(DialogResult.OK))
        ' The first cName in file order must still be the default category.
        Assert.Equal("Default category", Categories()(0))
    End Sub

    <Fact>
    Public Sub ArrowsBrowseTheCategories()
        AddCategory("Arrow A")
        AddCategory("Arrow B")
        ' Column 0 of DataGridView3 holds the category names in list order, so the expected texts
        ' can be built from this list.
        Dim names As String() = Ui(Function() Enumerable.Range(0, Forms().Form1.DataGridView3.RowCount).Select(Function(r) CStr(Forms().Form1.DataGridView3.Item(0, r).Value)).ToArray())
        Dim seen As String() = Ui(Function()
                                      With Forms().Form1
                                          Dim s As New List(Of String)
                                          ' E, L, T and R are pressed in one UI call, and after
                                          ' each press the category name and its index are
                                          ' recorded.
                                          .CategoryButtonE.PerformClick()
                                          s.Add(.CategoryBox1.Text & "|" & .CatIndexBox1.Text & "|" & .Label13.Text & "|" & CStr(.PictureBox1.Image IsNot Nothing))
                                          .CategoryButtonL.PerformClick()
                                          s.Add(.CategoryBox1.Text & "|" & .CatIndexBox1.Text)
                                          .CategoryButtonT.PerformClick()
                                          s.Add(.CategoryBox1.Text & "|" & .CatIndexBox1.Text)
                                          .CategoryButtonL.PerformClick()
                                          s.Add(.CategoryBox1.Text & "|" & .CatIndexBox1.Text)
                                          .CategoryButtonR.PerformClick()
                                          s.Add(.CategoryBox1.Text & "|" & .CatIndexBox1.Text)
                                          Return s.ToArray()
                                      End With
                                  End Function)
        ' last is the index of the newest category, Arrow B; with five rows it is 4.
        Dim last As Integer = names.Length - 1
        ' Traced: E goes to the last row with no accounts and a picture; L steps back to last - 1;
        ' T jumps to row 0; L at row 0 stays at 0 and does not wrap; R moves to row 1.
        Assert.Equal({"Arrow B|" & last & "|There is no account with Arrow B|True", names(last - 1) & "|" & (last - 1), "Default category|0", "Default category|0",
                      names(1) & "|1"}, seen)
    End Sub
End Class
