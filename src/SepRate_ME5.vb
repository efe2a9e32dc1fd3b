''' <summary>
''' Dialog that turns two text boxes into the public fields Dd and Vtcoeff, rescaling on every edit;
''' Go only closes the form, so callers read the fields afterwards.
''' </summary>
Public Class SepRate_ME5

    Public Dd As Double
    Public Vtcoeff As Double

    Private Sub ButtonGo_Click(sender As Object, e As EventArgs) Handles ButtonGo.Click

        Me.Close()

    End Sub

    Private Sub TextBoxDd_TextChanged(sender As Object, e As EventArgs) Handles TextBoxDd.TextChanged

        If IsNumeric(Me.TextBoxDd.Text) Then
            ' Dividing by one million turns the default 300 into 0.0003; non-numeric text leaves
            ' Dd unchanged.
            Dd = CDbl(Me.TextBoxDd.Text) / 1000000
        End If

    End Sub

    Private Sub TextBoxVcoeff_TextChanged(sender As Object, e As EventArgs) Handles TextBoxVcoeff.TextChanged

        If IsNumeric(Me.TextBoxVcoeff.Text) Then
            ' Dividing by 100 turns the default 80 into 0.8.
            Vtcoeff = CDbl(Me.TextBoxVcoeff.Text) / 100
        End If

    End Sub

    Private Sub SepRate_ME5_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' A Double compared with Nothing is compared with zero, so a default loads only while the
        ' field is 0; setting the text fires TextChanged, which fills the field.
        If Dd = Nothing Then
            Me.TextBoxDd.Text = 300
        End If

        If Vtcoeff = Nothing Then
            Me.TextBoxVcoeff.Text = 80
        End If

    End Sub

End Class
