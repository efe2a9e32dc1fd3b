Public Class _NuToMu
    Dim Cstact As Double, SSUact As Double
    Public Rho As Double
    Public Mu As Double
    Private Sub _NuToMu_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        UnitConversionHelpers.PopulateDensityUnits(ComboBoxRho)
    End Sub
    Private Sub TextBoxRho_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBoxRho.TextChanged, ComboBoxRho.SelectedIndexChanged
        UnitConversionHelpers.SyncDensityField(TextBoxRho, ComboBoxRho, sender, Rho)
    End Sub

    Private Sub TextBoxcSt_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBoxcSt.TextChanged
        UnitConversionHelpers.ReadNumericInput(TextBoxcSt, Cstact)
    End Sub

    Private Sub TextBoxSSU_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBoxSSU.TextChanged
        UnitConversionHelpers.ReadNumericInput(TextBoxSSU, SSUact)
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        If RadioButtoncSt.Checked Then
            ' Example: 10 cSt with Rho 850 gives 10 × 0.85 / 1000 = 0.0085.
            Mu = Cstact * (Rho / 1000) / 1000
        Else
            ' Climbs from 0.00181 at Rho 1000 in 0.00001 steps until the Saybolt seconds of trialMu
            ' pass SSUact. They rise with trialMu only for a positive Rho (with Rho 0 they stay 0),
            ' so without a density Mu is left 0, as in the cSt branch.
            Dim trialMu As Double = 1.81 * Rho / 1000000
            Do While Rho > 0 AndAlso SSUact >= CDbl(FlowCalculations.CalculateSayboltSeconds(trialMu, Rho))
                trialMu += 0.00001
            Loop
            Mu = trialMu
        End If
        ' Closing a modal form keeps the instance, so the caller can still read Mu and Rho. Hide
        ' would end ShowDialog under Mono but leave the other windows disabled.
        Me.Close()

    End Sub

    Private Sub RadioButtons_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButtoncSt.CheckedChanged, RadioButtonSSU.CheckedChanged
        TextBoxcSt.Enabled = RadioButtoncSt.Checked
        TextBoxSSU.Enabled = RadioButtonSSU.Checked
    End Sub

End Class
