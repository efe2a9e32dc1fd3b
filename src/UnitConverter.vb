''' <summary>
''' Runs a six-row unit conversion dialog for pressure, temperature, gas flow, liquid flow, length
''' and density. Each row pairs an input box and unit combo with an output box and unit combo.
''' Typing in a row's first box passes its text, unit and the row's stored Double to a read helper,
''' then asks a show helper to display that stored value in the second unit. A non-numeric entry
''' blanks the output. The picture boxes swap a row's two unit selections, and every combo's index
''' is restored on Load and saved on Disposed under matching keys.
''' </summary>
Public Class UnitConverter

    ''' <summary>
    ''' One Double per row, handed to that row's read, show and write helpers. It persists between
    ''' events, so a second-combo handler can redisplay from it without reading the first box again.
    ''' It is 0 before any input.
    ''' </summary>
    Private oldPressValue, oldTempValue, oldGasFlowValue, oldLiquidFlowValue As Double
    Private oldLengthValue, oldDensValue As Double

    ''' <summary>
    ''' Setting SelectedIndex to a different value raises that combo's SelectedIndexChanged. With
    ''' P1=2 and P2=5, P1 becomes 5 and its handler runs while P2 still reads 5, then P2 becomes 2
    ''' and its handler runs. When both indexes are equal, neither changes and no handler fires.
    ''' </summary>
    Private Sub SwapComboIndexes(firstCombo As ComboBox, secondCombo As ComboBox)
        Dim aux As Integer
        aux = firstCombo.SelectedIndex
        firstCombo.SelectedIndex = secondCombo.SelectedIndex
        secondCombo.SelectedIndex = aux
    End Sub

    ''' <summary>
    ''' Key names here must match the ones Load reads. A combo with no selection saves -1, which
    ''' Load turns back into an empty selection.
    ''' </summary>
    Private Sub UnitConverter_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        SaveSetting("Belvitia", "Converse", "P1", ComboBoxP1.SelectedIndex.ToString)
        SaveSetting("Belvitia", "Converse", "P2", ComboBoxP2.SelectedIndex.ToString)

        SaveSetting("Belvitia", "Converse", "T1", ComboBoxT1.SelectedIndex.ToString)
        SaveSetting("Belvitia", "Converse", "T2", ComboBoxT2.SelectedIndex.ToString)

        SaveSetting("Belvitia", "Converse", "G1", ComboBoxG1.SelectedIndex.ToString)
        SaveSetting("Belvitia", "Converse", "G2", ComboBoxG2.SelectedIndex.ToString)

        SaveSetting("Belvitia", "Converse", "L1", ComboBoxL1.SelectedIndex.ToString)
        SaveSetting("Belvitia", "Converse", "L2", ComboBoxL2.SelectedIndex.ToString)

        SaveSetting("Belvitia", "Converse", "D1", ComboBoxD1.SelectedIndex.ToString)
        SaveSetting("Belvitia", "Converse", "D2", ComboBoxD2.SelectedIndex.ToString)

        SaveSetting("Belvitia", "Converse", "Rho1", ComboBoxRho1.SelectedIndex.ToString)
        SaveSetting("Belvitia", "Converse", "Rho2", ComboBoxRho2.SelectedIndex.ToString)
    End Sub

    Private Sub UnitConverter_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' If the main window is an MDI container, the dialog becomes its MDI child and stays off
        ' the taskbar. Otherwise it floats as a top-level window with its own taskbar button.
        If My.Forms.MainForm.IsMdiContainer Then
            MdiParent = My.Forms.MainForm
            ShowInTaskbar = False
        Else
            ShowInTaskbar = True
        End If

        ' The combos are filled before their indexes are restored, because SelectedIndex can only
        ' point at an existing item. The gas, liquid and length rows pass a unit table, and each
        ' row passes that same table to its read, show and write calls.
        UnitConversionHelpers.PopulatePressureUnits(ComboBoxP1)
        UnitConversionHelpers.PopulatePressureUnits(ComboBoxP2)

        UnitConversionHelpers.PopulateTemperatureUnits(ComboBoxT1)
        UnitConversionHelpers.PopulateTemperatureUnits(ComboBoxT2)

        UnitConversionHelpers.PopulateUnitCombo(ComboBoxG1, UnitConversionHelpers.units_VolFlowGas, "CaudalGas")
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxG2, UnitConversionHelpers.units_VolFlowGas, "CaudalGas")

        UnitConversionHelpers.PopulateUnitCombo(ComboBoxL1, UnitConversionHelpers.units_VolFlowLiq, "CaudalLiq")
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxL2, UnitConversionHelpers.units_VolFlowLiq, "CaudalLiq")

        UnitConversionHelpers.PopulateUnitCombo(ComboBoxD1, UnitConversionHelpers.DimensionUnits, "Altura")
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxD2, UnitConversionHelpers.DimensionUnits, "Altura")

        UnitConversionHelpers.PopulateDensityUnits(ComboBoxRho1)
        UnitConversionHelpers.PopulateDensityUnits(ComboBoxRho2)

        ' The outputs are cleared before the indexes are restored. Restoring fires the combo
        ' handlers, and the IsNumeric guard in the second-combo handlers keeps each output blank
        ' while its first box is empty.
        TextBoxP2.Text = ""
        TextBoxT2.Text = ""
        TextBoxG2.Text = ""
        TextBoxL2.Text = ""
        TextBoxD2.Text = ""
        TextBoxRho2.Text = ""

        ' The default "0" selects the first unit when no setting exists. CInt throws on stored
        ' text that is not an integer. An index of Count or more, or below -1, throws
        ' ArgumentOutOfRangeException, so a stored index must stay within the item count.
        ComboBoxP1.SelectedIndex = CInt(GetSetting("Belvitia", "Converse", "P1", "0"))
        ComboBoxP2.SelectedIndex = CInt(GetSetting("Belvitia", "Converse", "P2", "0"))

        ComboBoxT1.SelectedIndex = CInt(GetSetting("Belvitia", "Converse", "T1", "0"))
        ComboBoxT2.SelectedIndex = CInt(GetSetting("Belvitia", "Converse", "T2", "0"))

        ComboBoxG1.SelectedIndex = CInt(GetSetting("Belvitia", "Converse", "G1", "0"))
        ComboBoxG2.SelectedIndex = CInt(GetSetting("Belvitia", "Converse", "G2", "0"))

        ComboBoxL1.SelectedIndex = CInt(GetSetting("Belvitia", "Converse", "L1", "0"))
        ComboBoxL2.SelectedIndex = CInt(GetSetting("Belvitia", "Converse", "L2", "0"))

        ComboBoxD1.SelectedIndex = CInt(GetSetting("Belvitia", "Converse", "D1", "0"))
        ComboBoxD2.SelectedIndex = CInt(GetSetting("Belvitia", "Converse", "D2", "0"))

        ComboBoxRho1.SelectedIndex = CInt(GetSetting("Belvitia", "Converse", "Rho1", "0"))
        ComboBoxRho2.SelectedIndex = CInt(GetSetting("Belvitia", "Converse", "Rho2", "0"))
    End Sub

