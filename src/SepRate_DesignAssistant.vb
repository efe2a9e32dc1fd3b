''' <summary>
''' A dialog that sweeps a grid of standard vessel sizes, writes each size that passes an L/D filter
''' into the main SepRate form, reruns that form's calculation and lists how much of the required
''' gas and liquid flow each size handles. Required flows come from this dialog's own text boxes
''' through ControlHelper into Qg, Ql and Qh. Button1 runs the sweep, which leaves the last size
''' tried in SepRate's fields. ButtonOK writes the chosen row back into SepRate, reruns the
''' calculation and switches the main form to rating mode. The list is filled only by the sweep, so
''' the sweep must run before a row can be chosen.
''' </summary>
Public Class SepRate_DesignAssistant
    ''' <summary>
    ''' Required flows entered in this dialog. They stay apart from SepRate.GasFlow and SepRate.LightLiquidFlow,
    ''' which hold the rated values after each run of the main calculation.
    ''' </summary>
    Dim Qg As Double
    ''' <summary>
    ''' Required light liquid flow. It must be positive for the sweep to run, which also keeps the
    ''' Ql + Qh divisor in the liquid percentage above zero.
    ''' </summary>
    Dim Ql As Double
    ''' <summary>
    ''' Required heavy liquid flow. It is not checked by the sweep's guard, so it may stay zero.
    ''' </summary>
    Dim Qh As Double

    ''' <summary>
    ''' For every diameter and length pair within the L/D range, this adds a row holding D, L and
    ''' L/D, then the gas percentage and the liquid percentage, and "OK" when both exceed 100.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ListViewMsgs.Items.Clear()
        SepRate.ListViewMsgs.Items.Clear()

        'Inicio de cálculo adaptador
        SepRate.ListViewMsgs.Items.Add(SepRateStrings.GetMsgIniciando(), 0)

        ' Or evaluates both sides, so the sweep stops if either flow is zero or negative. The
        ' method combo is reset to its first entry before the dialog closes.
        If Qg <= 0 Or Ql <= 0 Then   'This line implements restrictions that fluids must be definded
            ControlHelper.ShowErrorMessage(SepRateDesignAssistantStrings.GetErrorDatos())
            SepRate.ComboBoxMethod.SelectedIndex = 0
            Me.Close()
            Return
        End If
        ' The check below reads SR_VariableVacia, which is tested straight after this call, so the
        ' call has to come first.
        SepRate.VerificacionDatos(False)
        If SepRate.SR_VariableVacia Then   'Se verifica si hay variables vacías (sin contar las de líquido pesado)
            ControlHelper.ShowErrorMessage(ErrorMessages.GetMissingData())
            SepRate.ListViewMsgs.Items.Add(SepRateStrings.GetMsgAlto(), 2)
            SepRate.TabControl1.SelectTab(2)
            SepRate.ComboBoxMethod.SelectedIndex = 0
            Me.Close()
            Return
        End If

        ' This starts at 0 and counts only accepted pairs. Because the list was cleared at the
        ' top, it always equals the index of the row just added.
        Dim LV_PositionCount As Integer
        '
        ' Hacer cálculos
        '
        For i = LBound(ControlHelper.VesselDiameters) To UBound(ControlHelper.VesselDiameters)
            ' Every length is tried against every diameter; the bounds come from the arrays, so it
            ' works whatever their base index is.
            For j = LBound(ControlHelper.VesselLengths) To UBound(ControlHelper.VesselLengths)
                ' VesselDiameters is a diameter in inches and VesselLengths a height in feet, so times 12
                ' gives a unitless L/D. Both bounds are inclusive: 24 in with 8 ft gives 96/24 = 4
                ' and is kept, and 24 in with 12 ft gives exactly 6 and is also kept.
                If ControlHelper.VesselLengths(j) * 12 / ControlHelper.VesselDiameters(i) >= 3 And ControlHelper.VesselLengths(j) * 12 / ControlHelper.VesselDiameters(i) <= 6 Then
                    ' Añadir columnas D, L y L/D a la tabla
                    ListViewMsgs.Items.Add(CStr(ControlHelper.VesselDiameters(i)))
                    ' The new row is reached by the running counter rather than by the item Add
                    ' returned, so the counter must stay in step with the added rows.
                    ListViewMsgs.Items(LV_PositionCount).SubItems.Add(CStr(ControlHelper.VesselLengths(j)))
                    ' Rounded to one decimal: 10 ft with 36 in gives 120 / 36 = 3.33, shown as
                    ' 3.3.
                    ListViewMsgs.Items(LV_PositionCount).SubItems.Add(CStr(Math.Round(ControlHelper.VesselLengths(j) * 12 / ControlHelper.VesselDiameters(i), 1)))

                    'Calcular o actualizar datos en la ventana principal
                    If SepRate.ComboTipoSep.SelectedItem = SepRateStrings.GetTipoVert2F() Or
                        SepRate.ComboTipoSep.SelectedItem = SepRateStrings.GetTipoVert3F() Then
                        'Actualizar Di
                        ControlHelper.ShowScaledOrZero(SepRate.TextBoxDi, SepRate.ComboBoxDi, ControlHelper.DiameterUnits, ControlHelper.VesselDiameters(i) * 0.0254, SepRate.VesselDiameter)
                        'Actualziar H
                        ControlHelper.ShowScaledOrZero(SepRate.TextBoxH, SepRate.ComboBoxH, ControlHelper.LengthUnits, ControlHelper.VesselLengths(j) * 0.3048, SepRate.VesselHeight)
                        'Actualizar NLL
                        ControlHelper.ShowScaledOrZero(SepRate.TextBoxNLL, SepRate.ComboBoxNLL, ControlHelper.LengthUnits, SepRate.VesselHeight * 0.3, SepRate.NormalLiquidLevel)
                        'Actualizar INLL
                        If SepRate.ComboTipoSep.SelectedItem = SepRateStrings.GetTipoVert3F() Then _
                        ControlHelper.ShowScaledOrZero(SepRate.TextBoxINLL, SepRate.ComboBoxINLL, ControlHelper.LengthUnits, SepRate.VesselHeight * 0.15, SepRate.INLL)
                    Else
                        'Actualizar Di
                        ControlHelper.ShowScaledOrZero(SepRate.TextBoxDi, SepRate.ComboBoxDi, ControlHelper.DiameterUnits, ControlHelper.VesselDiameters(i) * 0.0254, SepRate.VesselDiameter)
                        'Actualziar H
                        ControlHelper.ShowScaledOrZero(SepRate.TextBoxH, SepRate.ComboBoxH, ControlHelper.LengthUnits, ControlHelper.VesselLengths(j) * 0.3048, SepRate.VesselHeight)
                        'Actualizar He
                        ControlHelper.ShowScaledOrZero(SepRate.TextBoxHe, SepRate.ComboBoxHe, ControlHelper.LengthUnits, ControlHelper.VesselLengths(j) * 0.3048 - 0.3048, SepRate.EffectiveLength)
                        'Actualizar NLL
                        ControlHelper.ShowScaledOrZero(SepRate.TextBoxNLL, SepRate.ComboBoxNLL, ControlHelper.LengthUnits, SepRate.VesselDiameter * 0.5, SepRate.NormalLiquidLevel)
                        'Actualizar INLL
                        If SepRate.ComboTipoSep.SelectedItem = SepRateStrings.GetTipoHor3F() Then _
                        ControlHelper.ShowScaledOrZero(SepRate.TextBoxINLL, SepRate.ComboBoxINLL, ControlHelper.LengthUnits, SepRate.VesselDiameter * 0.25, SepRate.INLL)
                    End If
                    ' The main calculation runs with SepRate's fields already set to this size.
                    ' The GasFlow and liquid flows it produces are read on the next lines, so this
                    ' call must sit between the field updates and the percentages.
                    SepRate.ButtonGo_Click(sender, e)

                    'Calcular % de carga líquida y Gas
                    ListViewMsgs.Items(LV_PositionCount).SubItems.Add(CStr(Math.Round(SepRate.GasFlow / Qg * 100, 0)))
                    ' Both liquids are compared as a total. With rated light flow 150, heavy 0, Ql
                    ' 100 and Qh 0, the result is 150 / 100 × 100 = 150.
                    ListViewMsgs.Items(LV_PositionCount).SubItems.Add(CStr(Math.Round((SepRate.LightLiquidFlow + SepRate.HeavyLiquidFlow) / (Ql + Qh) * 100, 0)))

                    ' The cell texts are compared with 100 through implicit String-to-number
                    ' conversion. Both must be strictly above 100, so a value of exactly 100 gets
                    ' no "OK", and such rows keep five subitems.
                    If ListViewMsgs.Items(LV_PositionCount).SubItems(3).Text > 100 And ListViewMsgs.Items(LV_PositionCount).SubItems(4).Text > 100 Then _
                        ListViewMsgs.Items(LV_PositionCount).SubItems.Add("OK")

                    ' This is advanced only inside the filter, so rejected pairs leave no gaps in
                    ' the list.
                    LV_PositionCount = LV_PositionCount + 1
                End If
            Next j
        Next i

        'Calculo de adaptador terminado
        SepRate.ListViewMsgs.Items.Add(SepRateDesignAssistantStrings.GetStringIterOk(), 0)
    End Sub

    ''' <summary>
    ''' Any edit to the text passes it, with the unit chosen in ComboBoxQg, to ReadFactorInput,
    ''' which sets Qg.
    ''' </summary>
    Private Sub TextBoxQg_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxQg.TextChanged
        ControlHelper.ReadFactorInput(TextBoxQg, ComboBoxQg, ControlHelper.GasFlowUnits, Qg)
    End Sub

    ''' <summary>
    ''' This runs the other way from the text handler: it passes Qg, the text box and the combo to
    ''' WriteScaledOutput.
    ''' </summary>
    Private Sub ComboBoxQg_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxQg.SelectedIndexChanged
        ControlHelper.WriteScaledOutput(TextBoxQg, ComboBoxQg, ControlHelper.GasFlowUnits, Qg)
    End Sub

    ''' <summary>
    ''' Same pattern as the gas flow, using the liquid unit list.
    ''' </summary>
    Private Sub TextBoxQl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxQl.TextChanged
        ControlHelper.ReadFactorInput(TextBoxQl, ComboBoxQl, ControlHelper.LiquidFlowUnits, Ql)
    End Sub

    Private Sub ComboBoxQl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxQl.SelectedIndexChanged
        ControlHelper.WriteScaledOutput(TextBoxQl, ComboBoxQl, ControlHelper.LiquidFlowUnits, Ql)
    End Sub

    ''' <summary>
    ''' The heavy liquid uses the same liquid unit list as the light liquid.
    ''' </summary>
    Private Sub TextBoxQh_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxQh.TextChanged
        ControlHelper.ReadFactorInput(TextBoxQh, ComboBoxQh, ControlHelper.LiquidFlowUnits, Qh)
    End Sub

    Private Sub ComboBoxQh_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxQh.SelectedIndexChanged
        ControlHelper.WriteScaledOutput(TextBoxQh, ComboBoxQh, ControlHelper.LiquidFlowUnits, Qh)
    End Sub

    ''' <summary>
    ''' SelectedItems.Count = 1 is tested before the question is asked, and the confirmation message
    ''' follows only a Yes.
    ''' </summary>
    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ' AndAlso means the question is asked only when exactly one row is selected, and
        ' ApplySelectedSize depends on that.
        If ListViewMsgs.SelectedItems.Count = 1 AndAlso ControlHelper.ConfirmYesNo(SepRateDesignAssistantStrings.GetPregPasarDatosSepRate()) = vbYes Then
            ApplySelectedSize()
            ControlHelper.ShowInfoMessage(SepRateDesignAssistantStrings.GetStringNiveles())
        End If

        ' And evaluates both sides, so the rerun is skipped only when both Qg and Ql are zero. In
        ' both branches the method combo is set to rating after Close.
        If Qg = 0 And Ql = 0 Then
            Me.Close()
            SepRate.ComboBoxMethod.SelectedItem = SepRateStrings.GetModoRating()
        Else
            ' The rerun shows results for the applied size. If nothing was applied, it shows the
            ' last size the sweep wrote.
            SepRate.ButtonGo_Click(sender, e)
            Me.Close()
            SepRate.ComboBoxMethod.SelectedItem = SepRateStrings.GetModoRating()
        End If

    End Sub

    ''' <summary>
    ''' Diameter in inches comes from column 0 and length in feet from column 1. Both are converted
    ''' to metres with the same factors as the sweep. For vertical types, NLL is taken from the
    ''' row's length instead of SepRate.VesselHeight, so 10 ft gives 3.048 × 0.3 = 0.9144 m.
    ''' </summary>
    Private Sub ApplySelectedSize()
        'Actualizar Di
        ControlHelper.ShowScaledOrZero(SepRate.TextBoxDi, SepRate.ComboBoxDi, ControlHelper.DiameterUnits, ListViewMsgs.SelectedItems(0).SubItems(0).Text * 0.0254, SepRate.VesselDiameter)
        'Actualziar H
        ControlHelper.ShowScaledOrZero(SepRate.TextBoxH, SepRate.ComboBoxH, ControlHelper.LengthUnits, ListViewMsgs.SelectedItems(0).SubItems(1).Text * 0.3048, SepRate.VesselHeight)
        ' A separator type matching none of the four cases gets only Di and H.
        Select Case SepRate.ComboTipoSep.SelectedItem
            Case SepRateStrings.GetTipoVert2F()
                'Actualizar NLL
                ControlHelper.ShowScaledOrZero(SepRate.TextBoxNLL, SepRate.ComboBoxNLL, ControlHelper.LengthUnits, ListViewMsgs.SelectedItems(0).SubItems(1).Text * 0.3048 * 0.3, SepRate.NormalLiquidLevel)
            Case SepRateStrings.GetTipoVert3F()
                'Actualizar NLL
                ControlHelper.ShowScaledOrZero(SepRate.TextBoxNLL, SepRate.ComboBoxNLL, ControlHelper.LengthUnits, ListViewMsgs.SelectedItems(0).SubItems(1).Text * 0.3048 * 0.3, SepRate.NormalLiquidLevel)
                'Actualizar INLL
                ControlHelper.ShowScaledOrZero(SepRate.TextBoxINLL, SepRate.ComboBoxINLL, ControlHelper.LengthUnits, ListViewMsgs.SelectedItems(0).SubItems(1).Text * 0.3048 * 0.15, SepRate.INLL)
            ' NLL is half the diameter: 36 in gives 0.9144 × 0.5 = 0.4572 m.
            Case SepRateStrings.GetTipoHor2F()
                'Actualizar He (as in the loop: L less 1 ft)
                ControlHelper.ShowScaledOrZero(SepRate.TextBoxHe, SepRate.ComboBoxHe, ControlHelper.LengthUnits, ListViewMsgs.SelectedItems(0).SubItems(1).Text * 0.3048 - 0.3048, SepRate.EffectiveLength)
                'Actualizar NLL
                ControlHelper.ShowScaledOrZero(SepRate.TextBoxNLL, SepRate.ComboBoxNLL, ControlHelper.LengthUnits, ListViewMsgs.SelectedItems(0).SubItems(0).Text * 0.0254 * 0.5, SepRate.NormalLiquidLevel)
            ' INLL is a quarter of the diameter: 36 in gives 0.2286 m.
            Case SepRateStrings.GetTipoHor3F()
                'Actualizar He (as in the loop: L less 1 ft)
                ControlHelper.ShowScaledOrZero(SepRate.TextBoxHe, SepRate.ComboBoxHe, ControlHelper.LengthUnits, ListViewMsgs.SelectedItems(0).SubItems(1).Text * 0.3048 - 0.3048, SepRate.EffectiveLength)
                'Actualizar NLL
                ControlHelper.ShowScaledOrZero(SepRate.TextBoxNLL, SepRate.ComboBoxNLL, ControlHelper.LengthUnits, ListViewMsgs.SelectedItems(0).SubItems(0).Text * 0.0254 * 0.5, SepRate.NormalLiquidLevel)
                'Actualizar INLL
                ControlHelper.ShowScaledOrZero(SepRate.TextBoxINLL, SepRate.ComboBoxINLL, ControlHelper.LengthUnits, ListViewMsgs.SelectedItems(0).SubItems(0).Text * 0.0254 * 0.25, SepRate.INLL)
        End Select
    End Sub

    ''' <summary>
    ''' Clearing the text raises TextBoxQh.TextChanged if it was not already empty, so Qh is
    ''' refreshed through its own handler.
    ''' </summary>
    Private Sub PanelHeavy_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelHeavy.EnabledChanged
        If PanelHeavy.Enabled = False Then TextBoxQh.Text = ""
    End Sub
End Class
