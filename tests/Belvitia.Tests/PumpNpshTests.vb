Imports System.IO

''' <summary>
''' Pump NPSH available (PumpNPSH), opened from the main window. Common case: water 1000 kg/m³,
''' 1 cP, Pv 0.1 bar(a), static head 2 m; suction line 100 mm, 10 m, ε 0.05 mm, fittings L/D 100
''' (Le = 10 + 100·0.1 = 20 m); 36 m³/h per pump = 0.01 m³/s, v = 0.01/(π/4·0.1²) = 1.27324 m/s;
''' g = 9.80665. Re = 127324, Swamee–Jain f = 1.325/ln(0.00005/0.37 + 5.74/Re^0.9)² = 0.019819,
''' Hf = f·Le/D·v²/2/g = 0.019819·200·0.81057/9.80665 = 0.32763 m.
''' </summary>
Public Class PumpNpshTests

    ''' <summary>
    ''' Opens the calculator from the main window's button and returns the form held in
    ''' Forms.PumpNPSH, with every fluid and line input of the summary typed in. Units are chosen
    ''' before the numbers, so 0.1 is read in bar(a) and 100 in mm. Suction pressure P and the pump
    ''' type are left as the form has them, so each test sets those before pressing ButtonCalc.
    ''' </summary>
    Private Shared Function Open() As PumpNPSH
        Ui.Press(Forms.MainForm.MetroButtonPumpNPSH)
        Dim f = Forms.PumpNPSH
        f.ComboBoxP.SelectedItem = "bar(a)"
        f.ComboBoxPv.SelectedItem = "bar(a)"
        f.ComboBoxD.SelectedItem = "mm"
        f.TextBoxRho.Text = "1000"
        f.TextBoxMu.Text = "1"
        f.TextBoxPv.Text = "0.1"
        f.TextBoxH.Text = "2"
        f.TextBoxD.Text = "100"
        f.TextBoxL.Text = "10"
        f.TextBoxEpsilon.Text = "0.05"
        f.TextBoxLacc.Text = "100"
        f.TextBoxQ.Text = "36"
        ' One pump takes the whole 36 m³/h, giving the summary's 0.01 m³/s per pump.
        f.TextBoxNbombas.Text = "1"
        Return f
    End Function

    ''' <summary>Triplex, single acting (C 0.066), most hydrocarbons (K 2.0), 300 rpm.</summary>
    Friend Shared Function Triplex(pressure As String) As PumpNPSH
        ' Builds the reciprocating case on top of Open. Index 4 of ComboBoxTipo and index 3 of
        ' ComboBoxLiq are the triplex and hydrocarbon entries whose C 0.066 and K 2.0 enter Ha.
        ' Only P differs between callers, and ButtonCalc has already run when the form is
        ' returned, so callers only assert.
        Dim f = Open()
        f.ComboBoxTipo.SelectedIndex = 4
        f.ComboBoxLiq.SelectedIndex = 3
        f.TextBoxN.Text = "300"
        f.TextBoxP.Text = pressure
        f.ButtonCalc.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub CentrifugalCaseSharesTheFlowAndGivesTheHandNpsh()
        ' 72 m³/h for 2 pumps: 36 m³/h each, as above. P 1 bar(a): (100000 − 10000)/(1000·g)
        ' = 9.17745 m; NPSHa = 9.17745 + 2 − 0.32763 = 10.85 m = 35.60 ft, no acceleration head.
        Ui.Run(Sub()
                   Dim f = Open()
                   ' Before any calculation the start message is the only one, and the speed box
                   ' is disabled for the form's default pump type.
                   Assert.Equal({PumpNpshStrings.GetMsgInicio()}, Ui.Messages.ToArray())
                   Assert.False(f.TextBoxN.Enabled)
                   ' 72 m³/h over 2 pumps is still 36 m³/h each, so the summary's friction loss of
                   ' 0.32763 m applies unchanged.
                   f.TextBoxQ.Text = "72"
                   f.TextBoxNbombas.Text = "2"
                   f.TextBoxP.Text = "1"
                   f.ButtonCalc.PerformClick()
                   ' 9.17745 + 2 − 0.32763 = 10.84982 m, shown with two decimals.
                   Assert.Equal("10.85", f.TextBoxNPSH.Text)
                   ' Only the unit combo changes and ButtonCalc is not pressed again: 10.84982 /
                   ' 0.3048 = 35.597 → 35.60, shown without its trailing zero.
                   f.ComboBoxNPSH.SelectedItem = "ft"
                   Assert.Equal("35.6", f.TextBoxNPSH.Text)
                   Assert.Contains(PumpNpshStrings.GetStringHa2(), f.ListViewMsgs.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                   Assert.Single(Ui.Messages)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub TriplexCaseSubtractsTheAccelerationHead()
        ' Ha = L·v·n·C/(K·g) = 10·1.27324·300·0.066/(2.0·9.80665) = 12.8536 m. P 3 bar(a):
        ' 290000/9806.65 = 29.5718 m; NPSHa = 29.5718 + 2 − 0.32763 − 12.8536 = 18.39 m.
        Ui.Run(Sub()
                   Dim f = Triplex("3")
                   Assert.Equal("18.39", f.TextBoxNPSH.Text)
                   ' Ha is listed to three decimals (12.8536 → 12.854 m), while the NPSH box keeps
                   ' two.
                   Assert.Contains(PumpNpshStrings.GetStringHa1() & " 12.854 m", f.ListViewMsgs.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                   Assert.Single(Ui.Messages)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub NpshBelowZeroGivesAnpaNegativo()
        ' The triplex case at 1 bar(a): 9.17745 + 2 − 0.32763 − 12.8536 = −2.00 m.
        Ui.Run(Sub()
                   Dim f = Triplex("1")
                   ' 11.17745 − 0.32763 − 12.8536 = −2.00378, rounded to −2.00 and shown as -2: a
                   ' negative result is still written to the box.
                   Assert.Equal("-2", f.TextBoxNPSH.Text)
                   Assert.Equal(PumpNpshStrings.GetAnpaNegativo(), Ui.Messages.Last())
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub MissingInputGivesTheErrorWithItsSymbol()
        Ui.Run(Sub()
                   Dim f = Open()
                   f.TextBoxP.Text = "1"
                   f.TextBoxPv.Text = ""
                   ' Each of the four presses below leaves one input wrong; the one before it is
                   ' put back first, so each press fails on a single cause.
                   f.ButtonCalc.PerformClick()
                   f.TextBoxPv.Text = "0.1"
                   f.TextBoxP.Text = ""
                   ' With CheckBoxPatm ticked and P empty, the error names the Patm symbol rather
                   ' than P.
                   f.CheckBoxPatm.Checked = True
                   f.ButtonCalc.PerformClick()
                   f.TextBoxP.Text = "1"
                   ' A pump count of zero is refused with its own message.
                   f.TextBoxNbombas.Text = "0"
                   f.ButtonCalc.PerformClick()
                   ' A reciprocating pump needs its speed.
                   f.TextBoxNbombas.Text = "1"
                   ' TextBoxN was never filled by Open, so only the generic missing-data message
                   ' is left for the reciprocating type at index 1.
                   f.ComboBoxTipo.SelectedIndex = 1
                   f.ButtonCalc.PerformClick()
                   ' Each press adds exactly one message after the start one, in press order, and
                   ' no press writes a result.
                   Assert.Equal({PumpNpshStrings.GetMsgInicio(), ErrorStrings.GetSymbolPv(), ErrorStrings.GetSymbolPatm(), ErrorStrings.GetPumpCount(), ErrorStrings.GetMissingData()}, Ui.Messages.ToArray())
                   Assert.Equal("", f.TextBoxNPSH.Text)
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub SaveAndCommandLineLoadRoundTrip()
        ' The GUID makes the case file name unique in the shared temp folder.
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "npsh-" & Guid.NewGuid().ToString("N") & ".nps")
        Dim other = IO.Path.GetTempFileName()
        Dim tag As String = Nothing
        Try
            ' BinaryWriter.Write(String) stores a length-prefixed string, so this file opens with
            ' another calculator's header, which CargoArchivo has to refuse further down.
            Using w As New BinaryWriter(File.Create(other))
                w.Write("Belvitia SteamPSV - Tipo 1")
            End Using
            Ui.Run(Sub()
                       Dim f = Triplex("3")
                       ' Set up before the toolbar click that opens the title block: tag P-101 is
                       ' typed and confirmed, so it is stored with the saved case.
                       Ui.WhenShown(Of _TitleBlockManager)(Sub(t)
                                                               t.TextBoxTag.Text = "P-101"
                                                               t.ButtonOK.PerformClick()
                                                           End Sub)
                       f.ToolStripButtonTitle.PerformClick()
                       Ui.FileAnswer = path
                       f.ToolStripButtonSave.PerformClick()
                       f.Close()
                       ' As the command line does: Show, then CargoArchivo with the file. The new form
                       ' shows the default units: Pv (10000 − 101325)/98066.5 = −0.93 kgf/cm²(g), P 2.03,
                       ' D 0.1/0.0254 = 3.94 in.
                       f = Forms.PumpNPSH
                       f.Show()
                       ' Values come back in the new form's default units. P is 3 bar(a) = 300000
                       ' Pa: (300000 − 101325) / 98066.5 = 2.026 → 2.03 kgf/cm²(g).
                       f.CargoArchivo(path)
                       Assert.Equal({"36", "1000", "1", "-0.93", "2.03", "2", "300", "1", "3.94", "10", "0.05", "100"},
                                    {f.TextBoxQ.Text, f.TextBoxRho.Text, f.TextBoxMu.Text, f.TextBoxPv.Text, f.TextBoxP.Text, f.TextBoxH.Text,
                                     f.TextBoxN.Text, f.TextBoxNbombas.Text, f.TextBoxD.Text, f.TextBoxL.Text, f.TextBoxEpsilon.Text, f.TextBoxLacc.Text})
                       Assert.Equal({4, 3}, {f.ComboBoxTipo.SelectedIndex, f.ComboBoxLiq.SelectedIndex})
                       ' Computing again from the converted values gives the same 18.39 as before
                       ' saving.
                       f.ButtonCalc.PerformClick()
                       Assert.Equal("18.39", f.TextBoxNPSH.Text)
                       ' This time the handler only reads the loaded tag; the check runs after
                       ' Ui.Run returns.
                       Ui.WhenShown(Of _TitleBlockManager)(Sub(t)
                                                               tag = t.TextBoxTag.Text
                                                               t.ButtonOK.PerformClick()
                                                           End Sub)
                       f.ToolStripButtonTitle.PerformClick()
                       ' Another calculator's file is refused.
                       f.CargoArchivo(other)
                       Assert.Equal(ErrorStrings.GetOpenCase(), Ui.Messages.Last())
                       f.Close()
                   End Sub)
            Assert.Equal("P-101", tag)
        Finally
            ' Both temp files are removed even when an assertion fails.
            File.Delete(path)
            File.Delete(other)
        End Try
    End Sub
End Class
