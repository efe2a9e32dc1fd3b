''' <summary>
''' Vessel wall thickness form (ASME VIII Div. 1, internal pressure). Pressures and stresses are
''' held in pascals (the design pressure absolute; 101325 is subtracted to get gauge), lengths in
''' metres and the temperature in kelvin.
''' </summary>
Public Class VesselSize
    Dim P As Double
    Dim T As Double
    Dim D As Double
    Dim H As Double
    ''' <summary>
    ''' Joint efficiency as a fraction, for example 0.85.
    ''' </summary>
    Dim JointEfficiency As Double
    ''' <summary>
    ''' Maximum allowable stress of the material picked in _Mat_Plates.
    ''' </summary>
    Dim S As Double
    Dim Tshell As Double
    Dim Thead As Double
    Private Sub VesselSize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If frmPrincipal.IsMdiContainer Then
            Me.MdiParent = frmPrincipal
            Me.ShowInTaskbar = False
        Else
            Me.ShowInTaskbar = True
        End If
        UnitConversionHelpers.ShowInfoMessage(VesselSizeStrings.StringAdvertenciaASME)
        UnitConversionHelpers.PopulatePressureUnits(ComboBoxP)
        UnitConversionHelpers.PopulateTemperatureUnits(ComboBoxT)
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxD, UnitConversionHelpers.DiameterUnits, "Diametro")
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxH, UnitConversionHelpers.DimensionUnits, "Altura")
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxS, UnitConversionHelpers.DiffPressureUnits, "PresionDif")
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxTshell, UnitConversionHelpers.ThicknessUnits, "Rugosidad")
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxThead, UnitConversionHelpers.ThicknessUnits, "Rugosidad")
        ' ButtonCalc_Click compares the selected text with these strings.
        ComboBoxHead.Items.Add(VesselSizeStrings.Head_E)
        ComboBoxHead.Items.Add(VesselSizeStrings.Head_H)
        ComboBoxHead.Items.Add(VesselSizeStrings.Head_T)
        ComboBoxHead.SelectedIndex = 0
    End Sub
    Private Sub P_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxP.SelectedIndexChanged, TextBoxP.TextChanged
        Call UnitConversionHelpers.SyncPressureField(Me.TextBoxP, Me.ComboBoxP, sender, P)
    End Sub
    Private Sub T_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxT.SelectedIndexChanged, TextBoxT.TextChanged
        Call UnitConversionHelpers.SyncTemperatureField(Me.TextBoxT, Me.ComboBoxT, sender, T)
    End Sub
    Private Sub D_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxD.SelectedIndexChanged, TextBoxD.TextChanged
        Call UnitConversionHelpers.SyncFactorField(Me.TextBoxD, Me.ComboBoxD, sender, UnitConversionHelpers.DiameterUnits, D)
    End Sub
    Private Sub H_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxH.SelectedIndexChanged, TextBoxH.TextChanged
        Call UnitConversionHelpers.SyncFactorField(Me.TextBoxH, Me.ComboBoxH, sender, UnitConversionHelpers.DimensionUnits, H)
    End Sub
    Private Sub E_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxE.TextChanged
        UnitConversionHelpers.ReadNumericInput(Me.TextBoxE, JointEfficiency)
    End Sub
    Private Sub S_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxS.SelectedIndexChanged, TextBoxS.TextChanged
        Call UnitConversionHelpers.SyncFactorField(Me.TextBoxS, Me.ComboBoxS, sender, UnitConversionHelpers.DiffPressureUnits, S)
    End Sub
    Private Sub Tshell_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxTshell.SelectedIndexChanged, TextBoxTshell.TextChanged
        Call UnitConversionHelpers.SyncFactorField(Me.TextBoxTshell, Me.ComboBoxTshell, sender, UnitConversionHelpers.ThicknessUnits, Tshell)
    End Sub
    Private Sub Thead_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxThead.SelectedIndexChanged, TextBoxThead.TextChanged
        Call UnitConversionHelpers.SyncFactorField(Me.TextBoxThead, Me.ComboBoxThead, sender, UnitConversionHelpers.ThicknessUnits, Thead)
    End Sub
    Private Sub ButtonMat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMat.Click
        My.Forms._Mat_Plates.ShowDialog()
        ' With no row selected, the material is left as it was.
        If My.Forms._Mat_Plates.ListView1.SelectedItems.Count > 0 Then
            With My.Forms._Mat_Plates.ListView1.SelectedItems(0)
                Me.TextBoxMat.Text = .Text
                If .SubItems(1).Text = "CS" Then
                    Me.TextBoxType.Text = VesselSizeStrings.Mat_CS
                Else
                    Me.TextBoxType.Text = VesselSizeStrings.Mat_SS
                End If
                ' The list gives the stress in psi; 6894.75729317 Pa = 1 psi.
                S = CDbl(.SubItems(2).Text) * 6894.75729317
            End With
            UnitConversionHelpers.ShowScaledValue(Me.TextBoxS, Me.ComboBoxS, UnitConversionHelpers.DiffPressureUnits, S)
        End If
        My.Forms._Mat_Plates.Dispose()
    End Sub
    Private Sub VaciaTextBox()
        Me.TextBoxTshell.Text = ""
        Me.TextBoxThead.Text = ""
    End Sub
    ''' <summary>
    ''' Inputs are checked in a fixed order and only the first fault is reported.
    ''' </summary>
    Private Sub ButtonCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCalc.Click
        Dim Pg As Double = P - 101325
        ' Division 1 covers design pressures above 15 psig (103421 Pa gauge).
        If Pg <= 103421.4 Then
            Call UnitConversionHelpers.ShowErrorMessage(VesselSizeStrings.Error_Psmall)
            VaciaTextBox()
            Exit Sub
        End If
        ' The stresses in the material list hold from -20 °F (244.26 K) to 650 °F (616.48 K).
        If T < 244.26 Or T > 616.48 Then
            Call UnitConversionHelpers.ShowErrorMessage(VesselSizeStrings.Error_NoT)
            VaciaTextBox()
            Exit Sub
        End If
        If D <= 0 Or H <= 0 Then
            Call UnitConversionHelpers.ShowErrorMessage(VesselSizeStrings.Error_DH)
            VaciaTextBox()
            Exit Sub
        End If
        If JointEfficiency <= 0 Or JointEfficiency > 1 Then
            Call UnitConversionHelpers.ShowErrorMessage(VesselSizeStrings.Error_NoJE)
            VaciaTextBox()
            Exit Sub
        End If
        If S <= 0 Then
            Call UnitConversionHelpers.ShowErrorMessage(VesselSizeStrings.Error_NoMAS)
            VaciaTextBox()
            Exit Sub
        End If
        ' UG-27(c)(1) holds up to P = 0.385 S E, which also keeps the heads within their limits.
        If Pg > 0.385 * S * JointEfficiency Then
            Call UnitConversionHelpers.ShowErrorMessage(VesselSizeStrings.Error_OutRange)
            VaciaTextBox()
            Exit Sub
        End If
        ' Shell, circumferential stress, UG-27(c)(1): t = P R / (S E - 0.6 P) with R = D / 2.
        ' Example: 150 psig, D 60 in, S 20000 psi, E 0.85 give 4500 / 16910 = 0.2661 in.
        Tshell = Pg * D / 2 / (S * JointEfficiency - 0.6 * Pg)
        ' Heads, UG-32: ellipsoidal 2:1 t = P D / (2 S E - 0.2 P); hemispherical t = P L /
        ' (2 S E - 0.2 P) with L = D / 2; torispherical with crown radius L = D and knuckle 6 % of
        ' L, t = 0.885 P L / (S E - 0.1 P).
        If ComboBoxHead.SelectedItem = VesselSizeStrings.Head_E Then
            Thead = Pg * D / (2 * S * JointEfficiency - 0.2 * Pg)
        ElseIf ComboBoxHead.SelectedItem = VesselSizeStrings.Head_H Then
            Thead = Pg * D / 2 / (2 * S * JointEfficiency - 0.2 * Pg)
        Else
            Thead = 0.885 * Pg * D / (S * JointEfficiency - 0.1 * Pg)
        End If
        UnitConversionHelpers.ShowScaledValue(Me.TextBoxTshell, Me.ComboBoxTshell, UnitConversionHelpers.ThicknessUnits, Tshell)
        UnitConversionHelpers.ShowScaledValue(Me.TextBoxThead, Me.ComboBoxThead, UnitConversionHelpers.ThicknessUnits, Thead)
    End Sub
End Class
