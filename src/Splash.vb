Public Class Splash
    Private Sub Splash_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Label1.Text = "Belvitia " & Application.ProductVersion & " (Beta)"
    End Sub

    Private Sub Label5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label5.Click
        ' The main window hands the address to the default browser.
        My.Forms.MainForm.OpenWithDefaultProgram("http://software.example/donate.html")
    End Sub

End Class
