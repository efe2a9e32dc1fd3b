''' <summary>
''' A form that holds a K factor and a vessel diameter, and derives the cross-sectional area from
''' the diameter. Each text box, paired with a unit combo, writes into the public fields, which keep
''' their values after the form closes. The K label opens a lookup list as a modal dialog before
''' reading the user's selection from it.
''' </summary>
Public Class SepRate_ME1


    Public Diameter As Double
    Public KFactor As Double
    Public Area As Double
    Public MaxGasVelocity As Double
    Private Sub Labelk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Labelk.Click

        SepRate_MEH.ShowDialog()

        ' Only a single selected row is used; closing the list with no selection leaves
        ' the K factor unchanged.
        If SepRate_MEH.ListView.SelectedItems.Count = 1 Then
            ' The list gives K in ft/s, so 0.3048 converts it to m/s, e.g.
            ' 0.35 ft/s becomes 0.10668 m/s.
            Call ControlHelper.ShowScaledOrZero(TextBoxk, ComboBoxk, VelocityUnits, _
                                                       SepRate_MEH.ListView.SelectedItems.Item(0).SubItems.Item(1).Text * 0.3048, KFactor)
        End If
    End Sub

    Private Sub TextBoxk_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxk.TextChanged, ComboBoxk.SelectedIndexChanged
        ' The text box and its unit combo share this handler, and sender is passed so the one
        ' helper call serves both events.
        Call ControlHelper.SyncFactorField(TextBoxk, ComboBoxk, sender, VelocityUnits, KFactor)
    End Sub

    Private Sub TextBoxD_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxD.TextChanged
        Call ControlHelper.ReadFactorInput(TextBoxD, ComboBoxD, DiameterUnits, Diameter)
        ' A zero diameter blanks the area box instead of showing zero.
        If Diameter = 0 Then
            Area = 0
            TextBoxA.Text = ""
        Else
            ' This gives the area of a circle, so a diameter of 0.5 gives about 0.19635; Area is
            ' recomputed only here, when the diameter text changes.
            Area = Math.PI / 4 * (Diameter ^ 2)
            Call ControlHelper.ShowScaledValue(TextBoxA, ComboBoxA, AreaUnits, Area)

        End If
    End Sub

    Private Sub ComboBoxD_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxD.SelectedIndexChanged
        ' A unit change on the diameter does not touch Area, which keeps its last computed value.
        Call ControlHelper.WriteScaledOutput(TextBoxD, ComboBoxD, DiameterUnits, Diameter)
    End Sub

    Private Sub ComboBoxA_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxA.SelectedIndexChanged
        ' A unit change on the area only redisplays the stored Area and does not read the diameter
        ' again.
        Call ControlHelper.WriteScaledOutput(TextBoxA, ComboBoxA, AreaUnits, Area)
    End Sub

    Private Sub ButtonOK_Click(sender As Object, e As EventArgs) Handles ButtonOK.Click
        Me.Close()
    End Sub
End Class
