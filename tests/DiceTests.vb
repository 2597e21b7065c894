''' <summary>
''' Drives the dice password window (Form4). Pick opens it when needed, sets which of the seven
''' character sets are checked and the length text, then sleeps so the program's timers can act on
''' them. Generate sets the two first-character rules and clicks Generate the given number of times
''' in one UI call, collecting PassBox1 after each click. The tests check length, character range,
''' repeats and first-character rules, then copy a result to the clipboard, the new account form and
''' Form1's edit fields.
''' </summary>
Public Class DiceTests
    ''' <summary>Opens eDice with only the given character sets (1 to 7) and the length.</summary>
    Private Sub Pick(sets As Integer(), length As String)
        Ui(Sub()
               If Forms().Form1.Form4Box1.Text <> "1" Then Forms().Form1.ShowEDiceToolStripMenuItem.PerformClick()
               With Forms().Form4
                   Dim boxes As CheckBox() = {.CheckBox1, .CheckBox2, .CheckBox3, .CheckBox4, .CheckBox5, .CheckBox6, .CheckBox7}
                   For i As Integer = 0 To 6
                       ' Set numbers are 1-based, so {1, 3} checks CheckBox1 and CheckBox3 and
                       ' clears the other five.
                       boxes(i).Checked = sets.Contains(i + 1)
                   Next
                   .NumBox1.Text = length
               End With
           End Sub)
        ' Timer2 builds the pool and Timer3 and Timer6 enable the rules and Generate every 500 ms.
        Thread.Sleep(1200)
    End Sub

    ''' <summary>
    ''' Every click runs inside one Invoke, so no timer can change the settings between them.
    ''' </summary>
    Private Function Generate(times As Integer, Optional noDigitFirst As Boolean = False, Optional letterFirst As Boolean = False) As String()
        Return Ui(Function()
                      With Forms().Form4
                          .CheckBox9.Checked = noDigitFirst
                          .CheckBox10.Checked = letterFirst
                          Return Enumerable.Range(0, times).Select(Function(i)
                                                                       .GenButton1.PerformClick()
                                                                       Return .PassBox1.Text
                                                                   End Function).ToArray()
                      End With
                  End Function)
    End Function

    <Fact>
    Public Sub GeneratesAShuffledPickOfTheChosenSetsAtTheChosenLength()
        Pick({1}, "20")
        Dim pass As String = Generate(1)(0)
        Assert.Equal(20, pass.Length)
        Assert.True(pass.All(Function(c) c >= "a"c And c <= "z"c), pass)
        ' 20 distinct characters out of 20 means no character was drawn twice.
        Assert.Equal(20, pass.Distinct().Count())
        ' A length past the pool gives the whole pool, shuffled.
        Pick({3}, "50")
        ' Sorting the result and comparing it with "0123456789" shows that each of the ten digits
        ' appears exactly once.
        Assert.Equal("0123456789", New String(Generate(1)(0).OrderBy(Function(c) c).ToArray()))
        ' So does a length past Integer.MaxValue, which Timer4 then cuts to 200.
        Assert.Equal(10, Ui(Function()
                                Forms().Form4.NumBox1.Text = "9e9"
                                Return Generate(1)(0).Length
                            End Function))
        ' WaitFor does not fail on timeout, so the next line asserts the value it waited for.
        WaitFor(Function() Forms().Form4.NumBox1.Text = "200")
        Assert.Equal("200", Ui(Function() Forms().Form4.NumBox1.Text))
    End Sub

    <Fact>
    Public Sub FirstCharacterRulesHold()
        Pick({1, 3}, "5")
        ' Forty runs from letters and digits make it likely that a digit would lead at least once
        ' if the rule had no effect.
        Assert.All(Generate(40, noDigitFirst:=True), Sub(p) Assert.False(Char.IsDigit(p(0)), p))
        Pick({2, 4}, "5")
        ' With sets 2 and 4 and letterFirst, every result must start with a character from A to Z.
        Assert.All(Generate(40, letterFirst:=True), Sub(p) Assert.InRange(p(0), "A"c, "Z"c))
    End Sub

    <Fact>
    Public Sub CopyAndMakePasswordAndUsername()
        Pick({1, 2, 3}, "12")
        Dim pass As String = Generate(1)(0)
        Assert.Equal(pass, Ui(Function()
                                  Forms().Form4.CopyButton1.PerformClick()
                                  Return Clipboard.GetText()
                              End Function))
        ' Into the new account window while it is open.
        Ui(Sub() Forms().Form1.NewButton1.PerformClick())
        ' This menu item is enabled only while the new account form is open.
        WaitFor(Function() Forms().Form4.MakePasswordForNewAccountToolStripMenuItem.Enabled)
        Assert.Equal(pass, Ui(Function()
                                  Forms().Form4.MakePasswordForNewAccountToolStripMenuItem.PerformClick()
                                  Return Forms().Form2.TextBox03.Text
                              End Function))
        ' Cancel on Form2 asks before closing, and Yes closes it without adding the account.
        Dialog(Sub() Forms().Form2.CancelButton1.PerformClick(), Reply(DialogResult.Yes))
        ' Into Form1 while an account is being edited.
        AddAccount("Dice Target", "before", "pw")
        Choose("Dice Target")
        WaitFor(Function() Forms().Form1.EditButton1.Enabled)
        Ui(Sub() Forms().Form1.EditButton1.PerformClick())
        ' This menu item is enabled only while Form1 is editing an account.
        WaitFor(Function() Forms().Form4.MakeUsernameToolStripMenuItem.Enabled)
        Assert.Equal(pass, Ui(Function()
                                  Forms().Form4.MakeUsernameToolStripMenuItem.PerformClick()
                                  Dim made As String = Forms().Form1.TextBox02.Text
                                  ' The edit is cancelled in the same call after the field is
                                  ' read, so Form1 leaves edit mode for later tests.
                                  Forms().Form1.CancelButton1.PerformClick()
                                  Return made
                              End Function))
    End Sub
End Class
