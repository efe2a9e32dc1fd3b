Imports System.IO

''' <summary>
''' Gas and liquid relief valves (API 520 Part I), opened from the main window's buttons.
''' </summary>
Public Class ReliefValveTests

    ' Gas case: W 15000 kg/h, MW 44, 100 °C, Z 0.95, k 1.3, set 1000 kPa(g), 10 % overpressure.
    Friend Shared Function OpenGas(tipo As String, backPressure As String) As GasPSV
        ' Opens the gas valve form and types the case named above. Only the valve type and the
        ' back pressure P2 vary. P2 gets no unit here, so it is read in kPa(g) like P1: 700 kPa(g)
        ' → 700 + 101.325 = 801.325 kPa(a), as the subcritical test computes. The 10 %
        ' overpressure is not typed, so it comes from the form's own setting.
        Ui.Press(Forms.MainForm.MetroButtonGasPSV)
        Dim f = Forms.GasPSV
        f.ComboBoxTipo.SelectedItem = tipo
        f.ComboBoxW.SelectedItem = "kg/h"
        f.TextBoxW.Text = "15000"
        f.TextBoxMW.Text = "44"
        f.ComboBoxT.SelectedItem = "°C"
        f.TextBoxT.Text = "100"
        f.TextBoxZ.Text = "0.95"
        f.TextBoxK.Text = "1.3"
        f.ComboBoxP1.SelectedItem = "kPa(g)"
        f.TextBoxP1.Text = "1000"
        f.TextBoxP2.Text = backPressure
        Return f
    End Function

    ' Liquid case: set 1000 kPa(g), back pressure 0 kPa(g), 10 % overpressure, conventional valve.
    Friend Shared Function OpenLiquid(flow As String, sg As String, viscosity As String) As LiqPSV
        ' The same for the liquid form. Flow, SG and viscosity come from the caller, and the valve
        ' type is left as the form opens it. With P2 0 the differential is 1000 · 1.1 − 0 = 1100
        ' kPa, the 1100 in the area formulas below.
        Ui.Press(Forms.MainForm.MetroButtonLiqPSV)
        Dim f = Forms.LiqPSV
        f.ComboBoxQ.SelectedItem = "l/min"
        f.TextBoxQ.Text = flow
        f.TextBoxSG.Text = sg
        f.ComboBoxMu.SelectedItem = "cP"
        f.TextBoxMu.Text = viscosity
        f.ComboBoxP1.SelectedItem = "kPa(g)"
        f.TextBoxP1.Text = "1000"
        f.TextBoxP2.Text = "0"
        Return f
    End Function

    <Fact>
    Public Sub GasCriticalFlowGivesAreaAndOrifice()
        Ui.Run(Sub()
                   Dim f = OpenGas(CommonStrings.GetPsvConventional, "0")
                   Try
                       ' The calculation runs once, and every assertion reads the boxes it filled.
                       f.ButtonCalc.PerformClick()
                       ' P1 = 1000 * 1.1 + 101.325 = 1201.325 kPa(a); Pcf = P1 * (2/2.3)^(1.3/0.3)
                       ' = 655.6 kPa(a) > 101.325, so critical. C = 0.03948 * sqrt(1.3 *
                       ' (2/2.3)^(2.3/0.3)) = 0.026344; A = 15000 / (0.026344 * 0.975 * 1201.325)
                       ' * sqrt(373.15 * 0.95 / 44) = 1379.8 mm² = 2.14 in² -> L (2.853 in²).
                       Assert.Equal(CommonStrings.GetCriticalFlow, f.TextBoxFlow.Text)
                       ' 1379.8 mm² / 645.16 = 2.139 in² → 2.14.
                       Assert.Equal("2.14", f.TextBoxAreq.Text)
                       Assert.Equal("L", f.TextBoxOrif.Text)
                       ' Orifice L has 2.853 in², shown to two decimals.
                       Assert.Equal("2.85", f.TextBoxAorif.Text)
                   Finally
                       ' Closing in Finally leaves no form open for the next test when an
                       ' assertion fails.
                       f.Close()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub GasSubcriticalFlowUsesF2()
        Ui.Run(Sub()
                   ' A pilot valve with 70 % back pressure: the back pressure exceeds Pcf, so the
                   ' flow is subcritical.
                   Dim f = OpenGas(CommonStrings.GetPsvPilot, "700")
                   Try
                       f.ButtonCalc.PerformClick()
                       ' Pb = 801.325 kPa(a) > Pcf 655.6: subcritical. r = 801.325 / 1201.325 =
                       ' 0.66703; F2 = sqrt(1.3/0.3 * r^(2/1.3) * (1 - r^(0.3/1.3)) / (1 - r)) =
                       ' 0.78912; A = 17.9 * 15000 / (0.78912 * 0.975) * sqrt(373.15 * 0.95 / (44
                       ' * 1201.325 * 400)) = 1428.9 mm² = 2.21 in² -> L.
                       Assert.Equal(CommonStrings.GetSubcriticalFlow, f.TextBoxFlow.Text)
                       ' 1428.9 / 645.16 = 2.215 → 2.21 in², still within orifice L.
                       Assert.Equal("2.21", f.TextBoxAreq.Text)
                       Assert.Equal("L", f.TextBoxOrif.Text)
                       ' The conventional-valve warning must be absent for a pilot valve, even at
                       ' 70 % back pressure.
                       Assert.Empty(Ui.Messages.Where(Function(m) m = GasPsvStrings.ErrorConvencional10Pset))
                   Finally
                       f.Close()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub GasConventionalValveWarnsAbove10PercentBackPressure()
        Ui.Run(Sub()
                   ' 200 / 1000 = 20 % of the set pressure.
                   Dim f = OpenGas(CommonStrings.GetPsvConventional, "200")
                   Try
                       f.ButtonCalc.PerformClick()
                       ' Contains, not equality, so other messages from the same run do not
                       ' matter.
                       Assert.Contains(GasPsvStrings.ErrorConvencional10Pset, Ui.Messages)
                   Finally
                       f.Close()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub GasBalancedValveAbove50PercentStopsWithoutKb()
        Ui.Run(Sub()
                   ' 600 / 1000 = 60 %: the Kb question (a plain Form under Mono) is cancelled: an empty answer.
                   Dim f = OpenGas(CommonStrings.GetPsvBalanced, "600")
                   Try
                       ' Set up before ButtonCalc, so the Kb prompt raised during the calculation
                       ' is closed with Cancel instead of waiting for input.
                       Ui.WhenShown("Form", Sub(box) box.DialogResult = DialogResult.Cancel)
                       f.ButtonCalc.PerformClick()
                       ' Both the 50 % warning and the empty-Kb error are recorded, and no area is
                       ' written.
                       Assert.Contains(GasPsvStrings.ErrorBalanceada50Pset, Ui.Messages)
                       Assert.Contains(GasPsvStrings.ErrorKbNulo, Ui.Messages)
                       Assert.Equal("", f.TextBoxAreq.Text)
                   Finally
                       f.Close()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub GasCaseSavedLoadsBackThroughCargoArchivo()
        ' A fixed name in the temp folder, deleted in the Finally below.
        Dim file = Path.Combine(Path.GetTempPath(), "reliefs-valve.psg")
        Ui.Run(Sub()
                   Dim f = OpenGas(CommonStrings.GetPsvPilot, "700")
                   ' A non-default radio choice, so the round trip also covers this option.
                   f.RadioButton16.Checked = True
                   f.ButtonCalc.PerformClick()
                   ' The area from before saving is kept for comparison after the reload.
                   Dim area = f.TextBoxAreq.Text
                   Ui.FileAnswer = file
                   f.ToolStripButtonSave.PerformClick()
                   f.Close()
                   ' What the main window does for "Belvitia.exe valve.psg".
                   Forms.GasPSV.Show()
                   Forms.GasPSV.CargoArchivo(file)
                   f = Forms.GasPSV
                   Try
                       ' The pilot type chosen by OpenGas comes back as index 2 of ComboBoxTipo.
                       Assert.Equal(2, f.ComboBoxTipo.SelectedIndex)
                       Assert.True(f.RadioButton16.Checked)
                       f.ButtonCalc.PerformClick()
                       ' A non-empty area rules out a pass where both sides are empty.
                       Assert.NotEqual("", area)
                       Assert.Equal(area, f.TextBoxAreq.Text)
                   Finally
                       f.Close()
                       IO.File.Delete(file)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub LiquidWaterGivesAreaAndOrifice()
        Ui.Run(Sub()
                   ' 800 l/min of water, SG 1, 1 cP.
                   Dim f = OpenLiquid("800", "1", "1")
                   Try
                       f.ButtonCalc.PerformClick()
                       ' A0 = 11.78 * 800 / 0.65 * sqrt(1 / 1100) = 437.1 mm²; Re = 800 * 18800 /
                       ' (1 * sqrt(437.1)) = 719000, Kv = 1 / (0.9935 + 0.0034) capped at 1; A =
                       ' 437.1 mm² = 0.68 in² -> H (0.785 in²).
                       Assert.Equal("0.68", f.TextBoxAreq.Text)
                       ' H's 0.785 in² covers the 0.68 in² required.
                       Assert.Equal("H", f.TextBoxOrif.Text)
                   Finally
                       f.Close()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub LiquidViscousOilIteratesKv()
        Ui.Run(Sub()
                   ' At 2000 cP, Re falls to a few hundred, Kv drops below 1 and the area grows
                   ' each pass until it settles.
                   Dim f = OpenLiquid("1000", "0.9", "2000")
                   Try
                       f.ButtonCalc.PerformClick()
                       ' A0 = 11.78 * 1000 / 0.65 * sqrt(0.9 / 1100) = 518.4 mm². Re = 1000 * 18800
                       ' * 0.9 / (2000 * sqrt(A)): 371.6 -> Kv 0.8399 -> A 617.2; 340.5 -> 0.8306
                       ' -> 624.1; ... -> Re 338.5, Kv 0.8299, A 624.6 mm² = 0.97 in² -> J.
                       Assert.Equal("0.97", f.TextBoxAreq.Text)
                       Assert.Equal("J", f.TextBoxOrif.Text)
                   Finally
                       f.Close()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub LiquidMissingFlowIsReported()
        Ui.Run(Sub()
                   Dim f = OpenLiquid("", "1", "1")
                   Try
                       f.ButtonCalc.PerformClick()
                       ' The missing flow gives both the dialog message and a list line with the Q
                       ' symbol, and the area box stays empty.
                       Assert.Contains(ErrorStrings.GetMissingData, Ui.Messages)
                       Assert.Contains(ErrorStrings.GetSymbolQ, f.ListViewMsgs.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                       Assert.Equal("", f.TextBoxAreq.Text)
                   Finally
                       f.Close()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub LiquidCaseSavedLoadsBackThroughCargoArchivo()
        Dim file = Path.Combine(Path.GetTempPath(), "reliefs-valve.psl")
        Ui.Run(Sub()
                   Dim f = OpenLiquid("1000", "0.9", "2000")
                   ' A non-default type index and a 300 kPa(g) back pressure go into the file, so
                   ' the reload has values that differ from a new form's.
                   f.ComboBoxTipo.SelectedIndex = 1
                   f.TextBoxP2.Text = "300"
                   f.ButtonCalc.PerformClick()
                   Dim area = f.TextBoxAreq.Text
                   Ui.FileAnswer = file
                   f.ToolStripButtonSave.PerformClick()
                   f.Close()
                   ' What the main window does for "Belvitia.exe valve.psl".
                   Forms.LiqPSV.Show()
                   Forms.LiqPSV.CargoArchivo(file)
                   f = Forms.LiqPSV
                   Try
                       ' The stored type index comes back before any calculation.
                       Assert.Equal(1, f.ComboBoxTipo.SelectedIndex)
                       f.ButtonCalc.PerformClick()
                       Assert.NotEqual("", area)
                       ' The reloaded case gives the same area as before saving.
                       Assert.Equal(area, f.TextBoxAreq.Text)
                   Finally
                       f.Close()
                       IO.File.Delete(file)
                   End Try
               End Sub)
    End Sub
End Class
