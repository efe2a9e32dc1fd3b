Imports System.IO

''' <summary>
''' Import from HYSYS into the separator calculator, through the HYSYS stand-in serving
''' the sample case file stubs/HYSYS/SampleCase.txt (copied next to the tests): case "Gas plant",
''' flowsheet "Main", a two-phase "Separator feed" and an all-vapour "Separator gas".
''' </summary>
Public Class HysysImportTests

    Private Shared Function Items(list As ListBox) As String()
        Return list.Items.Cast(Of Object)().Select(Function(i) CStr(i)).ToArray()
    End Function

    ''' <summary>
    ''' File > Import from HYSYS: connects, picks the case and the flowsheet, then OK on stream.
    ''' Returns the lists of cases, flowsheets and streams; a dialog left open by an error is closed.
    ''' </summary>
    Private Shared Function Import(f As SepRate, stream As String) As String()()
        Dim lists As String()() = Nothing
        Dim previous = Environment.GetEnvironmentVariable("HYSYS_CASES")
        Environment.SetEnvironmentVariable("HYSYS_CASES", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "HYSYS-SampleCase.txt"))
        Try
            Ui.WhenShown(Of SepRate_HYSYS)(Sub(d)
                                               Ui.Click(d.Label1)
                                               d.ListBoxCases.SelectedItem = "Gas plant"
                                               Ui.Click(d.ListBoxCases)
                                               d.ListBoxSheets.SelectedItem = "Main"
                                               Ui.Click(d.ListBoxSheets)
                                               lists = {Items(d.ListBoxCases), Items(d.ListBoxSheets), Items(d.ListBoxStreams)}
                                               d.ListBoxStreams.SelectedItem = stream
                                               d.ButtonOK.PerformClick()
                                               If d.Visible Then d.Close()
                                           End Sub)
            f.ImportFromHYSYSToolStripMenuItem.PerformClick()
        Finally
            Environment.SetEnvironmentVariable("HYSYS_CASES", previous)
        End Try
        Return lists
    End Function

    <Fact>
    Public Sub TwoPhaseStreamFillsTheFluidAndTheRatingUsesIt()
        Ui.Run(Sub()
                   Dim f = SepRateTests.Open()
                   f.ComboTipoSep.SelectedItem = SepRateStrings.GetTipoVert2F()
                   f.ComboBoxME.SelectedItem = SepRateStrings.GetIntHorizontal()
                   f.ComboBoxP.SelectedItem = "bar(a)"
                   Dim lists = Import(f, "Separator feed")
                   Assert.Equal({"Gas plant"}, lists(0))
                   Assert.Equal({"Main"}, lists(1))
                   Assert.Equal({"Separator feed", "Separator gas"}, lists(2))
                   ' SG 18.83/28.97 = 0.64998 → 0.65; μg 0.012 cP, shown to 2 decimals; μl 1 cP;
                   ' P 5000 kPa = 50 bar(a); T 40 °C.
                   Assert.Equal({"0.65", "0.9", "0.01", "800", "1", "50", "40"},
                                {f.TextBoxSG.Text, f.TextBoxZ.Text, f.TextBoxMug.Text, f.TextBoxRhol.Text, f.TextBoxMul.Text, f.TextBoxP.Text, f.TextBoxT.Text})
                   Assert.Empty(Ui.Messages)

                   ' The fluid of SepRateTests' rating case, so the same vessel (D 36 in, H 3 m,
                   ' NLL 0.9 m, 5 min, pad k 0.1 m/s) rates 1244.82 MSm³/d and 7.09 m³/h.
                   f.TextBoxDi.Text = "36"
                   f.TextBoxH.Text = "3"
                   f.TextBoxNLL.Text = "0.9"
                   f.TextBoxTauL.Text = "5"
                   Forms.SepRate_ME1.TextBoxk.Text = "0.1"
                   f.ButtonGo.PerformClick()
                   Assert.Equal("1244.82", f.TextBoxQg.Text)
                   Assert.Equal("7.09", f.TextBoxQl.Text)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub SinglePhaseStreamIsRefusedAndNothingIsWritten()
        Ui.Run(Sub()
                   Dim f = SepRateTests.Open()
                   Import(f, "Separator gas")
                   Assert.Equal({SepRateHysysStrings.GetErrorNoBifasica()}, Ui.Messages)
                   Assert.Equal({"", ""}, {f.TextBoxSG.Text, f.TextBoxP.Text})
                   f.Close()
               End Sub)
    End Sub
End Class
