
''' <summary>
''' Tests that drive the app's tool forms as a user would: each scenario runs inside Ui.Run, opens a
''' tool with Ui.Press on a main-form button, fills text and combo boxes, then reads results back
''' from output boxes and from Ui.Messages. Expected figures are worked by hand and rounded as the
''' form shows them. Each scenario closes its form at the end. The unit converter scenario also
''' writes stored settings under "Belvitia"/"Converse", so it records them first and puts them back
''' afterwards.
''' </summary>
Public Class ValveToolTests

    <Fact>
    Public Sub GasValveCvAndTemperatureUnitChange()
        Ui.Run(Sub()
                   Ui.Press(Forms.MainForm.MetroButtonGasValve)
                   Dim f = Forms.GasValve
                   ' Each unit is picked before its value is typed, so the text is read in that
                   ' unit. The temperature box below shows that picking a unit after typing
                   ' instead converts the value already shown.
                   f.ComboBoxQ.SelectedItem = "MSm³/h"
                   f.TextBoxQ.Text = "1"
                   f.ComboBoxP1.SelectedItem = "bar(a)"
                   f.TextBoxP1.Text = "10"
                   f.ComboBoxDP.SelectedItem = "bar"
                   f.TextBoxDP.Text = "2"
                   f.ComboBoxT.SelectedItem = "°C"
                   f.TextBoxT.Text = "126.85"
                   ' A unit change shows the same temperature in the new unit: 126.85 °C = 400 K.
                   f.ComboBoxT.SelectedItem = "K"
                   Assert.Equal("400", f.TextBoxT.Text)
                   ' These boxes have no unit selector here. Their values enter the worked Cv
                   ' below as SG, Cp/Cv, xT and Z.
                   f.TextBoxSG.Text = "0.6"
                   f.TextBoxCpCv.Text = "1.4"
                   f.TextBoxXc.Text = "0.7"
                   f.TextBoxZ.Text = "1"
                   f.ButtonCalc.PerformClick()
                   ' Q = 1 MSm³/h = 24000 Sm³/d = 1000 Sm³/h; P1 = 10 bar; x = 2/10 = 0.2; Fk = 1.4/1.4 = 1;
                   ' Y = 1 - 0.2/(3 × 1 × 0.7) = 0.904762; T = 400 K.
                   ' Cv = 1000/(417 × 10 × 0.904762) × √(0.6 × 400 × 1/0.2) = 0.265053 × 34.641 = 9.18 → 9.2
                   Assert.Equal("9.2", f.TextBoxCv.Text)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub LiqValveCvAndItsMissingFlowMessage()
        Ui.Run(Sub()
                   Ui.Press(Forms.MainForm.MetroButtonLiqValve)
                   Dim f = Forms.LiqValve
                   ' With every input left empty, calculating records exactly one message, the one
                   ' from ErrorStrings.GetSymbolQ. Cv stays blank.
                   f.ButtonCalc.PerformClick()
                   ' The whole message list is compared, so any extra message, such as one for ΔP
                   ' or SG, would fail this check.
                   Assert.Equal({ErrorStrings.GetSymbolQ()}, Ui.Messages.ToArray())
                   Assert.Equal("", f.TextBoxCv.Text)
                   f.ComboBoxQ.SelectedItem = "m³/h"
                   f.TextBoxQ.Text = "36"
                   ' The liquid Cv needs only flow, pressure drop and SG. No inlet pressure or
                   ' temperature is entered for it.
                   f.ComboBoxDP.SelectedItem = "bar"
                   f.TextBoxDP.Text = "1"
                   f.TextBoxSG.Text = "0.81"
                   f.ButtonCalc.PerformClick()
                   ' Q = 36 m³/h = 0.01 m³/s = 0.01/6.30902e-5 = 158.503 gpm; ΔP = 1 bar = 100000/6894.757 = 14.5038 psi.
                   ' Cv = 158.503 × √(0.81/14.5038) = 158.503 × 0.236321 = 37.46 → 37.5
                   Assert.Equal("37.5", f.TextBoxCv.Text)
                   ' The valid second calculation adds no message, so the list still holds only
                   ' the one from the empty first click.
                   Assert.Single(Ui.Messages)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub InterpolatorBothWaysSwappedByTheArrows()
        Ui.Run(Sub()
                   Ui.Press(Forms.MainForm.MetroButtonInterpol)
                   Dim f = Forms.Interpolator
                   ' Points (10, 100) and (20, 300): slope 200/10 = 20, intercept 100 - 10 × 20 = -100.
                   f.TextBoxX1.Text = "10"
                   f.TextBoxY1.Text = "100"
                   f.TextBoxX2.Text = "20"
                   f.TextBoxY2.Text = "300"
                   ' There is no calculate button: Y is recomputed as soon as the X text changes.
                   f.TextBoxX.Text = "12.5"
                   ' y = 20 × 12.5 - 100 = 150
                   Assert.Equal("150", f.TextBoxY.Text)
                   ' The right arrow reverses the direction: Y becomes the input, X becomes
                   ' read-only output, and the arrow hides itself.
                   Ui.Click(f.PictureBoxRight)
                   Assert.True(f.TextBoxX.ReadOnly)
                   Assert.False(f.TextBoxY.ReadOnly)
                   Assert.False(f.PictureBoxRight.Visible)
                   ' Typing Y now solves the same line for X.
                   f.TextBoxY.Text = "250"
                   ' x = (250 + 100)/20 = 17.5
                   Assert.Equal("17.5", f.TextBoxX.Text)
                   ' The left arrow restores the first direction and shows the right arrow again.
                   ' The left arrow's own visibility is not checked.
                   Ui.Click(f.PictureBoxIzq)
                   Assert.False(f.TextBoxX.ReadOnly)
                   Assert.True(f.TextBoxY.ReadOnly)
                   Assert.True(f.PictureBoxRight.Visible)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub UnitConverterRowsConvertSwapAndRememberUnits()
        ' These are the twelve stored settings for the converter's unit boxes, two per row for six
        ' rows. They are read first, with "" standing for an absent key.
        Dim keys = {"P1", "P2", "T1", "T2", "G1", "G2", "L1", "L2", "D1", "D2", "Rho1", "Rho2"}
        Dim saved = keys.ToDictionary(Function(k) k, Function(k) GetSetting("Belvitia", "Converse", k, ""))
        ' Try/Finally puts the settings back even when an assertion or the UI run fails.
        Try
            Ui.Run(Sub()
                       Ui.Press(Forms.MainForm.MetroButtonUnitConv)
                       Dim f = Forms.UnitConverter
                       ' The row helper picks the source unit, types the value, then picks the
                       ' target unit. The converted value appears in the row's second box.
                       Dim row = Sub(unit1 As ComboBox, box As TextBox, text As String, unit2 As ComboBox, units As String())
                                     unit1.SelectedItem = units(0)
                                     box.Text = text
                                     unit2.SelectedItem = units(1)
                                 End Sub
                       ' 1 bar(g) = 100000 + 101325 = 201325 Pa = 201325/6894.757 = 29.20 psi(a)
                       row(f.ComboBoxP1, f.TextBoxP1, "1", f.ComboBoxP2, {"bar(g)", "psi(a)"})
                       Assert.Equal("29.2", f.TextBoxP2.Text)
                       ' 100 °C = 100 × 9/5 + 32 = 212 °F
                       row(f.ComboBoxT1, f.TextBoxT1, "100", f.ComboBoxT2, {"°C", "°F"})
                       Assert.Equal("212", f.TextBoxT2.Text)
                       ' 1 MSm³/h = 24000 Sm³/d = 24000/28.316847 = 847.55 MSCFD
                       row(f.ComboBoxG1, f.TextBoxG1, "1", f.ComboBoxG2, {"MSm³/h", "MSCFD"})
                       Assert.Equal("847.55", f.TextBoxG2.Text)
                       ' 3.6 m³/h = 0.001 m³/s = 1 l/s
                       row(f.ComboBoxL1, f.TextBoxL1, "3.6", f.ComboBoxL2, {"m³/h", "l/s"})
                       Assert.Equal("1", f.TextBoxL2.Text)
                       ' 12 in = 12 × 0.0254 = 0.3048 m = 1 ft
                       row(f.ComboBoxD1, f.TextBoxD1, "12", f.ComboBoxD2, {"in", "ft"})
                       Assert.Equal("1", f.TextBoxD2.Text)
                       ' 1000 kg/m³: SG 1, 141.5/1 - 131.5 = 10 °API
                       row(f.ComboBoxRho1, f.TextBoxRho1, "1000", f.ComboBoxRho2, {"kg/m³", "°API"})
                       Assert.Equal("10", f.TextBoxRho2.Text)

                       ' The arrows swap the units and keep the quantity (pressure and gas flow rows).
                       Ui.Click(f.PictureBoxP)
                       Assert.Equal({"psi(a)", "29.2", "bar(g)", "1"}, {f.ComboBoxP1.Text, f.TextBoxP1.Text, f.ComboBoxP2.Text, f.TextBoxP2.Text})
                       Ui.Click(f.PictureBoxG)
                       Assert.Equal({"MSCFD", "847.55", "MSm³/h", "1"}, {f.ComboBoxG1.Text, f.TextBoxG1.Text, f.ComboBoxG2.Text, f.TextBoxG2.Text})

                       ' Closing saves the units; the next window opens with them.
                       f.Close()
                       ' The window is opened again, and it should show the units that were saved
                       ' when it closed. The pressure and gas rows are expected in their swapped
                       ' order.
                       Ui.Press(Forms.MainForm.MetroButtonUnitConv)
                       f = Forms.UnitConverter
                       Assert.Equal({"psi(a)", "bar(g)", "°C", "°F", "MSCFD", "MSm³/h", "m³/h", "l/s", "in", "ft", "kg/m³", "°API"},
                                    {f.ComboBoxP1.Text, f.ComboBoxP2.Text, f.ComboBoxT1.Text, f.ComboBoxT2.Text, f.ComboBoxG1.Text, f.ComboBoxG2.Text,
                                     f.ComboBoxL1.Text, f.ComboBoxL2.Text, f.ComboBoxD1.Text, f.ComboBoxD2.Text, f.ComboBoxRho1.Text, f.ComboBoxRho2.Text})
                       f.Close()
                   End Sub)
        Finally
            For Each k In keys
                ' Keys that held a value get it back. Keys that were empty before but were written
                ' by the test are deleted, so the test leaves no new settings behind.
                If saved(k) <> "" Then
                    SaveSetting("Belvitia", "Converse", k, saved(k))
                ElseIf GetSetting("Belvitia", "Converse", k, "") <> "" Then
                    DeleteSetting("Belvitia", "Converse", k)
                End If
            Next
        End Try
    End Sub
End Class
