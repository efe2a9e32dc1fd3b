''' <summary>
''' Sizes a gas control valve by computing its Cv from flow, inlet pressure, pressure drop,
''' temperature, specific gravity, heat-capacity ratio, compressibility and xT typed into the form.
''' Each input handler passes its text box, its unit combo where there is one, and a backing Double
''' field to ControlHelper. ButtonCalc_Click then works only from those fields, so it uses whatever
''' values were last read in.
''' </summary>
Public Class GasValve
    ''' <summary>
    ''' Input fields stay 0 until their box is read; sngX, sngFk, sngY and sngCv are set only in
    ''' ButtonCalc_Click.
    ''' </summary>
    Dim sngQ As Double
    Dim sngP1 As Double
    Dim sngDP As Double
    Dim sngT As Double
    Dim sngSG As Double
    Dim sngCpCv As Double
    Dim sngZ As Double
    Dim sngCv As Double
    Dim sngXt As Double
    Dim sngX As Double
    Dim sngY As Double
    Dim sngFk As Double

    Private Sub GasValve_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form becomes an MDI child only when MainForm is an MDI container, and then stays off
        ' the taskbar.
        If MainForm.IsMdiContainer = True Then
            MdiParent = MainForm
            ShowInTaskbar = False
        Else
            ShowInTaskbar = True
        End If
        ControlHelper.PopulateUnitCombo(ComboBoxQ, ControlHelper.GasFlowUnits, "CaudalGas")
        ControlHelper.PopulatePressureUnits(ComboBoxP1)
        ControlHelper.PopulateUnitCombo(ComboBoxDP, ControlHelper.DiffPressureUnits, "PresionDif")
        ControlHelper.PopulateTemperatureUnits(ComboBoxT)
    End Sub

    ''' <summary>
    ''' Fires on both text edits and unit changes, so picking another unit re-reads the same text.
    ''' </summary>
    Private Sub TextBoxQ_TextChanged(sender As Object, e As EventArgs) Handles TextBoxQ.TextChanged, ComboBoxQ.SelectedIndexChanged
        ControlHelper.SyncFactorField(TextBoxQ, ComboBoxQ, sender, ControlHelper.GasFlowUnits, sngQ)
    End Sub

    Private Sub TextBoxP1_TextChanged(sender As Object, e As EventArgs) Handles TextBoxP1.TextChanged, ComboBoxP1.SelectedIndexChanged
        ControlHelper.SyncPressureField(TextBoxP1, ComboBoxP1, sender, sngP1)
    End Sub

    Private Sub TextBoxDP_TextChanged(sender As Object, e As EventArgs) Handles TextBoxDP.TextChanged, ComboBoxDP.SelectedIndexChanged
        ControlHelper.SyncFactorField(TextBoxDP, ComboBoxDP, sender, ControlHelper.DiffPressureUnits, sngDP)
    End Sub

    Private Sub TextBoxT_TextChanged(sender As Object, e As EventArgs) Handles TextBoxT.TextChanged, ComboBoxT.SelectedIndexChanged
        ControlHelper.SyncTemperatureField(TextBoxT, ComboBoxT, sender, sngT)
    End Sub

    Private Sub TextBoxSG_TextChanged(sender As Object, e As EventArgs) Handles TextBoxSG.TextChanged
        ControlHelper.ReadNumericInput(TextBoxSG, sngSG)
    End Sub

    Private Sub ButtonCalc_Click(sender As Object, e As EventArgs) Handles ButtonCalc.Click
        ' With Doubles, a zero P1 or DP shows NaN or Infinity in TextBoxCv rather than raising an
        ' exception.
        sngX = sngDP / sngP1
        ' CpCv of 1.4 gives Fk 1.
        sngFk = sngCpCv / 1.4
        ' For example, DP 2, P1 10, CpCv 1.4 and xT 0.7 give x 0.2 and Y = 1 - 0.2/2.1 ≈ 0.905.
        sngY = 1 - sngX / (3 * sngFk * sngXt)
        ' With Q 24 and P1 100000, the leading term reduces to 1 / (417 * Y), which then
        ' multiplies the square-root term.
        sngCv = sngQ / 24 / (417 * sngP1 / 100000 * sngY) * Math.Sqrt((sngSG * sngT * sngZ) / sngX)
        ' Rounds to one decimal, then relies on implicit Double-to-String conversion for Text.
        TextBoxCv.Text = Math.Round(sngCv, 1)
    End Sub

    Private Sub TextBoxCpCv_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCpCv.TextChanged
        ControlHelper.ReadNumericInput(TextBoxCpCv, sngCpCv)
    End Sub

    Private Sub TextBoxXc_TextChanged(sender As Object, e As EventArgs) Handles TextBoxXc.TextChanged
        ControlHelper.ReadNumericInput(TextBoxXc, sngXt)
    End Sub

    Private Sub TextBoxZ_TextChanged(sender As Object, e As EventArgs) Handles TextBoxZ.TextChanged
        ControlHelper.ReadNumericInput(TextBoxZ, sngZ)

    End Sub


End Class
