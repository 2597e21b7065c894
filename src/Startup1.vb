''' <summary>
''' The About dialog that Help > About opens. It shows Form1's title, version, copyright and
''' description.
''' </summary>
Public Class Startup1
    Private Sub Startup1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "About " & Form1.AppTitle
        TitleLabel1.Text = Form1.AppTitle
        VersionLabel1.Text = "Version " & Form1.AppVersion
        CopyrightLabel1.Text = Form1.AppCopyright
        DescriptionBox1.Text = Form1.AppDescription
    End Sub
End Class
