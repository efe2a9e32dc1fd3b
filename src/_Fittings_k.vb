''' <summary>
''' Lets the user build a set of fitting coefficients and sums them. Load fills the catalog
''' ListView1 with a name and one coefficient per row. Clicking a catalog row copies it into
''' ListView2 and adds its value to Total. Clicking a ListView2 row subtracts its value and removes
''' it. TextBoxk shows Total after each change, and Total is public so the caller can read it once
''' the dialog closes.
''' </summary>
Public Class _Fittings_k

    ''' <summary>
    ''' Running sum of the coefficients currently listed in ListView2; only the two click handlers
    ''' change it, so it starts at 0 and only moves by the amounts of rows added or removed.
    ''' </summary>
    Public Total As Double

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Closing a modal form keeps the instance, so the chosen list and Total remain for the
        ' caller. Hide would end ShowDialog under Mono but leave the other windows disabled.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each Items(n) refers to the row added just before it, so the order of Add calls fixes the
    ''' indexes. The coefficient goes into SubItems(1), the column both click handlers read, and the
    ''' number becomes text with the current culture, which CDbl later parses back the same way.
    ''' </summary>
    Private Sub _Fittings_k_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListView1.Items.Add(FittingCatalog.Vanne_globe)
        ListView1.Items(0).SubItems.Add(0.35)

        ListView1.Items.Add(FittingCatalog.Vanne_porte)
        ListView1.Items(1).SubItems.Add(0.2)

        ListView1.Items.Add(FittingCatalog.Vanne_angle)
        ListView1.Items(2).SubItems.Add(0.75)

        ListView1.Items.Add(FittingCatalog.Clapet_a_soulevement)
        ListView1.Items(3).SubItems.Add(0.45)

        ListView1.Items.Add(FittingCatalog.Clapet_de_retenue)
        ListView1.Items(4).SubItems.Add(1.3)

        ListView1.Items.Add(FittingCatalog.Vanne_papillon)
        ListView1.Items(5).SubItems.Add(1.5)

        ListView1.Items.Add(FittingCatalog.Coude__90_)
        ListView1.Items(6).SubItems.Add(0.4)

        ListView1.Items.Add(FittingCatalog.Queue_de_Cochon__TE_)
        ListView1.Items(7).SubItems.Add(1.0)

        ListView1.Items.Add(FittingCatalog.Entree_brisee)
        ListView1.Items(8).SubItems.Add(0.04)

        ListView1.Items.Add(FittingCatalog.Dilatation_franche__cone_)
        ListView1.Items(9).SubItems.Add(0.17)

        ListView1.Items.Add(FittingCatalog.Diaphragme_brusque__section_s0)
        ListView1.Items(10).SubItems.Add(0.9)

        ListView1.Items.Add(FittingCatalog.Diaphragme_brusque_section_0_s5)
        ListView1.Items(11).SubItems.Add(4.5)

        ListView1.Items.Add(FittingCatalog.Diaphragme_brusque_section_s0_LargeS5)
        ListView1.Items(12).SubItems.Add(24.0)

        ListView1.Items.Add(FittingCatalog.Retrecissement_brusque)
        ListView1.Items(13).SubItems.Add(2.3)

        ListView1.Items.Add(FittingCatalog.Orifice_en_paroi_epaisse)
        ListView1.Items(14).SubItems.Add(2.6)

        ListView1.Items.Add(FittingCatalog.Oriface_en_paroi_epaisse)
        ListView1.Items(15).SubItems.Add(4.3)

        ListView1.Items.Add(FittingCatalog.Ajustage_emboiture)
        ListView1.Items(16).SubItems.Add(21)

        ListView1.Items.Add(FittingCatalog.Tubulure_entree)
        ListView1.Items(17).SubItems.Add(6.0)

        ListView1.Items.Add(FittingCatalog.Tubulure_sortie)
        ListView1.Items(18).SubItems.Add(9.5)

        ListView1.Items.Add(FittingCatalog.Changement_brusque_de_direction)
        ListView1.Items(19).SubItems.Add(2.0)

        ListView1.Items.Add(FittingCatalog.Virage_jusque_150)
        ListView1.Items(20).SubItems.Add(0.24)

        ListView1.Items.Add(FittingCatalog.Virage_a_30)
        ListView1.Items(21).SubItems.Add(0.52)

        ListView1.Items.Add(FittingCatalog.Virage_a_90)
        ListView1.Items(22).SubItems.Add(1.54)

        ListView1.Items.Add(FittingCatalog.Virage_a_180)
        ListView1.Items(23).SubItems.Add(10.8)

        ListView1.Items.Add(FittingCatalog.Coude_de_180)
        ListView1.Items(24).SubItems.Add(118.0)

        ListView1.Items.Add(FittingCatalog.Teflon)
        ListView1.Items(25).SubItems.Add(2.0)

        ListView1.Items.Add(FittingCatalog.Tubulure_a_45)
        ListView1.Items(26).SubItems.Add(10.0)

        ListView1.Items.Add(FittingCatalog.Cuir)
        ListView1.Items(27).SubItems.Add(70.0)

        ListView1.Items.Add(FittingCatalog.Caoutchouc)
        ListView1.Items(28).SubItems.Add(15.0)

    End Sub

    ''' <summary>
    ''' Each click appends another row, so picking the same fitting twice counts it twice; two
    ''' clicks on the 0.4 row raise Total by 0.8. The handler reads the first selected row.
    ''' </summary>
    Private Sub ListView1_Click(sender As Object, e As EventArgs) Handles ListView1.Click

        ListView2.Items.Add(ListView1.SelectedItems(0).Text)
        ListView2.Items(ListView2.Items.Count - 1).SubItems.Add(ListView1.SelectedItems(0).SubItems(1).Text)
        Total = Total + CDbl(ListView1.SelectedItems(0).SubItems(1).Text)
        ' Only the shown text is rounded, and Total keeps full precision, so 0.35 + 0.2 shows 0.55
        ' even if the Double sum carries a tiny error.
        TextBoxk.Text = Math.Round(Total, 2)

    End Sub

    Private Sub ListView2_Click(sender As Object, e As EventArgs) Handles ListView2.Click

        ' The value is read back from the same text that ListView1_Click stored, so the exact
        ' amount added is taken away; for example, removing the 0.75 row from a Total of 1.75
        ' leaves 1. It is read before Remove because the removed row is no longer in
        ' SelectedItems.
        Total = Total - CDbl(ListView2.SelectedItems(0).SubItems(1).Text)
        TextBoxk.Text = Math.Round(Total, 2)
        ListView2.SelectedItems(0).Remove()

    End Sub

End Class
