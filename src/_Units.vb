''' <summary>
''' Lets the user choose the display unit for each of eleven quantities and keeps those choices in
''' the per-user store that Visual Basic's GetSetting and SaveSetting use, under application
''' "Belvitia" and section "Unidades". On load, each combo box is filled with unit names, either
''' from a unit array or by a UnitConversionHelpers call. Each box is then set to the stored name,
''' or to a built-in default when nothing is stored. The four preset buttons only change the
''' on-screen selections; nothing reaches the store until Button1 saves every box that has a
''' selection and closes the form. Selections match by string equality, so stored values, defaults
''' and preset strings only select something when they equal a listed unit name exactly.
''' </summary>
Public Class _Units

    Private Sub _Units_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' i is declared As Object and serves as the counter for every array loop below, so each
        ' use as an index is late-bound.
        Dim i As Object

        ' Inserting at i keeps each item's list position equal to its array index, provided the
        ' array starts at 0 and the box starts empty; the list order follows the array order.
        For i = LBound(LiquidFlowUnits) To UBound(LiquidFlowUnits)
            Me.ComboBoxQliq.Items.Insert(i, LiquidFlowUnits(i).UnitName)
        Next i
        ' The fourth argument is the fallback when no value is stored under "CaudalLiq", for
        ' example on first use, so the box then opens on "m³/h".
        Me.ComboBoxQliq.SelectedItem = GetSetting("Belvitia", "Unidades", "CaudalLiq", "m³/h")

        For i = LBound(GasFlowUnits) To UBound(GasFlowUnits)
            Me.ComboBoxQgas.Items.Insert(i, GasFlowUnits(i).UnitName)
        Next i
        Me.ComboBoxQgas.SelectedItem = GetSetting("Belvitia", "Unidades", "CaudalGas", "MSm³/d")

        ' Temperature, pressure and density lists are filled by helper calls instead of an array
        ' loop, so the defaults "°C", "kgf/cm²(g)" and "kg/m³" only select something if those
        ' helpers add those exact strings.
        UnitConversionHelpers.PopulateTemperatureUnits(Me.ComboBoxT)
        Me.ComboBoxT.SelectedItem = GetSetting("Belvitia", "Unidades", "Temperatura", "°C")

        UnitConversionHelpers.PopulatePressureUnits(Me.ComboBoxP)
        Me.ComboBoxP.SelectedItem = GetSetting("Belvitia", "Unidades", "Presion", "kgf/cm²(g)")

        For i = LBound(DiffPressureUnits) To UBound(DiffPressureUnits)
            Me.ComboBoxDP.Items.Insert(i, DiffPressureUnits(i).UnitName)
        Next i
        Me.ComboBoxDP.SelectedItem = GetSetting("Belvitia", "Unidades", "PresionDif", "kgf/cm²")

        UnitConversionHelpers.PopulateDensityUnits(Me.ComboBoxRho)
        Me.ComboBoxRho.SelectedItem = GetSetting("Belvitia", "Unidades", "Densidad", "kg/m³")

        For i = LBound(DiameterUnits) To UBound(DiameterUnits)
            Me.ComboBoxD.Items.Insert(i, DiameterUnits(i).UnitName)
        Next i
        Me.ComboBoxD.SelectedItem = GetSetting("Belvitia", "Unidades", "Diametro", "in")

        For i = LBound(DimensionUnits) To UBound(DimensionUnits)
            Me.ComboBoxH.Items.Insert(i, DimensionUnits(i).UnitName)
        Next i
        Me.ComboBoxH.SelectedItem = GetSetting("Belvitia", "Unidades", "Altura", "ft")

        For i = LBound(MassUnits) To UBound(MassUnits)
            Me.ComboBoxW.Items.Insert(i, MassUnits(i).UnitName)
        Next i
        Me.ComboBoxW.SelectedItem = GetSetting("Belvitia", "Unidades", "Peso", "kg")

        For i = LBound(AreaUnits) To UBound(AreaUnits)
            Me.ComboBoxA.Items.Insert(i, AreaUnits(i).UnitName)
        Next i
        Me.ComboBoxA.SelectedItem = GetSetting("Belvitia", "Unidades", "Area", "m²")

        For i = LBound(ThicknessUnits) To UBound(ThicknessUnits)
            Me.ComboBoxEpsilon.Items.Insert(i, ThicknessUnits(i).UnitName)
        Next i
        Me.ComboBoxEpsilon.SelectedItem = GetSetting("Belvitia", "Unidades", "Rugosidad", "mm")

    End Sub

    ''' <summary>
    ''' Key names must stay the same as those read in _Units_Load, or a saved choice is never read
    ''' back. A box left with no selection keeps its stored value.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' SelectedItem is passed as an Object and stored as a string, so the saved value is the
        ' unit name exactly as listed, which is what the load step compares against.
        If Me.ComboBoxQliq.SelectedItem IsNot Nothing Then SaveSetting("Belvitia", "Unidades", "CaudalLiq", Me.ComboBoxQliq.SelectedItem)
        If Me.ComboBoxQgas.SelectedItem IsNot Nothing Then SaveSetting("Belvitia", "Unidades", "CaudalGas", Me.ComboBoxQgas.SelectedItem)
        If Me.ComboBoxT.SelectedItem IsNot Nothing Then SaveSetting("Belvitia", "Unidades", "Temperatura", Me.ComboBoxT.SelectedItem)
        If Me.ComboBoxP.SelectedItem IsNot Nothing Then SaveSetting("Belvitia", "Unidades", "Presion", Me.ComboBoxP.SelectedItem)
        If Me.ComboBoxDP.SelectedItem IsNot Nothing Then SaveSetting("Belvitia", "Unidades", "PresionDif", Me.ComboBoxDP.SelectedItem)
        If Me.ComboBoxRho.SelectedItem IsNot Nothing Then SaveSetting("Belvitia", "Unidades", "Densidad", Me.ComboBoxRho.SelectedItem)
        If Me.ComboBoxD.SelectedItem IsNot Nothing Then SaveSetting("Belvitia", "Unidades", "Diametro", Me.ComboBoxD.SelectedItem)
        If Me.ComboBoxH.SelectedItem IsNot Nothing Then SaveSetting("Belvitia", "Unidades", "Altura", Me.ComboBoxH.SelectedItem)
        If Me.ComboBoxW.SelectedItem IsNot Nothing Then SaveSetting("Belvitia", "Unidades", "Peso", Me.ComboBoxW.SelectedItem)
        If Me.ComboBoxA.SelectedItem IsNot Nothing Then SaveSetting("Belvitia", "Unidades", "Area", Me.ComboBoxA.SelectedItem)
        If Me.ComboBoxEpsilon.SelectedItem IsNot Nothing Then SaveSetting("Belvitia", "Unidades", "Rugosidad", Me.ComboBoxEpsilon.SelectedItem)

        ' The saves happen only in this handler, so closing the form any other way leaves the
        ' stored choices unchanged.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Selects metric units throughout, with millimetres for diameter, height and roughness; the
    ''' choice only persists if Button1 is pressed afterwards.
    ''' </summary>
    Private Sub ButtonMetric_Click(sender As Object, e As EventArgs) Handles ButtonMetric.Click

        Me.ComboBoxQliq.SelectedItem = "m³/h"
        Me.ComboBoxQgas.SelectedItem = "MSm³/d"

        Me.ComboBoxT.SelectedItem = "°C"
        Me.ComboBoxP.SelectedItem = "kgf/cm²(g)"
        Me.ComboBoxDP.SelectedItem = "kgf/cm²"

        Me.ComboBoxRho.SelectedItem = "kg/m³"

        Me.ComboBoxD.SelectedItem = "mm"
        Me.ComboBoxH.SelectedItem = "mm"
        Me.ComboBoxW.SelectedItem = "kg"
        Me.ComboBoxA.SelectedItem = "m²"
        Me.ComboBoxEpsilon.SelectedItem = "mm"

    End Sub

    ''' <summary>
    ''' Roughness is set to "ft", the same unit as height, while diameter uses "in".
    ''' </summary>
    Private Sub ButtonImperial_Click(sender As Object, e As EventArgs) Handles ButtonImperial.Click

        Me.ComboBoxQliq.SelectedItem = "bbl/d"
        Me.ComboBoxQgas.SelectedItem = "MSCFD"

        Me.ComboBoxT.SelectedItem = "°F"
        Me.ComboBoxP.SelectedItem = "psi(g)"
        Me.ComboBoxDP.SelectedItem = "psi"

        Me.ComboBoxRho.SelectedItem = "lb/ft³"

        Me.ComboBoxD.SelectedItem = "in"
        Me.ComboBoxH.SelectedItem = "ft"
        Me.ComboBoxW.SelectedItem = "lb"
        Me.ComboBoxA.SelectedItem = "ft²"
        Me.ComboBoxEpsilon.SelectedItem = "ft"

    End Sub

    ''' <summary>
    ''' Differs from ButtonMetric_Click only in diameter "in", height "ft" and area "mm²"; every
    ''' other selection is the same.
    ''' </summary>
    Private Sub ButtonMetricOG_Click(sender As Object, e As EventArgs) Handles ButtonMetricOG.Click

        Me.ComboBoxQliq.SelectedItem = "m³/h"
        Me.ComboBoxQgas.SelectedItem = "MSm³/d"

        Me.ComboBoxT.SelectedItem = "°C"
        Me.ComboBoxP.SelectedItem = "kgf/cm²(g)"
        Me.ComboBoxDP.SelectedItem = "kgf/cm²"

        Me.ComboBoxRho.SelectedItem = "kg/m³"

        Me.ComboBoxD.SelectedItem = "in"
        Me.ComboBoxH.SelectedItem = "ft"
        Me.ComboBoxW.SelectedItem = "kg"
        Me.ComboBoxA.SelectedItem = "mm²"
        Me.ComboBoxEpsilon.SelectedItem = "mm"

    End Sub

    ''' <summary>
    ''' Differs from ButtonMetric_Click only in pressure "kPa(g)", differential pressure "kPa" and
    ''' area "mm²"; every other selection is the same.
    ''' </summary>
    Private Sub ButtonSI_Click(sender As Object, e As EventArgs) Handles ButtonSI.Click

        Me.ComboBoxQliq.SelectedItem = "m³/h"
        Me.ComboBoxQgas.SelectedItem = "MSm³/d"

        Me.ComboBoxT.SelectedItem = "°C"
        Me.ComboBoxP.SelectedItem = "kPa(g)"
        Me.ComboBoxDP.SelectedItem = "kPa"

        Me.ComboBoxRho.SelectedItem = "kg/m³"

        Me.ComboBoxD.SelectedItem = "mm"
        Me.ComboBoxH.SelectedItem = "mm"
        Me.ComboBoxW.SelectedItem = "kg"
        Me.ComboBoxA.SelectedItem = "mm²"
        Me.ComboBoxEpsilon.SelectedItem = "mm"

    End Sub

End Class
