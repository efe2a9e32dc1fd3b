''' <summary>
''' Computes a liquid valve's flow coefficient Cv from flow, differential pressure and specific
''' gravity. Change handlers keep one field per input in step with its text box and unit combo. The
''' calculate button reads only those fields and rejects any that is not positive before applying
''' the formula.
''' </summary>
Public Class LiqValve
    ''' <summary>
    ''' These fields start at 0, so the calculation is refused until each input has held a positive
    ''' value.
    ''' </summary>
    Dim QActual As Double, DPActual As Double, SGactual As Double
    Dim Cvactual As Double
    Private Sub LiqValve_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If My.Forms.MainForm.IsMdiContainer Then
            MdiParent = My.Forms.MainForm
            ShowInTaskbar = False
        Else
            ShowInTaskbar = True
        End If
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxQ, UnitConversionHelpers.CaudalLiq, "CaudalLiq")
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxDP, UnitConversionHelpers.PresionDif, "PresionDif")
    End Sub

    ''' <summary>
    ''' The combo event is handled here too, so changing the unit also refreshes QActual.
    ''' </summary>
    Private Sub TextBoxQ_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBoxQ.TextChanged, ComboBoxQ.SelectedIndexChanged
        UnitConversionHelpers.SyncFactorField(TextBoxQ, ComboBoxQ, sender, UnitConversionHelpers.CaudalLiq, QActual)
    End Sub

    Private Sub TextBoxDP_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBoxDP.TextChanged, ComboBoxDP.SelectedIndexChanged
        UnitConversionHelpers.SyncFactorField(TextBoxDP, ComboBoxDP, sender, UnitConversionHelpers.PresionDif, DPActual)
    End Sub

    Private Sub TextBoxSG_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBoxSG.TextChanged
        UnitConversionHelpers.ReadNumericInput(TextBoxSG, SGactual)
    End Sub

    Private Sub ButtonCalc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonCalc.Click
        'check empty
        If QActual <= 0 Then : UnitConversionHelpers.ShowErrorMessage(ErrorStrings.GetSymbolQ()) : Exit Sub : End If
        If DPActual <= 0 Then : UnitConversionHelpers.ShowErrorMessage(ErrorStrings.GetSymbolDp()) : Exit Sub : End If
        If SGactual <= 0 Then : UnitConversionHelpers.ShowErrorMessage(ErrorStrings.GetSymbolSg()) : Exit Sub : End If
        ' Converts QActual to US gpm and DPActual to psi, then takes Cv = Q·√(SG/ΔP); 1 gpm, 1 psi
        ' and SG 1 give Cv 1.
        Cvactual = (QActual / 0.0000630901964) * Math.Sqrt(SGactual / (DPActual / 6894.75729317))
        TextBoxCv.Text = Math.Round(Cvactual, 1)
    End Sub
End Class
