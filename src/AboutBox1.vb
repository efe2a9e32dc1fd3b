''' <summary>
''' Closes this about dialog when its OK button is clicked.
''' </summary>
Public Class AboutBox1
    Private Sub ButtonOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonOK.Click
        Close()
    End Sub
End Class
