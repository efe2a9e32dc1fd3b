Partial Public Class SepRate

    Private Sub SepRate_Load(sender As Object, e As EventArgs) Handles Me.Load
        If MainForm.IsMdiContainer Then
            MdiParent = MainForm
            ShowInTaskbar = False
        Else
            ShowInTaskbar = True
        End If

        ' Each unit combo gets the table that its handlers read. The diameter goes first, since
        ' its handler copies its index into the length combos that are already filled.
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxDi, UnitConversionHelpers.DiameterUnits, "Diametro")
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxQg, UnitConversionHelpers.GasFlowUnits, "CaudalGas")
        For Each combo In {ComboBoxQl, ComboBoxQh}
            UnitConversionHelpers.PopulateUnitCombo(combo, UnitConversionHelpers.LiquidFlowUnits, "CaudalLiq")
        Next
        For Each combo In {ComboBoxMug, ComboBoxMul, ComboBoxMuh}
            UnitConversionHelpers.PopulateUnitCombo(combo, UnitConversionHelpers.ViscosityUnits, "Viscosidad")
        Next
        For Each combo In {ComboBoxH, ComboBoxHe, ComboBoxNLL, ComboBoxINLL, ComboBoxHLL, ComboBoxNLL2, ComboBoxLLL, ComboBoxIHLL, ComboBoxINLL2, ComboBoxILLL}
            UnitConversionHelpers.PopulateUnitCombo(combo, UnitConversionHelpers.LengthUnits, "Longitud")
        Next
        UnitConversionHelpers.PopulateDensityUnits(ComboBoxRhol)
        UnitConversionHelpers.PopulateDensityUnits(ComboBoxRhoh)
        UnitConversionHelpers.PopulatePressureUnits(ComboBoxP)
        UnitConversionHelpers.PopulateTemperatureUnits(ComboBoxT)

        ' The dialogs outlive this form, so their combos and k lists are filled only once.
        If SepRate_ME1.ComboBoxD.Items.Count = 0 Then
            For Each combo In {SepRate_ME1.ComboBoxD, SepRate_ME2.ComboBoxH, SepRate_ME2.ComboBoxW, SepRate_ME3.ComboBoxH, SepRate_ME4.ComboBoxX, SepRate_ME4.ComboBoxW, SepRate_ME4.ComboBoxL, SepRate_ME4.ComboBoxWA}
                UnitConversionHelpers.PopulateUnitCombo(combo, UnitConversionHelpers.DiameterUnits, "Diametro")
            Next
            For Each combo In {SepRate_ME1.ComboBoxA, SepRate_ME2.ComboBoxA, SepRate_ME3.ComboBoxA, SepRate_ME4.ComboBoxA}
                UnitConversionHelpers.PopulateUnitCombo(combo, UnitConversionHelpers.AreaUnits, "Area")
            Next
            For Each combo In {SepRate_ME1.ComboBoxk, SepRate_ME2.ComboBoxk, SepRate_ME3.ComboBoxk, SepRate_ME4.ComboBoxk}
                UnitConversionHelpers.PopulateUnitCombo(combo, UnitConversionHelpers.VelocityUnits, "Velocidad")
            Next
            UnitConversionHelpers.PopulateUnitCombo(SepRate_DesignAssistant.ComboBoxQg, UnitConversionHelpers.GasFlowUnits, "CaudalGas")
            UnitConversionHelpers.PopulateUnitCombo(SepRate_DesignAssistant.ComboBoxQl, UnitConversionHelpers.LiquidFlowUnits, "CaudalLiq")
            UnitConversionHelpers.PopulateUnitCombo(SepRate_DesignAssistant.ComboBoxQh, UnitConversionHelpers.LiquidFlowUnits, "CaudalLiq")
            SepRate_MEH.PoblarLista()
            SepRate_MEV.PoblarLista()
        End If

        ' The code compares these items as text, and a case file stores their indexes, so the
        ' order is part of the file format.
        ComboBoxMethod.Items.AddRange({SepRateStrings.GetModoRating(), SepRateStrings.GetModoDiseno()})
        ComboBoxMethod.SelectedIndex = 0
        ComboTipoSep.Items.AddRange({SepRateStrings.GetTipoVert2F(), SepRateStrings.GetTipoVert3F(), SepRateStrings.GetTipoHor2F(), SepRateStrings.GetTipoHor3F()})
        ComboTipoSep.SelectedIndex = 0
        ComboBoxME.Items.AddRange({SepRateStrings.GetIntHorizontal(), SepRateStrings.GetIntVertical(), SepRateStrings.GetIntNinguno()})
        ComboBoxME.SelectedIndex = 0

        ' SaveFile writes these strings, and BinaryWriter throws on Nothing.
        Rotulo_Cliente = ""
        Rotulo_Ubicacion = ""
        Rotulo_Proyecto = ""
        Rotulo_Fecha = ""
        Rotulo_Autor = ""
        Rotulo_Tag = ""
    End Sub

    Private Sub ParseSG(sender As Object, e As EventArgs) Handles TextBoxSG.TextChanged
        UnitConversionHelpers.ReadNumericInput(TextBoxSG, GasSpecificGravity)
    End Sub

    Private Sub ParseZ(sender As Object, e As EventArgs) Handles TextBoxZ.TextChanged
        UnitConversionHelpers.ReadNumericInput(TextBoxZ, CompressibilityFactor)
    End Sub

    Private Sub SyncRhol(sender As Object, e As EventArgs) Handles TextBoxRhol.TextChanged, ComboBoxRhol.SelectedIndexChanged
        UnitConversionHelpers.SyncDensityField(TextBoxRhol, ComboBoxRhol, sender, Rhol)
    End Sub

    Private Sub SyncRhoh(sender As Object, e As EventArgs) Handles TextBoxRhoh.TextChanged, ComboBoxRhoh.SelectedIndexChanged
        UnitConversionHelpers.SyncDensityField(TextBoxRhoh, ComboBoxRhoh, sender, HeavyLiquidDensity)
    End Sub

    Private Sub SyncMul(sender As Object, e As EventArgs) Handles TextBoxMul.TextChanged, ComboBoxMul.SelectedIndexChanged
        UnitConversionHelpers.SyncFactorField(TextBoxMul, ComboBoxMul, sender, UnitConversionHelpers.ViscosityUnits, Mul)
    End Sub

    Private Sub SyncP(sender As Object, e As EventArgs) Handles TextBoxP.TextChanged, ComboBoxP.SelectedIndexChanged
        UnitConversionHelpers.SyncPressureField(TextBoxP, ComboBoxP, sender, Pressure)
    End Sub

    Private Sub SyncT(sender As Object, e As EventArgs) Handles TextBoxT.TextChanged, ComboBoxT.SelectedIndexChanged
        UnitConversionHelpers.SyncTemperatureField(TextBoxT, ComboBoxT, sender, Temperature)
    End Sub

    Private Sub FormatQg(sender As Object, e As EventArgs) Handles ComboBoxQg.SelectedIndexChanged
        UnitConversionHelpers.WriteScaledOutput(TextBoxQg, ComboBoxQg, UnitConversionHelpers.GasFlowUnits, GasFlow)
    End Sub

    Private Sub FormatQl(sender As Object, e As EventArgs) Handles ComboBoxQl.SelectedIndexChanged
        UnitConversionHelpers.WriteScaledOutput(TextBoxQl, ComboBoxQl, UnitConversionHelpers.LiquidFlowUnits, LightLiquidFlow)
    End Sub

    Private Sub FormatQh(sender As Object, e As EventArgs) Handles ComboBoxQh.SelectedIndexChanged
        UnitConversionHelpers.WriteScaledOutput(TextBoxQh, ComboBoxQh, UnitConversionHelpers.LiquidFlowUnits, HeavyLiquidFlow)
    End Sub

    ''' <summary>
    ''' Lists each missing or invalid input on the messages tab and sets SR_VariableVacia. With
    ''' flag False (design assistant) the vessel geometry, which the assistant writes itself, and
    ''' the heavy liquid are left out.
    ''' </summary>
    Public Sub VerificacionDatos(ByVal flag As Boolean)
        SR_VariableVacia = False
        Dim horizontal As Boolean = ComboTipoSep.SelectedItem = SepRateStrings.GetTipoHor2F() Or ComboTipoSep.SelectedItem = SepRateStrings.GetTipoHor3F()

        ListIfInvalid(GasSpecificGravity <= 0, ErrorStrings.GetSymbolSg())
        ListIfInvalid(CompressibilityFactor <= 0, ErrorStrings.GetSymbolZ())
        ListIfInvalid(Pressure <= 0, ErrorStrings.GetSymbolP())
        ListIfInvalid(Temperature <= 0, ErrorStrings.GetSymbolT())
        ListIfInvalid(GasViscosity <= 0, SepRateStrings.GetErrorMuG())
        ListIfInvalid(Rhol <= 0, SepRateStrings.GetErrorRhoL())
        ListIfInvalid(Mul <= 0, SepRateStrings.GetErrorMuL())
        ListIfInvalid(Taul <= 0, SepRateStrings.GetErrorTauL())
        ' The internals data come from the dialog that OpenMethodDialog opens for this choice.
        Select Case ComboBoxME.SelectedItem
            Case SepRateStrings.GetIntHorizontal()
                ListIfInvalid(If(horizontal, vBD_4.Depth, vBD_1.Length) <= 0, SepRateStrings.GetErrorK())
            Case SepRateStrings.GetIntVertical()
                ListIfInvalid(If(horizontal, vBD_3.Length, vBD_2.Depth) <= 0, SepRateStrings.GetErrorK())
            Case SepRateStrings.GetIntNinguno()
                ListIfInvalid(vBD_5.Dd <= 0, SepRateStrings.GetErrorDb())
        End Select
        If flag = False Then Exit Sub

        ListIfInvalid(VesselDiameter <= 0, ErrorStrings.GetSymbolD())
        ListIfInvalid(Height <= 0, ErrorStrings.GetSymbolH())
        ListIfInvalid(NormalLiquidLevel <= 0, SepRateStrings.GetErrorNll())
        If horizontal Then
            ListIfInvalid(HeavyHeight <= 0, SepRateStrings.GetErrorHe())
            ListIfInvalid(NormalLiquidLevel >= VesselDiameter, SepRateStrings.GetErrorNllMajD())
        Else
            ListIfInvalid(NormalLiquidLevel >= Height, SepRateStrings.GetErrorNllMajH())
        End If
        If ComboTipoSep.SelectedItem = SepRateStrings.GetTipoVert3F() Or ComboTipoSep.SelectedItem = SepRateStrings.GetTipoHor3F() Then
            ListIfInvalid(HeavyLiquidDensity <= 0, SepRateStrings.GetErrorRhoH())
            ListIfInvalid(HeavyLiquidDensity <= Rhol, SepRateStrings.GetErrorRhoLh())
            ListIfInvalid(HeavyViscosity <= 0, SepRateStrings.GetErrorMuH())
            ListIfInvalid(HeavyResidenceTime <= 0, SepRateStrings.GetErrorTauH())
            ListIfInvalid(INLL <= 0, SepRateStrings.GetErrorInll())
            ListIfInvalid(INLL >= NormalLiquidLevel, SepRateStrings.GetErrorInllMajNll())
        End If
    End Sub

    Private Sub ListIfInvalid(invalid As Boolean, message As String)
        If invalid Then
            ListViewMsgs.Items.Add(message, 2)
            SR_VariableVacia = True
        End If
    End Sub

    ''' <summary>
    ''' Settling velocity (m/s) of a droplet of diameter Dd (m) in the gas, all inputs in SI:
    ''' Vt = √(4·g·Dd·(ρl − ρg) / (3·ρg·Cd)), with Cd = 24/Re + 3/√Re + 0.34 and Re = ρg·Dd·Vt/μg,
    ''' repeated from Cd = 0.34 until Vt stops changing.
    ''' </summary>
    Public Function Terminal_Velocity(ByVal Dd As Double, ByVal Rhol As Double, ByVal Rhog As Double, ByVal GasViscosity As Double, ByVal list As ListView) As Double
        If Dd <= 0 Or Rhol <= Rhog Then
            list.Items.Add(SepRateStrings.GetErrorDpVt(), 2)
            Return 0
        End If
        Dim Cd As Double = 0.34
        Dim Vt, Re As Double
        For i = 1 To 100
            Dim Vant As Double = Vt
            Vt = Math.Sqrt(4 * UnitConversionHelpers.Gravity * Dd * (Rhol - Rhog) / (3 * Rhog * Cd))
            If Math.Abs(Vt - Vant) < 0.000001 Then
                list.Items.Add(SepRateStrings.GetStringVtermOutput() & System.Math.Round(Vt, 3) & " m/s.", 0)
                Return Vt
            End If
            Re = Rhog * Dd * Vt / GasViscosity
            Cd = 24 / Re + 3 / Math.Sqrt(Re) + 0.34
        Next
        list.Items.Add(SepRateStrings.GetErrorRe(), 2)
        Return Vt
    End Function
End Class
