<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program's Form1 once, as My.MyApplication does, on an STA thread with its own message
''' loop, with its data under a new temporary XDG_CONFIG_HOME. Form1 is never closed, because its
''' FormClosed ends the process. Default instances (My.Forms) belong to that thread, so all access to
''' the forms goes through Ui.
''' </summary>
Friend Module Gui
    Public ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "xAccountsTests" & Guid.NewGuid().ToString("N"))
    Public ReadOnly DataFolder As String = Path.Combine(Root, "BelteZo", "xAccounts")
    Public FirstLabel As String
    Public FirstPlace As Point
    Private main As xAccounts.Form1
    Private ReadOnly gate As New Object

    Friend Function Forms() As xAccounts.My.MyProject.MyForms
        Return xAccounts.My.MyProject.Forms
    End Function

    Private Function Start() As xAccounts.Form1
        SyncLock gate
            If main Is Nothing Then
                Directory.CreateDirectory(Root)
                Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Root)
                Dim ready As New ManualResetEvent(False)
                Dim t As New Thread(Sub()
                                        main = Forms().Form1
                                        main.Show()
                                        FirstLabel = main.Label13.Text
                                        FirstPlace = main.Location
                                        ready.Set()
                                        Application.Run()
                                    End Sub)
                t.SetApartmentState(ApartmentState.STA)
                t.IsBackground = True
                t.Start()
                ready.WaitOne()
            End If
            Return main
        End SyncLock
    End Function

    Public Function Ui(Of T)(f As Func(Of T)) As T
        Return CType(Start().Invoke(f), T)
    End Function

    Public Sub Ui(a As Action)
        Start().Invoke(a)
    End Sub

    ''' <summary>Waits while the message loop runs, for the program's timers.</summary>
    Public Sub WaitFor(cond As Func(Of Boolean))
        Dim until As Date = Date.Now.AddSeconds(5)
        While Not Ui(cond) And Date.Now < until
            Thread.Sleep(50)
        End While
    End Sub

    ''' <summary>
    ''' Runs click on the UI thread and hands each modal dialog it opens, in turn, to the next
    ''' answer, on that thread. Returns the titles of the dialogs answered.
    ''' </summary>
    Public Function Dialogs(click As Action, ParamArray answers() As Action(Of Form)) As List(Of String)
        Dim done As IAsyncResult = Start().BeginInvoke(click)
        Dim seen As New List(Of Form)
        Dim titles As New List(Of String)
        Dim until As Date = Date.Now.AddSeconds(10)
        While titles.Count < answers.Length And Not done.IsCompleted And Date.Now < until
            Thread.Sleep(50)
            Dim answer As Action(Of Form) = answers(titles.Count)
            Dim title As String = Ui(Function()
                                         For Each f As Form In Application.OpenForms
                                             If f.Modal And f.Visible And Not seen.Contains(f) Then
                                                 seen.Add(f)
                                                 Dim t As String = f.Text
                                                 answer(f)
                                                 Return t
                                             End If
                                         Next
                                         Return Nothing
                                     End Function)
            If title IsNot Nothing Then titles.Add(title)
        End While
        Start().EndInvoke(done)
        Return titles
    End Function

    ''' <summary>The title of the one dialog click opens, or Nothing when it opens none.</summary>
    Public Function Dialog(click As Action, answer As Action(Of Form)) As String
        Return Dialogs(click, answer).FirstOrDefault()
    End Function

    Public Function Reply(result As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = result
    End Function

    ''' <summary>Types text into the dialog's text box and presses its OK button.</summary>
    Public Function TypeIn(text As String) As Action(Of Form)
        Return Sub(f)
                   Dim all As New List(Of Control) From {f}
                   Dim i As Integer = 0
                   While i < all.Count
                       all.AddRange(all(i).Controls.Cast(Of Control))
                       i += 1
                   End While
                   all.OfType(Of TextBox).First().Text = text
                   all.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
               End Sub
    End Function

    ''' <summary>Brings the tab page that holds the control to the front, as a user does.</summary>
    Public Sub Reveal(control As Control)
        Dim c As Control = control
        While c IsNot Nothing
            If TypeOf c Is TabPage Then CType(c.Parent, TabControl).SelectedTab = CType(c, TabPage)
            c = c.Parent
        End While
    End Sub

    Public Sub Press(button As Button)
        Reveal(button)
        button.PerformClick()
    End Sub

    ''' <summary>Raises a control's event as Windows Forms does, through its protected On method.</summary>
    Public Sub Raise(target As Control, method As String, args As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
    End Sub

    ''' <summary>
    ''' Runs Form1's Load again, as the next start does. Only the default Form1 can load: the file
    ''' paths are set on it.
    ''' </summary>
    Public Sub NextStart()
        Ui(Sub() Raise(Forms().Form1, "OnLoad", EventArgs.Empty))
    End Sub

    ''' <summary>Adds an account through New and Form2, as a user does.</summary>
    Public Sub AddAccount(title As String, user As String, pass As String, Optional web As String = "https://site.example", Optional category As Integer = 1)
        Ui(Sub()
               Forms().Form1.CategoryButtonT.PerformClick()
               Forms().Form1.NewButton1.PerformClick()
               With Forms().Form2
                   .TextBox01.Text = title
                   .TextBox02.Text = user
                   .TextBox03.Text = pass
                   .TextBox05.Text = web
                   .RTextBox12.Text = "notes of " & title
                   .ComboBox2.SelectedIndex = category
               End With
           End Sub)
        WaitFor(Function() Forms().Form2.AddButton1.Enabled)
        Ui(Sub() Forms().Form2.AddButton1.PerformClick())
    End Sub

    ''' <summary>Chooses the account row with this title in Form1's list.</summary>
    Public Sub Choose(title As String)
        Ui(Sub()
               With Forms().Form1.DataGridView0
                   For Each row As DataGridViewRow In .Rows
                       If CStr(row.Cells(0).Value) = title Then
                           .CurrentCell = row.Cells(0)
                           row.Selected = True
                       End If
                   Next
               End With
           End Sub)
    End Sub

    Public Function Plain(cipher As String) As String
        Return xAccounts.RijndaelSimple.Decrypt(cipher, "YOUR_PASSPHRASE", "YOUR_SALT", "SHA1", 2, "YOUR_16_CHAR_IV_", 256)
    End Function

    Public Function Data(file As String) As XDocument
        Return XDocument.Load(Path.Combine(DataFolder, file))
    End Function

    ''' <summary>The account record with this title in AppData1.xml, or Nothing.</summary>
    Public Function Record(title As String) As XElement
        Return Data("AppData1.xml").Root.DescendantsAndSelf("AppData1").FirstOrDefault(Function(r) r.Element("aTitle").Value = title)
    End Function
End Module
