''' <summary>
''' The About dialog. It shows the title, version, copyright and description that Form1 holds.
''' </summary>
Public Class Startup1

    Private Sub Startup1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Form1.AppTitle
        Label1.Text = Form1.AppTitle
        Label2.Text = Form1.AppVersion
        Label3.Text = Form1.AppCopyright
        Label4.Text = Form1.AppDescription
    End Sub

End Class
