''' <summary>
''' Sizes a pipe for a gas and liquid stream. Text-change handlers store each typed input in a
''' field, converted through its unit combo by ControlHelper. ButtonCalc_Click checks those fields,
''' works out mixture density, velocity and minimum flow area, and shows them along with a nominal
''' diameter. Combo selection handlers redisplay the stored field in the newly chosen unit, so each
''' field keeps one internal unit whatever the user sees. Results are kept in fields so that their
''' combos can show them again after a calculation.
''' </summary>
Public Class TwoSize
    'Qg
    Dim gasFlow As Double

    ''' <summary>
    ''' Unitless input, read without a unit combo, that feeds both the mixture density and the
    ''' automatic Z calculation.
    ''' </summary>
    Dim specificGravity As Double
    ''' <summary>
    ''' Taken from TextBoxZ, or replaced by FrictionCalculator when CheckBoxAutoZ is checked; either
    ''' way it must already be positive to pass validation.
    ''' </summary>
    Dim zFactor As Double

    'Qliq
    Dim liquidFlow As Double

    'Ro de liquido
    Dim liquidDensity As Double

    'Presion
    Dim pressure As Double
    'Temperatura
    Dim temperature As Double
    ''' <summary>
    ''' Plain number with no unit combo; velocity divides it by the square root of the mixture
    ''' density.
    ''' </summary>
    Dim cFactor As Double

    ''' <summary>
    ''' Outputs of ButtonCalc_Click, kept so the RhoM, Ve and A combo handlers can show them in
    ''' another unit; they stay zero until a calculation passes validation.
    ''' </summary>
    Dim mixtureDensity As Double
    Dim velocity As Double
    Dim area As Double

    ''' <summary>
    ''' Docks the form inside the main form when that form is an MDI container, and otherwise shows
    ''' it as its own taskbar window.
    ''' </summary>
    Private Sub TwoSize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Forms.MainForm.IsMdiContainer Then
            MdiParent = My.Forms.MainForm
            ShowInTaskbar = False
        Else
            ShowInTaskbar = True
        End If

        ' The combos must be filled here before any value is typed, because the read and write
        ' helpers convert through the selected entry.
        ControlHelper.PopulateUnitCombo(ComboBoxQg, ControlHelper.GasFlowUnits, "CaudalGas")
        ControlHelper.PopulateUnitCombo(ComboBoxQl, ControlHelper.LiquidFlowUnits, "CaudalLiq")

        ControlHelper.PopulatePressureUnits(ComboBoxP)
        ControlHelper.PopulateTemperatureUnits(ComboBoxT)

        ControlHelper.PopulateDensityUnits(ComboBoxRho)
        ControlHelper.PopulateDensityUnits(ComboBoxRhoM)

        ControlHelper.PopulateUnitCombo(ComboBoxVe, ControlHelper.VelocityUnits, "Velocidad")
        ControlHelper.PopulateUnitCombo(ComboBoxA, ControlHelper.AreaUnits, "Area")

    End Sub

    ''' <summary>
    ''' Nested checks report only the first non-positive input, in the order flows, SG, Z, liquid
    ''' density, P, T, C, and nothing is calculated or shown until all of them pass.
    ''' </summary>
    Private Sub ButtonCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCalc.Click
        'Empieza calculo 
        If gasFlow <= 0 Or liquidFlow <= 0 Then
            ControlHelper.ShowErrorMessage(ErrorMessages.GetSymbolQ())
        Else
            '
            'Ro gas
            If specificGravity <= 0 Then
                ControlHelper.ShowErrorMessage(ErrorMessages.GetSymbolSg())
            Else
                '
                'Z 
                If zFactor <= 0 Then
                    ControlHelper.ShowErrorMessage(ErrorMessages.GetSymbolZ())
                Else
                    If liquidDensity <= 0 Then
                        ControlHelper.ShowErrorMessage(ErrorMessages.GetSymbolRho())
                    Else
                        If pressure <= 0 Then
                            ControlHelper.ShowErrorMessage(ErrorMessages.GetSymbolP())
                        Else
                            If temperature <= 0 Then
                                ControlHelper.ShowErrorMessage(ErrorMessages.GetSymbolT())
                            Else
                                If cFactor <= 0 Then
                                    ControlHelper.ShowErrorMessage(ErrorMessages.GetSymbolC())
                                Else
                                    ' Automatic Z runs only after the typed Z has passed its
                                    ' check, so TextBoxZ needs a positive value even in automatic
                                    ' mode.
                                    If CheckBoxAutoZ.Checked = True Then
                                        zFactor = CDbl(FrictionCalculator.CalculateCompressibilityFactor(pressure, temperature, specificGravity))
                                    End If
                                    ' Divides pascals by pascals-per-psi; the formulas below work
                                    ' in field units and convert their results back at the end.
                                    Dim pressurePsi As Double = pressure / 6894.75729317
                                    ' Gas flow is converted from cubic metres to cubic feet and
                                    ' divided by 86400 seconds, then compared with liquid flow
                                    ' converted from cubic metres to barrels.
                                    Dim gasLiquidRatio As Double = (((gasFlow / 0.028316846592) / 24) / 3600) / (liquidFlow / 0.158987294928)
                                    ' Scaling by 9/5 turns an absolute Kelvin value into degrees
                                    ' Rankine.
                                    Dim temperatureRankine As Double = temperature * 9 / 5
                                    ' The bracketed result is in lb/ft³, and multiplying by
                                    ' 16.018463374 gives kg/m³.
                                    mixtureDensity = (((12409 * liquidDensity) / 1000 * pressurePsi) + ((2.7 * gasLiquidRatio) * specificGravity * pressurePsi)) / ((198.7 * pressurePsi) + ((gasLiquidRatio * temperatureRankine) * zFactor)) * 16.018463374
                                    ' Density goes back to lb/ft³ for the root and feet go to
                                    ' metres; for example C 100 and 160.18 kg/m³ give 10 lb/ft³,
                                    ' then 100/3.162 = 31.62 ft/s, which is 9.64 m/s.
                                    velocity = (cFactor / Math.Sqrt(mixtureDensity / 16.018463374)) * 0.3048
                                    ' Velocity is put back in ft/s. Liquid flow becomes barrels
                                    ' times 86400 divided by 1000. The product, in square inches,
                                    ' is multiplied by 0.00064516 to give square metres.
                                    area = ((9.35 + ((zFactor * gasLiquidRatio) * temperatureRankine / (21.25 * pressurePsi))) / (velocity / 0.3048)) * 0.00064516 * ((liquidFlow / 0.158987294928) * 24 * 3600 / 1000)
                                    ControlHelper.ShowDensityValue(TextBoxRhoM, ComboBoxRhoM, mixtureDensity)
                                    ControlHelper.ShowScaledValue(TextBoxVe, ComboBoxVe, ControlHelper.VelocityUnits, velocity)
                                    ControlHelper.ShowScaledValue(TextBoxA, ComboBoxA, ControlHelper.AreaUnits, area)
                                    ' Inside diameter of a circle with this area, sqrt(4A/π); for
                                    ' example 0.01 m² gives sqrt(0.012732) = 0.1128 m.
                                    Dim diameter As Double = Math.Pow((area * 4) / Math.PI, 1 / 2)
                                    ' FrictionCalculator maps the computed minimum diameter to a
                                    ' nominal size, and only that size is shown, not the raw
                                    ' value.
                                    TextBoxD.Text = CStr(FrictionCalculator.GetNominalDiameter(diameter))
                                    ' Writing the rounded Z back raises TextBoxZ_TextChanged,
                                    ' which passes zFactor to ReadNumericInput again.
                                    If CheckBoxAutoZ.Checked = True Then
                                        TextBoxZ.Text = CStr(Math.Round(zFactor, 3))
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the typed text through the selected gas-flow unit into gasFlow, so the calculation
    ''' never sees the display unit.
    ''' </summary>
    Private Sub TextBoxQg_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxQg.TextChanged
        ControlHelper.ReadFactorInput(TextBoxQg, ComboBoxQg, ControlHelper.GasFlowUnits, gasFlow)
    End Sub

    ''' <summary>
    ''' Changing the unit leaves gasFlow as it is and only rewrites the text box in the new unit.
    ''' </summary>
    Private Sub ComboBoxQg_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxQg.SelectedIndexChanged
        ControlHelper.WriteScaledOutput(TextBoxQg, ComboBoxQg, ControlHelper.GasFlowUnits, gasFlow)
    End Sub

    Private Sub TextBoxSG_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxSG.TextChanged
        ControlHelper.ReadNumericInput(TextBoxSG, specificGravity)
    End Sub

    ''' <summary>
    ''' Also fires when the calculation writes an automatic Z, not only when the user types.
    ''' </summary>
    Private Sub TextBoxZ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxZ.TextChanged
        ControlHelper.ReadNumericInput(TextBoxZ, zFactor)
    End Sub

    Private Sub TextBoxQl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxQl.TextChanged
        ControlHelper.ReadFactorInput(TextBoxQl, ComboBoxQl, ControlHelper.LiquidFlowUnits, liquidFlow)
    End Sub

    Private Sub ComboBoxQl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxQl.SelectedIndexChanged
        ControlHelper.WriteScaledOutput(TextBoxQl, ComboBoxQl, ControlHelper.LiquidFlowUnits, liquidFlow)
    End Sub

    Private Sub TextBoxRho_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxRho.TextChanged
        ControlHelper.ReadDensityInput(TextBoxRho, ComboBoxRho, liquidDensity)
    End Sub

    Private Sub ComboBoxRho_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxRho.SelectedIndexChanged
        ControlHelper.WriteDensityOutput(TextBoxRho, ComboBoxRho, liquidDensity)
    End Sub

    Private Sub TextBoxP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxP.TextChanged
        ControlHelper.ReadPressureInput(TextBoxP, ComboBoxP, pressure)
    End Sub

    Private Sub ComboBoxP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxP.SelectedIndexChanged
        ControlHelper.WritePressureOutput(TextBoxP, ComboBoxP, pressure)
    End Sub

    Private Sub TextBoxT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxT.TextChanged
        ControlHelper.ReadTemperatureInput(TextBoxT, ComboBoxT, temperature)
    End Sub

    Private Sub ComboBoxT_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxT.SelectedIndexChanged
        ControlHelper.WriteTemperatureOutput(TextBoxT, ComboBoxT, temperature)
    End Sub

    Private Sub TextBoxC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxC.TextChanged
        ControlHelper.ReadNumericInput(TextBoxC, cFactor)
    End Sub

    ''' <summary>
    ''' Before any calculation this shows zero, because mixtureDensity starts out unset.
    ''' </summary>
    Private Sub ComboBoxRhoM_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxRhoM.SelectedIndexChanged
        ControlHelper.WriteDensityOutput(TextBoxRhoM, ComboBoxRhoM, mixtureDensity)
    End Sub

    Private Sub ComboBoxVe_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxVe.SelectedIndexChanged
        ControlHelper.WriteScaledOutput(TextBoxVe, ComboBoxVe, ControlHelper.VelocityUnits, velocity)
    End Sub

    Private Sub ComboBoxA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxA.SelectedIndexChanged
        ControlHelper.WriteScaledOutput(TextBoxA, ComboBoxA, ControlHelper.AreaUnits, area)
    End Sub

End Class
