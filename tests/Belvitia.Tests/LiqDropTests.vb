
''' <summary>
''' Liquid line pressure drop (LiqDrop), opened from the main window's button, and its dialogs.
''' Units are set in each test: Q m³/h, P kPa(a), ρ kg/m³, μ cP, D mm, L and H m, ε mm, v m/s,
''' ΔP kPa. Results are shown rounded to 2 decimals (f to 4). Laminar cases use ρ = 1000 kg/m³,
''' μ = 0.1 Pa·s, Q = 36 m³/h = 0.01 m³/s, L = 100 m, for which ΔP = 128·μ·L·Q/(π·D⁴).
''' </summary>
Public Class LiqDropTests

    ''' <summary>Opens LiqDrop, sets the units and the method, and types the given (non-Nothing) inputs.</summary>
    Private Shared Function Open(method As Integer, q As String, p1 As String, p2 As String, rho As String, mu As String, d As String, l As String, h As String, eps As String, k As String) As LiqDrop
        Ui.Press(Forms.MainForm.MetroButtonLiqDrop)
        Dim f = Forms.LiqDrop
        f.ComboBoxQ.SelectedItem = "m³/h"
        f.ComboBoxP1.SelectedItem = "kPa(a)"
        f.ComboBoxRho.SelectedItem = "kg/m³"
        f.ComboBoxMu.SelectedItem = "cP"
        f.ComboBoxD.SelectedItem = "mm"
        f.ComboBoxL.SelectedItem = "m"
        f.ComboBoxH.SelectedItem = "m"
        f.ComboBoxEpsilon.SelectedItem = "mm"
        f.ComboBoxv.SelectedItem = "m/s"
        f.ComboBoxDPf.SelectedItem = "kPa"
        f.ComboBoxMet.SelectedIndex = method
        Dim boxes = {f.TextBoxQ, f.TextBoxP1, f.TextBoxP2, f.TextBoxRho, f.TextBoxMu, f.TextBoxD, f.TextBoxL, f.TextBoxH, f.TextBoxEpsilon, f.TextBoxk}
        Dim values = {q, p1, p2, rho, mu, d, l, h, eps, k}
        For i = 0 To boxes.Length - 1
            If values(i) IsNot Nothing Then boxes(i).Text = values(i)
        Next
        Return f
    End Function

    ''' <summary>Q | P1 | P2 | D | v | ΔP | Re | f after Calculate; the form is closed.</summary>
    Private Shared Function Calculate(f As LiqDrop) As String
        f.ButtonCalc.PerformClick()
        Dim shown = String.Join(" | ", f.TextBoxQ.Text, f.TextBoxP1.Text, f.TextBoxP2.Text, f.TextBoxD.Text, f.TextBoxv.Text, f.TextBoxDPf.Text, f.TextBoxRe.Text, f.TextBoxf.Text)
        f.Close()
        Return shown
    End Function

    <Fact>
    Public Sub OpensWithDefaultDensityAndViscosity()
        Ui.Run(Sub()
                   Ui.Press(Forms.MainForm.MetroButtonLiqDrop)
                   Assert.Equal("1000 | 1", Forms.LiqDrop.TextBoxRho.Text & " | " & Forms.LiqDrop.TextBoxMu.Text)
                   Forms.LiqDrop.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub OutletPressureLaminarWithRise()
        ' D = 0.1 m: v = 0.04/(π·0.01) = 1.2732 m/s, Re = 1.2732·1000·0.1/0.1 = 1273 (laminar),
        ' f = 64/1273.24 = 0.0503, ΔP = 12.8/(π·1e-4) = 40743.7 Pa.
        ' P2 = 500000 − 40743.7 − 10·1000·9.80665 = 361189.8 Pa.
        Ui.Run(Sub()
                   Dim f = Open(1, "36", "500", Nothing, "1000", "100", "100", "100", "10", "0", Nothing)
                   Assert.Equal("36 | 500 | 361.19 | 100 | 1.27 | 40.74 | 1273 - Laminar | 0.0503", Calculate(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub InletPressureTurbulentWithFittings()
        ' Water, μ = 0.001: Re = 127324 (turbulent). ε/(3.7·D) = 0.00005/0.37 = 1.3514e-4,
        ' 5.74/Re^0.9 = 5.74/39302 = 1.4605e-4, ln(2.8119e-4) = −8.1765, f = 1.325/66.855 = 0.01982.
        ' ΔP = v²/2·ρ·(f·L/D + K) = 810.57·(19.819 + 2) = 17685.8 Pa; P1 = 300000 + 17685.8.
        Ui.Run(Sub()
                   Dim f = Open(0, "36", Nothing, "300", "1000", "1", "100", "100", "0", "0.05", "2")
                   Assert.Equal("36 | 317.69 | 300 | 100 | 1.27 | 17.69 | 127324 - Turbulent | 0.0198", Calculate(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub FlowFromPressures()
        ' ΔP = 4074367·Q Pa (laminar, D = 0.1 m). Q grows by 0.0001 m³/s until ΔP > 50000 Pa:
        ' 0.0122 gives 49707, 0.0123 gives 50114.7, so Q = 0.0123 m³/s = 44.28 m³/h;
        ' v = 0.0492/(π·0.01) = 1.566 m/s, Re = 1566, f = 64/1566.08 = 0.0409.
        Ui.Run(Sub()
                   Dim f = Open(2, Nothing, "200", "150", "1000", "100", "100", "100", "0", "0", Nothing)
                   Assert.Equal("44.28 | 200 | 150 | 100 | 1.57 | 50.11 | 1566 - Laminar | 0.0409", Calculate(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub DiameterForPressureDropLimit()
        ' ΔP < 40000 Pa needs D⁴ > 12.8/(π·40000) = 1.0186e-4, D > 0.10046 m. D grows by 0.00254 m:
        ' 39 steps (0.09906) give 42313 Pa, 40 steps give 0.1016 m = 101.6 mm.
        ' Re = 4·0.01·1000/(π·0.1016·0.1) = 1253, f = 64/1253.2 = 0.0511.
        Ui.Run(Sub()
                   Dim f = Open(3, "36", Nothing, Nothing, "1000", "100", Nothing, "100", Nothing, "0", Nothing)
                   f.TextBoxDPf.Text = "40"
                   Assert.Equal("36 |  |  | 101.6 |  | 40 | 1253 - Laminar | 0.0511", Calculate(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub DiameterForTypicalLimitsFromTheDialog()
        ' Pump discharge row: L = 100 m, ΔP < 0.45·98065 = 44129 Pa, v < 3.5 m/s.
        ' D⁴ > 12.8/(π·44129) = 9.233e-5: 38 steps (0.09652) give 46944 Pa, 39 steps 0.09906 m give
        ' 42313 Pa and v = 1.30 m/s. Re at that diameter = 40/(π·0.09906·0.1) = 1285, f = 0.0498.
        Ui.Run(Sub()
                   Dim f = Open(3, "36", Nothing, Nothing, "1000", "100", Nothing, Nothing, Nothing, "0", Nothing)
                   Ui.WhenShown(Of LiqDrop_DeltaP)(Sub(d)
                                                       d.ListView1.Items(2).Selected = True
                                                       d.Button1.PerformClick()
                                                   End Sub)
                   Ui.Click(f.Labelv)
                   Assert.Equal("100 | 44.13 | 3.5", String.Join(" | ", f.TextBoxL.Text, f.TextBoxDPf.Text, f.TextBoxv.Text))
                   Assert.Equal("36 |  |  | 99.06 | 3.5 | 44.13 | 1285 - Laminar | 0.0498", Calculate(f))
               End Sub)
    End Sub

    <Fact>
    Public Sub ViscosityFromCentistokesAndSaybolt()
        ' 10 cSt at 850 kg/m³: μ = 10e-6·850 = 0.0085 Pa·s = 8.5 cP.
        ' 20 cSt is 4.6324·20 + 1.6528/(31940.2e-5) = 97.82 SSU, so 97.82 SSU at 1000 kg/m³ gives 20 cP.
        Ui.Run(Sub()
                   Dim f = Open(1, Nothing, Nothing, Nothing, "850", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
                   Ui.WhenShown(Of _NuToMu)(Sub(d)
                                                d.TextBoxcSt.Text = "10"
                                                d.Button1.PerformClick()
                                            End Sub)
                   Ui.Click(f.LabelMu)
                   Assert.Equal("8.5", f.TextBoxMu.Text)
                   f.TextBoxRho.Text = "1000"
                   Ui.WhenShown(Of _NuToMu)(Sub(d)
                                                d.RadioButtonSSU.Checked = True
                                                d.TextBoxSSU.Text = "97.82"
                                                d.Button1.PerformClick()
                                            End Sub)
                   Ui.Click(f.LabelMu)
                   Assert.Equal("20 True", f.TextBoxMu.Text & " " & f.Enabled)
                   Forms.ViscosityForm.Dispose()
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub SayboltWithoutDensityGivesNoViscosityAndReturns()
        ' Density cleared: the dialog gets 0 kg/m³, at which every viscosity is 0 SSU, so no μ
        ' passes 97.82 SSU; the dialog closes with μ 0 as the cSt way does.
        Ui.Run(Sub()
                   Dim f = Open(1, Nothing, Nothing, Nothing, "", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
                   Ui.WhenShown(Of _NuToMu)(Sub(d)
                                                d.RadioButtonSSU.Checked = True
                                                d.TextBoxSSU.Text = "97.82"
                                                d.Button1.PerformClick()
                                            End Sub)
                   Ui.Click(f.LabelMu)
                   Assert.Equal("0 True", f.TextBoxMu.Text & " " & f.Enabled)
                   Forms.ViscosityForm.Dispose()
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub FittingsDialogSumsK()
        ' Globe valve 0.35 + gate valve 0.2 − globe valve 0.35 + elbow 0.4 = 0.6.
        Ui.Run(Sub()
                   Dim f = Open(1, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
                   Dim names As String = Nothing
                   Ui.WhenShown(Of _Fittings_k)(Sub(d)
                                                    names = d.ListView1.Items.Count & " " & d.ListView1.Items(0).Text
                                                    For Each row In {0, 1}
                                                        d.ListView1.Items(row).Selected = True
                                                        Ui.Click(d.ListView1)
                                                    Next
                                                    d.ListView2.Items(0).Selected = True
                                                    Ui.Click(d.ListView2)
                                                    d.ListView1.Items(6).Selected = True
                                                    Ui.Click(d.ListView1)
                                                    d.Button1.PerformClick()
                                                End Sub)
                   Ui.Click(f.Labelk2)
                   Assert.Equal("29 Globe valve", names)
                   Assert.Equal("0.6 True", f.TextBoxk.Text & " " & f.Enabled)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub RoughnessAndPipeClassDialogs()
        ' Commercial steel 0.0457 mm shows as 0.05 mm; 3" at 300# (schedule 40) is 3.068 in = 77.93 mm.
        Ui.Run(Sub()
                   Dim f = Open(1, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
                   Ui.WhenShown(Of _Mat_Piping)(Sub(d)
                                                    d.ListView1.Items(0).Selected = True
                                                    d.Button1.PerformClick()
                                                End Sub)
                   Ui.Click(f.LabelEpsilon)
                   Ui.WhenShown(Of _PipingClass)(Sub(d)
                                                     d.ListBoxDn.SelectedIndex = 3
                                                     d.ListBoxRating.SelectedItem = "300#"
                                                     d.Button1.PerformClick()
                                                 End Sub)
                   Ui.Click(f.LabelD)
                   Assert.Equal("0.05 | 77.93 | True", String.Join(" | ", f.TextBoxEpsilon.Text, f.TextBoxD.Text, f.Enabled))
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub ErrorsUseTheCodesOwnMessages()
        Ui.Run(Sub()
                   ' Flow: P1 = P2 leaves nothing for friction.
                   Dim f = Open(2, Nothing, "150", "150", "1000", "1", "100", "100", "0", "0", Nothing)
                   Assert.Equal(" | 150 | 150 | 100 |  |  |  | ", Calculate(f))
                   ' Pressure with K in laminar flow (Re = 1273 < 5000).
                   f = Open(1, "36", "500", Nothing, "1000", "100", "100", "100", "0", "0", "2")
                   Assert.Equal("36 | 500 |  | 100 |  |  |  | ", Calculate(f))
                   ' Diameter with no flow.
                   f = Open(3, Nothing, Nothing, Nothing, "1000", "1", Nothing, "100", Nothing, "0", Nothing)
                   f.TextBoxDPf.Text = "40"
                   Assert.Equal(" |  |  |  |  | 40 |  | ", Calculate(f))
                   Assert.Equal({LiqDropStrings.GetErrorP1P2H, LiqDropStrings.GetErrorTransicion, ErrorStrings.GetMissingData}, Ui.Messages.ToArray())
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveNewLoadAndCommandLine()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".dpl")
        Ui.Run(Sub()
                   Dim f = Open(1, "36", "500", Nothing, "850", "100", "100", "100", "10", "0.05", Nothing)
                   Ui.WhenShown(Of _TitleBlockManager)(Sub(d)
                                                           d.TextBoxTag.Text = "LL-7"
                                                           d.ButtonOK.PerformClick()
                                                       End Sub)
                   f.ToolStripButtonTitle.PerformClick()
                   Ui.FileAnswer = path
                   f.ToolStripButtonSave.PerformClick()
                   f.ToolStripButtonNew.PerformClick()
                   Assert.Equal("", f.TextBoxQ.Text & f.TextBoxRho.Text & f.TextBoxEpsilon.Text)
                   f.ToolStripButtonLoad.PerformClick()
                   Dim loaded = String.Join(" | ", f.TextBoxQ.Text, f.TextBoxP1.Text, f.TextBoxP2.Text, f.TextBoxRho.Text, f.TextBoxMu.Text, f.TextBoxD.Text, f.TextBoxL.Text, f.TextBoxH.Text, f.TextBoxEpsilon.Text, f.TextBoxk.Text)
                   Assert.Equal("36 | 500 | 0 | 850 | 100 | 100 | 100 | 10 | 0.05 | 0", loaded)
                   f.Close()
                   ' As the main window does for a .dpl argument.
                   f = Forms.LiqDrop
                   f.Show()
                   f.CargoArchivo(path)
                   f.ComboBoxP1.SelectedItem = "kPa(a)"
                   Assert.Equal("850 | 100", f.TextBoxRho.Text & " | " & f.TextBoxMu.Text)
                   ' ΔP = 40743.7 Pa, ρ·g·H = 850·9.80665·10 = 83356.5 Pa: P2 = 375899.8 Pa.
                   Dim tag As String = Nothing
                   Ui.WhenShown(Of _TitleBlockManager)(Sub(d)
                                                           tag = d.TextBoxTag.Text
                                                           d.ButtonOK.PerformClick()
                                                       End Sub)
                   f.ToolStripButtonTitle.PerformClick()
                   Assert.Equal("LL-7", tag)
                   Assert.Equal("375.9", Calculate(f).Split("|"c)(2).Trim())
               End Sub)
        IO.File.Delete(path)
    End Sub

End Class
