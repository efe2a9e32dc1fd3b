''' <summary>
''' Solves a gas pipeline for one unknown (inlet pressure, outlet pressure or flow) from the other
''' inputs, using the flow equation chosen in ComboBoxEq through FrictionCalculator, and then
''' reports velocities, Reynolds number and pressure drop. The text boxes and unit combos feed the
''' class fields through ControlHelper as they change, and Calculo works only from those fields
''' before writing its result back to the unknown's box. The method combo decides which box is
''' locked and which branch Calculo takes, and the equation combo sets the default efficiency. The
''' same fields and six project strings go to and from a binary case file in one fixed order, and
''' the on-screen texts fill the printed page and an Excel template.
''' </summary>
Public Class GasDrop

#Region "Variables"

    ''' <summary>
    ''' Working values that Calculo reads instead of the text boxes. Calculo also writes the solved
    ''' value into the unknown's field, so after a run P1, P2 or Q holds the last solution and not
    ''' what was typed. v1 and v2 are kept so that the velocity unit combos can redisplay them.
    ''' </summary>
    Dim SG, P1, P2, Tf, μ, ε, D, L, Lacc, Q, Ereal, Z, v1, v2, k As Double
    ''' <summary>
    ''' Project details, set through ProyDet or a loaded case and written to case files, the printed
    ''' page and Excel exports.
    ''' </summary>
    Dim cliente, ubicacion, proyecto, etiqueta, autor, fecha As String

#End Region

#Region "Default Values"

    Private Sub GasDrop_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        ' When the main window is an MDI container, the form opens as its child and stays off the
        ' taskbar. Otherwise it stands alone with its own taskbar button.
        If MainForm.IsMdiContainer Then
            MdiParent = MainForm
            ShowInTaskbar = False
        Else
            ShowInTaskbar = True
        End If

        ' Every unit combo is filled before any value is read or shown, because the read and write
        ' helpers below take the unit from these combos.
        ControlHelper.PopulateUnitCombo(ComboBoxQ, ControlHelper.CaudalGas, "CaudalGas")
        ControlHelper.PopulatePressureUnits(ComboBoxP1)
        ControlHelper.PopulatePressureUnits(ComboBoxP2)
        ControlHelper.PopulateUnitCombo(ComboBoxMu, ControlHelper.Viscosidad, "Viscosidad")
        ControlHelper.PopulateUnitCombo(ComboBoxD, ControlHelper.Diametro, "Diametro")
        ControlHelper.PopulateUnitCombo(ComboBoxL, ControlHelper.Longitud, "Longitud")
        ControlHelper.PopulateUnitCombo(ComboBoxEpsilon, ControlHelper.Rugosidad, "Rugosidad")
        ControlHelper.PopulateUnitCombo(ComboBoxv1, ControlHelper.Velocidad, "Velocidad")
        ControlHelper.PopulateUnitCombo(ComboBoxv2, ControlHelper.Velocidad, "Velocidad")
        ControlHelper.PopulateUnitCombo(ComboBoxDeltaP, ControlHelper.PresionDif, "PresionDif")

        ControlHelper.PopulateTemperatureUnits(ComboBoxT)

        ' The three method entries are compared by their text throughout the class, so these
        ' strings must match the ones used in Calculo, ClearUnknown and
        ' ComboBoxMet_SelectedIndexChanged exactly.
        ComboBoxMet.Items.Add(GasDropStrings.GetStringPin())
        ComboBoxMet.Items.Add(GasDropStrings.GetStringPout())
        ComboBoxMet.Items.Add(GasDropStrings.GetStringFlow())
        ' Index 1 makes outlet pressure the default unknown. Setting it fires
        ' ComboBoxMet_SelectedIndexChanged, which locks and blanks TextBoxP2.
        ComboBoxMet.SelectedIndex = 1

        ' Equation names are compared as literal strings in Calculo and
        ' ComboBoxEq_SelectedIndexChanged, and their order gives the index stored in case files.
        ' Renaming or reordering them breaks both.
        ComboBoxEq.Items.Add("Weymouth")
        ComboBoxEq.Items.Add("AGA Fully Turbulent")
        ComboBoxEq.Items.Add("Panhandle A")
        ComboBoxEq.Items.Add("Panhandle B")
        ComboBoxEq.Items.Add("Oliphant")
        ComboBoxEq.Items.Add("Spitzglass")
        ComboBoxEq.Items.Add("Ideal Gas - Isothermal")
        ' Selecting Weymouth fires ComboBoxEq_SelectedIndexChanged, which locks and empties the
        ' efficiency box, so Ereal starts at 0.
        ComboBoxEq.SelectedIndex = 0

        ' The six project strings start empty so that save, print and export always have a value
        ' to write.
        autor = ""
        cliente = ""
        fecha = ""
        proyecto = ""
        etiqueta = ""
        ubicacion = ""

    End Sub

#End Region

#Region "Validations"

    ''' <summary>
    ''' Blanks the box of the current unknown after a failed or aborted run, so no stale result
    ''' stays next to inputs that no longer produce it.
    ''' </summary>
    Private Sub ClearUnknown()

        If ComboBoxMet.SelectedItem = GasDropStrings.GetStringFlow() Then

            TextBoxQ.Text = ""

        ElseIf ComboBoxMet.SelectedItem = GasDropStrings.GetStringPin() Then

            TextBoxP1.Text = ""

        ElseIf ComboBoxMet.SelectedItem = GasDropStrings.GetStringPout() Then

            TextBoxP2.Text = ""

        End If

    End Sub

#End Region

    ''' <summary>
    ''' Solves for the unknown chosen in ComboBoxMet. The order is: common input checks, mode
    ''' checks, equation pressure limits, the solve, then velocities, Reynolds number, pressure drop
    ''' and after-the-fact warnings. Every early exit restores the cursor and calls ClearUnknown.
    ''' </summary>
    Private Sub Calculo(sender As System.Object, e As System.EventArgs) Handles ButtonCalc.Click

        Me.Cursor = Cursors.WaitCursor

        ' In VB, And binds tighter than Or. The test therefore fails on SG, μ, L, Tf or ε not
        ' positive, or on Z not positive while automatic Z is off. A zero Z is accepted when Z is
        ' to be computed.
        If SG <= 0 Or μ <= 0 Or L <= 0 Or Tf <= 0 Or ε <= 0 Or Z <= 0 And CheckBoxAutoZ.Checked = False Then
            MsgBox(ErrorMessages.GetMissingData(), MsgBoxStyle.Critical, MessageTexts.GetMsgBoxError())
            Me.Cursor = Cursors.Default
            ClearUnknown()
            Exit Sub
        End If

        ' The heat capacity ratio from TextBoxCpCv must be greater than 1, whatever the mode or
        ' equation.
        If k <= 1 Then
            MsgBox(ErrorMessages.GetSymbolCpCv(), MsgBoxStyle.Critical, MessageTexts.GetMsgBoxError())
            Me.Cursor = Cursors.Default
            ClearUnknown()
            Exit Sub
        End If

        Dim Qcalc, ρ, Re As Double

        ' Each mode checks only the quantities its solve needs, never the unknown itself. D is
        ' required in every mode.
        Select Case ComboBoxMet.SelectedItem
            Case GasDropStrings.GetStringPin()
                If P2 <= 0 Or Q <= 0 Or D <= 0 Then
                    MsgBox(ErrorMessages.GetMissingData(), MsgBoxStyle.Critical, MessageTexts.GetMsgBoxError())
                    Me.Cursor = Cursors.Default
                    ClearUnknown()
                    Exit Sub
                End If
            Case GasDropStrings.GetStringPout()
                If P1 <= 0 Or Q <= 0 Or D <= 0 Then
                    MsgBox(ErrorMessages.GetMissingData(), MsgBoxStyle.Critical, MessageTexts.GetMsgBoxError())
                    Me.Cursor = Cursors.Default
                    ClearUnknown()
                    Exit Sub
                End If
            Case GasDropStrings.GetStringFlow()
                If P1 <= 0 Or P2 <= 0 Or D <= 0 Then
                    MsgBox(ErrorMessages.GetMissingData(), MsgBoxStyle.Critical, MessageTexts.GetMsgBoxError())
                    Me.Cursor = Cursors.Default
                    ClearUnknown()
                    Exit Sub
                Else
                    ' Flow mode needs P1 at least P2. Equal pressures pass here, and a zero or
                    ' negative flow from the calculator is caught after the call.
                    If P1 < P2 Then
                        MsgBox(ErrorMessages.GetSymbolP1LessP2(), MsgBoxStyle.Critical, MessageTexts.GetMsgBoxError())
                        Me.Cursor = Cursors.Default
                        ClearUnknown()
                        Exit Sub
                    End If
                End If
        End Select

        ' Panhandle A and B need an efficiency above 0 and at most 1. AGA also takes an efficiency
        ' but is not limited here.
        If (ComboBoxEq.SelectedItem = "Panhandle A" Or ComboBoxEq.SelectedItem = "Panhandle B") And (Ereal > 1 Or Ereal <= 0) Then
            MsgBox(ErrorMessages.GetEfficiency(), MsgBoxStyle.Critical, MessageTexts.GetMsgBoxError())
            Me.Cursor = Cursors.Default
            ClearUnknown()
            Exit Sub
        End If

        ' These limits are checked against the values held before solving. The unknown pressure
        ' still holds the last run's result, so it takes the known one here; in Pin mode P1 is
        ' checked again after the calculation.
        If ComboBoxMet.SelectedItem = GasDropStrings.GetStringPin() Then
            P1 = P2
        ElseIf ComboBoxMet.SelectedItem = GasDropStrings.GetStringPout() Then
            P2 = P1
        End If

        ' Before solving, either pressure above this equation's limit aborts the run. The
        ' comparison uses P1 and P2 as stored in the fields.
        If ComboBoxEq.SelectedItem = "Oliphant" And (P1 > 791325 Or P2 > 791325) Then 'Validation -----------------------------

            MsgBox(GasDropStrings.GetErrorOliphant(), MsgBoxStyle.Exclamation, MessageTexts.GetMsgBoxAttention())
            Me.Cursor = Cursors.Default
            ClearUnknown()
            Exit Sub

        End If

        ' The Spitzglass limit is checked the same way, against a lower value.
        If ComboBoxEq.SelectedItem = "Spitzglass" And (P1 > 108325 Or P2 > 108325) Then 'Validation--------------------------

            MsgBox(GasDropStrings.GetErrorSpitzglass(), MsgBoxStyle.Exclamation, MessageTexts.GetMsgBoxAttention())
            Me.Cursor = Cursors.Default
            ClearUnknown()
            Exit Sub

        End If

        'Calculations-----------------------------

        Select Case ComboBoxMet.SelectedItem


            Case GasDropStrings.GetStringPin()

                ' P1 starts at P2 and rises by one step before the first evaluation, so P1 never
                ' equals P2. The loop ends when the computed flow exceeds Q, or with the message
                ' when the equation gives no flow. The result is the first stepped pressure above
                ' the answer, up to one step high.
                P1 = P2

                ' Choked-flow check. The left side is the actual gas velocity at the outlet: the
                ' known flow divided by 24 and 3600, moved from 101325 and 288.15 to P2 and Tf,
                ' over the pipe area. The right side is sqrt(R·Tf/M), with R = 8314.472 and M = SG
                ' times the air molar mass. P2 is the lowest pressure in the line, so it gives the
                ' highest velocity.
                If Q / 24 / 3600 * 101325 * Tf / P2 / 288.15 / (Math.PI / 4 * (D ^ 2)) > Math.Sqrt(8314.472 * Tf / (SG * ControlHelper.AirMolarMass)) Then
                    MsgBox(GasDropStrings.GetErrorChoked(), MsgBoxStyle.Critical, MessageTexts.GetMsgBoxError())
                    Me.Cursor = Cursors.Default
                    ClearUnknown()
                    Exit Sub
                End If

                Do

                    ' The step comes from the stored application setting, or 1000 when none is
                    ' saved. A smaller step gives a closer answer but more calculator calls. For
                    ' example, with P2 = 400000 and a step of 1000 the tries are 401000, 402000
                    ' and so on.
                    P1 += GetSetting("Belvitia", "Iteracion", "Presion", 1000)

                    If CheckBoxAutoZ.Checked Then
                        ' Z is refreshed on every step because the mean pressure moves with P1.
                        ' Example: P1 = 600000 and P2 = 400000 give 2/3 × (1000000 − 240000) ≈
                        ' 506667.
                        Dim Pm As Object = 2 / 3 * (P1 + P2 - P1 * P2 / (P1 + P2))
                        Z = FrictionCalculator.CalculateCompressibilityFactor(Pm, Tf, SG)
                    End If

                    ' The friction length adds the fittings as Lacc diameters of pipe. For
                    ' example, L = 1000, Lacc = 50 and D = 0.2 give 1010.
                    Qcalc = FrictionCalculator.CalculateGasFlowRate(P1, P2, D, L + Lacc * D, SG, μ, ε, Tf, Ereal, Z, ComboBoxEq.SelectedItem)

                    ' A flow of zero or less (e.g. AGA with an efficiency of 0) never exceeds Q at
                    ' any P1, so it ends the run.
                    If Qcalc <= 0 Then
                        ControlHelper.ShowErrorMessage(ErrorMessages.GetMissingData())
                        Me.Cursor = Cursors.Default
                        ClearUnknown()
                        Exit Sub
                    End If

                    ' The loop leaves at the first P1 whose flow beats the target. Qcalc is then
                    ' slightly above Q, and the velocity and Reynolds lines below still use Q.
                    If Qcalc > Q Then
                        Exit Do
                    End If

                Loop

                ' Only P1 is written to its box; P2 keeps the value the user entered.
                ControlHelper.ShowPressureValue(TextBoxP1, ComboBoxP1, P1)

                ' With automatic Z, the factor shown is the one from the final step, at the
                ' returned pressures.
                If CheckBoxAutoZ.Checked Then
                    TextBoxZ.Text = Math.Round(Z, 3)
                End If

            ' Outlet mode mirrors the inlet search downward from P1, and it has no choked-flow
            ' check before its loop.
            Case GasDropStrings.GetStringPout()

                ' P2 starts at P1 and drops one step before the first evaluation. The loop runs
                ' while the computed flow is at or below Q, so the result is the first stepped
                ' pressure below the answer, up to one step low.
                P2 = P1

                Do

                    P2 -= GetSetting("Belvitia", "Iteracion", "Presion", 1000)

                    ' Reaching zero or below means no outlet pressure down to vacuum carries Q, so
                    ' the run stops with the vacuum message.
                    If P2 <= 0 Then
                        MsgBox(GasDropStrings.GetErrorVacuum(), MsgBoxStyle.Critical, MessageTexts.GetMsgBoxError())
                        Me.Cursor = Cursors.Default
                        ClearUnknown()
                        Exit Sub
                    End If

                    If CheckBoxAutoZ.Checked Then
                        Dim Pm As Object = 2 / 3 * (P1 + P2 - P1 * P2 / (P1 + P2))
                        Z = FrictionCalculator.CalculateCompressibilityFactor(Pm, Tf, SG)
                    End If

                    Qcalc = FrictionCalculator.CalculateGasFlowRate(P1, P2, D, L + Lacc * D, SG, μ, ε, Tf, Ereal, Z, ComboBoxEq.SelectedItem)

                    ' A -1 from the calculator ends the run with no message here; ClearUnknown
                    ' blanks the unknown.
                    If Qcalc = -1 Then
                        Me.Cursor = Cursors.Default
                        ClearUnknown()
                        Exit Sub
                    End If

                Loop While Qcalc <= Q

                ' Only P2 is written to its box; P1 keeps the value the user entered.
                ControlHelper.ShowPressureValue(TextBoxP2, ComboBoxP2, P2)

                If CheckBoxAutoZ.Checked Then
                    TextBoxZ.Text = Math.Round(Z, 3)
                End If

            Case GasDropStrings.GetStringFlow()

                ' Z uses the mean of the two given pressures and is computed once, since nothing
                ' is iterated in this mode.
                If CheckBoxAutoZ.Checked Then
                    Dim Pm As Object = 2 / 3 * (P1 + P2 - P1 * P2 / (P1 + P2))
                    Z = FrictionCalculator.CalculateCompressibilityFactor(Pm, Tf, SG)
                End If

                ' Flow mode solves in one call and overwrites Q. A flow of zero or less is no
                ' result and ends the run.
                Q = FrictionCalculator.CalculateGasFlowRate(P1, P2, D, L + Lacc * D, SG, μ, ε, Tf, Ereal, Z, ComboBoxEq.SelectedItem)

                If Q <= 0 Then
                    ControlHelper.ShowErrorMessage(ErrorMessages.GetMissingData())
                    Me.Cursor = Cursors.Default
                    ClearUnknown()
                    Exit Sub
                End If

                ' The new Q is shown in the chosen flow unit and also feeds the velocity and
                ' Reynolds lines below.
                ControlHelper.ShowScaledValue(TextBoxQ, ComboBoxQ, ControlHelper.CaudalGas, Q)

                If CheckBoxAutoZ.Checked Then
                    TextBoxZ.Text = Math.Round(Z, 3)
                End If

        End Select

        'Velocity
        v1 = Q / 24 / 3600 * 101325 * Tf / 288.15 / P1 / (Math.PI / 4 * (D ^ 2))
        ' v2 repeats the v1 line with P2. The flow per second at 101325 and 288.15 is moved to Tf
        ' and the local pressure, then divided by the pipe area. After any completed solve P2 ≤
        ' P1, so v2 ≥ v1. Example: 864000 per day is 10 per second, which stays 10 at Tf = 288.15
        ' and P = 101325, and over D = 0.1 (area ≈ 0.00785) gives ≈ 1273.
        v2 = Q / 24 / 3600 * 101325 * Tf / 288.15 / P2 / (Math.PI / 4 * (D ^ 2))
        ControlHelper.ShowScaledValue(TextBoxv1, ComboBoxv1, ControlHelper.Velocidad, v1)
        ControlHelper.ShowScaledValue(TextBoxv2, ComboBoxv2, ControlHelper.Velocidad, v2)

        ρ = 101325 / (8314.472 * Tf) * SG * ControlHelper.AirMolarMass
        'Reynolds
        Re = Q / 24 / 3600 * Tf / 288.15 * 101325 / 101325 * 4 / (Math.PI * (D ^ 2)) * ρ * D / μ
        ' ρ is the gas density at 101325 and Tf. The Re line multiplies ρ by the velocity at that
        ' same pressure, so the pressure cancels (the ×101325/101325 changes nothing). Re is
        ' therefore mass flux × D / μ, the same at every point of the pipe, shown rounded to a
        ' whole number.
        TextBoxRe.Text = Math.Round(Re, 0)

        'Deltap
        ControlHelper.ShowScaledValue(TextBoxDeltaP, ComboBoxDeltaP, ControlHelper.PresionDif, P1 - P2)

        'Validations after calculations
        If ComboBoxEq.SelectedItem = "Oliphant" And P1 > 791325 Then
            ' The after-solve checks warn but keep the result. A solved inlet pressure can exceed
            ' the limit even though the earlier check passed with P1 set to P2.
            MsgBox(GasDropStrings.GetError2Oliphant(), MsgBoxStyle.Exclamation, MessageTexts.GetMsgBoxAttention())
        End If

        If ComboBoxEq.SelectedItem = "Spitzglass" And P1 > 108325 Then
            ' The Spitzglass limit is rechecked on the solved P1 in the same way, as a warning
            ' only.
            MsgBox(GasDropStrings.GetError2Spitzglass(), MsgBoxStyle.Exclamation, MessageTexts.GetMsgBoxAttention())
        End If

        If ComboBoxEq.SelectedItem = "Panhandle A" And (Re < 5101325 Or Re > 11101325) Then
            ' Panhandle A warns when Re falls outside its range, and the result stays on screen.
            MsgBox(GasDropStrings.GetError2PanhandleA(), MsgBoxStyle.Exclamation, MessageTexts.GetMsgBoxAttention())
        End If

        ' This line is reached only on success; every earlier exit resets the cursor itself.
        Me.Cursor = Cursors.Default

    End Sub

