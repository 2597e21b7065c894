''' <summary>
''' Tests the Search tab of the shared Form1 by driving its controls through Ui and Raise: exact and
''' contains searches, the one-letter phrase limit, and how a chosen hit is shown. The constructor
''' adds three accounts, but only the first time an instance is built, then selects the Search tab.
''' Dispose returns to tab 0. Search sets the field, phrase and exact flag, waits for the button,
''' presses Enter in the search box and returns the listed titles. The expected results show that
''' field 1 matches titles and field 2 matches URLs.
''' </summary>
Public Class SearchTests
    Implements IDisposable
    ''' <summary>
    ''' Shared because xUnit builds a new instance for every test; without it each test would add
    ''' the accounts again and searches would list duplicates.
    ''' </summary>
    Private Shared added As Boolean

    Public Sub New()
        If Not added Then
            AddAccount("Zeta", "zed", "pw-zeta", "https://zeta.example")
            AddAccount("Zeta Two", "zed2", "pw-two", "https://two.example/zeta")
            AddAccount("Omega", "om", "pw-omega", "https://omega.example")
            added = True
        End If
        ' Choosing the Search tab loads the accounts for it.
        Ui(Sub()
               With Forms().Form1
                   .TabControl1.SelectedIndex = 1
                   Raise(.TabControl1, "OnClick", EventArgs.Empty)
               End With
           End Sub)
    End Sub

    ''' <summary>Back to the Accounts tab, where the other tests work.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Ui(Sub()
               Forms().Form1.TabControl1.SelectedIndex = 0
               Raise(Forms().Form1.TabControl1, "OnClick", EventArgs.Empty)
           End Sub)
    End Sub

    Private Function Search(field As Integer, phrase As String, exact As Boolean) As String()
        Ui(Sub()
               With Forms().Form1
                   .ComboBox2.SelectedIndex = field
                   .SearchBox1.Text = phrase
                   .CheckBoxS1.Checked = exact
               End With
           End Sub)
        ' Enter is only raised once the form has enabled the button for this phrase.
        WaitFor(Function() Forms().Form1.SearchButton1.Enabled)
        Return Ui(Function()
                      Raise(Forms().Form1.SearchBox1, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                      Return Forms().Form1.ListViewS1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
                  End Function)
    End Function

    <Fact>
    Public Sub ExactSearchListsOnlyTheExactTitle()
        ' Exact matching ignores case: "zeta" lists "Zeta" but not "Zeta Two".
        Assert.Equal({"Zeta"}, Search(1, "zeta", True))
        Assert.Equal({"Omega"}, Search(2, "https://omega.example", True))
    End Sub

    <Fact>
    Public Sub ContainsSearchListsEveryFieldThatHoldsThePhrase()
        ' Clicking the Search tab again loads no second copy.
        Ui(Sub() Raise(Forms().Form1.TabControl1, "OnClick", EventArgs.Empty))
        Assert.Equal({"Zeta", "Zeta Two"}, Search(1, "Zeta", False))
        Assert.Equal({"Zeta", "Zeta Two"}, Search(2, "zeta", False))
        Assert.Empty(Search(1, "nowhere", False))
    End Sub

    <Fact>
    Public Sub AOneLetterPhraseLeavesSearchDisabled()
        Ui(Sub()
               Forms().Form1.ComboBox2.SelectedIndex = 1
               Forms().Form1.SearchBox1.Text = "Z"
           End Sub)
        ' Gives the form time to react to the text before checking that the button is still off.
        Thread.Sleep(600)
        Assert.False(Ui(Function() Forms().Form1.SearchButton1.Enabled))
    End Sub

    <Fact>
    Public Sub ChosenHitIsShownDecryptedAndHideItBullets()
        Search(1, "Zeta Two", True)
        Dim shown As String() = Ui(Function()
                                       With Forms().Form1
                                           .ListViewS1.Items(0).Selected = True
                                           ' After these toggles the expected flags show
                                           ' TextBoxS02 masked and TextBoxS03 unmasked.
                                           .CheckBoxB03s.Checked = True
                                           .CheckBoxB03s.Checked = False
                                           .CheckBoxB02s.Checked = True
                                           Return {.TextBoxS01.Text, .TextBoxS02.Text, .TextBoxS03.Text, .TextBoxS02a.Text, .TextBoxS05.Text, .RTextBoxS12.Text, CStr(.TextBoxS02.UseSystemPasswordChar), CStr(.TextBoxS03.UseSystemPasswordChar)}
                                       End With
                                   End Function)
        Assert.Equal({"Zeta Two", "zed2", "pw-two", "4", "https://two.example/zeta", "notes of Zeta Two", "True", "False"}, shown)
        Ui(Sub()
               Forms().Form1.CheckBoxB02s.Checked = False
               Forms().Form1.ListViewS1.Items(0).Selected = False
           End Sub)
        ' Deselecting the hit empties the shown fields, so the test waits for that before
        ' checking.
        WaitFor(Function() Forms().Form1.TextBoxS02.Text = "")
        Assert.Equal("", Ui(Function() Forms().Form1.TextBoxS02.Text))
    End Sub
End Class
