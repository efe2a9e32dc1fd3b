Imports System.IO

''' <summary>
''' Separator sizing. Common case: gas SG 0.65, Z 0.9, P 50 bar(a) = 5e6 Pa,
''' T 40 °C = 313.15 K, μg 0.012 cP, ρl 800 kg/m³, μl 1 cP, light liquid retention 5 min = 300 s.
''' ρg = P·0.02897·SG/(8.314472·T·Z) = 94152.5/2343.30 = 40.18 kg/m³;
''' AlfaG = P·288.15/(T·Z·101325) = 50.452.
''' </summary>
Public Class SepRateTests

    ''' <summary>Opens a new separator calculator from the main window.</summary>
    Friend Shared Function Open() As SepRate
        ' Clearing Forms.SepRate before the button press makes Forms.SepRate hold a newly opened
        ' calculator, so no state from an earlier test is reused.
        Forms.SepRate = Nothing
        Ui.Press(Forms.MainForm.MetroButtonSepRate)
        Return Forms.SepRate
    End Function

    ''' <summary>
    ''' Types the summary's fluid data. Type and internals are chosen first, and geometry is left to
    ''' the caller because it differs with orientation. TextBoxT gets no unit here; the summary
    ''' reads its 40 as °C (313.15 K).
    ''' </summary>
    Private Shared Sub Fill(f As SepRate, type As String, internals As String)
        f.ComboTipoSep.SelectedItem = type
        f.ComboBoxME.SelectedItem = internals
        f.TextBoxSG.Text = "0.65"
        f.TextBoxZ.Text = "0.9"
        f.ComboBoxP.SelectedItem = "bar(a)"
        f.TextBoxP.Text = "50"
        f.TextBoxT.Text = "40"
        f.TextBoxMug.Text = "0.012"
        f.TextBoxRhol.Text = "800"
        f.TextBoxMul.Text = "1"
        f.TextBoxTauL.Text = "5"
    End Sub

    ' Vertical vessel, D 36 in = 0.9144 m, H 3 m, NLL 0.9 m, horizontal pad with k 0.1 m/s.
    Friend Shared Sub FillVertical(f As SepRate)
        ' The K factor goes on the ME1 internals form that belongs to a vertical vessel with a
        ' horizontal pad, not on the calculator.
        Fill(f, SepRateStrings.GetTipoVert2F(), SepRateStrings.GetIntHorizontal())
        f.TextBoxDi.Text = "36"
        f.TextBoxH.Text = "3"
        f.TextBoxNLL.Text = "0.9"
        ' K 0.1 m/s is the factor behind the existing comment's Vmax = 0.1 · √((800 − 40.18) /
        ' 40.18).
        Forms.SepRate_ME1.TextBoxk.Text = "0.1"
    End Sub

    Private Shared Function Messages(f As SepRate) As List(Of String)
        ' Texts of the calculator's own message list in display order, for the equality and Last
        ' checks.
        Return f.ListViewMsgs.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToList()
    End Function

    <Fact>
    Public Sub RatingComputesCapacitiesAndNozzlesAndStopsOnAnEmptyInput()
        Ui.Run(Sub()
                   Dim f = Open()
                   FillVertical(f)
                   f.TextBoxSG.Text = ""
                   f.ButtonGo.PerformClick()
                   ' The run stops at the first empty input: start, the SG symbol, then
                   ' GetMsgAlto, with no capacities computed.
                   Assert.Equal({SepRateStrings.GetMsgIniciando(), ErrorStrings.GetSymbolSg(), SepRateStrings.GetMsgAlto()}, Messages(f))
                   ' The failed run leaves tab 2 selected; the retry selects tab 0 again before
                   ' pressing ButtonGo.
                   Assert.Equal(2, f.TabControl1.SelectedIndex)
                   Assert.Equal("", f.TextBoxQg.Text)

                   ' Pad area π/4·0.9144² = 0.65669 m²; Vmax = 0.1·√((800 − 40.18)/40.18) = 0.43486 m/s;
                   ' Qg = 0.43486·0.65669·86400·50.452 = 1 244 823 Sm³/d = 1244.82 MSm³/d.
                   ' Ql = 0.65669·0.9/300 = 0.0019701 m³/s = 7.09 m³/h. Inlet: erosional diameter
                   ' 0.142 m (5.6 in) → 6; outlet: first 0.1-in step with v < 3.5 m/s and ΔP < 45 kPa
                   ' per 100 m is 1.7 in → 2.
                   f.TextBoxSG.Text = "0.65"
                   f.TabControl1.SelectTab(0)
                   f.ButtonGo.PerformClick()
                   ' Qg is shown in thousands of Sm³/d with two decimals: 1 244 823 / 1000 =
                   ' 1244.82.
                   Assert.Equal("1244.82", f.TextBoxQg.Text)
                   ' 0.0019701 · 3600 = 7.092 → 7.09 m³/h.
                   Assert.Equal("7.09", f.TextBoxQl.Text)
                   Assert.Equal("6", f.TextBoxNozzleIn.Text)
                   Assert.Equal("2", f.TextBoxNozzleOutL.Text)
                   ' The gas density line ends in " kg/m³." with two decimals.
                   Assert.Contains(SepRateStrings.GetStringDensGas() & "40.18 kg/m³.", Messages(f))
                   ' A complete run ends the list with GetMsgFin.
                   Assert.Equal(SepRateStrings.GetMsgFin(), Messages(f).Last())

                   ' Horizontal three-phase, no internals: D 60 in = 1.524 m, L 6 m, Le 5 m,
                   ' NLL 0.762 m, INLL 0.3 m, ρh 1000, μh 0.5 cP, heavy retention 5 min,
                   ' droplet 150 µm, 80 % of Vt. Segments: A(INLL) = 0.25388 m², A(NLL) = π/4·D²/2
                   ' = 0.91207 m², light band 0.65819 m², gas 0.91207 m².
                   ' Ql = 0.65819·5/300 = 39.49 m³/h; Qh = 0.25388·5/300 = 15.23 m³/h.
                   ' Vt: Cd 0.34 → 0.330 m/s, Re = 40.18·150e-6·Vt/1.2e-5 → Cd 0.718 → 0.227 → … →
                   ' Cd 0.8649, Vt 0.2071 m/s (g = 9.80665); adopted 0.8·0.2071 = 0.1657 m/s.
                   ' Qg = 0.1657·5·0.91207/(1.524 − 0.762)·86400·50.452 = 4321.81 MSm³/d.
                   ' Nozzles: inlet 0.276 m → 12; light 3.2 in → 4; heavy 2.3 in → 3.
                   Fill(f, SepRateStrings.GetTipoHor3F(), SepRateStrings.GetIntNinguno())
                   ' The same form is reused: Fill switches the type and internals, and the
                   ' geometry of the vertical case is overwritten here.
                   f.TextBoxDi.Text = "60"
                   f.TextBoxH.Text = "6"
                   f.TextBoxHe.Text = "5"
                   f.TextBoxNLL.Text = "0.762"
                   f.TextBoxINLL.Text = "0.3"
                   ' The heavy phase must be denser than the light one; the verification test
                   ' shows the message when it is not.
                   f.TextBoxRhoh.Text = "1000"
                   f.TextBoxMuh.Text = "0.5"
                   f.TextBoxTauH.Text = "5"
                   ' With no internals the gas limit comes from the droplet's terminal velocity,
                   ' so droplet size and the percentage of Vt go into the ME5 form.
                   Forms.SepRate_ME5.TextBoxDd.Text = "150"
                   Forms.SepRate_ME5.TextBoxVcoeff.Text = "80"
                   f.ButtonGo.PerformClick()
                   Assert.Equal("4321.81", f.TextBoxQg.Text)
                   Assert.Equal("39.49", f.TextBoxQl.Text)
                   Assert.Equal("15.23", f.TextBoxQh.Text)
                   ' The terminal velocity is listed to three decimals, 0.2071 → 0.207.
                   Assert.Contains(SepRateStrings.GetStringVtermOutput() & "0.207 m/s.", Messages(f))
                   ' The adopted 80 % value is listed to two: 0.8 · 0.2071 = 0.1657 → 0.17.
                   Assert.Contains(SepRateStrings.GetStringVt() & "0.17 m/s.", Messages(f))
                   ' All three nozzle boxes are filled for a three-phase vessel.
                   Assert.Equal({"12", "4", "3"}, {f.TextBoxNozzleIn.Text, f.TextBoxNozzleOutL.Text, f.TextBoxNozzleOutH.Text})
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub VerificationListsEachInconsistentInputOfAThreePhaseVessel()
        Ui.Run(Sub()
                   Dim f = Open()
                   Fill(f, SepRateStrings.GetTipoHor3F(), SepRateStrings.GetIntNinguno())
                   ' Every input is filled, so the run stops at the consistency checks and not at
                   ' an empty box.
                   Forms.SepRate_ME5.TextBoxDd.Text = "150"
                   f.TextBoxDi.Text = "60"
                   f.TextBoxH.Text = "6"
                   f.TextBoxHe.Text = "5"
                   f.TextBoxNLL.Text = "2"
                   f.TextBoxINLL.Text = "2.5"
                   f.TextBoxRhoh.Text = "700"
                   f.TextBoxMuh.Text = "0.5"
                   f.TextBoxTauH.Text = "5"
                   f.ButtonGo.PerformClick()
                   ' NLL 2 m ≥ D 1.524 m; ρh 700 ≤ ρl 800; INLL 2.5 m ≥ NLL 2 m.
                   Assert.Equal({SepRateStrings.GetMsgIniciando(), SepRateStrings.GetErrorNllMajD(), SepRateStrings.GetErrorRhoLh(),
                                 SepRateStrings.GetErrorInllMajNll(), SepRateStrings.GetMsgAlto()}, Messages(f))
                   ' All three checks run before the stop, each adding its own line, but the
                   ' dialog gets a single GetMissingData for the whole run.
                   Assert.Equal(ErrorStrings.GetMissingData(), Ui.Messages.Single())
                   ' After a stop, no capacity is written.
                   Assert.Equal("", f.TextBoxQg.Text)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub InternalsLabelOpensTheDialogOfTheOrientationAndItsListReturnsK()
        Ui.Run(Sub()
                   Dim f = Open()
                   ' Vertical vessel, horizontal pad → ME1 → mesh list; first row K 0.35 ft/s = 0.10668 m/s.
                   f.ComboTipoSep.SelectedItem = SepRateStrings.GetTipoVert2F()
                   f.ComboBoxME.SelectedItem = SepRateStrings.GetIntHorizontal()
                   ' rows is written inside the dialog handlers and read once the label click has
                   ' returned.
                   Dim rows As Integer
                   ' Two handlers are prepared before LabelME is clicked. The ME1 handler opens
                   ' the mesh list through its Labelk. The list handler selects and confirms the
                   ' first row, and only then does ME1's OK run, so the chosen K is in place when
                   ' ME1 closes.
                   Ui.WhenShown(Of SepRate_ME1)(Sub(d)
                                                    Ui.Click(d.Labelk)
                                                    d.ButtonOK.PerformClick()
                                                End Sub)
                   Ui.WhenShown(Of SepRate_MEH)(Sub(d)
                                                    rows = d.ListView.Items.Count
                                                    d.ListView.Items(0).Selected = True
                                                    d.ButtonOK.PerformClick()
                                                End Sub)
                   Ui.Click(f.LabelME)
                   Assert.Equal(10, rows)
                   Assert.Equal(0.10668, Forms.SepRate_ME1.KFactor, 6)

                   ' Horizontal vessel, vertical vanes → ME3 → vane list; row 2 K 0.65 ft/s = 0.19812 m/s.
                   f.ComboTipoSep.SelectedItem = SepRateStrings.GetTipoHor2F()
                   f.ComboBoxME.SelectedItem = SepRateStrings.GetIntVertical()
                   ' ME3 confirms with ButtonGo, not ButtonOK.
                   Ui.WhenShown(Of SepRate_ME3)(Sub(d)
                                                    Ui.Click(d.Labelk)
                                                    d.ButtonGo.PerformClick()
                                                End Sub)
                   Ui.WhenShown(Of SepRate_MEV)(Sub(d)
                                                    rows = d.ListView.Items.Count
                                                    ' Row index 2 is the third vane entry: K 0.65 ft/s.
                                                    d.ListView.Items(2).Selected = True
                                                    d.ButtonOK.PerformClick()
                                                End Sub)
                   Ui.Click(f.LabelME)
                   Assert.Equal(4, rows)
                   Assert.Equal(0.19812, Forms.SepRate_ME3.KFactor, 6)

                   ' Horizontal vessel, horizontal pad (ME4), D 60 in = 1.524 m: X = D/4 = 0.381 m,
                   ' chord = 1.524·sin(acos(0.381/0.762)) = 1.3198 m, W = L = chord/2 = 0.6599 m,
                   ' A = 0.4355 m², however often the diameter and level are retyped.
                   f.ComboBoxME.SelectedItem = SepRateStrings.GetIntHorizontal()
                   ' The ME4 area follows the typed diameter and level without ButtonGo. 0.381 m
                   ' is half the 0.762 m radius, so acos(0.5) = 60° and 1.524 · sin 60° = 1.3198
                   ' m. 0.6599² = 0.43547 m², compared to three decimals.
                   f.TextBoxDi.Text = "60"
                   f.TextBoxNLL.Text = "0.762"
                   Assert.Equal(0.435, Forms.SepRate_ME4.Area, 3)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub DesignAssistantLoopsTheStandardSizesAndCopiesTheChosenOne()
        Ui.Run(Sub()
                   Dim f = Open()
                   Fill(f, SepRateStrings.GetTipoVert2F(), SepRateStrings.GetIntHorizontal())
                   ' K again goes on ME1, because this is the vertical type with a horizontal pad.
                   Forms.SepRate_ME1.TextBoxk.Text = "0.1"
                   ' Required 1000 MSm³/d and 5 m³/h. Pairs with 3 ≤ 12·H/D ≤ 6 (D 24…66 in, H 5…25 ft):
                   ' 2 + 4 + 4 + 4 + 5 + 5 + 5 + 4 = 33 rows. Row 6 is D 36 in, H 10 ft = 3.048 m,
                   ' NLL 0.3·H = 0.9144 m: gas as in the rating test, 1 244 823/1 000 000 → 124 %;
                   ' liquid π/4·0.9144²·0.9144/300 = 7.206 m³/h → 144 %, so the row is OK.
                   Dim cells As String() = Nothing
                   Dim count As Integer
                   ' The assistant handler types the required flows, runs the sweep with Button1,
                   ' and records the row count and row 6's cells. It then selects row 6 and
                   ' confirms. It runs when choosing the design mode opens the assistant.
                   Ui.WhenShown(Of SepRate_DesignAssistant)(Sub(d)
                                                                d.TextBoxQg.Text = "1000"
                                                                d.TextBoxQl.Text = "5"
                                                                d.Button1.PerformClick()
                                                                count = d.ListViewMsgs.Items.Count
                                                                ' Row 6 cells: D in inches, H in feet, the ratio 12
                                                                ' · 10 / 36 = 3.33 → 3.3, the gas and liquid
                                                                ' percentages, and the OK flag.
                                                                cells = d.ListViewMsgs.Items(6).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text).ToArray()
                                                                d.ListViewMsgs.Items(6).Selected = True
                                                                d.ButtonOK.PerformClick()
                                                            End Sub)
                   f.ComboBoxMethod.SelectedItem = SepRateStrings.GetModoDiseno()
                   Assert.Equal(33, count)
                   Assert.Equal({"36", "10", "3.3", "124", "144", "OK"}, cells)
                   ' Confirming copies the size back in metres: 3.048 → 3.05 and 0.9144 → 0.91.
                   Assert.Equal({"36", "3.05", "0.91"}, {f.TextBoxDi.Text, f.TextBoxH.Text, f.TextBoxNLL.Text})
                   Assert.Equal("1244.82", f.TextBoxQg.Text)
                   ' The copied size is rated at once: liquid 7.206 → 7.21 m³/h.
                   Assert.Equal("7.21", f.TextBoxQl.Text)
                   ' After copying, the method combo is back on rating mode.
                   Assert.Equal(SepRateStrings.GetModoRating(), f.ComboBoxMethod.SelectedItem)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub DesignAssistantCopiesTheEffectiveLengthOfTheChosenHorizontalSize()
        Ui.Run(Sub()
                   Dim f = Open()
                   Fill(f, SepRateStrings.GetTipoHor2F(), SepRateStrings.GetIntHorizontal())
                   ' For a horizontal vessel with a horizontal pad, K goes on ME4.
                   Forms.SepRate_ME4.TextBoxk.Text = "0.1"
                   ' The sweep ends on D 66 in, L 25 ft (Le 24 ft = 7.32 m). Row 6 is D 36 in,
                   ' L 10 ft = 3.048 m: Le = L − 1 ft = 2.7432 m, NLL = D/2 = 0.4572 m.
                   Ui.WhenShown(Of SepRate_DesignAssistant)(Sub(d)
                                                                d.TextBoxQg.Text = "1000"
                                                                d.TextBoxQl.Text = "5"
                                                                d.Button1.PerformClick()
                                                                d.ListViewMsgs.Items(6).Selected = True
                                                                d.ButtonOK.PerformClick()
                                                            End Sub)
                   f.ComboBoxMethod.SelectedItem = SepRateStrings.GetModoDiseno()
                   ' Copied and rounded: 3.048 → 3.05, 2.7432 → 2.74, 0.4572 → 0.46.
                   Assert.Equal({"36", "3.05", "2.74", "0.46"}, {f.TextBoxDi.Text, f.TextBoxH.Text, f.TextBoxHe.Text, f.TextBoxNLL.Text})
                   ' EffectiveLength keeps the unrounded 2.7432 m while the box shows 2.74.
                   Assert.Equal(2.7432, f.EffectiveLength, 6)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub StandardSizeWritesDiameterHeightAndLevels()
        Ui.Run(Sub()
                   Dim f = Open()
                   f.ComboTipoSep.SelectedItem = SepRateStrings.GetTipoVert3F()
                   ' D 48 in, H 15 ft = 4.572 m (H/D = 180/48 = 3.75 → 3.8); vertical levels:
                   ' NLL 0.3·4.572 = 1.372 m, INLL 0.15·4.572 = 0.686 m.
                   Dim ratio As String = Nothing
                   ' The handler picks D and H from the two list boxes, reads the ratio the dialog
                   ' shows, and confirms with Button1.
                   Ui.WhenShown(Of SepRate_StdSizes)(Sub(d)
                                                         ' The selection succeeds with the Double 48.0, so
                                                         ' the list boxes hold numbers, not strings.
                                                         d.ListBoxD.SelectedItem = 48.0
                                                         d.ListBoxH.SelectedItem = 15.0
                                                         ratio = d.TextBox1.Text
                                                         d.Button1.PerformClick()
                                                     End Sub)
                   f.SelectStandardSizeToolStripMenuItem.PerformClick()
                   Assert.Equal("3.8", ratio)
                   ' The boxes round to two decimals (4.572 → 4.57, 0.6858 → 0.69), while
                   ' NormalLiquidLevel keeps 0.3 · 4.572 = 1.3716.
                   Assert.Equal({"48", "4.57", "1.37", "0.69"}, {f.TextBoxDi.Text, f.TextBoxH.Text, f.TextBoxNLL.Text, f.TextBoxINLL.Text})
                   Assert.Equal(1.3716, f.NormalLiquidLevel, 6)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub LevelsTabGivesSurgeAndHoldupTimes()
        Ui.Run(Sub()
                   Dim f = Open()
                   ' Horizontal two-phase, D 2000 mm, L 6 m, Le 5 m, NLL 1 m: Ql = A(1 m)·L/300 =
                   ' (π/2)·6/300 = 0.031416 m³/s. Segment areas (r = 1 m): A(1.5) = 2.5274,
                   ' A(1) = 1.5708, A(0.3) = 0.2955 m². Surge = 5·(2.5274 − 1.5708)/0.031416/60
                   ' = 2.54 → 2.5 min; hold-up = 5·(1.5708 − 0.2955)/0.031416/60 = 3.38 → 3.4 min.
                   Fill(f, SepRateStrings.GetTipoHor2F(), SepRateStrings.GetIntNinguno())
                   Forms.SepRate_ME5.TextBoxDd.Text = "150"
                   ' The diameter is typed in mm, its unit set first.
                   f.ComboBoxDi.SelectedItem = "mm"
                   f.TextBoxDi.Text = "2000"
                   ' The diameter's unit index (mm = 1) is copied into the length combos (1 = ft).
                   For Each combo In {f.ComboBoxH, f.ComboBoxHe, f.ComboBoxNLL, f.ComboBoxNLL2}
                       combo.SelectedItem = "m"
                   Next
                   f.TextBoxH.Text = "6"
                   f.TextBoxHe.Text = "5"
                   f.TextBoxNLL.Text = "1"
                   ' The rating runs first and gives the Ql of 0.031416 m³/s that the level times
                   ' divide by.
                   f.ButtonGo.PerformClick()
                   ' HLL and LLL are typed after the rating and only feed the levels tab.
                   f.TextBoxHLL.Text = "1.5"
                   f.TextBoxLLL.Text = "0.3"
                   f.TabControl1.SelectTab(1)
                   f.ButtonGoLL.PerformClick()
                   ' The levels tab shows the NLL of the rating, 1 m.
                   Assert.Equal("1", f.TextBoxNLL2.Text)
                   Assert.Equal({"2.5", "3.4"}, {f.TextBoxSurgeL.Text, f.TextBoxHoldupL.Text})
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub VerticalLevelsGiveTimesFromTheCrossSectionVolume()
        Ui.Run(Sub()
                   Dim f = Open()
                   ' Vertical three-phase, D 120 in = 3.048 m: A = π/4·3.048² = 7.29658 m². NLL 1.8 m,
                   ' INLL 0.9 m, retention 4 min light, 5 min heavy: Ql = A·0.9/240 = 0.0273622 m³/s
                   ' = 98.5 m³/h, Qh = A·0.9/300 = 78.8 m³/h. Light: surge A·(2.4 − 1.8)/Ql/60 = 2.67,
                   ' hold-up A·(1.8 − 1.5)/Ql/60 = 1.33 min; heavy: surge A·(1.2 − 0.9)/Qh/60 = 1.67,
                   ' hold-up A·(0.9 − 0.45)/Qh/60 = 2.5 min.
                   Fill(f, SepRateStrings.GetTipoVert3F(), SepRateStrings.GetIntHorizontal())
                   ' K is needed for the rating to complete, even though only flows and levels are
                   ' checked here.
                   Forms.SepRate_ME1.TextBoxk.Text = "0.1"
                   f.TextBoxDi.Text = "120"
                   f.TextBoxH.Text = "6"
                   f.TextBoxNLL.Text = "1.8"
                   f.TextBoxTauL.Text = "4"
                   f.TextBoxINLL.Text = "0.9"
                   f.TextBoxRhoh.Text = "1000"
                   f.TextBoxMuh.Text = "0.5"
                   f.TextBoxTauH.Text = "5"
                   f.ButtonGo.PerformClick()
                   ' Qh = 7.29658 · 0.9 / 300 · 3600 = 78.8 m³/h.
                   Assert.Equal({"98.5", "78.8"}, {f.TextBoxQl.Text, f.TextBoxQh.Text})
                   ' The two arrays pair by position: HLL 2.4, LLL 1.5, IHLL 1.2, ILLL 0.45 m.
                   Dim levels = {f.TextBoxHLL, f.TextBoxLLL, f.TextBoxIHLL, f.TextBoxILLL}
                   Dim values = {"2.4", "1.5", "1.2", "0.45"}
                   For i = 0 To levels.Length - 1
                       levels(i).Text = values(i)
                   Next
                   f.TabControl1.SelectTab(1)
                   f.ButtonGoLL.PerformClick()
                   ' One decimal: 2.67 → 2.7, 1.33 → 1.3, 1.67 → 1.7, 2.5 unchanged.
                   Assert.Equal({"2.7", "1.3", "1.7", "2.5"}, {f.TextBoxSurgeL.Text, f.TextBoxHoldupL.Text, f.TextBoxSurgeH.Text, f.TextBoxHoldupH.Text})
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintLabelIsSavedWithTheCaseAndLoadedBack()
        ' A fixed name in the temp folder, removed in Finally even when an assertion fails.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "seprate-label.sra")
        Try
            Ui.Run(Sub()
                       Dim f = Open()
                       FillVertical(f)
                       ' Client and tag are typed into the title block and confirmed, so the save
                       ' that follows stores them with the case.
                       Ui.WhenShown(Of _TitleBlockManager)(Sub(t)
                                                               t.TextBoxCliente.Text = "ACME"
                                                               t.TextBoxTag.Text = "V-101"
                                                               t.ButtonOK.PerformClick()
                                                           End Sub)
                       f.ConfigurePrintLabelToolStripMenuItem.PerformClick()
                       Ui.FileAnswer = path
                       f.SaveToolStripMenuItem.PerformClick()
                       f.Close()
                       ' A new form is opened, so the label seen after loading can only come from
                       ' the file.
                       f = Open()
                       ' The load runs with Ui.FileAnswer still set to the saved path.
                       f.LoadToolStripMenuItem.PerformClick()
                       Dim shown As String() = Nothing
                       Ui.WhenShown(Of _TitleBlockManager)(Sub(t)
                                                               shown = {t.TextBoxCliente.Text, t.TextBoxTag.Text}
                                                               t.ButtonOK.PerformClick()
                                                           End Sub)
                       f.ConfigurePrintLabelToolStripMenuItem.PerformClick()
                       ' Both title-block fields come back from the file.
                       Assert.Equal({"ACME", "V-101"}, shown)
                       f.Close()
                   End Sub)
        Finally
            File.Delete(path)
        End Try
    End Sub

    <Fact>
    Public Sub SaveWritesACaseThatLoadReadsBackIntoEveryBox()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "seprate-test.sra")
        Try
            Ui.Run(Sub()
                       Dim f = Open()
                       FillVertical(f)
                       Ui.FileAnswer = path
                       f.SaveToolStripMenuItem.PerformClick()
                       ' New empties the calculator's boxes, and the ME1 K box is cleared by hand,
                       ' so the reload must restore values kept on both forms.
                       f.NewToolStripMenuItem.PerformClick()
                       Forms.SepRate_ME1.TextBoxk.Text = ""
                       Assert.Equal("", f.TextBoxDi.Text)
                       f.LoadToolStripMenuItem.PerformClick()
                       ' μg 0.012 comes back as 0.01, since the loaded value is shown to two
                       ' decimals. All other values return as typed.
                       Assert.Equal({"0.65", "0.9", "50", "40", "0.01", "800", "1", "36", "3", "0.9", "5"},
                                    {f.TextBoxSG.Text, f.TextBoxZ.Text, f.TextBoxP.Text, f.TextBoxT.Text, f.TextBoxMug.Text, f.TextBoxRhol.Text,
                                     f.TextBoxMul.Text, f.TextBoxDi.Text, f.TextBoxH.Text, f.TextBoxNLL.Text, f.TextBoxTauL.Text})
                       Assert.Equal("0.1", Forms.SepRate_ME1.TextBoxk.Text)
                       f.ButtonGo.PerformClick()
                       ' Rating the reloaded case gives the same 1244.82 as the first test, so the
                       ' 0.01 shown for μg does not change Qg at two decimals.
                       Assert.Equal("1244.82", f.TextBoxQg.Text)
                       f.Close()
                   End Sub)
        Finally
            File.Delete(path)
        End Try
    End Sub
End Class