#Region "Pressure Converse"

    Private Sub TextBoxP1_TextChanged(sender As Object, e As EventArgs) Handles TextBoxP1.TextChanged
        ' Read comes before show so that show displays the value just taken from this text.
        UnitConversionHelpers.ReadPressureInput(TextBoxP1, ComboBoxP1, oldPressValue)
        UnitConversionHelpers.ShowPressureValue(TextBoxP2, ComboBoxP2, oldPressValue)

        ' The check runs after show, so anything show wrote is replaced. For example, "12a" or an
        ' empty box leaves the output blank.
        If Not IsNumeric(TextBoxP1.Text) Then
            TextBoxP2.Text = ""
        End If
    End Sub

    Private Sub ComboBoxP1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxP1.SelectedIndexChanged
        ' Only the first box is passed. The second box changes only if the helper sets
        ' TextBoxP1.Text, which raises TextChanged and reruns the read and show pair.
        UnitConversionHelpers.WritePressureOutput(TextBoxP1, ComboBoxP1, oldPressValue)
    End Sub

    Private Sub ComboBoxP2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxP2.SelectedIndexChanged
        ' No re-read happens here; the stored value is shown in the newly chosen unit. The guard
        ' checks the first box because the stored value can still hold the last numeric entry
        ' after the box was cleared.
        UnitConversionHelpers.ShowPressureValue(TextBoxP2, ComboBoxP2, oldPressValue)

        If Not IsNumeric(TextBoxP1.Text) Then
            TextBoxP2.Text = ""
        End If
    End Sub

