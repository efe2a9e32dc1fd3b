' Dialog that reads a 0–100 percentage, stores it as a fraction in LowLevelRatio, then hides
' itself.
Imports MetroFramework
Public Class SepRate_LL

    Public LowLevelRatio As Double

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        ' Val gives 0 for non-numeric text, so such input passes and sets the ratio to zero.
        If Val(Me.TextBoxLL.Text) < 0 Or Val(Me.TextBoxLL.Text) > 100 Then
            ControlHelper.ShowErrorMessage(SepRateLLStrings.ErrorPorcentage)
        Else
            ' For example, 25 becomes 0.25.
            Me.LowLevelRatio = Val(Me.TextBoxLL.Text) / 100
        End If
        ' Runs in both branches, so after an error the dialog closes with the previous ratio kept.
        Me.Hide()
    End Sub

End Class
