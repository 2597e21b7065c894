''' <summary>
''' Checks the program's menus: the About dialog's texts, the prompt the help items show unless
''' set001 is "1", Edit menu and context menu commands on the focused text box of Form1 and Form4, a
''' real right click sent through xdotool, and Quit run in a separate process. Clicks that open
''' modal dialogs go through Dialog, which answers them on the UI thread and returns their titles.
''' Tests that change shared settings restore them in Finally.
''' </summary>
Public Class MenuTests
    <Fact>
    Public Sub AboutShowsTitleVersionCopyrightAndDescription()
        Dim texts As String() = Nothing
        Dim title As String = Dialog(Sub() Forms().Form1.AboutMyAppToolStripMenuItem.PerformClick(),
                                     Sub(f)
                                         ' Only top-level labels and text boxes are read, in
                                         ' control order; the next asserts rely on that order.
                                         texts = f.Controls.Cast(Of Control).Where(Function(c) TypeOf c Is Label Or TypeOf c Is TextBox).Select(Function(c) c.Text).ToArray()
                                         ' Clicking OK inside the answer closes the About box, so
                                         ' the click that opened it can return.
                                         f.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                                     End Sub)
        Assert.Equal("About xAccounts", title)
        Assert.Equal({"xAccounts", "Version 1.0.4b", "2011 © BelteZo"}, texts.Take(3))
        Assert.StartsWith("A web account", texts(3))
        ' Opening About must not leave the Startup1 form visible.
        Assert.False(Ui(Function() Forms().Startup1.Visible))
    End Sub

    <Fact>
    Public Sub HelpItemsAskUnlessSet01()
        ' With set001 at "0", the help item opens a dialog titled "prompt", and No declines it.
        Assert.Equal("prompt", Dialog(Sub() Forms().Form1.UsersGuideToolStripMenuItem.PerformClick(), Reply(DialogResult.No)))
        Try
            Ui(Sub() xAccounts.Read.set001 = "1")
            ' Without the prompt the item goes straight to Process.Start, which finds no browser under Mono.
            Dim failure As Exception = Xunit.Record.Exception(Sub() Dialog(Sub() Forms().Form1.SupportToolStripMenuItem.PerformClick(), Reply(DialogResult.No)))
            ' GetBaseException unwraps the exception passed back from the UI thread down to the
            ' Win32Exception that Process.Start raised.
            Assert.IsType(Of ComponentModel.Win32Exception)(failure.GetBaseException())
        Finally
            ' set001 is shared program state, so it is put back for later tests.
            Ui(Sub() xAccounts.Read.set001 = "0")
        End Try
    End Sub

    <Fact>
    Public Sub EditMenuActsOnTheFocusedTextBox()
        ' The new account gives TextBox01 a known text, "Menu Work", and notes of "notes of Menu
        ' Work".
        AddAccount("Menu Work", "mw", "pw")
        Choose("Menu Work")
        WaitFor(Function() Forms().Form1.EditButton1.Enabled)
        Ui(Sub()
               Forms().Form1.EditButton1.PerformClick()
               ' The Edit menu acts on Form1's active control, so TextBox01 is made active before
               ' the items are polled.
               Forms().Form1.ActiveControl = Forms().Form1.TextBox01
           End Sub)
        WaitFor(Function() Forms().Form1.CutToolStripMenuItem.Enabled)
        Dim seen As String() = Ui(Function()
                                      With Forms().Form1
                                          .SelectAllToolStripMenuItem.PerformClick()
                                          .CutToolStripMenuItem.PerformClick()
                                          Dim afterCut As String = .TextBox01.Text
                                          .PasteToolStripMenuItem.PerformClick()
                                          Return {afterCut, Clipboard.GetText(), .TextBox01.Text}
                                      End With
                                  End Function)
        ' Select All then Cut empties the box and puts its text on the clipboard, and Paste brings
        ' it back.
        Assert.Equal({"", "Menu Work", "Menu Work"}, seen)
        ' The context menu works on the notes, a rich text box.
        Ui(Sub() Forms().Form1.ActiveControl = Forms().Form1.RTextBox12)
        WaitFor(Function() Forms().Form1.CopyToolStripMenuItem1.Enabled)
        Assert.Equal("notes of Menu Work", Ui(Function()
                                                  Forms().Form1.SelectAllToolStripMenuItem1.PerformClick()
                                                  Forms().Form1.CopyToolStripMenuItem1.PerformClick()
                                                  ' Cancel runs before the clipboard is read, ending
                                                  ' edit mode for later tests.
                                                  Forms().Form1.CancelButton1.PerformClick()
                                                  Return Clipboard.GetText()
                                              End Function))
    End Sub

    <Fact>
    Public Sub RightClickOnTheNotesOpensTheContextMenu()
        AddAccount("Right Click", "rc", "pw")
        Choose("Right Click")
        WaitFor(Function() Forms().Form1.EditButton1.Enabled)
        Dim spot As Point = Ui(Function()
                                   Forms().Form1.EditButton1.PerformClick()
                                   ' A point 20 pixels inside the notes box is turned into screen
                                   ' coordinates for xdotool.
                                   Return Forms().Form1.RTextBox12.PointToScreen(New Point(20, 20))
                               End Function)
        ' xdotool sends a real right click, mouse button 3, through the display server, so the
        ' event goes through the normal input path.
        Process.Start("xdotool", "mousemove " & spot.X & " " & spot.Y & " click 3").WaitForExit()
        WaitFor(Function() Forms().Form1.ContextMenuStrip1.Visible)
        Assert.True(Ui(Function() Forms().Form1.ContextMenuStrip1.Visible))
        Ui(Sub()
               ' The menu is closed and the edit cancelled so later tests start from the normal
               ' state.
               Forms().Form1.ContextMenuStrip1.Close()
               Forms().Form1.CancelButton1.PerformClick()
           End Sub)
    End Sub

    <Fact>
    Public Sub EditMenuOfAChildWindow()
        Ui(Sub()
               If Forms().Form1.Form4Box1.Text <> "1" Then Forms().Form1.ShowEDiceToolStripMenuItem.PerformClick()
               Forms().Form4.NumBox1.Text = "12"
               Forms().Form4.ActiveControl = Forms().Form4.NumBox1
           End Sub)
        ' Copy in Form4's Edit menu is enabled once NumBox1 is the active control.
        WaitFor(Function() Forms().Form4.CopyToolStripMenuItem.Enabled)
        Assert.Equal("12", Ui(Function()
                                  Forms().Form4.SelectAllToolStripMenuItem.PerformClick()
                                  Forms().Form4.CopyToolStripMenuItem.PerformClick()
                                  Return Clipboard.GetText()
                              End Function))
    End Sub

    ''' <summary>
    ''' Quit ends the program, so it runs as a process of its own on a display of its own, and Ctrl+Q
    ''' presses File > Quit.
    ''' </summary>
    <Fact>
    Public Sub QuitEndsTheProgram()
        ' CodeBase, not Location: the runner's shadow copy lacks the program's config file.
        Dim exe As String = New Uri(GetType(xAccounts.Form1).Assembly.CodeBase).LocalPath
        Dim script As String = Path.Combine(Root, "quit.sh")
        ' The child process gets its own config folder under Root, so it does not touch the shared
        ' data folder; it runs in the background, waits 8 seconds, focuses the program's main
        ' window by its exact title, sends Ctrl+Q and then waits for the program to exit.
        File.WriteAllText(script, "export XDG_CONFIG_HOME='" & Path.Combine(Root, "quit") & "'" & vbLf &
                          "mono '" & exe & "' & p=$!" & vbLf &
                          "sleep 8; xdotool search --name '^xAccounts$' windowfocus --sync key ctrl+q" & vbLf &
                          "wait $p" & vbLf)
        ' xvfb-run -a takes a free display number, so the child's display does not clash with the
        ' one the tests use.
        Using program As Process = Process.Start(New ProcessStartInfo("xvfb-run", "-a sh " & script) With {.UseShellExecute = False})
            Assert.True(program.WaitForExit(60000))
            ' The program must exit by itself within 60 seconds with code 0.
            Assert.Equal(0, program.ExitCode)
        End Using
        ' Settings.xml must exist in the child's own config folder after it quits.
        Assert.True(File.Exists(Path.Combine(Root, "quit", "BelteZo", "xAccounts", "Settings.xml")))
    End Sub
End Class
