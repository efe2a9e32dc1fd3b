' Rates an existing separator of given size: from the entered geometry, residence times and fluid
' data, it works out the liquid flows the vessel holds, the largest gas flow its internals allow,
' and the nozzle sizes for those flows. Change handlers keep form-level fields such as
' VesselDiameter, NormalLiquidLevel, Taul and INLL in step with their text boxes and unit combos.
' ButtonGo_Click, SaveFile and the design-dimension defaults all read those same fields, so a
' value reaches the calculation only after its handler has run. The rest clears every input, saves
' the fields to a binary case file, or loads one back.
Imports MetroFramework

Partial Public Class SepRate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs in a fixed order: input check, gas density and AlfaG, liquid flows for the chosen
    ''' separator type, gas flow for the chosen internals, then nozzles. The nozzle step needs the
    ''' liquid and gas flows from the earlier steps.
    ''' </summary>
    Public Sub ButtonGo_Click(sender As Object, e As EventArgs) Handles ButtonGo.Click
        ListViewMsgs.Items.Clear()
        ListViewMsgs.Items.Add(SepRateStrings.GetMsgIniciando(), 0)
        'Verificando los datos de entrada
        VerificacionDatos(True)

        ' VerificacionDatos(True) is expected to set SR_VariableVacia; when it is True the run
        ' stops before any field changes, adds the stop message and shows the third tab (index 2).
        If SR_VariableVacia = True Then
            MsgBox(ErrorStrings.GetMissingData(), MsgBoxStyle.Critical, CommonStrings.GetMsgBoxError())
            ListViewMsgs.Items.Add(SepRateStrings.GetMsgAlto(), 2)
            TabControl1.SelectTab(2)
            Exit Sub
        End If

        ' Rhog comes from Pressure over GasConstant·Temperature·CompressibilityFactor, scaled by
        ' GasSpecificGravity. It divides every velocity formula below, so a zero Rhog makes them
        ' infinite.
        Rhog = Pressure / (UnitConversionHelpers.GasConstant * Temperature * CompressibilityFactor) * 0.02897 * GasSpecificGravity
        ListViewMsgs.Items.Add(SepRateStrings.GetStringDensGas() & System.Math.Round(Rhog, 2) & " kg/m³.", 0)

        ' AlfaG multiplies every gas flow below; it rises with Pressure and falls with Temperature
        ' and CompressibilityFactor. Example: Pressure 1013250, Temperature 288.15 and Z 1 give
        ' AlfaG = 10.
        AlfaG = Pressure * 288.15 / Temperature / CompressibilityFactor / 101325.0

        ' Area and AreaH are cross-section segments for the light and heavy liquid, and AreaGas is
        ' what remains of the circle; only the horizontal branches set them.
        Dim Area, AreaH, AreaGas As Double

        'Calculando los caudales de líquido a partir de los tiempos de residencia
        If ComboTipoSep.SelectedItem = SepRateStrings.GetTipoVert2F() Then
            ' For a vertical two-phase vessel the liquid is a cylinder of height
            ' NormalLiquidLevel. Example: VesselDiameter 2 and NormalLiquidLevel 1 give 3.1416;
            ' with Taul 600 the flow is 0.005236. A Taul of 0 (non-numeric entry) makes the flow
            ' Infinity.
            LightLiquidVolume = Math.PI / 4 * VesselDiameter ^ 2 * NormalLiquidLevel
            LightLiquidFlow = LightLiquidVolume / Taul
            TextBoxQl.Text = System.Math.Round(LightLiquidFlow / UnitConversionHelpers.LiquidFlowUnits(ComboBoxQl.SelectedIndex).Factor, 2)
        ElseIf ComboTipoSep.SelectedItem = SepRateStrings.GetTipoVert3F() Then
            ' The heavy layer fills the cylinder up to INLL and the light layer takes the rest up
            ' to NormalLiquidLevel. Example: D = 2, NLL = 1, INLL = 0.4 give heavy 1.2566 and
            ' light 1.8850.
            HeavyLiquidVolume = Math.PI / 4 * VesselDiameter ^ 2 * INLL
            LightLiquidVolume = Math.PI / 4 * VesselDiameter ^ 2 * NormalLiquidLevel - HeavyLiquidVolume
            LightLiquidFlow = LightLiquidVolume / Taul
            TextBoxQl.Text = System.Math.Round(LightLiquidFlow / UnitConversionHelpers.LiquidFlowUnits(ComboBoxQl.SelectedIndex).Factor, 2)
            HeavyLiquidFlow = HeavyLiquidVolume / HeavyResidenceTime
            TextBoxQh.Text = System.Math.Round(HeavyLiquidFlow / UnitConversionHelpers.LiquidFlowUnits(ComboBoxQh.SelectedIndex).Factor, 2)
        ElseIf ComboTipoSep.SelectedItem = SepRateStrings.GetTipoHor2F() Then
            'Calculando el área ocupada por el líquido
            Area = FlowCalculations.CalculateSegmentArea(VesselDiameter, NormalLiquidLevel)
            ' AreaGas is not used for liquid flow; it is kept for the horizontal settling formula
            ' in the gas section.
            AreaGas = Math.PI / 4 * VesselDiameter ^ 2 - Area
            LightLiquidVolume = Area * VesselHeight
            LightLiquidFlow = LightLiquidVolume / Taul
            TextBoxQl.Text = System.Math.Round(LightLiquidFlow / UnitConversionHelpers.LiquidFlowUnits(ComboBoxQl.SelectedIndex).Factor, 2)
        ElseIf ComboTipoSep.SelectedItem = SepRateStrings.GetTipoHor3F() Then
            ' Segment areas are measured from the bottom, so the light layer is the segment up to
            ' NormalLiquidLevel minus the heavy segment up to INLL, and the gas area is whatever
            ' remains of the full circle.
            AreaH = FlowCalculations.CalculateSegmentArea(VesselDiameter, INLL)
            Area = FlowCalculations.CalculateSegmentArea(VesselDiameter, NormalLiquidLevel) - AreaH
            AreaGas = Math.PI / 4 * VesselDiameter ^ 2 - Area - AreaH
            ' Both liquid volumes in this branch use EffectiveLength as the length, while the
            ' two-phase horizontal branch uses VesselHeight.
            LightLiquidVolume = Area * EffectiveLength
            HeavyLiquidVolume = AreaH * EffectiveLength
            LightLiquidFlow = LightLiquidVolume / Taul
            TextBoxQl.Text = System.Math.Round(LightLiquidFlow / UnitConversionHelpers.LiquidFlowUnits(ComboBoxQl.SelectedIndex).Factor, 2)
            HeavyLiquidFlow = HeavyLiquidVolume / HeavyResidenceTime
            TextBoxQh.Text = System.Math.Round(HeavyLiquidFlow / UnitConversionHelpers.LiquidFlowUnits(ComboBoxQh.SelectedIndex).Factor, 2)
        End If

        'Calculando los Caudales de Gas
        '--------------------------------------------------------
        If ComboTipoSep.SelectedItem = SepRateStrings.GetTipoVert2F() Or ComboTipoSep.SelectedItem = SepRateStrings.GetTipoVert3F() Then

            ' For vertical vessels the horizontal internal uses SepRate_ME1 and the vertical
            ' internal uses SepRate_ME2; with none, the terminal velocity acts over the whole
            ' cross section. A selection matching no Case leaves GasFlow at its earlier value.
            Select Case ComboBoxME.SelectedItem

                Case Is = SepRateStrings.GetIntHorizontal()

                    ' MaxGasVelocity = KFactor·√((Rhol − Rhog)/Rhog). Example: K 0.1, Rhol 800,
                    ' Rhog 20 give 0.1·√39 = 0.6245. Rhol below Rhog gives a negative base, and ^
                    ' 0.5 then returns NaN. The factor 24 * 3600 turns the per-second rate into a
                    ' per-day one.
                    SepRate_ME1.MaxGasVelocity = SepRate_ME1.KFactor * ((Rhol - Rhog) / Rhog) ^ 0.5
                    GasFlow = SepRate_ME1.MaxGasVelocity * SepRate_ME1.Area * 24 * 3600 * AlfaG
                    UnitConversionHelpers.ShowScaledValue(TextBoxQg, ComboBoxQg, UnitConversionHelpers.GasFlowUnits, GasFlow)

                Case Is = SepRateStrings.GetIntVertical()

                    SepRate_ME2.MaxGasVelocity = SepRate_ME2.KFactor * ((Rhol - Rhog) / Rhog) ^ 0.5
                    GasFlow = SepRate_ME2.MaxGasVelocity * SepRate_ME2.Area * 24 * 3600 * AlfaG
                    UnitConversionHelpers.ShowScaledValue(TextBoxQg, ComboBoxQg, UnitConversionHelpers.GasFlowUnits, GasFlow)

                Case Is = SepRateStrings.GetIntNinguno()

                    ' Terminal_Velocity is given ListViewMsgs so it can add its own messages; the
                    ' result is then scaled by SepRate_ME5.Vtcoeff before use.
                    TerminalVelocity = Terminal_Velocity(SepRate_ME5.Dd, Rhol, Rhog, GasViscosity, ListViewMsgs)
                    TerminalVelocity *= SepRate_ME5.Vtcoeff

                    ListViewMsgs.Items.Add(SepRateStrings.GetStringVtadop() & System.Math.Round(TerminalVelocity, 2) & " m/s.", 0)
                    ' Atrans is the full circular section, since a vertical vessel without
                    ' internals leaves the whole diameter open to rising gas.
                    Atrans = Math.PI / 4 * VesselDiameter ^ 2
                    GasFlow = Atrans * TerminalVelocity * 24 * 3600 * AlfaG
                    UnitConversionHelpers.ShowScaledValue(TextBoxQg, ComboBoxQg, UnitConversionHelpers.GasFlowUnits, GasFlow)

            End Select

        Else
            ' For horizontal vessels the roles swap: the vertical internal uses SepRate_ME3 and
            ' the horizontal one SepRate_ME4, with the same K-factor formula. With none, the
            ' settling formula below uses AreaGas from the liquid step.
            Select Case ComboBoxME.SelectedItem

                Case Is = SepRateStrings.GetIntVertical()

                    SepRate_ME3.MaxGasVelocity = SepRate_ME3.KFactor * ((Rhol - Rhog) / Rhog) ^ 0.5
                    GasFlow = SepRate_ME3.MaxGasVelocity * SepRate_ME3.Area * 24 * 3600 * AlfaG
                    UnitConversionHelpers.ShowScaledValue(TextBoxQg, ComboBoxQg, UnitConversionHelpers.GasFlowUnits, GasFlow)

                Case Is = SepRateStrings.GetIntHorizontal()

                    SepRate_ME4.MaxGasVelocity = SepRate_ME4.KFactor * ((Rhol - Rhog) / Rhog) ^ 0.5
                    GasFlow = SepRate_ME4.MaxGasVelocity * SepRate_ME4.Area * 24 * 3600 * AlfaG
                    UnitConversionHelpers.ShowScaledValue(TextBoxQg, ComboBoxQg, UnitConversionHelpers.GasFlowUnits, GasFlow)

                Case Is = SepRateStrings.GetIntNinguno()

                    TerminalVelocity = Terminal_Velocity(SepRate_ME5.Dd, Rhol, Rhog, GasViscosity, ListViewMsgs)
                    TerminalVelocity *= SepRate_ME5.Vtcoeff

                    ListViewMsgs.Items.Add(SepRateStrings.GetStringVt() & System.Math.Round(TerminalVelocity, 2) & " m/s.", 0)
                    ' Settling limit for a horizontal vessel. A droplet falling at
                    ' TerminalVelocity has to cross the gas height (VesselDiameter -
                    ' NormalLiquidLevel) while the gas travels the length EffectiveLength. The allowed
                    ' gas velocity is therefore Vt·L/h, and it is multiplied by AreaGas. Example:
                    ' Vt = 0.2 m/s, L = 3 m and h = 0.5 m give 1.2 m/s. A NormalLiquidLevel equal
                    ' to VesselDiameter divides by zero.
                    GasFlow = TerminalVelocity * EffectiveLength * AreaGas / (VesselDiameter - NormalLiquidLevel) * 24 * 3600 * AlfaG
                    UnitConversionHelpers.ShowScaledValue(TextBoxQg, ComboBoxQg, UnitConversionHelpers.GasFlowUnits, GasFlow)

            End Select

        End If

        'Calculando los diámetros de las boquillas
        '--------------------------------------------------------
        InletNozzleDiameter = FlowCalculations.CalculateErosionalDiameter(Rhol, HeavyLiquidDensity, Pressure, GasFlow, LightLiquidFlow, HeavyLiquidFlow, GasSpecificGravity, Temperature, CompressibilityFactor)
        ' The inlet nozzle is sized for the combined gas, light and heavy flows, and the box shows
        ' the nominal size picked for that diameter. In two-phase runs HeavyLiquidFlow is not
        ' assigned by this method, so it keeps whatever value it already holds.
        TextBoxNozzleIn.Text = FlowCalculations.GetNominalDiameter(InletNozzleDiameter)

        ListViewMsgs.Items.Add(SepRateStrings.GetMsgConexionEntrada(), 0)
        ' The light outlet carries only LightLiquidFlow and uses Rhol and Mul as the liquid
        ' properties.
        LightOutletDiameter = FlowCalculations.SolveDiameter(LightLiquidFlow, Rhol, Mul)
        TextBoxNozzleOutL.Text = FlowCalculations.GetNominalDiameter(LightOutletDiameter)

        ' Two-phase runs leave the heavy outlet box untouched. (The type is read, since the panels
        ' read as disabled while the design assistant is modal.)
        If ComboTipoSep.SelectedItem = SepRateStrings.GetTipoVert3F() Or ComboTipoSep.SelectedItem = SepRateStrings.GetTipoHor3F() Then
            HeavyOutletDiameter = FlowCalculations.SolveDiameter(HeavyLiquidFlow, HeavyLiquidDensity, HeavyViscosity)
            TextBoxNozzleOutH.Text = FlowCalculations.GetNominalDiameter(HeavyOutletDiameter)
        End If


        ListViewMsgs.Items.Add(SepRateStrings.GetMsgConexionSalidaLiq(), 0)
        ListViewMsgs.Items.Add(SepRateStrings.GetMsgFin(), 0)
    End Sub

    ''' <summary>
    ''' Changing the diameter unit rewrites TextBoxDi in the new unit and pushes the same index to
    ''' the height, effective-length and level combos, whose own SelectedIndexChanged handlers then
    ''' rewrite their boxes. Position i must therefore name the same unit in DiameterUnits and
    ''' LengthUnits. The Items.Count guards skip combos that are still empty, where setting
    ''' SelectedIndex would throw.
    ''' </summary>
    Private Sub DiameterChanged(sender As Object, e As EventArgs) Handles ComboBoxDi.SelectedIndexChanged
        Call UnitConversionHelpers.WriteScaledOutput(TextBoxDi, ComboBoxDi, UnitConversionHelpers.DiameterUnits, VesselDiameter)
        If ComboBoxH.Items.Count > 0 Then ComboBoxH.SelectedIndex = ComboBoxDi.SelectedIndex
        If ComboBoxHe.Items.Count > 0 Then ComboBoxHe.SelectedIndex = ComboBoxDi.SelectedIndex
        If ComboBoxNLL.Items.Count > 0 Then ComboBoxNLL.SelectedIndex = ComboBoxDi.SelectedIndex
        If ComboBoxNLL2.Items.Count > 0 Then ComboBoxNLL2.SelectedIndex = ComboBoxDi.SelectedIndex
    End Sub

    ''' <summary>
    ''' Rewrites the height box in the newly chosen unit from the stored VesselHeight.
    ''' </summary>
    Private Sub HeightChanged(sender As Object, e As EventArgs) Handles ComboBoxH.SelectedIndexChanged
        Call UnitConversionHelpers.WriteScaledOutput(TextBoxH, ComboBoxH, UnitConversionHelpers.LengthUnits, VesselHeight)
    End Sub

    ''' <summary>
    ''' Non-numeric text sets Taul to 0; otherwise the entry is multiplied by 60, so "5" becomes
    ''' 300. Clearing the box therefore leaves Taul at 0.
    ''' </summary>
    Private Sub LightTauChanged(sender As Object, e As EventArgs) Handles TextBoxTauL.TextChanged
        If IsNumeric(TextBoxTauL.Text) = False Then
            Taul = 0
        Else
            Taul = TextBoxTauL.Text * 60
        End If

    End Sub


    ''' <summary>
    ''' Reads the viscosity box in the unit chosen in ComboBoxMug into GasViscosity.
    ''' </summary>
    Private Sub GasViscosityChanged(sender As Object, e As EventArgs) Handles TextBoxMug.TextChanged
        Call UnitConversionHelpers.ReadFactorInput(TextBoxMug, ComboBoxMug, UnitConversionHelpers.ViscosityUnits, GasViscosity)
    End Sub

    ''' <summary>
    ''' Any write to TextBoxNLL, including the one from RefreshNormalLevel, runs this handler and
    ''' therefore also UpdateDesignDimensions.
    ''' </summary>
    Private Sub NormalLevelChanged(sender As Object, e As EventArgs) Handles TextBoxNLL.TextChanged
        Call UnitConversionHelpers.ReadFactorInput(TextBoxNLL, ComboBoxNLL, UnitConversionHelpers.LengthUnits, NormalLiquidLevel)
        ' NLL is mirrored into the second level box, and the dependent default dimensions are
        ' recomputed because the horizontal SepRate_ME3 height uses NormalLiquidLevel.
        Call UnitConversionHelpers.ShowScaledValue(TextBoxNLL2, ComboBoxNLL2, UnitConversionHelpers.LengthUnits, NormalLiquidLevel)
        Call UpdateDesignDimensions(sender, e)
    End Sub

    ''' <summary>
    ''' Re-reads VesselDiameter first so the defaults below use the current box value. Runs on
    ''' diameter edits, separator-type changes and level changes, and fills only the internals that
    ''' match the current type.
    ''' </summary>
    Private Sub UpdateDesignDimensions(sender As Object, e As EventArgs) Handles TextBoxDi.TextChanged, ComboTipoSep.SelectedIndexChanged
        Call UnitConversionHelpers.ReadFactorInput(TextBoxDi, ComboBoxDi, UnitConversionHelpers.DiameterUnits, VesselDiameter)

        If ComboTipoSep.SelectedItem = SepRateStrings.GetTipoVert2F() Or ComboTipoSep.SelectedItem = SepRateStrings.GetTipoVert3F() Then
            Call UnitConversionHelpers.ShowScaledOrZero(SepRate_ME1.TextBoxD, SepRate_ME1.ComboBoxD, UnitConversionHelpers.DiameterUnits, VesselDiameter, SepRate_ME1.Diameter)
            Call UnitConversionHelpers.ShowScaledOrZero(SepRate_ME2.TextBoxH, SepRate_ME2.ComboBoxH, UnitConversionHelpers.DiameterUnits, VesselDiameter * 0.6, SepRate_ME2.Height)
            Call UnitConversionHelpers.ShowScaledOrZero(SepRate_ME2.TextBoxW, SepRate_ME2.ComboBoxW, UnitConversionHelpers.DiameterUnits, VesselDiameter, SepRate_ME2.Width)
        Else
            ' The SepRate_ME3 height is the gas space above NormalLiquidLevel minus a fixed 0.1524
            ' offset. Example: D = 2 and NLL = 0.8 give 1.0476.
            Call UnitConversionHelpers.ShowScaledOrZero(SepRate_ME3.TextBoxH, SepRate_ME3.ComboBoxH, UnitConversionHelpers.DiameterUnits, VesselDiameter - NormalLiquidLevel - 0.15239999999999998, SepRate_ME3.Height)
            ' The sagitta defaults to a quarter of the diameter. Width and Length both take half
            ' of SepRate_ME4.Chord as it reads after the sagitta line.
            Call UnitConversionHelpers.ShowScaledOrZero(SepRate_ME4.TextBoxX, SepRate_ME4.ComboBoxX, UnitConversionHelpers.DiameterUnits, VesselDiameter * 0.25, SepRate_ME4.Sagitta)
            Call UnitConversionHelpers.ShowScaledOrZero(SepRate_ME4.TextBoxW, SepRate_ME4.ComboBoxW, UnitConversionHelpers.DiameterUnits, SepRate_ME4.Chord * 0.5, SepRate_ME4.Width)
            Call UnitConversionHelpers.ShowScaledOrZero(SepRate_ME4.TextBoxL, SepRate_ME4.ComboBoxL, UnitConversionHelpers.DiameterUnits, SepRate_ME4.Chord * 0.5, SepRate_ME4.Length)
        End If
    End Sub

    ''' <summary>
    ''' Rewrites the gas viscosity box in the newly chosen unit from the stored GasViscosity.
    ''' </summary>
    Private Sub RefreshGasViscosity(sender As Object, e As EventArgs) Handles ComboBoxMug.SelectedIndexChanged
        Call UnitConversionHelpers.WriteScaledOutput(TextBoxMug, ComboBoxMug, UnitConversionHelpers.ViscosityUnits, GasViscosity)
    End Sub

    ''' <summary>
    ''' Heavy-liquid panels and GroupBoxLLH are enabled only for the three-phase types; PanelHe is
    ''' enabled only for horizontal ones. Horizontal types relabel the height fields and the
    ''' assistant columns as lengths ("L"); vertical ones use "H". InterfaceLevelChanged tests
    ''' GroupBoxLLH.Enabled, so this handler also decides whether INLL is mirrored.
    ''' </summary>
    Private Sub ApplySeparatorType(sender As Object, e As EventArgs) Handles ComboTipoSep.SelectedIndexChanged

        If ComboTipoSep.SelectedItem = SepRateStrings.GetTipoVert2F() Then
            PanelHeavyProps.Enabled = False
            PanelHeavyNLLTau.Enabled = False
            PanelHeavyNozzle.Enabled = False
            SepRate_DesignAssistant.PanelHeavy.Enabled = False
            SepRate_DesignAssistant.ListViewMsgs.Columns.Item(1).Text = "H"
            SepRate_DesignAssistant.ListViewMsgs.Columns.Item(2).Text = "H / Ø"
            GroupBoxLLH.Enabled = False
            LabelH.Text = SepRateStrings.GetLabelH()
            LabelHe.Text = SepRateStrings.GetLabelHe()
            SepRate_StdSizes.Label2.Text = SepRateStrings.GetLabelHft()
            PanelHe.Enabled = False
            SepRate_DesignAssistant.ListViewMsgs.Columns.Item(1).Text = "H"
            SepRate_DesignAssistant.ListViewMsgs.Columns.Item(2).Text = "H / Ø"
        ElseIf ComboTipoSep.SelectedItem = SepRateStrings.GetTipoVert3F() Then
            PanelHeavyProps.Enabled = True
            PanelHeavyNLLTau.Enabled = True
            PanelHeavyNozzle.Enabled = True
            SepRate_DesignAssistant.PanelHeavy.Enabled = True
            SepRate_DesignAssistant.ListViewMsgs.Columns.Item(1).Text = "H"
            SepRate_DesignAssistant.ListViewMsgs.Columns.Item(2).Text = "H / Ø"
            GroupBoxLLH.Enabled = True
            LabelH.Text = SepRateStrings.GetLabelH()
            LabelHe.Text = SepRateStrings.GetLabelHe()
            SepRate_StdSizes.Label2.Text = SepRateStrings.GetLabelHft()
            SepRate_DesignAssistant.ListViewMsgs.Columns.Item(1).Text = "H"
            SepRate_DesignAssistant.ListViewMsgs.Columns.Item(2).Text = "H / Ø"
            PanelHe.Enabled = False
        ElseIf ComboTipoSep.SelectedItem = SepRateStrings.GetTipoHor2F() Then
            PanelHeavyProps.Enabled = False
            PanelHeavyNLLTau.Enabled = False
            PanelHeavyNozzle.Enabled = False
            SepRate_DesignAssistant.PanelHeavy.Enabled = False
            SepRate_DesignAssistant.ListViewMsgs.Columns.Item(1).Text = "L"
            SepRate_DesignAssistant.ListViewMsgs.Columns.Item(2).Text = "L / Ø"
            GroupBoxLLH.Enabled = False
            LabelH.Text = SepRateStrings.GetLabelL()
            LabelHe.Text = SepRateStrings.GetLabelLe()
            SepRate_StdSizes.Label2.Text = SepRateStrings.GetLabelLft()

            PanelHe.Enabled = True
        ElseIf ComboTipoSep.SelectedItem = SepRateStrings.GetTipoHor3F() Then
            PanelHeavyProps.Enabled = True
            PanelHeavyNLLTau.Enabled = True
            PanelHeavyNozzle.Enabled = True
            SepRate_DesignAssistant.PanelHeavy.Enabled = True
            SepRate_DesignAssistant.ListViewMsgs.Columns.Item(1).Text = "L"
            SepRate_DesignAssistant.ListViewMsgs.Columns.Item(2).Text = "L / Ø"
            GroupBoxLLH.Enabled = True
            LabelH.Text = SepRateStrings.GetLabelL()
            LabelHe.Text = SepRateStrings.GetLabelLe()
            SepRate_StdSizes.Label2.Text = SepRateStrings.GetLabelLft()
            PanelHe.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' Same rule as Taul: non-numeric text gives 0, which makes HeavyLiquidFlow infinite in
    ''' three-phase runs, and a number is multiplied by 60.
    ''' </summary>
    Private Sub HeavyTauChanged(sender As Object, e As EventArgs) Handles TextBoxTauH.TextChanged
        If IsNumeric(TextBoxTauH.Text) = False Then
            HeavyResidenceTime = 0
        Else
            HeavyResidenceTime = TextBoxTauH.Text * 60
        End If

    End Sub

    ''' <summary>
    ''' INLL is always read, but copied into the second interface box only while GroupBoxLLH is
    ''' enabled, which ApplySeparatorType allows for three-phase types only.
    ''' </summary>
    Private Sub InterfaceLevelChanged(sender As Object, e As EventArgs) Handles TextBoxINLL.TextChanged
        Call UnitConversionHelpers.ReadFactorInput(TextBoxINLL, ComboBoxINLL, UnitConversionHelpers.LengthUnits, INLL)
        If GroupBoxLLH.Enabled = True Then Call UnitConversionHelpers.ShowScaledValue(TextBoxINLL2, ComboBoxINLL2, UnitConversionHelpers.LengthUnits, INLL)
    End Sub

    Private Sub RefreshInterfaceLevel(sender As Object, e As EventArgs) Handles ComboBoxINLL.SelectedIndexChanged
        ' Rewrites the interface level box in the new unit; that write raises
        ' InterfaceLevelChanged, which reads the value back.
        Call UnitConversionHelpers.WriteScaledOutput(TextBoxINLL, ComboBoxINLL, UnitConversionHelpers.LengthUnits, INLL)
    End Sub

    Private Sub RefreshNormalLevel(sender As Object, e As EventArgs) Handles ComboBoxNLL.SelectedIndexChanged
        ' Rewriting TextBoxNLL raises NormalLevelChanged, so a unit change also refreshes the
        ' mirrored box and the design defaults.
        Call UnitConversionHelpers.WriteScaledOutput(TextBoxNLL, ComboBoxNLL, UnitConversionHelpers.LengthUnits, NormalLiquidLevel)
    End Sub

    ''' <summary>
    ''' Runs only on Yes. Blanking a box raises its TextChanged handler, so Taul and
    ''' HeavyResidenceTime drop to 0 through their IsNumeric branch.
    ''' </summary>
    Private Sub ClearAllInputs(sender As Object, e As EventArgs) Handles NewToolStripMenuItem.Click
        If MsgBox(CommonStrings.GetStringNew(), MsgBoxStyle.Question Or MsgBoxStyle.YesNo, CommonStrings.GetStringNewTitle()) = MsgBoxResult.Yes Then

            ' Only text boxes directly inside a GroupBox on a tab page, or inside a Panel one
            ' level below it, are blanked; boxes placed elsewhere keep their text.
            For Each tb As TabPage In TabControl1.TabPages
                For Each gb As Control In tb.Controls
                    If TypeOf gb Is GroupBox Then
                        For Each c As Control In gb.Controls
                            If TypeOf c Is TextBox Then
                                c.Text = String.Empty
                            End If
                            If TypeOf c Is Panel Then
                                For Each d As Control In c.Controls
                                    If TypeOf d Is TextBox Then d.Text = String.Empty
                                Next
                            End If
                        Next
                    End If
                Next

            Next
            'Dimensionamiento
            For Each tbControl As Control In SepRate_ME1.Controls
                ' The SepRate_ME forms are cleared only at their top level of controls.
                If TypeOf tbControl Is TextBox Then tbControl.Text = ""
            Next
            For Each tbControl As Control In SepRate_ME2.Controls
                If TypeOf tbControl Is TextBox Then tbControl.Text = ""
            Next
            For Each tbControl As Control In SepRate_ME3.Controls
                If TypeOf tbControl Is TextBox Then tbControl.Text = ""
            Next

            For Each tbControl As Control In SepRate_ME4.Controls
                If TypeOf tbControl Is TextBox Then tbControl.Text = ""
            Next

            ' SepRate_ME5 also clears text boxes one Panel level down.
            For Each tbControl As Control In SepRate_ME5.Controls
                If TypeOf tbControl Is TextBox Then tbControl.Text = ""
                If TypeOf tbControl Is Panel Then
                    For Each gxb As Control In tbControl.Controls
                        If TypeOf gxb Is TextBox Then gxb.Text = ""
                    Next
                End If
            Next

            ' Only top-level text boxes of SepRate_DesignAssistant are blanked.
            For Each tb As Control In SepRate_DesignAssistant.Controls
                If TypeOf tb Is TextBox Then tb.Text = ""
            Next

        End If
    End Sub

    ''' <summary>
    ''' Reads the effective length box, in the unit chosen in ComboBoxHe, into EffectiveLength,
    ''' which the horizontal three-phase and settling formulas use.
    ''' </summary>
    Private Sub EffectiveLengthChanged(sender As Object, e As EventArgs) Handles TextBoxHe.TextChanged
        UnitConversionHelpers.ReadFactorInput(TextBoxHe, ComboBoxHe, UnitConversionHelpers.LengthUnits, EffectiveLength)

    End Sub

    ''' <summary>
    ''' Rewrites the effective length box in the newly chosen unit from the stored EffectiveLength.
    ''' </summary>
    Private Sub RefreshEffectiveLength(sender As Object, e As EventArgs) Handles ComboBoxHe.SelectedIndexChanged
        UnitConversionHelpers.WriteScaledOutput(TextBoxHe, ComboBoxHe, UnitConversionHelpers.LengthUnits, EffectiveLength)
    End Sub

    ''' <summary>
    ''' Writes a header string, then fixed-order Double fields, then six label strings. A reader
    ''' must take them back in the same order and type; adding or moving a field shifts every later
    ''' one.
    ''' </summary>
    Private Sub SaveFile(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click
        ' The default name is proposed only when the dialog has no name yet: the tag plus ".sra",
        ' or a fixed default when the tag is empty.
        If Rotulo_Tag = "" And SaveFileDialog1.FileName = "" Then
            SaveFileDialog1.FileName = "S-01.sra"
        ElseIf Rotulo_Tag <> "" And SaveFileDialog1.FileName = "" Then
            SaveFileDialog1.FileName = Rotulo_Tag & ".sra"
        End If

        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
            Try
                ' FileMode.Create overwrites an existing file. If a write throws, the Using block
                ' still closes the stream, leaving a partly written file, and the Catch shows the
                ' message.
                Using binWriter As New IO.BinaryWriter(New System.IO.FileStream(SaveFileDialog1.FileName, IO.FileMode.Create))
                    binWriter.Write("Belvitia SepRate - Tipo 1")
                    binWriter.Write(GasSpecificGravity)
                    binWriter.Write(CompressibilityFactor)
                    binWriter.Write(GasViscosity)
                    binWriter.Write(Rhol)
                    binWriter.Write(Mul)
                    binWriter.Write(HeavyLiquidDensity)
                    binWriter.Write(HeavyViscosity)
                    ' Combo indices are written as Doubles so that every numeric field has the
                    ' same 8-byte size; no selection writes -1.
                    binWriter.Write(CDbl(ComboTipoSep.SelectedIndex))
                    binWriter.Write(VesselDiameter)
                    binWriter.Write(VesselHeight)
                    binWriter.Write(EffectiveLength)
                    binWriter.Write(CDbl(ComboBoxME.SelectedIndex))
                    binWriter.Write(Pressure)
                    binWriter.Write(Temperature)
                    binWriter.Write(NormalLiquidLevel)
                    binWriter.Write(Taul)
                    binWriter.Write(INLL)
                    binWriter.Write(HeavyResidenceTime)
                    binWriter.Write(HighLiquidLevel)
                    binWriter.Write(LowLiquidLevel)
                    binWriter.Write(InterfaceHighLevel)
                    binWriter.Write(ILLL)
                    binWriter.Write(SepRate_ME1.Diameter)
                    binWriter.Write(SepRate_ME1.KFactor)
                    binWriter.Write(SepRate_ME2.Height)
                    binWriter.Write(SepRate_ME2.Width)
                    binWriter.Write(SepRate_ME2.KFactor)
                    binWriter.Write(SepRate_ME3.Height)
                    binWriter.Write(SepRate_ME3.KFactor)
                    binWriter.Write(SepRate_ME4.Length)
                    binWriter.Write(SepRate_ME4.Width)
                    binWriter.Write(SepRate_ME4.Sagitta)
                    binWriter.Write(SepRate_ME4.KFactor)
                    binWriter.Write(SepRate_ME5.Dd)
                    binWriter.Write(SepRate_ME5.Vtcoeff)
                    ' The label strings follow the numeric block, each written by BinaryWriter
                    ' with a length prefix.
                    binWriter.Write(Rotulo_Cliente)
                    binWriter.Write(Rotulo_Ubicacion)
                    binWriter.Write(Rotulo_Proyecto)
                    binWriter.Write(Rotulo_Tag)
                    binWriter.Write(Rotulo_Fecha)
                    binWriter.Write(Rotulo_Autor)
                End Using
            Catch ex As Exception
                UnitConversionHelpers.ShowErrorMessage(ex.Message)
            End Try
        End If
    End Sub

    Private Sub OpenFile(sender As Object, e As EventArgs) Handles LoadToolStripMenuItem.Click
        ' Answering No, or cancelling the file dialog, leaves every field untouched.
        If MsgBox(CommonStrings.GetStringLoad(), MsgBoxStyle.Question Or MsgBoxStyle.YesNo, OpenFileDialog1.Title) = MsgBoxResult.No Then
            Exit Sub
        End If
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        Else
            ' A case that can't be read shows the open-case error; the fields read before stay loaded.
            Try
                Call CargoArchivo(OpenFileDialog1.FileName)
            Catch ex As Exception
                UnitConversionHelpers.ShowErrorMessage(ErrorStrings.GetOpenCase())
            End Try
        End If

    End Sub
End Class
