Imports System.IO

''' <summary>
''' Each test opens a form from the main window's button inside Ui.Run, fills its inputs, clicks
''' Calc, and checks text boxes against numbers worked out in the comments. Ui.Messages collects the
''' message boxes the form raises.
''' </summary>
Public Class EquipmentTests

    ''' <summary>Types a case into the compressor form: flow in MSm³/d (thousands), pressures in bar(a), temperatures in °C.</summary>
    Friend Shared Sub TypeCompressorCase(f As CompPower, ps As String, pd As String)
        ' Every unit combo is set explicitly, so the worked numbers in the tests hold whatever
        ' units the form starts with; only suction and discharge pressure vary between cases.
        f.ComboBoxQg.SelectedItem = "MSm³/d"
        f.TextBoxQg.Text = "1000"
        f.TextBoxSG.Text = "0.65"
        f.ComboBoxPs.SelectedItem = "bar(a)"
        f.TextBoxPs.Text = ps
        f.ComboBoxTs.SelectedItem = "°C"
        f.TextBoxTs.Text = "40"
        f.ComboBoxPd.SelectedItem = "bar(a)"
        f.TextBoxPd.Text = pd
        f.TextBoxCpCv.Text = "1.3"
        f.TextBoxEff.Text = "75"
        f.ComboBoxTis.SelectedItem = "°C"
        f.TextBoxTis.Text = "40"
        f.ComboBoxDPis.SelectedItem = "bar"
        f.TextBoxDPis.Text = "0.2"
        f.ComboBoxPower.SelectedItem = "kW"
    End Sub

    <Fact>
    Public Sub CompressorOneStageThenTwoStagesByThe150CRule()
        Ui.Run(Sub()
                   Ui.Press(Forms.MainForm.MetroButtonCompPower)
                   Dim f = Forms.CompPower
                   ' 1000 MSm³/d = 1e6 Sm³/d = 11.5741 Sm³/s × 101325/(8.314472 × 288.15) = 489.496 mol/s.
                   ' x = (k - 1)/k = 0.230769. One stage 1 → 2 bar(a): r = 2, r^x = 1.173460,
                   ' Td = 313.15 × (1 + 0.173460/0.75) = 385.58 K = 112.4 °C;
                   ' W = 489.496 × 8.314472 × 313.15 / 0.230769 × 0.173460 / 0.75 = 1277.31 kW.
                   TypeCompressorCase(f, "1", "2")
                   f.ButtonCalc.PerformClick()
                   ' A ratio of exactly 2 is shown without decimals, while 2.551530 later shows as
                   ' "2.552", so the box shows at most three decimals.
                   Assert.Equal("1", f.TextBoxN.Text)
                   Assert.Equal("2", f.TextBoxR.Text)
                   Assert.Equal("1277.31", f.TextBoxPower.Text)
                   ' The one-stage discharge of 112.4 °C is under 150 °C, so the form keeps a
                   ' single stage; the test only checks that this line is among the messages.
                   Assert.Contains(CompPowerStrings.StringTdbic & " = 112.4 °C", f.ListViewMsgs.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                   ' 1 → 6 bar(a) in one stage: 6^x = 1.512075, Td = 313.15 × 1.682767 = 526.96 K = 253.8 °C > 150 °C.
                   ' Two stages with 0.2 bar lost in the cooler: r (r × 1 - 0.2) = 6, so
                   ' r = (0.2 + √(0.04 + 24))/2 = 2.551530; r^x = 1.241301, Td = 313.15 × 1.321735 = 413.90 K = 140.8 °C
                   ' in both stages; stage 1 discharges 2.55 bar(a), 2.35 after the cooler, × r = 6 bar(a).
                   ' W = 2 × 489.496 × 8.314472 × 313.15 / 0.230769 × 0.241301 / 0.75 = 3553.75 kW.
                   f.TextBoxPd.Text = "6"
                   f.ButtonCalc.PerformClick()
                   Assert.Equal("2", f.TextBoxN.Text)
                   Assert.Equal("2.552", f.TextBoxR.Text)
                   Assert.Equal("3553.75", f.TextBoxPower.Text)
                   ' The full message order: the one-stage try is rejected by the 150 °C rule, the
                   ' count rises to two, then each stage lists ratio, discharge pressure and
                   ' temperature. Only stage 1 is followed by intercooler lines (2.55 − 0.2 = 2.35
                   ' bar(a)), and the total power comes last.
                   Assert.Equal({CompPowerStrings.StringCalculando,
                                 CompPowerStrings.StringEtapas & ": 1 - " & CompPowerStrings.StringT150,
                                 CompPowerStrings.StringIncrStages,
                                 CompPowerStrings.StringEtapas & ": 2",
                                 CompPowerStrings.StringEtapa & " 1",
                                 CompPowerStrings.StringCompr & " = 2.552",
                                 CompPowerStrings.StringPdbic & " = 2.55 bar(a)",
                                 CompPowerStrings.StringTdbic & " = 140.8 °C",
                                 CompPowerStrings.StringIS & " 1-2",
                                 CompPowerStrings.StringPdaic & " = 2.35 bar(a)",
                                 CompPowerStrings.StringEtapa & " 2",
                                 CompPowerStrings.StringCompr & " = 2.552",
                                 CompPowerStrings.StringPdbic & " = 6 bar(a)",
                                 CompPowerStrings.StringTdbic & " = 140.8 °C",
                                 CompPowerStrings.StringBrkPwr & " = 3553.75 kW",
                                 CompPowerStrings.StringFinalizado},
                                f.ListViewMsgs.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
                   ' Neither the one-stage nor the two-stage case raised a message box; the 150 °C
                   ' rule reports only in the list view.
                   Assert.Empty(Ui.Messages)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub CompressorDischargeBelowSuctionIsRefused()
        Ui.Run(Sub()
                   Ui.Press(Forms.MainForm.MetroButtonCompPower)
                   Dim f = Forms.CompPower
                   TypeCompressorCase(f, "5", "3")
                   f.ButtonCalc.PerformClick()
                   ' Discharge 3 below suction 5 gives exactly one message, ErrorPsPd.
                   Assert.Equal({CompPowerStrings.ErrorPsPd}, Ui.Messages.ToArray())
                   ' The power box stays empty, so the calculation stops before writing any
                   ' result.
                   Assert.Equal("", f.TextBoxPower.Text)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub CompressorCaseSavedAndOpenedFromTheCommandLine()
        Dim file = Path.Combine(Path.GetTempPath(), "equipment-test.cpo")
        ' Removed first so the file checked later can only be the one this test saves.
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Ui.Run(Sub()
                   Ui.Press(Forms.MainForm.MetroButtonCompPower)
                   TypeCompressorCase(Forms.CompPower, "1", "6")
                   ' Set before Save is clicked, because the click is what asks for the file name.
                   Ui.FileAnswer = file
                   Forms.CompPower.ToolStripButtonSave.PerformClick()
                   Forms.CompPower.Close()
                   ' What the main window does with a .cpo argument.
                   Forms.CompPower.Show()
                   Forms.CompPower.CargoArchivo(file)
                   Dim f = Forms.CompPower
                   ' The power unit is picked again after loading, so the result below is read in
                   ' kW, as in the first test.
                   f.ComboBoxPower.SelectedItem = "kW"
                   Assert.Equal("1000", f.TextBoxQg.Text)
                   Assert.Equal("0.65", f.TextBoxSG.Text)
                   Assert.Equal("75", f.TextBoxEff.Text)
                   f.ButtonCalc.PerformClick()
                   ' The saved case is 1 → 6 bar(a), so the reopened form must reach the same
                   ' two-stage 3553.75 kW as the first test. That shows flow, gravity, efficiency
                   ' and the other inputs all survived the save and load.
                   Assert.Equal("3553.75", f.TextBoxPower.Text)
                   f.Close()
               End Sub)
        ' Deleted only after Ui.Run returns, once the form that loaded the file is closed.
        IO.File.Delete(file)
    End Sub

    ''' <summary>Types a vessel; the material is picked in the plate list as the user does.</summary>
    Private Shared Sub TypeVessel(f As VesselSize, p As String, pUnit As String, d As String, dUnit As String, e As String, material As String, head As String)
        f.ComboBoxP.SelectedItem = pUnit
        f.TextBoxP.Text = p
        f.ComboBoxT.SelectedItem = "°C"
        f.TextBoxT.Text = "100"
        f.ComboBoxD.SelectedItem = dUnit
        f.TextBoxD.Text = d
        f.ComboBoxH.SelectedItem = "ft"
        f.TextBoxH.Text = "15"
        f.TextBoxE.Text = e
        ' The handler is registered before ButtonMat is clicked, so it is waiting when the plate
        ' dialog opens. First throws if no row has exactly the given material text, which fails
        ' the test.
        Ui.WhenShown(Of _Mat_Plates)(Sub(m)
                                         m.ListView1.Items.Cast(Of ListViewItem).First(Function(i) i.Text = material).Selected = True
                                         m.Button1.PerformClick()
                                     End Sub)
        f.ButtonMat.PerformClick()
        ' The head shape and the thickness units are chosen after the plate dialog has closed.
        f.ComboBoxHead.SelectedItem = head
        f.ComboBoxTshell.SelectedItem = "mm"
        f.ComboBoxThead.SelectedItem = "mm"
    End Sub

    <Fact>
    Public Sub VesselCarbonSteelWithEllipsoidalHeads()
        Ui.Run(Sub()
                   Ui.Press(Forms.MainForm.MetroButtonVesselSize)
                   Dim f = Forms.VesselSize
                   ' The ASME warning is raised as soon as the form opens, before any input is
                   ' typed.
                   Assert.Equal({VesselSizeStrings.StringAdvertenciaASME}, Ui.Messages.ToArray())
                   TypeVessel(f, "150", "psi(g)", "60", "in", "0.85", "SA-516 Gr.70", VesselSizeStrings.Head_E)
                   ' The type text is filled in from the plate chosen in the dialog: SA-516 Gr.70
                   ' gives carbon steel.
                   Assert.Equal(VesselSizeStrings.Mat_CS, f.TextBoxType.Text)
                   f.ComboBoxS.SelectedItem = "psi"
                   ' With the unit set to psi, the allowable stress picked up from the plate shows
                   ' as 20000, the S used in the shell and head formulas below.
                   Assert.Equal("20000", f.TextBoxS.Text)
                   f.ButtonCalc.PerformClick()
                   ' Shell: 150 × 30 / (20000 × 0.85 - 0.6 × 150) = 4500 / 16910 = 0.266115 in = 6.76 mm.
                   ' 2:1 head: 150 × 60 / (2 × 17000 - 0.2 × 150) = 9000 / 33970 = 0.264940 in = 6.73 mm.
                   Assert.Equal("6.76", f.TextBoxTshell.Text)
                   Assert.Equal("6.73", f.TextBoxThead.Text)
                   ' The one message is the opening ASME warning, so the calculation itself added
                   ' none.
                   Assert.Single(Ui.Messages)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub VesselStainlessWithHemisphericalHeads()
        Ui.Run(Sub()
                   Ui.Press(Forms.MainForm.MetroButtonVesselSize)
                   Dim f = Forms.VesselSize
                   TypeVessel(f, "10", "bar(g)", "1500", "mm", "1", "SA-240 Gr.316", VesselSizeStrings.Head_H)
                   ' SA-240 Gr.316 is listed as stainless steel; its 17300 psi allowable stress is
                   ' what the worked numbers below convert to MPa.
                   Assert.Equal(VesselSizeStrings.Mat_SS, f.TextBoxType.Text)
                   f.ButtonCalc.PerformClick()
                   ' S = 17300 psi × 6894.757 = 119.2793 MPa; P = 1 MPa; R = 750 mm.
                   ' Shell: 1 × 750 / (119.2793 - 0.6) = 6.32 mm. Hemisphere: 1 × 750 / (2 × 119.2793 - 0.2) = 3.15 mm.
                   Assert.Equal("6.32", f.TextBoxTshell.Text)
                   Assert.Equal("3.15", f.TextBoxThead.Text)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub VesselWithoutJointEfficiencyIsRefused()
        Ui.Run(Sub()
                   Ui.Press(Forms.MainForm.MetroButtonVesselSize)
                   Dim f = Forms.VesselSize
                   ' The joint efficiency is left empty while every other input matches the
                   ' carbon-steel case above.
                   TypeVessel(f, "150", "psi(g)", "60", "in", "", "SA-516 Gr.70", VesselSizeStrings.Head_E)
                   f.ButtonCalc.PerformClick()
                   ' Error_NoJE follows the opening warning, so the missing efficiency is reported
                   ' as a message rather than taken as zero.
                   Assert.Equal({VesselSizeStrings.StringAdvertenciaASME, VesselSizeStrings.Error_NoJE}, Ui.Messages.ToArray())
                   ' The shell thickness stays empty, so nothing is written once the input is
                   ' refused.
                   Assert.Equal("", f.TextBoxTshell.Text)
                   f.Close()
               End Sub)
    End Sub
End Class