#Region "Variables Set"

    ''' <summary>
    ''' Each handler in this region passes the edited box, with its unit combo where it has one, to
    ''' ControlHelper together with the field it maps to. Calculo reads those fields, never the
    ''' text.
    ''' </summary>
    Private Sub TextBoxSG_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxSG.TextChanged
        ControlHelper.ReadNumericInput(TextBoxSG, SG)
    End Sub

    Private Sub TextBoxMu_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxMu.TextChanged
        ControlHelper.ReadFactorInput(TextBoxMu, ComboBoxMu, ControlHelper.Viscosidad, μ)
    End Sub

    Private Sub ComboBoxMu_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxMu.SelectedIndexChanged
        ' A unit change rewrites the box from the stored μ through WriteScaledOutput. The other
        ' unit combos below do the same for their own fields.
        ControlHelper.WriteScaledOutput(TextBoxMu, ComboBoxMu, ControlHelper.Viscosidad, μ)
    End Sub

    Private Sub TextBoxD_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxD.TextChanged
        ControlHelper.ReadFactorInput(TextBoxD, ComboBoxD, ControlHelper.Diametro, D)
    End Sub

    Private Sub ComboBoxD_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxD.SelectedIndexChanged
        ControlHelper.WriteScaledOutput(TextBoxD, ComboBoxD, ControlHelper.Diametro, D)
    End Sub

    Private Sub TextBoxL_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxL.TextChanged
        ControlHelper.ReadFactorInput(TextBoxL, ComboBoxL, ControlHelper.Longitud, L)
    End Sub

    Private Sub ComboBoxL_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxL.SelectedIndexChanged
        ControlHelper.WriteScaledOutput(TextBoxL, ComboBoxL, ControlHelper.Longitud, L)
    End Sub

    Private Sub TextBoxQ_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxQ.TextChanged
        ControlHelper.ReadFactorInput(TextBoxQ, ComboBoxQ, ControlHelper.CaudalGas, Q)
    End Sub

    Private Sub ComboBoxQ_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxQ.SelectedIndexChanged
        ControlHelper.WriteScaledOutput(TextBoxQ, ComboBoxQ, ControlHelper.CaudalGas, Q)
    End Sub

    Private Sub TextBoxP1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxP1.TextChanged
        ControlHelper.ReadPressureInput(TextBoxP1, ComboBoxP1, P1)
    End Sub

    Private Sub ComboBoxP1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxP1.SelectedIndexChanged
        ControlHelper.WritePressureOutput(TextBoxP1, ComboBoxP1, P1)
        ' Changing P1's unit also moves ComboBoxP2 to the same index, so both pressures share one
        ' unit. The item check matters at load: ComboBoxP1 is filled before ComboBoxP2, so this
        ' handler can run while P2's list is still empty.
        If ComboBoxP2.Items.Count > 0 Then
            ComboBoxP2.SelectedIndex = ComboBoxP1.SelectedIndex
        End If
    End Sub

    Private Sub TextBoxP2_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxP2.TextChanged
        ControlHelper.ReadPressureInput(TextBoxP2, ComboBoxP2, P2)
    End Sub

    Private Sub ComboBoxP2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxP2.SelectedIndexChanged
        ControlHelper.WritePressureOutput(TextBoxP2, ComboBoxP2, P2)
    End Sub

    Private Sub TextBoxT_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxT.TextChanged
        ControlHelper.ReadTemperatureInput(TextBoxT, ComboBoxT, Tf)
    End Sub

    Private Sub ComboBoxT_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxT.SelectedIndexChanged
        ControlHelper.WriteTemperatureOutput(TextBoxT, ComboBoxT, Tf)
    End Sub

    Private Sub TextBoxZ_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxZ.TextChanged
        ' Non-numeric text, an empty box included, sets Z to 0, which Calculo rejects unless
        ' automatic Z is on. Numeric text is turned into a Double by VB's implicit conversion.
        If Not IsNumeric(TextBoxZ.Text) Then
            Z = 0
        Else
            Z = TextBoxZ.Text
        End If
    End Sub

#End Region

#Region "Other Stuffs"

    ''' <summary>
    ''' Locks and blanks the box of the chosen unknown and unlocks the others; D stays editable in
    ''' every mode. Blanking the unknown's box also fires its TextChanged handler.
    ''' </summary>
    Private Sub ComboBoxMet_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxMet.SelectedIndexChanged

        Select Case ComboBoxMet.SelectedItem

            Case GasDropStrings.GetStringPin()
                TextBoxP1.ReadOnly = True
                TextBoxP1.Text = ""
                TextBoxP2.ReadOnly = False
                TextBoxD.ReadOnly = False
                TextBoxQ.ReadOnly = False
            Case GasDropStrings.GetStringPout()
                TextBoxP1.ReadOnly = False
                TextBoxP2.ReadOnly = True
                TextBoxP2.Text = ""
                TextBoxD.ReadOnly = False
                TextBoxQ.ReadOnly = False
            Case GasDropStrings.GetStringFlow()
                TextBoxP1.ReadOnly = False
                TextBoxP2.ReadOnly = False
                TextBoxD.ReadOnly = False
                TextBoxQ.ReadOnly = True
                TextBoxQ.Text = ""
        End Select

    End Sub

    Private Sub LabelD_Click(sender As System.Object, e As System.EventArgs) Handles LabelD.Click
        DiCal.ShowDialog()
        ' Only a non-empty diameter from the dialog is used; it is shown in the current diameter
        ' unit and stored in D. An empty result leaves D as it was.
        If DiCal.TextBoxDi.Text <> "" Then
            ControlHelper.ShowScaledOrZero(TextBoxD, ComboBoxD, ControlHelper.Diametro, DiCal.InnerDiameter, D)
            DiCal.Dispose()
        End If
    End Sub

    Private Sub ComboBoxEq_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxEq.SelectedIndexChanged

        ' Equations that use an efficiency get an editable box with a starting value of 0.92, 0.88
        ' or 1. Every other equation gets a locked, empty box. Setting the text fires
        ' TextBoxEff_TextChanged, which updates Ereal.
        If ComboBoxEq.SelectedItem = "Panhandle A" Then
            TextBoxEff.ReadOnly = False
            TextBoxEff.Text = 0.92

        ElseIf ComboBoxEq.SelectedItem = "Panhandle B" Then

            TextBoxEff.ReadOnly = False
            TextBoxEff.Text = 0.88
        ElseIf ComboBoxEq.SelectedItem = "AGA Fully Turbulent" Then

            TextBoxEff.ReadOnly = False
            TextBoxEff.Text = 1

        Else
            TextBoxEff.ReadOnly = True
            TextBoxEff.Text = ""
        End If

    End Sub

    Private Sub TextBoxEff_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxEff.TextChanged
        ' Any non-numeric text, the locked empty box included, makes Ereal 0, which Panhandle A
        ' and B reject in Calculo.
        If Not IsNumeric(TextBoxEff.Text) Then
            Ereal = 0
        Else
            Ereal = TextBoxEff.Text
        End If
    End Sub

    Private Sub LabelDeltaP_Click(sender As System.Object, e As System.EventArgs)
        GasDropHelp.ShowDialog()
    End Sub

    Private Sub ComboBoxv1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxv1.SelectedIndexChanged
        ' Redisplays the last computed v1 in the newly chosen velocity unit; the v2 handler below
        ' does the same for v2.
        ControlHelper.WriteScaledOutput(TextBoxv1, ComboBoxv1, ControlHelper.Velocidad, v1)
    End Sub

    Private Sub ComboBoxv2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxv2.SelectedIndexChanged
        ControlHelper.WriteScaledOutput(TextBoxv2, ComboBoxv2, ControlHelper.Velocidad, v2)
    End Sub

    Private Sub TextBoxCpCv_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxCpCv.TextChanged
        ControlHelper.ReadNumericInput(TextBoxCpCv, k)
    End Sub

    Private Sub LabelLacc2_Click(sender As System.Object, e As System.EventArgs) Handles LabelLacc2.Click
        ' Takes whatever total LeDCal holds once its dialog closes. Writing the rounded value
        ' fires TextBoxLacc_TextChanged, which reads that rounded text back.
        LeDCal.ShowDialog()
        Lacc = LeDCal.TotalValue
        TextBoxLacc.Text = Math.Round(Lacc, 2)
        LeDCal.Dispose()
    End Sub

    Private Sub TextBoxLacc_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxLacc.TextChanged
        ControlHelper.ReadNumericInput(TextBoxLacc, Lacc)
    End Sub

#End Region

#Region "Toolsbar"

    Private Sub ToolStripButtonTitle_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButtonTitle.Click
        ' Copies the project strings into ProyDet, shows it modally and copies back whatever its
        ' boxes hold when it closes. Disposing it means the next open starts again from these
        ' fields.
        ProyDet.TextBoxCliente.Text = cliente
        ProyDet.TextBoxUbicacion.Text = ubicacion
        ProyDet.TextBoxProyecto.Text = proyecto
        ProyDet.TextBoxTag.Text = etiqueta
        ProyDet.TextBoxFecha.Text = fecha
        ProyDet.TextBoxAutor.Text = autor
        ProyDet.ShowDialog()
        cliente = ProyDet.TextBoxCliente.Text
        ubicacion = ProyDet.TextBoxUbicacion.Text
        proyecto = ProyDet.TextBoxProyecto.Text
        etiqueta = ProyDet.TextBoxTag.Text
        fecha = ProyDet.TextBoxFecha.Text
        autor = ProyDet.TextBoxAutor.Text
        ProyDet.Dispose()
    End Sub

    Private Sub ToolStripButtonPrint_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButtonPrint.Click
        ' Uses the main window's print dialog with this form's document. Printing runs only on OK
        ' and draws through PrintDocument1_PrintPage.
        MainForm.PrintDialog1.Document = PrintDocument1

        If MainForm.PrintDialog1.ShowDialog() = DialogResult.OK Then PrintDocument1.Print()
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' The header comes first through ControlHelper, then label and value pairs, with labels at
        ' x = 30, values at x = 70 and rows 6 apart. The page prints the on-screen texts, so it
        ' shows what the boxes hold, not the fields.
        ControlHelper.PrintReportPage(e, ReportTexts.GD_Titulo(), cliente, ubicacion, proyecto, etiqueta, fecha, autor)

        e.Graphics.DrawString(ReportTexts._MetCal(), ControlHelper.BodyUnderlinedFont, Brushes.Black, 30, 88)
        e.Graphics.DrawString(LabelMet.Text, ControlHelper.BodyFont, Brushes.Black, 30, 96)
        e.Graphics.DrawString(ComboBoxMet.Text, ControlHelper.BodyItalicFont, Brushes.Black, 70, 96)
        e.Graphics.DrawString(LabelEq.Text, ControlHelper.BodyFont, Brushes.Black, 30, 102)
        e.Graphics.DrawString(ComboBoxEq.Text, ControlHelper.BodyItalicFont, Brushes.Black, 70, 102)
        e.Graphics.DrawString(LabelEff.Text, ControlHelper.BodyFont, Brushes.Black, 30, 108)
        e.Graphics.DrawString(TextBoxEff.Text, ControlHelper.BodyItalicFont, Brushes.Black, 70, 108)

        e.Graphics.DrawString(ReportTexts._PCORes(), ControlHelper.BodyUnderlinedFont, Brushes.Black, 30, 118)
        e.Graphics.DrawString(LabelQ.Text, ControlHelper.BodyFont, Brushes.Black, 30, 126)
        e.Graphics.DrawString(TextBoxQ.Text & " " & ComboBoxQ.Text, ControlHelper.BodyItalicFont, Brushes.Black, 70, 126)
        e.Graphics.DrawString(LabelP1.Text, ControlHelper.BodyFont, Brushes.Black, 30, 132)
        e.Graphics.DrawString(TextBoxP1.Text & " " & ComboBoxP1.Text, ControlHelper.BodyItalicFont, Brushes.Black, 70, 132)
        e.Graphics.DrawString(LabelP2.Text, ControlHelper.BodyFont, Brushes.Black, 30, 138)
        e.Graphics.DrawString(TextBoxP2.Text & " " & ComboBoxP2.Text, ControlHelper.BodyItalicFont, Brushes.Black, 70, 138)
        e.Graphics.DrawString(LabelT.Text, ControlHelper.BodyFont, Brushes.Black, 30, 144)
        ' Temperature has no space before its unit, unlike the other rows.
        e.Graphics.DrawString(TextBoxT.Text & ComboBoxT.Text, ControlHelper.BodyItalicFont, Brushes.Black, 70, 144)
        e.Graphics.DrawString(LabelZ.Text, ControlHelper.BodyFont, Brushes.Black, 30, 150)
        e.Graphics.DrawString(TextBoxZ.Text, ControlHelper.BodyItalicFont, Brushes.Black, 70, 150)
        e.Graphics.DrawString(LabelSG.Text, ControlHelper.BodyFont, Brushes.Black, 30, 156)
        e.Graphics.DrawString(TextBoxSG.Text, ControlHelper.BodyItalicFont, Brushes.Black, 70, 156)
        e.Graphics.DrawString(LabelMu.Text, ControlHelper.BodyFont, Brushes.Black, 30, 162)
        e.Graphics.DrawString(TextBoxMu.Text & " " & ComboBoxMu.Text, ControlHelper.BodyItalicFont, Brushes.Black, 70, 162)
        e.Graphics.DrawString(LabelCpCv.Text, ControlHelper.BodyFont, Brushes.Black, 30, 168)
        e.Graphics.DrawString(TextBoxCpCv.Text, ControlHelper.BodyItalicFont, Brushes.Black, 70, 168)
        e.Graphics.DrawString(LabelD.Text, ControlHelper.BodyFont, Brushes.Black, 30, 174)
        e.Graphics.DrawString(TextBoxD.Text & " " & ComboBoxD.Text, ControlHelper.BodyItalicFont, Brushes.Black, 70, 174)
        e.Graphics.DrawString(LabelL.Text, ControlHelper.BodyFont, Brushes.Black, 30, 180)
        e.Graphics.DrawString(TextBoxL.Text & " " & ComboBoxL.Text, ControlHelper.BodyItalicFont, Brushes.Black, 70, 180)
        e.Graphics.DrawString(LabelEpsilon.Text, ControlHelper.BodyFont, Brushes.Black, 30, 186)
        e.Graphics.DrawString(TextBoxEpsilon.Text & " " & ComboBoxEpsilon.Text, ControlHelper.BodyItalicFont, Brushes.Black, 70, 186)
        e.Graphics.DrawString(LabelLacc.Text, ControlHelper.BodyFont, Brushes.Black, 30, 192)
        ' Lacc is a count of pipe diameters, so it prints with a fixed Leq / Ø tag instead of a
        ' unit combo.
        e.Graphics.DrawString(TextBoxLacc.Text & " (Leq / Ø)", ControlHelper.BodyItalicFont, Brushes.Black, 70, 192)

        e.Graphics.DrawString(Labelv1.Text, ControlHelper.BodyFont, Brushes.Black, 30, 198)
        e.Graphics.DrawString(TextBoxv1.Text & " " & ComboBoxv1.Text, ControlHelper.BodyItalicFont, Brushes.Black, 70, 198)
        e.Graphics.DrawString(Labelv2.Text, ControlHelper.BodyFont, Brushes.Black, 30, 204)
        e.Graphics.DrawString(TextBoxv2.Text & " " & ComboBoxv2.Text, ControlHelper.BodyItalicFont, Brushes.Black, 70, 204)
        e.Graphics.DrawString(LabelRe.Text, ControlHelper.BodyFont, Brushes.Black, 30, 210)
        e.Graphics.DrawString(TextBoxRe.Text, ControlHelper.BodyItalicFont, Brushes.Black, 70, 210)

    End Sub

#End Region

#Region "Load and Save"

    Private Sub LoadToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButtonLoad.Click

        ' Loading asks for confirmation first, because it overwrites the current inputs.
        If MsgBox(MessageTexts.GetStringLoad(), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, OpenFileDialog1.Title) = MsgBoxResult.No Then
            Exit Sub
        End If
        If OpenFileDialog1.ShowDialog = DialogResult.Cancel Then
            Exit Sub
        Else
            ' A case that can't be read shows the open-case error; the fields read before stay loaded.
            Try
                CargoArchivo(OpenFileDialog1.FileName)
            Catch ex As Exception
                ControlHelper.ShowErrorMessage(ErrorMessages.GetOpenCase())
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Reads a case in exactly the order ToolStripButtonSave_Click writes it: a header string,
    ''' sixteen doubles, then six strings. Closing the reader in Finally also closes its file
    ''' stream, whether the read succeeds, hits a bad header or throws. An exception then passes on
    ''' to the caller.
    ''' </summary>
    Public Sub CargoArchivo(ByVal Archivo As String)

        Dim fs As IO.FileStream
        Dim Binary As IO.BinaryReader

        fs = New IO.FileStream(Archivo, IO.FileMode.Open, IO.FileAccess.Read)
        Binary = New IO.BinaryReader(fs)
        Try
            Dim FileID As String = Binary.ReadString

            ' A file without this exact header string is rejected before any field changes.
            If FileID <> "Belvitia GasDrop - Tipo 1" Then
                MsgBox(ErrorMessages.GetOpenCase(), MsgBoxStyle.Critical, MessageTexts.GetMsgBoxError())
                Binary.Close()
                Exit Sub
            End If

            ControlHelper.ShowScaledOrZero(TextBoxQ, ComboBoxQ, ControlHelper.CaudalGas, Binary.ReadDouble, Q)
            ControlHelper.ShowPressureOrZero(TextBoxP1, ComboBoxP1, Binary.ReadDouble, P1)
            ControlHelper.ShowPressureOrZero(TextBoxP2, ComboBoxP2, Binary.ReadDouble, P2)
            ControlHelper.ShowTemperatureOrZero(TextBoxT, ComboBoxT, Binary.ReadDouble, Tf)
            ' Z is shown as it was saved, before the automatic Z flag is restored.
            ControlHelper.ShowPlainOrZero(TextBoxZ, Binary.ReadDouble)
            ' The flag is stored as a double. CDbl(True) is -1 on save, and any nonzero value
            ' reads back as True.
            CheckBoxAutoZ.Checked = CBool(Binary.ReadDouble)
            ControlHelper.ShowPlainOrZero(TextBoxSG, Binary.ReadDouble)
            ControlHelper.ShowScaledOrZero(TextBoxMu, ComboBoxMu, ControlHelper.Viscosidad, Binary.ReadDouble, μ)
            ControlHelper.ShowPlainOrZero(TextBoxCpCv, Binary.ReadDouble())
            ControlHelper.ShowScaledOrZero(TextBoxD, ComboBoxD, ControlHelper.Diametro, Binary.ReadDouble, D)
            ControlHelper.ShowScaledOrZero(TextBoxL, ComboBoxL, ControlHelper.Longitud, Binary.ReadDouble, L)
            ControlHelper.ShowScaledOrZero(TextBoxEpsilon, ComboBoxEpsilon, ControlHelper.Rugosidad, Binary.ReadDouble, ε)
            ControlHelper.ShowPlainOrZero(TextBoxLacc, Binary.ReadDouble)
            ' Setting the mode runs ComboBoxMet_SelectedIndexChanged when the index changes, which
            ' blanks the unknown's box, so any value loaded there is cleared. The double is
            ' converted to the integer index.
            ComboBoxMet.SelectedIndex = Binary.ReadDouble
            ' The equation is set before the efficiency because its change handler resets
            ' TextBoxEff to the equation's default. Loading the efficiency afterwards keeps the
            ' saved value.
            ComboBoxEq.SelectedIndex = Binary.ReadDouble
            ControlHelper.ShowPlainOrZero(TextBoxEff, Binary.ReadDouble)

            cliente = Binary.ReadString
            ubicacion = Binary.ReadString
            proyecto = Binary.ReadString
            etiqueta = Binary.ReadString
            fecha = Binary.ReadString
            autor = Binary.ReadString
        Finally
            Binary.Close()
        End Try

    End Sub

    Private Sub ToolStripButtonSave_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButtonSave.Click

        ' A default name is offered only when the dialog has none yet: the tag plus .dpg, or
        ' GL-01.dpg when there is no tag. After one save the dialog keeps the last name.
        If etiqueta = "" And SaveFileDialog1.FileName = "" Then

            SaveFileDialog1.FileName = "GL-01.dpg"

        ElseIf etiqueta <> "" And SaveFileDialog1.FileName = "" Then

            SaveFileDialog1.FileName = etiqueta & ".dpg"

        End If

        If SaveFileDialog1.ShowDialog() = DialogResult.Cancel Then
            Exit Sub
        End If

        Try
            ' FileMode.Create replaces an existing file. Using closes the writer and its stream
            ' even when a write fails, and the error text is then shown.
            Using Binary As New IO.BinaryWriter(New IO.FileStream(SaveFileDialog1.FileName, IO.FileMode.Create))
                Binary.Write("Belvitia GasDrop - Tipo 1")

                ' The write order must match CargoArchivo field for field. Inserting or moving a
                ' value makes files written in one order unreadable in the other.
                Binary.Write(Q)
                Binary.Write(P1)
                Binary.Write(P2)
                Binary.Write(Tf)
                ' Z is stored rounded to three places, as it is shown after a solve.
                Binary.Write(Math.Round(Z, 3))
                Binary.Write(CDbl(CheckBoxAutoZ.Checked))
                Binary.Write(SG)
                Binary.Write(μ)
                Binary.Write(k)
                Binary.Write(D)
                Binary.Write(L)
                Binary.Write(ε)
                Binary.Write(Lacc)
                ' The mode and equation indices are stored as doubles, like every other value in
                ' the numeric block.
                Binary.Write(CDbl(ComboBoxMet.SelectedIndex))
                Binary.Write(CDbl(ComboBoxEq.SelectedIndex))
                Binary.Write(Ereal)
                Binary.Write(cliente)
                Binary.Write(ubicacion)
                Binary.Write(proyecto)
                Binary.Write(etiqueta)
                Binary.Write(fecha)
                Binary.Write(autor)
            End Using
        Catch ex As Exception
            ControlHelper.ShowErrorMessage(ex.Message)
        End Try

    End Sub

#End Region

    Private Sub LabelEpsilon_Click(sender As System.Object, e As System.EventArgs) Handles LabelEpsilon.Click

        RoughnessList.ShowDialog()

        If RoughnessList.ListView1.SelectedItems.Count = 0 Then

            RoughnessList.Dispose()

        Else

            ' Takes the second column of the selected row, scaled by 0.001, shows it in the
            ' current roughness unit and stores it in ε. With nothing selected, ε is left alone.
            ControlHelper.ShowScaledOrZero(TextBoxEpsilon, ComboBoxEpsilon, ControlHelper.Rugosidad, RoughnessList.ListView1.SelectedItems(0).SubItems(1).Text * 0.001, ε)

            RoughnessList.Dispose()

        End If

    End Sub

    Private Sub TextBoxEpsilon_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxEpsilon.TextChanged
        ControlHelper.ReadFactorInput(TextBoxEpsilon, ComboBoxEpsilon, ControlHelper.Rugosidad, ε)
    End Sub

    Private Sub ComboBoxEpsilon_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxEpsilon.SelectedIndexChanged
        ControlHelper.WriteScaledOutput(TextBoxEpsilon, ComboBoxEpsilon, ControlHelper.Rugosidad, ε)
    End Sub

    Private Sub ToolStripButtonXLS_Click(sender As Object, e As EventArgs) Handles ToolStripButtonXLS.Click

        Try
            ' Excel is started through late-bound COM; if it can't be created, the export stops
            ' with a message.
            ControlHelper.ExcelApp = CreateObject("Excel.Application")
        Catch ex As Exception
            ControlHelper.ShowErrorMessage(MessageTexts.GetExcelMissing())
            Exit Sub
        End Try

        ' The template folder comes from the stored setting, falling back to Templates\GasDrop
        ' under the program folder.
        MainForm.OpenFileDialogExcel.InitialDirectory = GetSetting("Belvitia", "Ubicaciones", "GasDrop", Application.StartupPath & "\Templates\GasDrop")
        ' A file name left from an earlier export would open its folder instead of this one.
        MainForm.OpenFileDialogExcel.FileName = ""
        MainForm.OpenFileDialogExcel.ShowDialog()

        ' An empty name means the dialog was closed without a choice, since the name was cleared
        ' before it was shown.
        If MainForm.OpenFileDialogExcel.FileName <> "" Then

            ControlHelper.ExcelApp.Workbooks.Open(MainForm.OpenFileDialogExcel.FileName)
            ' Alerts stay off while the tokens are replaced and are turned back on before Excel is
            ' shown.
            ControlHelper.ExcelApp.DisplayAlerts = False

            ' Each placeholder is replaced in every worksheet with the text on screen, so the
            ' export shows the same values and units as the form. The -T tokens take labels and
            ' the -U tokens take units.
            For Each ws As Object In ControlHelper.ExcelApp.ActiveWorkbook.Worksheets
                With ws.Cells
                    .Replace("{AUTHOR}", autor)
                    .Replace("{CLIENT}", cliente)
                    .Replace("{PROJ}", proyecto)
                    .Replace("{DATE}", fecha)
                    .Replace("{LOC}", ubicacion)
                    .Replace("{TAG}", etiqueta)
                    .Replace("{MET}", ReportTexts._MetCal())
                    .Replace("{UNK-T}", LabelMet.Text)
                    .Replace("{UNK}", ComboBoxMet.Text)
                    .Replace("{EQU-T}", LabelEq.Text)
                    .Replace("{EQU}", ComboBoxEq.Text)
                    .Replace("{EFF-T}", LabelEff.Text)
                    .Replace("{EFF}", TextBoxEff.Text)
                    .Replace("{POCR}", ReportTexts._PCORes())
                    .Replace("{Q-T}", LabelQ.Text)
                    .Replace("{Q}", TextBoxQ.Text)
                    .Replace("{Q-U}", ComboBoxQ.Text)
                    .Replace("{P1-T}", LabelP1.Text)
                    .Replace("{P1}", TextBoxP1.Text)
                    .Replace("{P1-U}", ComboBoxP1.Text)
                    .Replace("{P2-T}", LabelP2.Text)
                    .Replace("{P2}", TextBoxP2.Text)
                    .Replace("{P2-U}", ComboBoxP2.Text)
                    .Replace("{T-T}", LabelT.Text)
                    .Replace("{T}", TextBoxT.Text)
                    .Replace("{T-U}", ComboBoxT.Text)
                    .Replace("{Z-T}", LabelZ.Text)
                    .Replace("{Z}", TextBoxZ.Text)
                    .Replace("{SG-T}", LabelSG.Text)
                    .Replace("{SG}", TextBoxSG.Text)
                    .Replace("{MU-T}", LabelMu.Text)
                    .Replace("{MU}", TextBoxMu.Text)
                    .Replace("{MU-U}", ComboBoxMu.Text)
                    .Replace("{K-T}", LabelCpCv.Text)
                    .Replace("{K}", TextBoxCpCv.Text)
                    .Replace("{D-T}", LabelD.Text)
                    .Replace("{D}", TextBoxD.Text)
                    .Replace("{D-U}", ComboBoxD.Text)
                    .Replace("{L-T}", LabelL.Text)
                    .Replace("{L}", TextBoxL.Text)
                    .Replace("{L-U}", ComboBoxL.Text)
                    .Replace("{EPS-T}", LabelEpsilon.Text)
                    .Replace("{EPS}", TextBoxEpsilon.Text)
                    .Replace("{EPS-U}", ComboBoxEpsilon.Text)
                    .Replace("{FIT-T}", LabelLacc.Text)
                    .Replace("{FIT}", TextBoxLacc.Text)
                    .Replace("{V1-T}", Labelv1.Text)
                    .Replace("{V1}", TextBoxv1.Text)
                    .Replace("{V1-U}", ComboBoxv1.Text)
                    .Replace("{V2-T}", Labelv2.Text)
                    .Replace("{V2}", TextBoxv2.Text)
                    .Replace("{V2-U}", ComboBoxv2.Text)
                    .Replace("{RE-T}", LabelRe.Text)
                    .Replace("{RE}", TextBoxRe.Text)
                End With
            Next

            ControlHelper.ExcelApp.DisplayAlerts = True
            ControlHelper.ExcelApp.Visible = True
            ' Excel stays open and visible with the filled workbook for the user; only this
            ' reference is dropped.
            ControlHelper.ExcelApp = Nothing

        Else
            ' Nothing was chosen: the hidden Excel is closed.
            ControlHelper.ExcelApp.Quit()
            ControlHelper.ExcelApp = Nothing
        End If

    End Sub

#Region "Reset"

    Private Sub ResetToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButtonNew.Click

        ' Asks before clearing. Only text boxes directly inside the three group boxes are emptied;
        ' combos and the automatic Z check box keep their state.
        If MsgBox(MessageTexts.GetStringNew(), MsgBoxStyle.YesNo Or MsgBoxStyle.Question, MessageTexts.GetMsgBoxQuestion()) = MsgBoxResult.No Then
            Exit Sub
        Else

            'Deleting Current Values in the Graphic User Interface
            For Each ctrl As Control In GroupBox1.Controls
                ' Emptying a box fires its TextChanged handler, so the linked field follows;
                ' TextBoxZ, for example, sets Z to 0.
                If TypeOf ctrl Is TextBox Then ctrl.Text = String.Empty
            Next

            For Each ctrl As Control In GroupBox2.Controls
                If TypeOf ctrl Is TextBox Then ctrl.Text = String.Empty
            Next

            For Each ctrl As Control In GroupBox3.Controls
                If TypeOf ctrl Is TextBox Then ctrl.Text = String.Empty
            Next

            cliente = String.Empty
            ubicacion = String.Empty
            proyecto = String.Empty
            etiqueta = String.Empty
            fecha = String.Empty
            autor = String.Empty

        End If

    End Sub


#End Region

    Private Sub ComboBoxDeltaP_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxDeltaP.SelectedIndexChanged
        ' The pressure difference is shown only when both pressures are nonzero, so a unit change
        ' before any pressures are set leaves the box alone.
        If P1 = 0 Or P2 = 0 Then
            Exit Sub
        Else
            ControlHelper.SyncFactorField(TextBoxDeltaP, ComboBoxDeltaP, sender, ControlHelper.PresionDif, P1 - P2)
        End If
    End Sub

End Class
