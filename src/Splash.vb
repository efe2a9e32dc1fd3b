Public Class Splash
    Private Sub Splash_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Label1.Text = "Belvitia " & Application.ProductVersion & " (Beta)"
    End Sub

    Private Sub Label5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label5.Click
        ' Process.Start with a URL opens it in the default browser.
        Process.Start("http://software.example/donate.html")
    End Sub

End Class
