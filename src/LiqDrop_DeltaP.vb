''' <summary>
''' Fills the list with three rows on first load, only when it is still empty, each a label from
''' LiqDropDeltaPStrings followed by two numeric columns (0.05 and 2, 0.11 and 2, 0.45 and 3.5); the
''' button just closes the form.
''' </summary>
Public Class LiqDrop_DeltaP

    Private Sub LiqDrop_DeltaP_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If ListView1.Items.Count <= 0 Then
            ListView1.Items.Add(LiqDropDeltaPStrings.PSBP)
            ListView1.Items(0).SubItems.Add(0.05)
            ListView1.Items(0).SubItems.Add(2)

            ListView1.Items.Add(LiqDropDeltaPStrings.PS)
            ListView1.Items(1).SubItems.Add(0.11)
            ListView1.Items(1).SubItems.Add(2)

            ListView1.Items.Add(LiqDropDeltaPStrings.PD)
            ListView1.Items(2).SubItems.Add(0.45)
            ListView1.Items(2).SubItems.Add(3.5)

        End If


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