#End Region

#Region "Temperature Converse"

    Private Sub TextBoxT1_TextChanged(sender As Object, e As EventArgs) Handles TextBoxT1.TextChanged
        ' Temperature, like pressure and density, uses dedicated read, show and write helpers
        ' instead of the table-driven helpers the flow and length rows use.
        UnitConversionHelpers.ReadTemperatureInput(TextBoxT1, ComboBoxT1, oldTempValue)
        UnitConversionHelpers.ShowTemperatureValue(TextBoxT2, ComboBoxT2, oldTempValue)

        If Not IsNumeric(TextBoxT1.Text) Then
            TextBoxT2.Text = ""
        End If
    End Sub

    Private Sub ComboBoxT1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxT1.SelectedIndexChanged
        UnitConversionHelpers.WriteTemperatureOutput(TextBoxT1, ComboBoxT1, oldTempValue)
    End Sub

    Private Sub ComboBoxT2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxT2.SelectedIndexChanged
        UnitConversionHelpers.ShowTemperatureValue(TextBoxT2, ComboBoxT2, oldTempValue)

        If Not IsNumeric(TextBoxT1.Text) Then
            TextBoxT2.Text = ""
        End If
    End Sub

#End Region

#Region "Volumetric Flow Converse"

    Private Sub TextBoxG1_TextChanged(sender As Object, e As EventArgs) Handles TextBoxG1.TextChanged
        ' The gas table passed here must be the one the G combos were populated with in Load, and
        ' the same one the write and show calls receive.
        UnitConversionHelpers.ReadFactorInput(TextBoxG1, ComboBoxG1, UnitConversionHelpers.units_VolFlowGas, oldGasFlowValue)
        UnitConversionHelpers.ShowScaledValue(TextBoxG2, ComboBoxG2, UnitConversionHelpers.units_VolFlowGas, oldGasFlowValue)

        If Not IsNumeric(TextBoxG1.Text) Then
            TextBoxG2.Text = ""
        End If
    End Sub

    Private Sub ComboBoxG1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxG1.SelectedIndexChanged
        UnitConversionHelpers.WriteScaledOutput(TextBoxG1, ComboBoxG1, UnitConversionHelpers.units_VolFlowGas, oldGasFlowValue)
    End Sub

    Private Sub ComboBoxG2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxG2.SelectedIndexChanged
        UnitConversionHelpers.ShowScaledValue(TextBoxG2, ComboBoxG2, UnitConversionHelpers.units_VolFlowGas, oldGasFlowValue)

        If Not IsNumeric(TextBoxG1.Text) Then
            TextBoxG2.Text = ""
        End If
    End Sub

#End Region

#Region "Volumetric Liquid Flow Converse"

    Private Sub TextBoxL1_TextChanged(sender As Object, e As EventArgs) Handles TextBoxL1.TextChanged
        ' The liquid row keeps its own table and stored value. Mixing in the gas table or value
        ' would pair indexes with the wrong table.
        UnitConversionHelpers.ReadFactorInput(TextBoxL1, ComboBoxL1, UnitConversionHelpers.units_VolFlowLiq, oldLiquidFlowValue)
        UnitConversionHelpers.ShowScaledValue(TextBoxL2, ComboBoxL2, UnitConversionHelpers.units_VolFlowLiq, oldLiquidFlowValue)

        If Not IsNumeric(TextBoxL1.Text) Then
            TextBoxL2.Text = ""
        End If
    End Sub

    Private Sub ComboBoxL1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxL1.SelectedIndexChanged
        UnitConversionHelpers.WriteScaledOutput(TextBoxL1, ComboBoxL1, UnitConversionHelpers.units_VolFlowLiq, oldLiquidFlowValue)
    End Sub

    Private Sub ComboBoxL2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxL2.SelectedIndexChanged
        UnitConversionHelpers.ShowScaledValue(TextBoxL2, ComboBoxL2, UnitConversionHelpers.units_VolFlowLiq, oldLiquidFlowValue)

        If Not IsNumeric(TextBoxL1.Text) Then
            TextBoxL2.Text = ""
        End If
    End Sub

#End Region

