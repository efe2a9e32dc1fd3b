''' <summary>
''' Per-user unit choices. The preset buttons change only the combo boxes; nothing is stored until
''' Button1 is clicked.
''' </summary>
Public Class _Units

    Private Sub _Units_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim i As Object

        ' The list starts empty and fills in order, so inserting at i keeps each item's position
        ' equal to its array index.
        For i = LBound(QliquidFU) To UBound(QliquidFU)
            Me.ComboBoxQliq.Items.Insert(i, QliquidFU(i).UnitName)
        Next i
        ' The stored text is matched exactly against item text; text not in the list leaves the
        ' box with no selection. The last argument is used only when nothing has been saved yet.
        Me.ComboBoxQliq.SelectedItem = GetSetting("Belvitia", "Unidades", "CaudalLiq", "m³/h")

        For i = LBound(QgasFU) To UBound(QgasFU)
            Me.ComboBoxQgas.Items.Insert(i, QgasFU(i).UnitName)
        Next i
        Me.ComboBoxQgas.SelectedItem = GetSetting("Belvitia", "Unidades", "CaudalGas", "MSm³/d")

        UnitConversionHelpers.PopulateTemperatureUnits(Me.ComboBoxT)
        Me.ComboBoxT.SelectedItem = GetSetting("Belvitia", "Unidades", "Temperatura", "°C")

        UnitConversionHelpers.PopulatePressureUnits(Me.ComboBoxP)
        Me.ComboBoxP.SelectedItem = GetSetting("Belvitia", "Unidades", "Presion", "kgf/cm²(g)")

        For i = LBound(DeltaP) To UBound(DeltaP)
            Me.ComboBoxDP.Items.Insert(i, DeltaP(i).UnitName)
        Next i
        Me.ComboBoxDP.SelectedItem = GetSetting("Belvitia", "Unidades", "PresionDif", "kgf/cm²")

        UnitConversionHelpers.PopulateDensityUnits(Me.ComboBoxRho)
        Me.ComboBoxRho.SelectedItem = GetSetting("Belvitia", "Unidades", "Densidad", "kg/m³")

        For i = LBound(D_BELVITIA) To UBound(D_BELVITIA)
            Me.ComboBoxD.Items.Insert(i, D_BELVITIA(i).UnitName)
        Next i
        Me.ComboBoxD.SelectedItem = GetSetting("Belvitia", "Unidades", "Diametro", "in")

        For i = LBound(H_BELVITIA) To UBound(H_BELVITIA)
            Me.ComboBoxH.Items.Insert(i, H_BELVITIA(i).UnitName)
        Next i
        Me.ComboBoxH.SelectedItem = GetSetting("Belvitia", "Unidades", "Altura", "ft")

        For i = LBound(W_BELVITIA) To UBound(W_BELVITIA)
            Me.ComboBoxW.Items.Insert(i, W_BELVITIA(i).UnitName)
        Next i
        Me.ComboBoxW.SelectedItem = GetSetting("Belvitia", "Unidades", "Peso", "kg")

        For i = LBound(A_BELVITIA) To UBound(A_BELVITIA)
            Me.ComboBoxA.Items.Insert(i, A_BELVITIA(i).UnitName)
        Next i
        Me.ComboBoxA.SelectedItem = GetSetting("Belvitia", "Unidades", "Area", "m²")

        For i = LBound(Epsilon) To UBound(Epsilon)
            Me.ComboBoxEpsilon.Items.Insert(i, Epsilon(i).UnitName)
        Next i
        Me.ComboBoxEpsilon.SelectedItem = GetSetting("Belvitia", "Unidades", "Rugosidad", "mm")

    End Sub

    ''' <summary>
    ''' Key names must stay the same as those read in _Units_Load, or a saved choice is never read
    ''' back. A box left with no selection keeps its stored value.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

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

        Me.Close()

    End Sub

    ''' <summary>
    ''' Each string must match an item text exactly, including superscripts and the (g) suffix; a
    ''' string not in the list leaves that box unchanged.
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
    ''' Same as the metric preset except that diameter and height stay in in and ft and area is in
    ''' mm².
    ''' </summary>
    Private Sub ButtonMetricMS_Click(sender As Object, e As EventArgs) Handles ButtonMetricOG.Click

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
    ''' Differs from the metric preset only in kPa for pressure and pressure drop and mm² for area.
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
