
''' <summary>Expansion vessel, two-phase line, flare header and pump power, each opened from the main window.</summary>
Public Class ExpSizeHeaderPumpTests

    <Fact>
    Public Sub ExpansionVesselTakesPipeVolumeFromItsDialogAndFindsTheStandardSize()
        Ui.Run(Sub()
                   Ui.Press(Forms.MainForm.MetroButtonExpSize)
                   Dim f = Forms.ExpSize
                   ' Segment 1 from the pipe class dialog shown in mm: 10" sch 40, Di 10.02 in = 0.254508 m,
                   ' 100 m: π/4·0.254508²·100 = 5.0874 m³. Segment 2 typed: 6 in, 50 m: π/4·0.1524²·50 =
                   ' 0.9121 m³. Total 5.9994 m³, shown and used as 6 m³.
                   Dim diameterShown As String = Nothing
                   Ui.WhenShown(Of ExpSize_PipingVolume)(Sub(d)
                                                             d.ComboBoxD.SelectedIndex = 0
                                                             d.ComboBoxL.SelectedIndex = 0
                                                             Ui.WhenShown(Of _PipingClass)(Sub(p)
                                                                                               p.ComboBoxDi.SelectedIndex = 1
                                                                                               p.ListBoxDn.SelectedIndex = 7
                                                                                               p.ListBoxSchedule.SelectedIndex = 4
                                                                                               p.Button1.PerformClick()
                                                                                           End Sub)
                                                             Ui.Click(d.LabelD)
                                                             diameterShown = d.TextBoxD.Text
                                                             d.TextBoxL.Text = "100"
                                                             d.ButtonAdd.PerformClick()
                                                             d.TextBoxD.Text = "6"
                                                             d.TextBoxL.Text = "50"
                                                             d.ButtonAdd.PerformClick()
                                                             d.ButtonOK.PerformClick()
                                                         End Sub)
                   Ui.Click(f.LabelVolPip)
                   Assert.Equal({"10.02", "6"}, {diameterShown, f.TextBoxVolTotal.Text})
                   f.ComboBoxD.SelectedIndex = 0
                   f.ComboBoxH.SelectedIndex = 0
                   f.TextBoxHLL.Text = "80"
                   f.TextBoxLLL.Text = "20"
                   f.TextBoxRelHD.Text = "3.8"
                   ' Horizontal, segment area between 20 % and 80 % of D = 0.56175·D². First D (24..66 in)
                   ' with a length (5..25 ft) of L/D < 3.8 and volume > 6: 48 in needs 25 ft (L/D 6.25),
                   ' 54 in needs 20 ft (4.44); 60 in (1.524 m): 0.56175·2.3226 = 1.3047 m² needs L > 4.60 m,
                   ' so 17.5 ft = 210 in (L/D 3.5, 6.96 m³).
                   f.ButtonCalc.PerformClick()
                   Assert.Equal({"60", "210"}, {f.TextBoxD.Text, f.TextBoxH.Text})
                   ' Vertical, π/4·D²·H·0.6: 60 in needs 20 ft (H/D 4); 66 in (1.6764 m): 1.3243 m² needs
                   ' H > 4.53 m, so 15 ft = 180 in (H/D 2.73, 6.05 m³).
                   f.RadioButtonVert.Checked = True
                   f.ButtonCalc.PerformClick()
                   Assert.Equal({"66", "180"}, {f.TextBoxD.Text, f.TextBoxH.Text})
                   Assert.Empty(Ui.Messages)
                   ' H/D below 1: the largest, 66 in × 5 ft, holds 2.02 m³ only.
                   f.TextBoxRelHD.Text = "1"
                   f.ButtonCalc.PerformClick()
                   Assert.Equal({ExpSizeStrings.StringNingunoEncontrado}, Ui.Messages)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ExpansionVesselTotalFollowsVolumesSetBackToZero()
        Ui.Run(Sub()
                   Ui.Press(Forms.MainForm.MetroButtonExpSize)
                   Dim f = Forms.ExpSize
                   For Each c In {f.ComboBoxVolPip, f.ComboBoxVolAdic, f.ComboBoxVolTotal, f.ComboBoxD, f.ComboBoxH}
                       c.SelectedIndex = 0
                   Next
                   f.TextBoxHLL.Text = "80"
                   f.TextBoxLLL.Text = "20"
                   f.TextBoxRelHD.Text = "3.8"
                   f.TextBoxVolPip.Text = "5"
                   Assert.Equal("5", f.TextBoxVolTotal.Text)
                   ' Both volumes back to zero: total 0, so the first size with L/D < 3.8 holds it,
                   ' 24 in × 5 ft = 60 in (L/D 2.5).
                   f.TextBoxVolPip.Text = "0"
                   f.TextBoxVolAdic.Text = "0"
                   f.ButtonCalc.PerformClick()
                   Assert.Equal({"0", "24", "60"}, {f.TextBoxVolTotal.Text, f.TextBoxD.Text, f.TextBoxH.Text})
                   Assert.Empty(Ui.Messages)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub TwoPhaseLineWithZTypedThenComputed()
        Ui.Run(Sub()
                   Ui.Press(Forms.MainForm.MetroButtonTwoSize)
                   Dim f = Forms.TwoSize
                   For Each c In {f.ComboBoxQg, f.ComboBoxQl, f.ComboBoxRho, f.ComboBoxP, f.ComboBoxT, f.ComboBoxRhoM, f.ComboBoxVe}
                       c.SelectedIndex = 0
                   Next
                   f.ComboBoxA.SelectedIndex = 2
                   f.TextBoxQg.Text = "10"
                   f.TextBoxSG.Text = "0.65"
                   f.TextBoxZ.Text = "0.9"
                   f.TextBoxQl.Text = "50"
                   f.TextBoxRho.Text = "800"
                   f.TextBoxP.Text = "5"
                   f.TextBoxT.Text = "40"
                   f.TextBoxC.Text = "100"
                   ' P = 5 kgf/cm²(g) = 591657.5 Pa = 85.813 psi; T = 313.15 K = 563.67 °R;
                   ' R = (10000 Sm³/d = 4.0873 ft³/s) / (50 m³/h = 0.087358 bbl/s) = 46.788 ft³/bbl.
                   ' ρm = (12409·0.8·85.813 + 2.7·46.788·0.65·85.813) / (198.7·85.813 + 46.788·563.67·0.9)
                   '    = 858926 / 40787 = 21.059 lb/ft³ = 337.33 kg/m³; Ve = 100/√21.059 = 21.79 ft/s = 6.64 m/s;
                   ' A = (9.35 + 0.9·46.788·563.67/(21.25·85.813)) / 21.79 · 7.5478 Mbbl/d = 7.747 in² = 4998.07 mm²;
                   ' D = √(4A/π) = 3.14 in, nominal 4.
                   f.ButtonCalc.PerformClick()
                   Assert.Equal({"337.33", "6.64", "4998.07", "4"}, {f.TextBoxRhoM.Text, f.TextBoxVe.Text, f.TextBoxA.Text, f.TextBoxD.Text})
                   ' Computed Z below 801 kPa: 1/(1 + 3e-5·591.66) = 0.9826; ρm = 858926/(17051 + 46.788·563.67·0.9826)
                   ' = 858926/42964 = 19.99 lb/ft³ = 320.24 kg/m³; Ve = 6.82 m/s; A = 5129.75 mm².
                   f.CheckBoxAutoZ.Checked = True
                   f.ButtonCalc.PerformClick()
                   Assert.Equal({"0.983", "320.24", "6.82", "5129.75", "4"}, {f.TextBoxZ.Text, f.TextBoxRhoM.Text, f.TextBoxVe.Text, f.TextBoxA.Text, f.TextBoxD.Text})
                   Assert.Empty(Ui.Messages)
                   f.TextBoxC.Text = ""
                   f.ButtonCalc.PerformClick()
                   Assert.Equal({ErrorStrings.GetSymbolC()}, Ui.Messages)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub FlareHeaderListsTheMaximumFlowPerSizeAtTheMachNumber()
        Ui.Run(Sub()
                   Ui.Press(Forms.MainForm.MetroButtonHeaderRate)
                   Dim f = Forms.HeaderRate
                   For Each c In {f.ComboBoxP, f.ComboBoxT, f.ComboBoxVs, f.ComboBoxV}
                       c.SelectedIndex = 0
                   Next
                   f.ComboBoxUnidades.SelectedIndex = 4
                   f.TextBoxP.Text = "1"
                   f.TextBoxT.Text = "15"
                   f.TextBoxSG.Text = "1"
                   f.TextBoxk.Text = "1.4"
                   f.TextBoxZ.Text = "1"
                   f.TextBoxMa.Text = "0.5"
                   ' P = 1 kgf/cm²(g) = 199391.5 Pa, T = 288.15 K. a = √(1.4·8314.472·288.15/28.97) = 340.26 m/s;
                   ' v = 0.5·a = 170.13 m/s; ρ = 199391.5·0.02897/(8.314472·288.15) = 2.4110 kg/m³,
                   ' ρv² = 69787 Pa. 30 in: π/4·0.762²·170.13 = 77.589 m³/s ·86400·(199391.5/101325)
                   ' = 13191390 Sm³/d = 465849.0 MSCFD (28.3168 Sm³/d each).
                   f.Button1.PerformClick()
                   Assert.Equal({"340.26", "170.13", "69787"}, {f.TextBoxVs.Text, f.TextBoxV.Text, f.TextBoxPV2.Text})
                   Assert.Equal(15, f.ListView1.Items.Count)
                   Assert.Equal({"30", "465849"}, {f.ListView1.Items(14).Text, f.ListView1.Items(14).SubItems(1).Text})
                   Assert.Empty(Ui.Messages)
                   f.TextBoxMa.Text = "1"
                   f.Button1.PerformClick()
                   Assert.Equal({ErrorStrings.GetSymbolMa()}, Ui.Messages)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub PumpPowerFromPressureRiseAndFromSuctionAndDischargeInEachPowerUnit()
        Ui.Run(Sub()
                   Ui.Press(Forms.MainForm.MetroButtonPumpPower)
                   Dim f = Forms.PumpPower
                   For Each c In {f.ComboBoxQ, f.ComboBoxDP, f.ComboBoxP1, f.ComboBoxP2, f.ComboBoxP}
                       c.SelectedIndex = 0
                   Next
                   ' Q = 36 m³/h = 0.01 m³/s, ΔP = 10 kgf/cm² = 980665 Pa, 70 %:
                   ' 0.01·980665/0.7 = 14009.5 W = 14.01 kW = 14009.5/745.69987 = 18.79 HP.
                   f.TextBoxQ.Text = "36"
                   f.TextBoxDP.Text = "10"
                   f.Button1.PerformClick()
                   Assert.Equal("14009.5", f.TextBoxP.Text)
                   f.ComboBoxP.SelectedIndex = 1
                   Assert.Equal("14.01", f.TextBoxP.Text)
                   f.ComboBoxP.SelectedIndex = 2
                   Assert.Equal("18.79", f.TextBoxP.Text)
                   ' P1 = 1, P2 = 11 kgf/cm²(g): the same 980665 Pa rise, at 50 %: 19613.3 W = 26.3 HP.
                   f.RadioButtonP1P2.Checked = True
                   f.TextBoxP1.Text = "1"
                   f.TextBoxP2.Text = "11"
                   f.TextBoxEff.Text = "50"
                   f.Button1.PerformClick()
                   Assert.Equal("26.3", f.TextBoxP.Text)
                   Assert.Empty(Ui.Messages)
                   ' Discharge below suction.
                   f.TextBoxP2.Text = "0.5"
                   f.Button1.PerformClick()
                   Assert.Equal({ErrorStrings.GetMissingData()}, Ui.Messages)
                   Assert.Equal("", f.TextBoxP.Text)
                   f.Close()
               End Sub)
    End Sub
End Class