#Region "Pipe Converse"

    ''' <summary>
    ''' Swapping fires both P combo handlers in turn, so the write helper runs for the first box and
    ''' the second box is redisplayed.
    ''' </summary>
    Private Sub PictureBoxP_Click(sender As Object, e As EventArgs) Handles PictureBoxP.Click
        SwapComboIndexes(ComboBoxP1, ComboBoxP2)
    End Sub

    Private Sub PictureBoxT_Click(sender As Object, e As EventArgs) Handles PictureBoxT.Click
        SwapComboIndexes(ComboBoxT1, ComboBoxT2)
    End Sub

    Private Sub PictureBoxG_Click(sender As Object, e As EventArgs) Handles PictureBoxG.Click
        SwapComboIndexes(ComboBoxG1, ComboBoxG2)
    End Sub

    Private Sub PictureBoxL_Click(sender As Object, e As EventArgs) Handles PictureBoxL.Click
        SwapComboIndexes(ComboBoxL1, ComboBoxL2)
    End Sub

    ''' <summary>
    ''' The length row uses the same pattern, with its own unit table and stored value.
    ''' </summary>
    Private Sub TextBoxD1_TextChanged(sender As Object, e As EventArgs) Handles TextBoxD1.TextChanged
        UnitConversionHelpers.ReadFactorInput(TextBoxD1, ComboBoxD1, UnitConversionHelpers.DimensionUnits, oldLengthValue)
        UnitConversionHelpers.ShowScaledValue(TextBoxD2, ComboBoxD2, UnitConversionHelpers.DimensionUnits, oldLengthValue)

        ' As in the other rows, the blanking happens after the show call and overrides it.
        If Not IsNumeric(TextBoxD1.Text) Then
            TextBoxD2.Text = ""
        End If
    End Sub

    Private Sub ComboBoxD1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxD1.SelectedIndexChanged
        UnitConversionHelpers.WriteScaledOutput(TextBoxD1, ComboBoxD1, UnitConversionHelpers.DimensionUnits, oldLengthValue)
    End Sub

    ''' <summary>
    ''' This swaps the length units, triggering the D1 write and D2 show handlers.
    ''' </summary>
    Private Sub PictureBoxD_Click(sender As Object, e As EventArgs) Handles PictureBoxD.Click
        SwapComboIndexes(ComboBoxD1, ComboBoxD2)
    End Sub

    Private Sub ComboBoxD2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxD2.SelectedIndexChanged
        UnitConversionHelpers.ShowScaledValue(TextBoxD2, ComboBoxD2, UnitConversionHelpers.DimensionUnits, oldLengthValue)

        If Not IsNumeric(TextBoxD1.Text) Then
            TextBoxD2.Text = ""
        End If
    End Sub

#End Region

#Region "Density Converse"
    Private Sub TextBoxRho1_TextChanged(sender As Object, e As EventArgs) Handles TextBoxRho1.TextChanged
        ' Density follows the pressure pattern, with dedicated read and show helpers and its own
        ' stored value.
        UnitConversionHelpers.ReadDensityInput(TextBoxRho1, ComboBoxRho1, oldDensValue)
        UnitConversionHelpers.ShowDensityValue(TextBoxRho2, ComboBoxRho2, oldDensValue)

        If Not IsNumeric(TextBoxRho1.Text) Then
            TextBoxRho2.Text = ""
        End If
    End Sub

    Private Sub ComboBoxRho1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxRho1.SelectedIndexChanged
        UnitConversionHelpers.WriteDensityOutput(TextBoxRho1, ComboBoxRho1, oldDensValue)
    End Sub

    ''' <summary>
    ''' A swap runs the Rho1 write handler first, then the Rho2 show handler.
    ''' </summary>
    Private Sub PictureBoxRho_Click(sender As Object, e As EventArgs) Handles PictureBoxRho.Click
        SwapComboIndexes(ComboBoxRho1, ComboBoxRho2)
    End Sub

    Private Sub ComboBoxRho2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxRho2.SelectedIndexChanged
        ' The density output is redisplayed from the stored value and blanked when the first box
        ' is not numeric.
        UnitConversionHelpers.ShowDensityValue(TextBoxRho2, ComboBoxRho2, oldDensValue)

        If Not IsNumeric(TextBoxRho1.Text) Then
            TextBoxRho2.Text = ""
        End If
    End Sub

#End Region
End Class
