''' <summary>
''' PoblarLista appends ten rows to ListView, each a wire mesh or vane pack label with one numeric
''' value in its second column. Nothing fills the list on Load, so a caller must invoke PoblarLista,
''' and calling it twice duplicates every row. OK only closes the form.
''' </summary>
Public Class SepRate_MEH

    Public Sub PoblarLista()
        ListView.Items.Add("ACS 4CA Wire Mesh")
        ' Items.Count - 1 addresses the row just added, so each SubItems.Add must directly follow
        ' its Items.Add; the Double becomes the subitem's text.
        ListView.Items(ListView.Items.Count - 1).SubItems.Add(0.35)
        ListView.Items.Add("ACS 4CA MisterMesh® Wire Mesh")
        ListView.Items(ListView.Items.Count - 1).SubItems.Add(0.42)
        ListView.Items.Add("ACS Plate-Pak™ Vane Pack")
        ListView.Items(ListView.Items.Count - 1).SubItems.Add(0.5)
        ListView.Items.Add("AMISTCO DPVane Vane Pack")
        ListView.Items(ListView.Items.Count - 1).SubItems.Add(1.15)
        ListView.Items.Add("AMISTCO Standard Vane Pack")
        ListView.Items(ListView.Items.Count - 1).SubItems.Add(0.5)
        ListView.Items.Add("Koch-Glitsch® FLEXICHEVRON® Style 250/350 Vane Pack")
        ListView.Items(ListView.Items.Count - 1).SubItems.Add(1.15)
        ListView.Items.Add("Koch-Glitsch® DEMISTER® Style 421/931 Wire Mesh")
        ListView.Items(ListView.Items.Count - 1).SubItems.Add(0.35)
        ListView.Items.Add("Koch-Glitsch® DEMISTER® Style 708/709 Wire Mesh")
        ListView.Items(ListView.Items.Count - 1).SubItems.Add(0.4)
        ' These last two rows differ only by the height in their labels, 5 and 10 ft, giving 0.24
        ' and 0.35.
        ListView.Items.Add("API 12J Recommended Value for Wire Mesh, H:5 ft.")
        ListView.Items(ListView.Items.Count - 1).SubItems.Add(0.24)
        ListView.Items.Add("API 12J Recommended Value for Wire Mesh, H:10 ft.")
        ListView.Items(ListView.Items.Count - 1).SubItems.Add(0.35)
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click

        Me.Close()

    End Sub

    Private Sub SepRate_MEH_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

End Class
