''' <summary>
''' A form edits four stored Double values (liquid flow, gas flow, differential pressure and
''' diameter), each paired with a text box, a unit combo box and a unit list. On load, each combo is
''' filled, and then the value saved under the Belvitia/Iteracion settings section is passed to
''' ShowScaledOrZero. After that, edits to a text box go to ReadFactorInput and unit changes go to
''' WriteScaledOutput, each with that quantity's own controls, unit list and backing field. Button1
''' writes only positive values back to the settings store and then closes the form.
''' </summary>
Public Class _Iteration
    Dim _valueQg, _valueQl As Double
    Dim _valueP As Double
    Dim _valueD As Double

    Private Sub _Iteration_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call PopulateUnitCombo(ComboBoxQl, LiquidFlowUnits, "CaudalLiq")
        Call PopulateUnitCombo(ComboBoxQg, GasFlowUnits, "CaudalGas")
        Call PopulateUnitCombo(ComboBoxP, DiffPressureUnits, "PresionDif")
        Call PopulateUnitCombo(ComboBoxD, DiameterUnits, "Diametro")
        ' GetSetting falls back to the given default only when nothing has been saved under that
        ' key yet. Note that pressure is read from the key "Presion", while its combo call above
        ' uses "PresionDif".
        Call ShowScaledOrZero(TextBoxQl, ComboBoxQl, LiquidFlowUnits, GetSetting("Belvitia", "Iteracion", "CaudalLiq", 0.0001), _valueQl)
        Call ShowScaledOrZero(TextBoxQg, ComboBoxQg, GasFlowUnits, GetSetting("Belvitia", "Iteracion", "CaudalGas", 100), _valueQg)
        Call ShowScaledOrZero(TextBoxP, ComboBoxP, DiffPressureUnits, GetSetting("Belvitia", "Iteracion", "Presion", 1000), _valueP)
        Call ShowScaledOrZero(TextBoxD, ComboBoxD, DiameterUnits, GetSetting("Belvitia", "Iteracion", "Diametro", 0.00254), _valueD)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Only values above zero are saved, so a zero or negative entry leaves the earlier stored
        ' value in place, and that value appears again on the next load.
        If _valueQl > 0 Then SaveSetting("Belvitia", "Iteracion", "CaudalLiq", _valueQl)
        If _valueQg > 0 Then SaveSetting("Belvitia", "Iteracion", "CaudalGas", _valueQg)
        If _valueP > 0 Then SaveSetting("Belvitia", "Iteracion", "Presion", _valueP)
        If _valueD > 0 Then SaveSetting("Belvitia", "Iteracion", "Diametro", _valueD)
        Me.Close()
    End Sub

    Private Sub TextBoxQg_TextChanged(sender As Object, e As EventArgs) Handles TextBoxQg.TextChanged
        Call ReadFactorInput(TextBoxQg, ComboBoxQg, GasFlowUnits, _valueQg)
    End Sub

    Private Sub TextBoxD_TextChanged(sender As Object, e As EventArgs) Handles TextBoxD.TextChanged
        Call ReadFactorInput(TextBoxD, ComboBoxD, DiameterUnits, _valueD)
    End Sub

    Private Sub TextBoxP_TextChanged(sender As Object, e As EventArgs) Handles TextBoxP.TextChanged
        Call ReadFactorInput(TextBoxP, ComboBoxP, DiffPressureUnits, _valueP)
    End Sub


    Private Sub ComboBoxQg_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxQg.SelectedIndexChanged
        ' The combo handler passes the same backing field as its text box handler, so both events
        ' act on a single stored value for the quantity.
        Call WriteScaledOutput(TextBoxQg, ComboBoxQg, GasFlowUnits, _valueQg)
    End Sub

    Private Sub ComboBoxD_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxD.SelectedIndexChanged
        Call WriteScaledOutput(TextBoxD, ComboBoxD, DiameterUnits, _valueD)
    End Sub

    Private Sub ComboBoxP_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxP.SelectedIndexChanged
        Call WriteScaledOutput(TextBoxP, ComboBoxP, DiffPressureUnits, _valueP)
    End Sub

    Private Sub TextBoxQl_TextChanged(sender As Object, e As EventArgs) Handles TextBoxQl.TextChanged
        Call ReadFactorInput(TextBoxQl, ComboBoxQl, LiquidFlowUnits, _valueQl)
    End Sub

    Private Sub ComboBoxQl_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxQl.SelectedIndexChanged
        Call WriteScaledOutput(TextBoxQl, ComboBoxQl, LiquidFlowUnits, _valueQl)
    End Sub
End Class
