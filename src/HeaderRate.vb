''' <summary>
''' Calculates, for each entry in a table of pipe sizes, the gas flow that gives a chosen Mach
''' number at the entered conditions, and lists the results. The TextChanged handlers pass each
''' input box, with its unit combo where there is one, to ControlHelper along with a backing field.
''' Button1_Click validates those fields, derives sound speed, density and gas velocity, then fills
''' ListView1 and the output boxes. All fields start at zero, so the calculation is refused until
''' every input has been entered.
''' </summary>
Public Class HeaderRate
    Dim _pressure As Double, _temperature As Double, _
        specificGravity As Double, zFactor As Double, specificHeatRatio As Double, _
        gasVelocity As Double, velocitySound As Double, machNumber As Double, _
        gasDensity As Double

    Private Sub HeaderRate_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Becomes an MDI child of the main form when that form is a container; otherwise it stands
        ' alone in the taskbar.
        If My.Forms.MainForm.IsMdiContainer = True Then
            MdiParent = My.Forms.MainForm
            ShowInTaskbar = False
        Else
            ShowInTaskbar = True
        End If

        ControlHelper.PopulatePressureUnits(ComboBoxP)
        ControlHelper.PopulateTemperatureUnits(ComboBoxT)
        ControlHelper.PopulateUnitCombo(ComboBoxUnidades, ControlHelper.CaudalGas, "CaudalGas")
        ControlHelper.PopulateUnitCombo(ComboBoxVs, ControlHelper.Velocidad, "Velocidad")
        ControlHelper.PopulateUnitCombo(ComboBoxV, ControlHelper.Velocidad, "Velocidad")

    End Sub


    Private Sub TextBoxP_TextChanged(sender As Object, e As EventArgs) Handles TextBoxP.TextChanged
        ControlHelper.ReadPressureInput(TextBoxP, ComboBoxP, _pressure)
    End Sub


    ''' <summary>
    ''' A unit change passes the stored _pressure to the output helper rather than re-reading the
    ''' text.
    ''' </summary>
    Private Sub ComboBoxP_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxP.SelectedIndexChanged
        ControlHelper.WritePressureOutput(TextBoxP, ComboBoxP, _pressure)
    End Sub


    Private Sub TextBoxT_TextChanged(sender As Object, e As EventArgs) Handles TextBoxT.TextChanged
        ControlHelper.ReadTemperatureInput(TextBoxT, ComboBoxT, _temperature)
    End Sub


    Private Sub ComboBoxT_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxT.SelectedIndexChanged
        ControlHelper.WriteTemperatureOutput(TextBoxT, ComboBoxT, _temperature)
    End Sub


    Private Sub TextBoxSG_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSG.TextChanged
        ControlHelper.ReadNumericInput(TextBoxSG, specificGravity)
    End Sub


    Private Sub TextBoxK_TextChanged(sender As Object, e As EventArgs) Handles TextBoxk.TextChanged
        ControlHelper.ReadNumericInput(TextBoxk, specificHeatRatio)
    End Sub

    Private Sub TextBoxMa_TextChanged(sender As Object, e As EventArgs) Handles TextBoxMa.TextChanged
        ControlHelper.ReadNumericInput(TextBoxMa, machNumber)
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Checks run in this order and stop at the first failure, so only one error is shown per
        ' click.
        If _pressure <= 0 Then
            ControlHelper.ShowErrorMessage(ErrorMessages.GetSymbolP())
            Exit Sub
        End If

        If _temperature <= 0 Then
            ControlHelper.ShowErrorMessage(ErrorMessages.GetSymbolT())
            Exit Sub
        End If

        If specificGravity <= 0 Then
            ControlHelper.ShowErrorMessage(ErrorMessages.GetSymbolSg())
            Exit Sub
        End If

        ' The heat capacity ratio must exceed 1.
        If specificHeatRatio <= 1 Then
            ControlHelper.ShowErrorMessage(ErrorMessages.GetSymbolCpCv())
            Exit Sub
        End If

        ' Mach must lie strictly between 0 and 1.
        If machNumber <= 0 Or machNumber >= 1 Then
            ControlHelper.ShowErrorMessage(ErrorMessages.GetSymbolMa())
            Exit Sub
        End If

        If zFactor <= 0 Then
            ControlHelper.ShowErrorMessage(ErrorMessages.GetSymbolZ())
            Exit Sub
        End If

        velocitySound = Math.Sqrt(specificHeatRatio * 1000 * ControlHelper.GasConstant * _temperature / (ControlHelper.AirMolarMass * specificGravity))
        gasDensity = _pressure / (ControlHelper.GasConstant * _temperature * zFactor) * 0.02897 * specificGravity

        ListView1.Items.Clear()
        ' Example: Mach 0.5 with a sound speed of 400 gives a velocity of 200.
        gasVelocity = machNumber * velocitySound

        ' Walks the first dimension of PipeSizes; column 0 of each row is the size used for the
        ' area and shown in the list.
        For i = LBound(ControlHelper.PipeSizes, 1) To UBound(ControlHelper.PipeSizes, 1)

            Dim area, caudalAbierto As Double

            area = (Math.PI / 4) * ((ControlHelper.PipeSizes(i, 0) * 0.0254) ^ 2)
            caudalAbierto = (area * gasVelocity)

            ' The 3600 * 24 factor turns a per-second flow into a per-day flow. Example: at 202650
            ' pressure, 288.15 temperature and z of 1, the correction is 2 * 1 * 1 = 2.
            caudalAbierto = caudalAbierto * 3600 * 24 * (_pressure / 101325) * (288.15 / _temperature) * (1 / zFactor)

            ListView1.Items.Add(CStr(ControlHelper.PipeSizes(i, 0)))
            ' The flow is divided by the factor of the selected unit and rounded to one decimal.
            ListView1.Items(ListView1.Items.Count - 1).SubItems().Add(CStr(Math.Round((caudalAbierto) / ControlHelper.CaudalGas(ComboBoxUnidades.SelectedIndex).Factor, 1)))

        Next

        ControlHelper.ShowScaledValue(TextBoxVs, ComboBoxVs, ControlHelper.Velocidad, velocitySound)
        ControlHelper.ShowScaledValue(TextBoxV, ComboBoxV, ControlHelper.Velocidad, gasVelocity)

        ' Density times velocity squared, rounded to a whole number.
        TextBoxPV2.Text = CStr(Math.Round(gasDensity * (gasVelocity ^ 2), 0))

    End Sub

    ''' <summary>
    ''' This handler also runs whenever TextBoxPV2 changes, so writing the result re-reads TextBoxZ
    ''' into zFactor.
    ''' </summary>
    Private Sub TextBoxZ_TextChanged(sender As Object, e As EventArgs) Handles TextBoxZ.TextChanged, TextBoxPV2.TextChanged
        ControlHelper.ReadNumericInput(TextBoxZ, zFactor)
    End Sub

End Class
