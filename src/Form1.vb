' Declares the application's main window as a Windows Forms partial class: the controls it hosts,
' public text fields describing the application, string slots for settings, and three DataSet
' fields that live as long as the form. Every control is a Friend WithEvents field, so handler
' methods in this class can attach to it with Handles clauses, and other code in the same assembly
' can reach it. The constructor's call to InitializeComponent must run first so these fields hold
' live controls before any handler or later code touches them. Dispose releases the component
' container and then always passes control to the base Form.
Imports System.Data
Imports System.Data.Odbc
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means that assigning a new control to one of these fields detaches Handles-bound
    ''' handlers from the old control and attaches them to the new one. Each field stays Nothing
    ''' until InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents SecsBox06 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox03a As System.Windows.Forms.TextBox
    Friend WithEvents TextBox02a As System.Windows.Forms.TextBox
    Friend WithEvents DateBox06 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox08 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox04 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox07 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox09 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox03 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox02 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox05 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox01 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CopyButton12 As System.Windows.Forms.Button
    Friend WithEvents EditButton1 As System.Windows.Forms.Button
    Friend WithEvents NewButton1 As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents RTextBox12 As System.Windows.Forms.RichTextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so its handlers can read and
    ''' change these controls directly without Invoke. The same holds for Timer3, Timer4, Timer5 and
    ''' TimerO.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents DeleteButton1 As System.Windows.Forms.Button
    Friend WithEvents DataGridView0 As System.Windows.Forms.DataGridView
    Friend WithEvents OpenButton1 As System.Windows.Forms.Button
    Friend WithEvents WindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Form3aHBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form3aBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form3aWBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form3aTBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form3aLBox1 As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents ListButton3 As System.Windows.Forms.Button
    Friend WithEvents CategoryButtonR As System.Windows.Forms.Button
    Friend WithEvents CategoryButtonL As System.Windows.Forms.Button
    Friend WithEvents CategoryButtonE As System.Windows.Forms.Button
    Friend WithEvents CategoryButtonT As System.Windows.Forms.Button
    Friend WithEvents CategoryBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CatIndexBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ListButton0 As System.Windows.Forms.Button
    Friend WithEvents CancelButton1 As System.Windows.Forms.Button
    Friend WithEvents SaveButton1 As System.Windows.Forms.Button
    Friend WithEvents ShowEDiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents CloseEDiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBoxB02 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxB03 As System.Windows.Forms.CheckBox
    Friend WithEvents ValidPicture01 As System.Windows.Forms.PictureBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents DataGridView4 As System.Windows.Forms.DataGridView
    Friend WithEvents Form3bHBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form3bBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form3bWBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form3bTBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Form3bLBox1 As System.Windows.Forms.TextBox
    Friend WithEvents DataBox4 As System.Windows.Forms.TextBox
    Friend WithEvents DataBox3 As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView5 As System.Windows.Forms.DataGridView
    Friend WithEvents DataBox5 As System.Windows.Forms.TextBox
    Friend WithEvents ListButton5 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents SearchButton1 As System.Windows.Forms.Button
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents SearchBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxS1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' ColumnHeader1 through ColumnHeader12 below are twelve separate header fields. A header shows
    ''' in a ListView only after it is added to that ListView's Columns collection, and only in
    ''' Details view.
    ''' </summary>
    Friend WithEvents ListViewS1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    ''' <summary>
    ''' The S-marked labels, text boxes, check boxes, date picker and rich text box that follow
    ''' largely mirror the unmarked set above by name, such as TextBoxS05 for TextBox05. Not every
    ''' field has a twin; SecsBox06 has none.
    ''' </summary>
    Friend WithEvents GroupBoxS1 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelS12 As System.Windows.Forms.Label
    Friend WithEvents RTextBoxS12 As System.Windows.Forms.RichTextBox
    Friend WithEvents CheckBoxB03s As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxB02s As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxS03a As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxS02a As System.Windows.Forms.TextBox
    Friend WithEvents DateBoxS06 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBoxS08 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxS10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxS04 As System.Windows.Forms.TextBox
    Friend WithEvents LabelS8 As System.Windows.Forms.Label
    Friend WithEvents LabelS10 As System.Windows.Forms.Label
    Friend WithEvents LabelS4 As System.Windows.Forms.Label
    Friend WithEvents TextBoxS07 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxS09 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxS03 As System.Windows.Forms.TextBox
    Friend WithEvents LabelS7 As System.Windows.Forms.Label
    Friend WithEvents LabelS9 As System.Windows.Forms.Label
    Friend WithEvents LabelS3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxS02 As System.Windows.Forms.TextBox
    Friend WithEvents LabelS6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxS11 As System.Windows.Forms.TextBox
    Friend WithEvents LabelS2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxS05 As System.Windows.Forms.TextBox
    Friend WithEvents LabelS11 As System.Windows.Forms.Label
    Friend WithEvents TextBoxS01 As System.Windows.Forms.TextBox
    Friend WithEvents LabelS5 As System.Windows.Forms.Label
    Friend WithEvents LabelS1 As System.Windows.Forms.Label
    Friend WithEvents DataBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TimerO As System.Windows.Forms.Timer

    ' App Versioning ---
    Public CompanyFolder As String = "BelteZo" ' Organization Folder Name
    ''' <summary>
    ''' These are public instance fields rather than constants, so any code holding a Form1
    ''' reference can overwrite them at run time. Each new Form1 starts again from the initial
    ''' values written here.
    ''' </summary>
    Public AppFolder As String = "xAccounts"
    Public AppTitle As String = "xAccounts"
    Public AppVersion As String = "1.0.4b"
    Public AppCopyright As String = "2011 © BelteZo"
    Public AppDescription As String = "A web account, the bank account, this account, that account, ...  We are surrounded by accounts.  The worst thing you can do is share the same username and password across different accounts.  xAccounts is a Windows application that helps the user manage and organize various types of accounts involving a username, a password and a web site."

    ''' <summary>
    ''' Five public strings numbered 0, 2, 3, 4 and 5, with no 1. They start as Nothing, not as an
    ''' empty string, until some code assigns them, so callers must allow for Nothing.
    ''' </summary>
    Public settingsxml0 As String
    Public settingsxml2 As String
    Public settingsxml3 As String
    Public settingsxml4 As String
    Public settingsxml5 As String

    ''' <summary>
    ''' The field holds a length but is typed as a String. Comparing it with a number needs an
    ''' explicit conversion such as CInt or Integer.Parse, and that conversion throws when the text
    ''' is not numeric or when the field is still Nothing.
    ''' </summary>
    Public myLength As String ' Min Length of Secret

    ''' <summary>
    ''' A Boolean field defaults to False until it is set.
    ''' </summary>
    Public masterbuttons As Boolean

    ''' <summary>
    ''' Both private fields start as Nothing. Any code that reads them before they are assigned must
    ''' check for that first.
    ''' </summary>
    Private myFName0 As String
    Private img0 As Image

    ''' <summary>
    ''' At class level, Dim declares a private field. Each DataSet is created along with the form,
    ''' so it is never Nothing at the start and can be filled or cleared without a null check.
    ''' </summary>
    Dim myData0 As New DataSet
    Dim myData1 As New DataSet
    Dim myData4 As New DataSet

    ''' <summary>
    ''' Building a Form1 creates every control in one step. Code placed after InitializeComponent
    ''' can rely on the control fields being set, while code placed before it would see Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure MyBase.Dispose still runs when disposing the container
        ' throws. That way the window handle and child controls are released either way.
        Try
            ' disposing is False when the call comes from the finalizer. Managed objects such as
            ' the container should be touched only when it is True. components can be Nothing if
            ' no container was ever created, hence the check.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The same flag is passed on, so the base Form follows the matching cleanup path for a
            ' disposal call or a finalizer call.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
