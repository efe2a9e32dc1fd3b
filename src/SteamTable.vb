''' <summary>
''' Converts between the saturation temperature and the saturation pressure of water, using the
''' quadratic saturation-line equations of IAPWS-IF97. The radio buttons pick the direction, the
''' user enters one value, and the calculate button fills in the other field. The sync handlers hand
''' P (pascals) and T (kelvin) to ControlHelper, and the calculation reads those fields. The
''' coefficients are assigned only in the load handler, so the form must load before any
''' calculation.
''' </summary>
Public Class SteamTable
    Private P As Double 'Pa
    Private T As Double 'K
    Private Coef1 As Double
    Private Coef2 As Double
    Private Coef3 As Double
    Private D As Double
    Private Coef4 As Double
    Private Coef5 As Double
    Private Coef6 As Double
    ''' <summary>
    ''' Equation coefficients: they stay zero until the load handler assigns them.
    ''' </summary>
    Private Alpha1 As Double
    Private Alpha2 As Double
    Private Alpha3 As Double
    Private Beta1 As Double
    Private Beta2 As Double
    Private Beta3 As Double
    Private Gamma1 As Double
    Private Gamma2 As Double
    Private Gamma3 As Double
    Private Eta1 As Double
    Private Beta As Double
    Private Theta As Double

    ''' <summary>
    ''' When the main form is an MDI container, this form opens as its child and stays off the
    ''' taskbar.
    ''' </summary>
    Private Sub SteamTable_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If My.Forms.MainForm.IsMdiContainer = True Then
            Me.MdiParent = My.Forms.MainForm
            Me.ShowInTaskbar = False
        Else
            Me.ShowInTaskbar = True
        End If
        ControlHelper.PopulatePressureUnits(ComboBoxP)
        ControlHelper.PopulateTemperatureUnits(ComboBoxT)
        Alpha1 = 1167.0521452767
        Alpha2 = -724213.16703206
        Alpha3 = -17.073846940092
        Beta1 = 12020.82470247
        Beta2 = -3232555.0322333
        Beta3 = 14.91510861353
        Gamma1 = -4823.2657361591
        Gamma2 = 405113.40542057
        Gamma3 = -0.23855557567849
        Eta1 = 650.17534844798
    End Sub

    ''' <summary>
    ''' The unit combo also routes here, so a unit change is handled the same way as a text edit.
    ''' </summary>
    Private Sub TextBoxP_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBoxP.TextChanged, ComboBoxP.SelectedIndexChanged
        ControlHelper.SyncPressureField(TextBoxP, ComboBoxP, sender, P)
    End Sub

    Private Sub TextBoxT_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBoxT.TextChanged, ComboBoxT.SelectedIndexChanged
        ControlHelper.SyncTemperatureField(TextBoxT, ComboBoxT, sender, T)
    End Sub

    Private Sub ButtonCalc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonCalc.Click
        If RadioButtonT.Checked = True Then
            ' Zero is treated as no input, because T is 0 until a value has been synced.
            If T = 0 Then
                ControlHelper.ShowErrorMessage(ErrorMessages.GetSymbolT())
                Exit Sub
            End If
            If T < 273.15 Or T > 647.096 Then
                ControlHelper.ShowErrorMessage(SteamTableStrings.ErrorT())
                Exit Sub
            End If
            ' Theta shifts T; the three quadratic coefficients give P in MPa through the root
            ' 2C/(-B+sqrt(B²-4AC)) raised to the fourth power, which is then scaled to Pa.
            Theta = T + Gamma3 / (T - Eta1)
            Coef1 = (Theta ^ 2) + (Alpha1 * (Theta) + Alpha2)
            Coef2 = (Alpha3 * (Theta ^ 2) + Beta1 * Theta + Beta2)
            Coef3 = (Beta3 * (Theta ^ 2) + Gamma1 * Theta + Gamma2)
            P = ((2 * Coef3) / (-Coef2 + ((Coef2 ^ 2) - 4 * Coef1 * Coef3) ^ 0.5)) ^ 4
            P = P * (10 ^ 6)
            ControlHelper.ShowPressureValue(TextBoxP, ComboBoxP, P)
        Else
            If P = 0 Then
                ControlHelper.ShowErrorMessage(ErrorMessages.GetSymbolP())
                Exit Sub
            End If
            If P < 611.213 Or P > (22.064 * (10 ^ 6)) Then
                ControlHelper.ShowErrorMessage(SteamTableStrings.ErrorP())
                Exit Sub
            End If
            ' Beta is P in MPa to the 1/4 power; for example, P = 10^6 Pa gives Beta = 1 and Coef4
            ' = 1 - 17.0738 + 14.9151 ≈ -1.1587.
            Beta = (P / (10 ^ 6)) ^ 0.25
            Coef4 = (Beta ^ 2) + (Alpha3 * Beta + Beta3)
            Coef5 = (Alpha1 * (Beta ^ 2) + Beta1 * Beta + Gamma1)
            Coef6 = (Alpha2 * (Beta ^ 2) + Beta2 * Beta + Gamma2)
            D = (2 * Coef6) / (-Coef5 - ((Coef5 ^ 2) - (4 * Coef4 * Coef6)) ^ 0.5)
            ' The smaller root of the quadratic in T gives the saturation temperature in kelvin.
            T = (Eta1 + D - ((Eta1 + D) ^ 2 - 4 * (Gamma3 + Eta1 * D)) ^ 0.5) / 2
            ControlHelper.ShowTemperatureValue(TextBoxT, ComboBoxT, T)
        End If
    End Sub

    ''' <summary>
    ''' Pressure becomes the input, and the temperature field is cleared to receive the result.
    ''' </summary>
    Private Sub RadioButtonP_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButtonP.CheckedChanged
        TextBoxP.Enabled = True
        TextBoxT.Enabled = False
        TextBoxT.Text = ""
    End Sub

    Private Sub RadioButtonT_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButtonT.CheckedChanged
        TextBoxP.Enabled = False
        TextBoxP.Text = ""
        TextBoxT.Enabled = True
    End Sub

End Class
