''' <summary>
''' Closes on OK and fills TextBoxFecha with today's date when either label is clicked.
''' </summary>
Public Class _TitleBlockManager

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        Me.Close()
    End Sub


    Private Sub Label7_Click(sender As Object, e As EventArgs) Handles Label7.Click
        ' Month comes first here, while Label6 puts the day first.
        TextBoxFecha.Text = Format(Now, "MM/dd/yy")
    End Sub

    Private Sub Label6_Click(sender As Object, e As EventArgs) Handles Label6.Click
        TextBoxFecha.Text = Format(Now, "dd/MM/yy")
    End Sub
End Class
