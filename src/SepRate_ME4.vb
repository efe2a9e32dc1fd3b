''' <summary>
''' Computes the chord width of a circle segment from a sagitta and the shared
''' SepRate.VesselDiameter, and a rectangular area from width and length. It also reads a K factor,
''' either typed or picked from the SepRate_MEH dialog. Each input or result text box pairs with a
''' unit combo box, and UnitConversionHelpers moves values between the text and the public fields.
''' Editing a value recomputes the result that depends on it, while changing a combo box only
''' redisplays its field in the new unit.
''' </summary>
Public Class SepRate_ME4

    Public Sagitta As Double
    Public Shadows Width As Double
    Public Length As Double
    Public Chord As Double
    Public KFactor As Double
    Public Area As Double
    Public Phi As Double
    Public MaxGasVelocity As Double

    ''' <summary>
    ''' One handler serves both the text box and its unit combo box, and passing sender lets the
    ''' helper tell which of the two changed.
    ''' </summary>
    Private Sub TextBoxk_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxk.TextChanged, ComboBoxk.SelectedIndexChanged
        UnitConversionHelpers.SyncFactorField(TextBoxk, ComboBoxk, sender, UnitConversionHelpers.VelocityUnits, KFactor)
    End Sub

    Private Sub TextBoxX_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX.TextChanged
        UnitConversionHelpers.ReadFactorInput(TextBoxX, ComboBoxX, UnitConversionHelpers.DiameterUnits, Sagitta)

        ' Both the sagitta and the diameter are needed, so if either is zero the chord box is
        ' cleared.
        If (Sagitta = 0) Or (SepRate.VesselDiameter = 0) Then
            TextBoxWA.Text = ""
            Exit Sub
        Else
            ' With R = D/2, cos(Phi) = (R - h)/R. For D = 2 and h = 0.5 this gives cos(Phi) = 0.5
            ' and Phi = π/3, so the chord is sin(π/3)·2 ≈ 1.732. A sagitta greater than the
            ' diameter pushes the ratio below -1, and Acos then returns NaN.
            Phi = Math.Acos(((SepRate.VesselDiameter / 2) - Sagitta) / (SepRate.VesselDiameter / 2))
            Chord = Math.Sin(Phi) * SepRate.VesselDiameter
            UnitConversionHelpers.ShowScaledValue(TextBoxWA, ComboBoxWA, UnitConversionHelpers.DiameterUnits, Chord)
        End If
    End Sub

    Private Sub ComboBoxX_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxX.SelectedIndexChanged
        UnitConversionHelpers.WriteScaledOutput(TextBoxX, ComboBoxX, UnitConversionHelpers.DiameterUnits, Sagitta)
    End Sub

    Private Sub TextBoxW_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxW.TextChanged
        UnitConversionHelpers.ReadFactorInput(TextBoxW, ComboBoxW, UnitConversionHelpers.DiameterUnits, Width)

        ' Width and length each have an edit handler that recomputes the area, so editing either
        ' one refreshes it. The area stays blank until both are nonzero.
        If (Width = 0) Or (Length = 0) Then
            TextBoxA.Text = ""
            Exit Sub
        Else
            Area = Width * Length
            UnitConversionHelpers.ShowScaledValue(TextBoxA, ComboBoxA, UnitConversionHelpers.AreaUnits, Area)
        End If
    End Sub

    Private Sub ComboBoxW_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxW.SelectedIndexChanged
        UnitConversionHelpers.WriteScaledOutput(TextBoxW, ComboBoxW, UnitConversionHelpers.DiameterUnits, Width)
    End Sub

    Private Sub ComboBoxA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxA.SelectedIndexChanged
        UnitConversionHelpers.WriteScaledOutput(TextBoxA, ComboBoxA, UnitConversionHelpers.AreaUnits, Area)
    End Sub

    Private Sub TextBoxL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxL.TextChanged
        UnitConversionHelpers.ReadFactorInput(TextBoxL, ComboBoxL, UnitConversionHelpers.DiameterUnits, Length)

        If (Width = 0) Or (Length = 0) Then
            TextBoxA.Text = ""
            Exit Sub
        Else
            Area = Width * Length
            UnitConversionHelpers.ShowScaledValue(TextBoxA, ComboBoxA, UnitConversionHelpers.AreaUnits, Area)
        End If
    End Sub

    Private Sub ComboBoxL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxL.SelectedIndexChanged
        UnitConversionHelpers.WriteScaledOutput(TextBoxL, ComboBoxL, UnitConversionHelpers.DiameterUnits, Length)
    End Sub

    Private Sub Labelk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Labelk.Click
        SepRate_MEH.ShowDialog()

        ' K is only taken when exactly one row is selected, so closing the dialog with no
        ' selection leaves KFactor as it was.
        If SepRate_MEH.ListView.SelectedItems.Count = 1 Then
            ' Subitem 1 holds K in ft/s, and 0.3048 converts it to m/s.
            UnitConversionHelpers.ShowScaledOrZero(TextBoxk, ComboBoxk, UnitConversionHelpers.VelocityUnits, CDbl(SepRate_MEH.ListView.SelectedItems.Item(0).SubItems(1).Text) * 0.3048, KFactor)
        End If

    End Sub

    Private Sub ButtonGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGo.Click
        Me.Close()
    End Sub

End Class
