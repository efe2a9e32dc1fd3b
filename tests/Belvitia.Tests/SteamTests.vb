Imports System.IO

''' <summary>
''' Steam relief valve sizing (SteamPSV) and the saturated steam table (SteamTable), opened from the
''' main window. Sizing hand checks use API 520 for steam: A [mm²] = 190.4 W [kg/h] /
''' (P [kPa(a)] Kd Kb Kc Kn Ksh), P = set + overpressure + 101.325 kPa, Kd 0.975; 1 in² = 645.16 mm².
''' </summary>
Public Class SteamTests

    ''' <summary>Opens SteamPSV from the main window and types a case: flow in kg/h, pressures in bar(g).</summary>
    Private Function OpenPsv(flow As String, setPressure As String, backPressure As String, ksh As String) As SteamPSV
        ' Ui.Press shows the button's tab page for the click and then restores the page that was
        ' shown before, so the main window is left as it was.
        Ui.Press(Forms.MainForm.MetroButtonSteamPSV)
        ' The form comes from My.Forms after the click, so the test works on the default instance
        ' that the program uses.
        Dim f = Forms.SteamPSV
        ' Units are set before any value is typed, so the hand checks below can use kg/h, bar(g)
        ' and in² directly. A unit change converts text already in the boxes, as the back pressure
        ' check in the balanced test shows.
        f.ComboBoxQ.SelectedItem = "kg/h"
        f.ComboBoxP1.SelectedItem = "bar(g)"
        f.ComboBoxAreq.SelectedItem = "in²"
        ' Values go in as text; an empty string here is how the missing-data test leaves the flow
        ' out.
        f.TextBoxQ.Text = flow
        f.TextBoxP1.Text = setPressure
        f.TextBoxP2.Text = backPressure
        f.TextBoxKsh.Text = ksh
        Return f
    End Function

    ''' <summary>
    ''' Sizes one conventional valve at two overpressures and checks the orifice letter and area
    ''' that each result picks.
    ''' </summary>
    <Fact>
    Public Sub ConventionalSaturatedValveIsSizedFor10And21PercentOverpressure()
        Ui.Run(Sub()
                   Dim f = OpenPsv("11500", "10", "0", "1")
                   Try
                       ' Ui.Run clears Messages before this lambda runs, so this warning box was
                       ' shown and answered while OpenPsv opened the form and typed the case.
                       Assert.Contains(GasPsvStrings.StringAdvertenciaAPI, Ui.Messages)
                       ' 10 %: P = 1000 + 100 + 101.325 = 1201.325 kPa; A = 190.4 * 11500 /
                       ' (1201.325 * 0.975) = 1869.4 mm² = 2.898 in² > L (2.853), so M (3.6 in²).
                       f.ButtonCalc.PerformClick()
                       ' The area is shown with two decimals and no trailing zero: 2.898 rounds to
                       ' 2.90, which is shown as 2.9.
                       Assert.Equal("2.9", f.TextBoxAreq.Text)
                       Assert.Equal("M", f.TextBoxOrif.Text)
                       Assert.Equal("3.6", f.TextBoxAorif.Text)
                       ' 21 % (fire): P = 1311.325 kPa; A = 1712.6 mm² = 2.654 in², so L.
                       f.RadioButton21.Checked = True
                       ' Changing the overpressure radio button does not size the valve again by
                       ' itself here, so the button is clicked a second time.
                       f.ButtonCalc.PerformClick()
                       Assert.Equal("2.65", f.TextBoxAreq.Text)
                       Assert.Equal("L", f.TextBoxOrif.Text)
                       ' The orifice area follows the area unit: 2.853 in² = 1840.64 mm².
                       f.ComboBoxAreq.SelectedItem = "mm²"
                       Assert.Equal("1840.64", f.TextBoxAorif.Text)
                       ' This is the computed 1712.58 mm², not the shown 2.65 in² converted back
                       ' (2.65 × 645.16 = 1709.67), so the unit change uses the unrounded result.
                       Assert.Equal("1712.58", f.TextBoxAreq.Text)
                   Finally
                       f.Close()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub BalancedSuperheatedValveTakesKbFromTheOverpressure()
        Ui.Run(Sub()
                   ' Back pressure 3.5 bar(g) is 35 % of the set pressure; Ksh 0.9 (superheated).
                   Dim f = OpenPsv("10000", "10", "3.5", "0.9")
                   Try
                       ' Index 1 is the balanced valve type, and index 0 is conventional; the Kb
                       ' rule depends on this choice.
                       f.ComboBoxTipo.SelectedIndex = 1
                       ' 10 %: Kb = 1 - (0.35 - 0.30) * 1.55 = 0.9225; A = 190.4 * 10000 /
                       ' (1201.325 * 0.975 * 0.9225 * 0.9) = 1957.9 mm² = 3.035 in², so M.
                       f.ButtonCalc.PerformClick()
                       ' 1957.91 / 645.16 = 3.0348, which rounds down to 3.03.
                       Assert.Equal("3.03", f.TextBoxAreq.Text)
                       Assert.Equal("M", f.TextBoxOrif.Text)
                       ' 16 %: 0.35 < 0.38 gives Kb = 1; A = 190.4 * 10000 / (1261.325 * 0.975 * 0.9)
                       ' = 1720.3 mm² = 2.666 in², so L.
                       f.RadioButton16.Checked = True
                       f.ButtonCalc.PerformClick()
                       ' 1720.3 / 645.16 = 2.6665, which rounds to 2.67.
                       Assert.Equal("2.67", f.TextBoxAreq.Text)
                       Assert.Equal("L", f.TextBoxOrif.Text)
                       ' The back pressure follows the set pressure unit: 3.5 bar = 50.76 psi.
                       f.ComboBoxP1.SelectedItem = "psi(g)"
                       ' Only the set pressure unit was changed, yet the back pressure box was
                       ' converted: 3.5 × 14.5038 = 50.76.
                       Assert.Equal("50.76", f.TextBoxP2.Text)
                   Finally
                       f.Close()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub BalancedValveAboveHalfTheSetPressureAsksForKb()
        Ui.Run(Sub()
                   ' A back pressure of 6 bar(g) is 60 % of the set pressure, above the half that
                   ' this test's name states.
                   Dim f = OpenPsv("10000", "10", "6", "1")
                   Try
                       f.ComboBoxTipo.SelectedIndex = 1
                       ' The input box is a plain Form: type 0.8 and press OK.
                       Ui.WhenShown("Form", Sub(box)
                                                ' Single throws if the box holds no text box or more
                                                ' than one, and the failure is re-raised by Ui.Run.
                                                box.Controls.OfType(Of TextBox)().Single().Text = "0.8"
                                                CType(box.AcceptButton, Button).PerformClick()
                                            End Sub)
                       ' A = 190.4 * 10000 / (1201.325 * 0.975 * 0.8) = 2031.9 mm² = 3.15 in², so M.
                       f.ButtonCalc.PerformClick()
                       ' 2031.9 / 645.16 = 3.1495, which rounds to 3.15.
                       Assert.Equal("3.15", f.TextBoxAreq.Text)
                       Assert.Equal("M", f.TextBoxOrif.Text)
                   Finally
                       f.Close()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub MissingFlowStopsTheSizingWithTheMissingDataMessage()
        Ui.Run(Sub()
                   Dim f = OpenPsv("", "10", "0", "1")
                   Try
                       f.ButtonCalc.PerformClick()
                       ' The sizing stops before any area is written, and the form switches to its
                       ' tab at index 1.
                       Assert.Contains(ErrorStrings.GetMissingData, Ui.Messages)
                       Assert.Equal("", f.TextBoxAreq.Text)
                       Assert.Equal(1, f.TabControl1.SelectedIndex)
                   Finally
                       f.Close()
                   End Try
               End Sub)
    End Sub

    ''' <summary>Saves a balanced 21 % case with the Save button; returns the file.</summary>
    Private Function SaveCase(f As SteamPSV) As String
        ' A fixed name in the temp folder is used, and any old copy is removed so that the file
        ' found later is the one this save writes.
        Dim file = Path.Combine(Path.GetTempPath(), "steam-test.pss")
        If IO.File.Exists(file) Then IO.File.Delete(file)
        ' The balanced type and 21 % both differ from the values that the test sets after New.
        ' Loading must therefore restore them for the asserts to pass.
        f.ComboBoxTipo.SelectedIndex = 1
        f.RadioButton21.Checked = True
        ' Ui.Run resets FileAnswer to Nothing, which would cancel the dialog. The path is set
        ' here, and it stays set for the later Load dialog too.
        Ui.FileAnswer = file
        f.ToolStripButtonSave.PerformClick()
        Return file
    End Function

    <Fact>
    Public Sub SaveAndLoadRestoreTheCase()
        Ui.Run(Sub()
                   Dim f = OpenPsv("11500", "10", "2", "0.95")
                   Try
                       Dim file = SaveCase(f)
                       f.ToolStripButtonNew.PerformClick()
                       ' These values are set against the saved ones, so the asserts after Load
                       ' show the file was read rather than defaults left in place.
                       f.RadioButton10.Checked = True
                       f.ComboBoxTipo.SelectedIndex = 0
                       f.ToolStripButtonLoad.PerformClick()
                       Assert.Equal("11500", f.TextBoxQ.Text)
                       Assert.Equal("10", f.TextBoxP1.Text)
                       Assert.Equal("2", f.TextBoxP2.Text)
                       Assert.Equal("0.95", f.TextBoxKsh.Text)
                       Assert.Equal(1, f.ComboBoxTipo.SelectedIndex)
                       Assert.True(f.RadioButton21.Checked)
                       ' 21 %, Kb 1: A = 190.4 * 11500 / (1311.325 * 0.975 * 0.95) = 1802.7 mm² = 2.79 in².
                       f.ButtonCalc.PerformClick()
                       Assert.Equal("2.79", f.TextBoxAreq.Text)
                       IO.File.Delete(file)
                   Finally
                       f.Close()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub CommandLineFileIsLoadedAndAWrongFileIsRefused()
        Ui.Run(Sub()
                   Dim f = OpenPsv("11500", "10", "2", "0.95")
                   ' The case is saved and the form is closed outside the Try, so the load below
                   ' starts from a fresh form.
                   Dim file = SaveCase(f)
                   f.Close()
                   ' As the main window does for "Belvitia.exe valve.pss".
                   f = Forms.SteamPSV
                   f.Show()
                   ' CargoArchivo takes the path directly, so no file dialog is shown and
                   ' FileAnswer plays no part.
                   f.CargoArchivo(file)
                   Try
                       f.ButtonCalc.PerformClick()
                       Assert.Equal("2.79", f.TextBoxAreq.Text)
                       ' A case of another calculator has another header.
                       Using w As New BinaryWriter(IO.File.Create(file))
                           ' BinaryWriter writes the string with its length prefix, so the file
                           ' starts like a saved case but with a different header.
                           w.Write("Belvitia GasPSV - Tipo 1")
                       End Using
                       f.CargoArchivo(file)
                       ' The refused file shows the open-case error box, which Ui answers with OK
                       ' or Yes.
                       Assert.Contains(ErrorStrings.GetOpenCase, Ui.Messages)
                       IO.File.Delete(file)
                   Finally
                       f.Close()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub SteamTableGivesSaturationTemperatureFromPressure()
        Ui.Run(Sub()
                   Ui.Press(Forms.MainForm.MetroButtonSteamTable)
                   Dim f = Forms.SteamTable
                   Try
                       ' Published (IAPWS-IF97): 1 MPa saturates at 179.88 °C.
                       f.ComboBoxP.SelectedItem = "bar(a)"
                       f.ComboBoxT.SelectedItem = "°C"
                       f.TextBoxP.Text = "10"
                       f.ButtonCalc.PerformClick()
                       Assert.Equal("179.9", f.TextBoxT.Text)
                   Finally
                       f.Close()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub SteamTableGivesSaturationPressureFromTemperature()
        Ui.Run(Sub()
                   Ui.Press(Forms.MainForm.MetroButtonSteamTable)
                   Dim f = Forms.SteamTable
                   Try
                       ' Published: water boils at 100 °C (212 °F) under 101.418 kPa.
                       f.RadioButtonT.Checked = True
                       f.ComboBoxP.SelectedItem = "kPa(a)"
                       f.ComboBoxT.SelectedItem = "°F"
                       f.TextBoxT.Text = "212"
                       f.ButtonCalc.PerformClick()
                       ' The published 101.418 kPa is shown to two decimals as 101.42.
                       Assert.Equal("101.42", f.TextBoxP.Text)
                       Assert.False(f.TextBoxP.Enabled)
                   Finally
                       f.Close()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub SteamTableRefusesAPressureAboveTheCriticalPoint()
        Ui.Run(Sub()
                   Ui.Press(Forms.MainForm.MetroButtonSteamTable)
                   Dim f = Forms.SteamTable
                   Try
                       f.ComboBoxP.SelectedItem = "bar(a)"
                       ' 250 bar(a) is 25 MPa, above water's critical pressure of 22.064 MPa, so
                       ' no saturation temperature exists.
                       f.TextBoxP.Text = "250"
                       f.ButtonCalc.PerformClick()
                       Assert.Contains(SteamTableStrings.ErrorP, Ui.Messages)
                       ' The error leaves the temperature box empty rather than filling it with a
                       ' result.
                       Assert.Equal("", f.TextBoxT.Text)
                   Finally
                       f.Close()
                   End Try
               End Sub)
    End Sub
End Class
