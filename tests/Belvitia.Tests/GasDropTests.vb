Imports System.IO

''' <summary>
''' Gas line pressure drop (GasDrop) and the pipe dialogs it opens, run from the main window.
''' Common line for the hand calculations: SG 0.6, μ 0.01 cP, k 1.3, 15 °C (288.15 K),
''' D 4.026 in = 102.2604 mm (D^2.667 = 229029), L 1000 m, ε 0.0457 mm, no fittings;
''' area A = π/4·0.1022604² = 0.0082130 m²; formulas in kPa and mm, Q in Sm³/d.
''' </summary>
Public Class GasDropTests

    Private Shared Function Open(mode As Integer, equation As String) As GasDrop
        Ui.Press(Forms.MainForm.MetroButtonGasDrop)
        Dim g = Forms.GasDrop
        g.ComboBoxMet.SelectedIndex = mode
        g.ComboBoxEq.SelectedItem = equation
        g.ComboBoxP1.SelectedItem = "bar(a)"
        g.TextBoxSG.Text = "0.6"
        g.TextBoxMu.Text = "0.01"
        g.TextBoxCpCv.Text = "1.3"
        g.TextBoxT.Text = "15"
        g.TextBoxD.Text = "4.026"
        g.TextBoxL.Text = "1000"
        g.TextBoxEpsilon.Text = "0.0457"
        g.ComboBoxDeltaP.SelectedItem = "kPa"
        Return g
    End Function

    <Fact>
    Public Sub FlowModeGivesTheFlowOfEachEquation()
        ' P1 700 kPa, P2 600 kPa, Z 0.9: P1² − P2² = 130000; L·SG·T·Z = 155601.
        ' Weymouth 0.33614·229029·√(130000/155601) = 70368 → 70.37 MSm³/d.
        ' AGA (E 1): F = 4·log10(3.7·102.26/0.0457) = 15.672; 0.0511887·15.672·√0.83547·105747 = 77541.
        ' Panhandle A (E 0.92): 0.58980·0.92·(130000/(0.6^0.858·155601/0.6))^0.5392·182733 = 86542.
        ' Panhandle B (E 0.88): 0.98442·0.88·(130000/(0.6^0.961·155601/0.6))^0.51·121495 = 95059.
        ' Oliphant: 0.051·(105747 + 102.26³/151.19)·0.97747·√(173.34·130000/172890) = 64209.
        ' Isothermal: q steps by 100 to 76500, Re 810426, Swamee–Jain f 0.017049; mass flux
        ' √(130000e6/(8314.472·288.15·0.9/17.382·(0.017049·1000/0.10226 + 2·ln(7/6))))·A /
        ' (4.895e-7·17.382) = 76459.
        ' Weymouth: v1 = 70368/86400·101325/700000/A = 14.35 m/s, v2 (at 600000) = 16.75 m/s;
        ' ρ = 101325·17.382/(8314.472·288.15) = 0.73513; Re = 70368/86400/A·0.73513·0.10226/1e-5 = 745464.
        Ui.Run(Sub()
                   Dim g = Open(2, "Weymouth")
                   g.TextBoxP1.Text = "7"
                   g.TextBoxP2.Text = "6"
                   g.TextBoxZ.Text = "0.9"
                   g.ButtonCalc.PerformClick()
                   Assert.Equal("MSm³/d", g.ComboBoxQ.Text)
                   Assert.Equal("70.37", g.TextBoxQ.Text)
                   Assert.Equal("14.35", g.TextBoxv1.Text)
                   Assert.Equal("16.75", g.TextBoxv2.Text)
                   Assert.Equal("745464", g.TextBoxRe.Text)
                   Assert.Equal("100", g.TextBoxDeltaP.Text)
                   Dim expected = {"70.37", "77.54", "86.54", "95.06", "64.21", "76.46"}
                   Dim names = {"Weymouth", "AGA Fully Turbulent", "Panhandle A", "Panhandle B", "Oliphant", "Ideal Gas - Isothermal"}
                   For i = 0 To 5
                       g.ComboBoxEq.SelectedItem = names(i)
                       g.ButtonCalc.PerformClick()
                       Assert.Equal(expected(i), g.TextBoxQ.Text)
                   Next
                   ' Re 745464 is below the Panhandle A range: its warning only.
                   Assert.Equal({GasDropStrings.GetError2PanhandleA()}, Ui.Messages.ToArray())
                   g.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub OutletPressureModeStepsDownWithAutoZ()
        ' Weymouth, P1 700 kPa, Q 60000 Sm³/d, P2 falls by 1000 Pa. At P2 622 kPa:
        ' Pm = 2/3·(1322 − 700·622/1322) = 661.77 kPa, Z = 1/(1 + 3e-5·661.77) = 0.98053,
        ' Q = 0.33614·229029·√((700² − 622²)/(1000·0.6·288.15·0.98053)) = 60042 > 60000;
        ' at 623 kPa it is 59679. So P2 = 6.22 bar(a), ΔP 78 kPa, v2 = 60000/86400·101325/622000/A = 13.77.
        Ui.Run(Sub()
                   Dim g = Open(1, "Weymouth")
                   g.CheckBoxAutoZ.Checked = True
                   g.TextBoxP1.Text = "7"
                   g.TextBoxQ.Text = "60"
                   g.ButtonCalc.PerformClick()
                   Assert.Equal("6.22", g.TextBoxP2.Text)
                   Assert.Equal("0.981", g.TextBoxZ.Text)
                   Assert.Equal("78", g.TextBoxDeltaP.Text)
                   Assert.Equal("13.77", g.TextBoxv2.Text)
                   g.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub InletPressureModeStepsUpWithSpitzglass()
        ' Spitzglass, P2 103 kPa(a), Q 4000 Sm³/d: Q = 0.821·√(ΔP·102.26⁵/(0.6·1000·(1 + 91.44/102.26
        ' + 0.00118·102.26))) = 2497.0·√ΔP (kPa), so ΔP = (4000/2497)² = 2.57 kPa; P1 rises by
        ' 1000 Pa until Q is passed: P1 = 106 kPa(a), ΔP 3 kPa. Below the 108.325 kPa limit: no warning.
        Ui.Run(Sub()
                   Dim g = Open(0, "Spitzglass")
                   g.ComboBoxP1.SelectedItem = "kPa(a)"
                   g.TextBoxP2.Text = "103"
                   g.TextBoxQ.Text = "4"
                   g.TextBoxZ.Text = "1"
                   g.ButtonCalc.PerformClick()
                   Assert.Equal("106", g.TextBoxP1.Text)
                   Assert.Equal("3", g.TextBoxDeltaP.Text)
                   Assert.Empty(Ui.Messages)
                   g.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub InletPressureModeEndsWhenTheEquationGivesNoFlow()
        ' AGA with an efficiency of 0 gives Q = 0 at every P1, which never exceeds 60000 Sm³/d:
        ' the run ends with the message and a blank P1 instead of stepping P1 for ever.
        Dim run = Threading.Tasks.Task.Run(Sub() Ui.Run(Sub()
                                                            Dim g = Open(0, "AGA Fully Turbulent")
                                                            g.TextBoxEff.Text = "0"
                                                            g.TextBoxP2.Text = "6"
                                                            g.TextBoxQ.Text = "60"
                                                            g.TextBoxZ.Text = "0.9"
                                                            g.ButtonCalc.PerformClick()
                                                            Assert.Equal({ErrorStrings.GetMissingData()}, Ui.Messages.ToArray())
                                                            Assert.Equal("", g.TextBoxP1.Text)
                                                            g.Close()
                                                        End Sub))
        Assert.True(run.Wait(TimeSpan.FromSeconds(60)), "Calculate did not return")
    End Sub

    <Fact>
    Public Sub MissingInputOrReversedPressuresGiveTheMessageAndBlankTheUnknown()
        Ui.Run(Sub()
                   Dim g = Open(2, "Weymouth")
                   g.TextBoxP1.Text = "7"
                   g.TextBoxP2.Text = "6"
                   g.TextBoxZ.Text = "0.9"
                   g.TextBoxD.Text = ""
                   g.ButtonCalc.PerformClick()
                   Assert.Equal({ErrorStrings.GetMissingData()}, Ui.Messages.ToArray())
                   Assert.Equal("", g.TextBoxQ.Text)
                   g.TextBoxD.Text = "4.026"
                   g.TextBoxP1.Text = "5"
                   g.ButtonCalc.PerformClick()
                   Assert.Equal(ErrorStrings.GetSymbolP1LessP2(), Ui.Messages(1))
                   g.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub DialogsFillRoughnessDiameterAndFittings()
        Ui.Run(Sub()
                   Dim g = Open(2, "Weymouth")
                   ' Galvanized iron, 0.152 mm, shown to 2 decimals in mm.
                   Ui.WhenShown(Of _Mat_Piping)(Sub(f)
                                                    f.ListView1.Items(6).Selected = True
                                                    f.Button1.PerformClick()
                                                End Sub)
                   Ui.Click(g.LabelEpsilon)
                   Assert.Equal("0.15", g.TextBoxEpsilon.Text)
                   ' 6" at 600#: 5.761 in inside.
                   Ui.WhenShown(Of _PipingClass)(Sub(f)
                                                     f.ListBoxDn.SelectedIndex = 5
                                                     f.ListBoxRating.SelectedItem = "600#"
                                                     f.Button1.PerformClick()
                                                 End Sub)
                   Ui.Click(g.LabelD)
                   Assert.Equal("5.76", g.TextBoxD.Text)
                   ' Two standard 90° elbows (20 each) and a swing check (135), one elbow removed: 155.
                   Ui.WhenShown(Of _Fittings_L)(Sub(f)
                                                    For Each row In {1, 1, 15}
                                                        f.ListView1.Items(row).Selected = True
                                                        Ui.Click(f.ListView1)
                                                    Next
                                                    f.ListView2.Items(0).Selected = True
                                                    Ui.Click(f.ListView2)
                                                    f.Button1.PerformClick()
                                                End Sub)
                   Ui.Click(g.LabelLacc2)
                   Assert.Equal("155", g.TextBoxLacc.Text)
                   ' Each dialog, once closed, leaves the calculator usable again.
                   Assert.True(g.Enabled)
                   g.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub TitleBlockSaveNewAndLoadRestoreTheCase()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "gasdrop-" & Guid.NewGuid().ToString("N") & ".dpg")
        Dim titles = {"ACME", "Plant 2", "P-100", "GL-07", "01/02/24", "JD"}
        Dim shown As String() = Nothing
        Try
            Ui.Run(Sub()
                       Dim g = Open(2, "Panhandle B")
                       g.TextBoxP1.Text = "7"
                       g.TextBoxP2.Text = "6"
                       g.TextBoxZ.Text = "0.9"
                       g.TextBoxD.Text = "6"
                       g.TextBoxEpsilon.Text = "0.05"
                       g.TextBoxLacc.Text = "40"
                       g.ButtonCalc.PerformClick()
                       Dim q = g.TextBoxQ.Text
                       Ui.WhenShown(Of _TitleBlockManager)(Sub(f)
                                                               f.TextBoxCliente.Text = titles(0)
                                                               f.TextBoxUbicacion.Text = titles(1)
                                                               f.TextBoxProyecto.Text = titles(2)
                                                               f.TextBoxTag.Text = titles(3)
                                                               f.TextBoxFecha.Text = titles(4)
                                                               f.TextBoxAutor.Text = titles(5)
                                                               f.ButtonOK.PerformClick()
                                                           End Sub)
                       g.ToolStripButtonTitle.PerformClick()
                       Ui.FileAnswer = path
                       g.ToolStripButtonSave.PerformClick()
                       g.ToolStripButtonNew.PerformClick()
                       Assert.Equal({"", "", "", ""}, {g.TextBoxP1.Text, g.TextBoxQ.Text, g.TextBoxD.Text, g.TextBoxLacc.Text})
                       g.ToolStripButtonLoad.PerformClick()
                       Assert.Equal({"7", "6", "15", "0.9", "0.6", "0.01", "1.3", "6", "1000", "0.05", "40", "0.88"},
                                    {g.TextBoxP1.Text, g.TextBoxP2.Text, g.TextBoxT.Text, g.TextBoxZ.Text, g.TextBoxSG.Text, g.TextBoxMu.Text, g.TextBoxCpCv.Text,
                                     g.TextBoxD.Text, g.TextBoxL.Text, g.TextBoxEpsilon.Text, g.TextBoxLacc.Text, g.TextBoxEff.Text})
                       Assert.Equal("Panhandle B", g.ComboBoxEq.Text)
                       Assert.Equal(q, g.TextBoxQ.Text)
                       ' The loaded case computes again to the same flow.
                       g.TextBoxQ.Text = ""
                       g.ButtonCalc.PerformClick()
                       Assert.Equal(q, g.TextBoxQ.Text)
                       Ui.WhenShown(Of _TitleBlockManager)(Sub(f)
                                                               shown = {f.TextBoxCliente.Text, f.TextBoxUbicacion.Text, f.TextBoxProyecto.Text, f.TextBoxTag.Text, f.TextBoxFecha.Text, f.TextBoxAutor.Text}
                                                               f.ButtonOK.PerformClick()
                                                           End Sub)
                       g.ToolStripButtonTitle.PerformClick()
                       g.Close()
                   End Sub)
            Assert.Equal(titles, shown)
        Finally
            File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub LoadingAnotherFileGivesTheOpenCaseMessage()
        ' The command line calls CargoArchivo the same way with the file's path.
        Dim path = IO.Path.GetTempFileName()
        Try
            Using w As New BinaryWriter(File.Create(path))
                w.Write("Belvitia LiqDrop - Tipo 1")
            End Using
            Ui.Run(Sub()
                       Ui.Press(Forms.MainForm.MetroButtonGasDrop)
                       Forms.GasDrop.CargoArchivo(path)
                       Assert.Equal({ErrorStrings.GetOpenCase()}, Ui.Messages.ToArray())
                       Forms.GasDrop.Close()
                   End Sub)
        Finally
            File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub ACaseHeldOpenForReadingLoadsAndACutOneGivesTheOpenCaseMessage()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "gasdrop-" & Guid.NewGuid().ToString("N") & ".dpg")
        Try
            Ui.Run(Sub()
                       Dim g = Open(2, "Panhandle B")
                       g.TextBoxP1.Text = "7"
                       g.TextBoxP2.Text = "6"
                       g.TextBoxZ.Text = "0.9"
                       g.ButtonCalc.PerformClick()
                       Ui.FileAnswer = path
                       g.ToolStripButtonSave.PerformClick()
                       g.ToolStripButtonNew.PerformClick()
                       ' Another program reads the case, so it may be opened for reading only, as a
                       ' read-only file is.
                       Using held As New FileStream(path, FileMode.Open, FileAccess.Read, FileShare.Read)
                           g.ToolStripButtonLoad.PerformClick()
                       End Using
                       Assert.Equal({"7", "6"}, {g.TextBoxP1.Text, g.TextBoxP2.Text})
                       ' Cut after the header and the first fields.
                       Using cut As New FileStream(path, FileMode.Open)
                           cut.SetLength(60)
                       End Using
                       g.ToolStripButtonLoad.PerformClick()
                       Assert.Equal(ErrorStrings.GetOpenCase(), Ui.Messages.Last())
                       g.Close()
                   End Sub)
        Finally
            File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub PipeClassTableGivesDiametersThicknessScheduleAndPressure()
        ' 3" at 300#: inside 3.068 in, outside 0.0889 m = 3.5 in, wall (3.5 − 3.068)/2 = 0.216 in,
        ' schedule 40, 5203445 Pa(a) at 38 °C = (5203445 − 101325)/98066.5 = 52.03 kgf/cm²(g).
        ' Schedule 80XS, 80S instead: 2.9 in inside, wall 0.3 in, no rating values. Then 4": no
        ' schedule yet, so no inside diameter and no wall; 40ST, 40S: 4.026 in, wall 0.237 in.
        Dim seen As String() = Nothing
        Ui.Run(Sub()
                   Ui.WhenShown(Of _PipingClass)(Sub(f)
                                                     f.ListBoxDn.SelectedIndex = 3
                                                     f.ListBoxRating.SelectedItem = "300#"
                                                     Dim rating = {f.TextBoxDi.Text, f.ComboBoxDi.Text, f.TextBoxDe.Text, f.TextBoxt.Text, f.TextBoxSch.Text, f.TextBoxPat38.Text}
                                                     f.ListBoxSchedule.SelectedItem = "80XS, 80S"
                                                     seen = rating.Concat({f.TextBoxDi.Text, f.TextBoxt.Text, f.TextBoxPat38.Text}).ToArray()
                                                     f.ListBoxDn.SelectedIndex = 4
                                                     seen = seen.Concat({f.TextBoxDi.Text, f.TextBoxt.Text}).ToArray()
                                                     f.ListBoxSchedule.SelectedItem = "40ST, 40S"
                                                     seen = seen.Concat({f.TextBoxDi.Text, f.TextBoxt.Text}).ToArray()
                                                     f.Button1.PerformClick()
                                                 End Sub)
                   Ui.Press(Forms.MainForm.MetroButtonTypicalPiping)
               End Sub)
        Assert.Equal({"3.07", "in", "3.5", "0.22", "40", "52.03", "2.9", "0.3", "N/A", "", "", "4.03", "0.24"}, seen)
    End Sub
End Class
