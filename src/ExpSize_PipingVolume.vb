''' <summary>
''' Builds a list of pipe segments, each showing its cylinder volume, and keeps a running sum in
''' TotalVolume for the caller to read after the form closes. ControlHelper keeps D and L in step
''' with their text boxes and unit combos. The inner-diameter dialog can also fill D.
''' </summary>
Public Class ExpSize_PipingVolume

    Public TotalVolume As Double
    Private D As Double
    Private L As Double

    Private Sub ExpSize_PipingVolume_Load(sender As Object, e As EventArgs) Handles Me.Load
        ControlHelper.PopulateUnitCombo(ComboBoxD, ControlHelper.DiametrosPipa, "Diametro")
        ControlHelper.PopulateUnitCombo(ComboBoxL, ControlHelper.Longitudes, "Longitud")
    End Sub

    Private Sub LabelD_Click(sender As Object, e As EventArgs) Handles LabelD.Click
        DiametroInt.ShowDialog()
        ControlHelper.ShowScaledOrZero(TextBoxD, ComboBoxD, ControlHelper.DiametrosPipa, DiametroInt.InnerDiameter, D)
        ' InnerDiameter is read before the dialog is disposed.
        DiametroInt.Dispose()
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        Me.Close()
    End Sub

    Private Sub ButtonAdd_Click(sender As Object, e As EventArgs) Handles ButtonAdd.Click
        ' The first column shows D divided by 0.0254, so D = 0.0508 shows 2.
        ListView1.Items.Add(CStr(Math.Round(D / 0.0254, 3)))
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(CStr(Math.Round(L, 2)))
        ' Only the displayed volume is rounded to one decimal, so a row may read 0.0 yet still add
        ' to TotalVolume.
        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(CStr(Math.Round(Math.PI / 4 * D ^ 2 * L, 1)))
        ' Rows are never removed, so the total only grows.
        TotalVolume += Math.PI / 4 * D ^ 2 * L
    End Sub

    Private Sub TextBoxL_TextChanged(sender As Object, e As EventArgs) Handles TextBoxL.TextChanged, ComboBoxL.SelectedIndexChanged
        ControlHelper.SyncFactorField(TextBoxL, ComboBoxL, sender, ControlHelper.Longitudes, L)
    End Sub

    Private Sub TextBoxD_TextChanged(sender As Object, e As EventArgs) Handles TextBoxD.TextChanged, ComboBoxD.SelectedIndexChanged
        ControlHelper.SyncFactorField(TextBoxD, ComboBoxD, sender, ControlHelper.DiametrosPipa, D)
    End Sub

End Class
