' Sets up the application's storage and window on load, and saves the window size back to disk
' when a resize ends. Load runs in a fixed order: it creates the folder tree under the user's
' AppData, has each settings class create its XML file, reads the settings, then binds four XML
' files to grids and applies the stored labels. Read.ReadSettings must run before any Read.setNNN
' value is used, and masterbuttons is only set once everything has loaded. Closing fades the form
' out and ends the process.
Imports System.Xml
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'I. CREATE PATHS' FOLDERS
        'Create Company folder path if it doesn't exist
        Dim standardPath As String = IO.Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & CompanyFolder)
        ' Each folder level is checked and created in turn (company folder, then application
        ' folder, then CategoryPics), so the settings files created next have a folder to go into.
        If Not (Directory.Exists(standardPath)) Then
            My.Computer.FileSystem.CreateDirectory(standardPath)
        End If

        'Create application folder path if it doesn't exist
        Dim path As String = IO.Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & CompanyFolder & "\" & AppFolder)
        If Not (Directory.Exists(path)) Then
            My.Computer.FileSystem.CreateDirectory(path)
        End If

        'Create category pictures folder path if it doesn't exist
        Dim path2 As String = IO.Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & CompanyFolder & "\" & AppFolder & "\" & _
                                            "CategoryPics")
        If Not (Directory.Exists(path2)) Then
            My.Computer.FileSystem.CreateDirectory(path2)
        End If


        '-----------------------------------------------------------------

        'II. CREATE XML FILES

        'Create settings0 xml file if it doesn't exist
        Call Settings.CreateSettings()

        'Create settings2 xml file if it doesn't exist
        Call Settings2.CreateSettings2()

        'Create settings3 xml file if it doesn't exist
        Call Settings3.CreateSettings3()

        'Create settings4 xml file if it doesn't exist
        Call Settings4.CreateSettings4()

        'Create settings5 xml file if it doesn't exist
        Call Settings5.CreateSettings5()
        '-----------------------------------------------------------------

        'III. LOAD XML FILES

        'Declare attributes
        Me.Text = AppTitle

        'Load settings file
        Call Read.ReadSettings()
        ' set0a and set0b come from Read.ReadSettings just above, so these two lines must stay
        ' after that call.
        Me.Left = Read.set0a
        Me.Top = Read.set0b


        ' Round-tripping through a culture-formatted string drops the fraction of a second, so
        ' 10:15:30.742 becomes 10:15:30.000. Set before the first account is shown, not over it.
        DateBox06.Value = CDate(CStr(Date.Now))

        'Load and show accounts
        Try
            ' myData0 is a form-level DataSet, so other handlers can use the same account data. If
            ' it fails to load, the user sees a message and End stops the application at once.
            myData0.ReadXml(settingsxml2)
            ' The grid is first given the whole DataSet with DataMember "AppData1", then rebound
            ' to Tables(0), so the binding that stays is the first table itself.
            DataGridView0.DataSource = myData0
            DataGridView0.DataMember = ("AppData1")
            DataGridView0.DataSource = myData0.Tables(0)

        Catch ex As Exception
            MsgBox("An error has occured.  " & AppTitle & " will quit itself.")
            End
        End Try

        Dim dv As DataView = myData0.Tables(0).DefaultView
        ' The grid shows Tables(0) through its DefaultView, so this filter limits which account
        ' rows are visible. The row count further down counts only the rows the filter lets
        ' through.
        dv.RowFilter = ("aCategory = '000000'")
        '----------------------------------------------------------


        'Load and show categories
        Dim data3 = New DataSet()
        Try
            data3.ReadXml(settingsxml3)
            DataGridView3.DataSource = data3
            DataGridView3.DataMember = ("CgryData1")
            DataGridView3.DataSource = data3.Tables(0)
            ' Runs the ListButton3 click handler only after the categories grid has been bound,
            ' because that handler may use the grid.
            ListButton3.PerformClick()
        Catch ex As Exception
            MsgBox("An error has occured.  " & AppTitle & " will quit itself.")
            End
        End Try

        ' Reads the cell in column 0 of the first category row, so the categories file needs at
        ' least one row. This line is outside any Try.
        CategoryBox1.Text = DataGridView3(0, 0).Value
        '--------------------------------------------------------------

        'Load and show category pictures
        Dim data4 = New DataSet()
        Try
            data4.ReadXml(settingsxml4)
            DataGridView4.DataSource = data4
            DataGridView4.DataMember = ("CatPics")
            DataGridView4.DataSource = data4.Tables(0)
        Catch ex As Exception
            MsgBox("An error has occured.  " & AppTitle & " will quit itself.")
            End
        End Try
        '--------------------------------------------------------------

        'Load and show emails
        Dim data5 = New DataSet()
        Try
            data5.ReadXml(settingsxml5)
            DataGridView5.DataSource = data5
            DataGridView5.DataMember = ("EmailData")
            DataGridView5.DataSource = data5.Tables(0)
        Catch ex As Exception
            MsgBox("An error has occured.  " & AppTitle & " will quit itself.")
            End
        End Try

        'Show the number of accounts in a particular category
        Try
            ' For example, 0 rows gives "There is no account with X", 1 gives "There is one
            ' account with X", and 3 gives "There are 3 accounts with X". On any error the label
            ' is left empty.
            Dim Total As Integer = DataGridView0.RowCount
            If Total = 0 Then
                Label13.Text = "There is no account with " & CategoryBox1.Text
            ElseIf Total = 1 Then
                Label13.Text = "There is one account with " & CategoryBox1.Text
            Else
                Label13.Text = "There are " & Total & " accounts with " & CategoryBox1.Text
            End If
        Catch ex As Exception
            Label13.Text = ""
        End Try


        'Decide CheckBoxes
        If Read.set007 = 1 Then
            CheckBoxB02.Checked = True
            CheckBoxB02s.Checked = True
        Else
            CheckBoxB02.Checked = False
            CheckBoxB02s.Checked = False
        End If
        If Read.set008 = 1 Then
            CheckBoxB03.Checked = True
            CheckBoxB03s.Checked = True
        Else
            CheckBoxB03.Checked = False
            CheckBoxB03s.Checked = False
        End If

        ' Selects the first item in each combo box, so each box must already hold at least one
        ' item.
        ComboBox1.SelectedIndex = 0
        ComboBox2.SelectedIndex = 0


        'Hide some columns
        DataGridView0.Columns(1).Visible = False
        DataGridView0.Columns(2).Visible = False
        DataGridView0.Columns(3).Visible = False
        DataGridView0.Columns(5).Visible = False
        DataGridView0.Columns(6).Visible = False
        DataGridView0.Columns(7).Visible = False
        DataGridView0.Columns(8).Visible = False
        DataGridView0.Columns(9).Visible = False
        DataGridView0.Columns(10).Visible = False
        DataGridView0.Columns(11).Visible = False
        DataGridView0.Columns(12).Visible = False
        DataGridView0.Columns(13).Visible = False
        DataGridView0.Columns(14).Visible = False
        DataGridView0.Columns(15).Visible = False
        DataGridView0.Columns(16).Visible = False
        DataGridView0.Columns(17).Visible = False
        DataGridView0.Columns(18).Visible = False
        DataGridView0.Columns(19).Visible = False

        'Change header text
        DataGridView0.Columns(0).HeaderText = "Titles"
        ' Headers are also set on hidden columns 1–3, so they read correctly if those columns are
        ' shown later.
        DataGridView0.Columns(1).HeaderText = "Usernames"
        DataGridView0.Columns(2).HeaderText = "Passwords"
        DataGridView0.Columns(3).HeaderText = "Email addresses"
        DataGridView0.Columns(4).HeaderText = "Web sites"

        'Change the width of particular column
        DataGridView0.Columns(0).Width = 117
        DataGridView0.Columns(4).Width = 200


        'Change the texts of column headers
        If Read.set014 = "" Or Read.set014 = "0" Then
            Label1.Text = "Title: "
            LabelS1.Text = "Title: "
        Else
            Label1.Text = Read.set014
            LabelS1.Text = Read.set014
        End If

        If Read.set015 = "" Or Read.set015 = "0" Then
            Label2.Text = "Username: "
            LabelS2.Text = "Username: "
        Else
            Label2.Text = Read.set015
            LabelS2.Text = Read.set015
        End If

        If Read.set016 = "" Or Read.set016 = "0" Then
            Label3.Text = "Password: "
            LabelS3.Text = "Password: "
        Else
            Label3.Text = Read.set016
            LabelS3.Text = Read.set016
        End If

        If Read.set017 = "" Or Read.set017 = "0" Then
            Label4.Text = "Email address: "
            LabelS4.Text = "Email address: "
        Else
            Label4.Text = Read.set017
            LabelS4.Text = Read.set017
        End If

        If Read.set018 = "" Or Read.set018 = "0" Then
            Label5.Text = "Web site: "
            LabelS5.Text = "Web site: "
        Else
            Label5.Text = Read.set018
            LabelS5.Text = Read.set018
        End If

        If Read.set019 = "" Or Read.set019 = "0" Then
            Label6.Text = "Creation date: "
            LabelS6.Text = "Creation date: "
        Else
            Label6.Text = Read.set019
            LabelS6.Text = Read.set019
        End If

        ' set020 to set024 fill the five spare fields, which default to "Untitled 1: " through
        ' "Untitled 5: ".
        If Read.set020 = "" Or Read.set020 = "0" Then
            Label7.Text = "Untitled 1: "
            LabelS7.Text = "Untitled 1: "
        Else
            Label7.Text = Read.set020
            LabelS7.Text = Read.set020
        End If

        If Read.set021 = "" Or Read.set021 = "0" Then
            Label8.Text = "Untitled 2: "
            LabelS8.Text = "Untitled 2: "
        Else
            Label8.Text = Read.set021
            LabelS8.Text = Read.set021
        End If

        If Read.set022 = "" Or Read.set022 = "0" Then
            Label9.Text = "Untitled 3: "
            LabelS9.Text = "Untitled 3: "
        Else
            Label9.Text = Read.set022
            LabelS9.Text = Read.set022
        End If

        If Read.set023 = "" Or Read.set023 = "0" Then
            Label10.Text = "Untitled 4: "
            LabelS10.Text = "Untitled 4: "
        Else
            Label10.Text = Read.set023
            LabelS10.Text = Read.set023
        End If

        If Read.set024 = "" Or Read.set024 = "0" Then
            Label11.Text = "Untitled 5: "
            LabelS11.Text = "Untitled 5: "
        Else
            Label11.Text = Read.set024
            LabelS11.Text = Read.set024
        End If

        If Read.set025 = "" Or Read.set025 = "0" Then
            Label12.Text = "Notes: "
            LabelS12.Text = "Notes: "
        Else
            Label12.Text = Read.set025
            LabelS12.Text = Read.set025
        End If


        'Make buttons clickable
        masterbuttons = True
    End Sub


    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' TimerO is stopped first so its ticks don't run while the form fades out.
        TimerO.Enabled = False
        Dim i As Integer
        ' Opacity goes 1.0, 0.9 … 0.2 in 9 steps. Refresh repaints each step, and Sleep(0) only
        ' gives up the time slice, so the fade is brief. End then stops the process.
        For i = 100 To 20 Step -10
            Opacity = i / 100
            Refresh()
            Threading.Thread.Sleep(0)
        Next i
        End
    End Sub


    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

    End Sub

    Private Sub Form1_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        ' Saves the new size into the settings0 file each time the user finishes a resize or move.
        ' The whole document is loaded, edited and written back.
        Dim settingsxml As XmlDocument = New XmlDocument()
        settingsxml.PreserveWhitespace = True 'an emptied SetNN stays empty

        Try
            settingsxml.Load(settingsxml0)
            ' If either node is missing, SelectSingleNode returns Nothing and the next assignment
            ' throws. That error is caught by the general handler below, which does nothing.
            Dim nodeWidth As XmlNode = settingsxml.SelectSingleNode("Data/WinWidth")
            Dim nodeHeight As XmlNode = settingsxml.SelectSingleNode("Data/WinHeight")
            ' Width and Height are integers, turned into text when they are assigned to InnerText.
            nodeWidth.InnerText = Me.Width
            nodeHeight.InnerText = Me.Height
            settingsxml.Save(settingsxml0)
        Catch ex1 As FileNotFoundException
            ' Only a missing settings file is reported to the user. Any other failure is ignored,
            ' and the file is left as it was.
            MsgBox("Application has encountered an error in reading its file")
        Catch ex As Exception

        Finally

        End Try
    End Sub


End Class
