''' <summary>
''' Same pattern with four vane pack rows: PoblarLista appends each label and puts its value in the
''' second column, Load fills nothing, and OK only closes the form.
''' </summary>
Public Class SepRate_MEV

    Public Sub PoblarLista()
        ListView.Items.Add("ACS Plate-Pak™ Vane Pack")
        ' Three labels repeat the other list's entries with 0.65 instead of 0.5, while the 1.15
        ' rows match.
        ListView.Items(ListView.Items.Count - 1).SubItems.Add(0.65)
        ListView.Items.Add("AMISTCO DPVane Vane Pack")
        ListView.Items(ListView.Items.Count - 1).SubItems.Add(1.15)
        ListView.Items.Add("AMISTCO Standard Vane Pack")
        ListView.Items(ListView.Items.Count - 1).SubItems.Add(0.65)
        ListView.Items.Add("Koch-Glitsch® FLEXICHEVRON® Style 250/350 Vane Pack")
        ListView.Items(ListView.Items.Count - 1).SubItems.Add(1.15)

    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click

        Me.Close()

    End Sub

    Private Sub SepRate_MEV_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

End Class
