Public Class SepRate_ME3
    ''' <summary>
    ''' Shadows Form.Height, so here Height is the height of the vane segment, not the window height.
    ''' </summary>
    Public Shadows Height As Double
    Public KFactor As Double
    Public Area As Double
    Public MaxGasVelocity As Double

    Private Sub TextBoxH_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxH.TextChanged
        ReadFactorInput(TextBoxH, ComboBoxH, DiameterUnits, Height)
        ' A zero height or zero vessel diameter gives no segment, so the area box is cleared
        ' rather than showing a zero or meaningless area.
        If Height = 0 Or SepRate.VesselDiameter = 0 Then
            TextBoxA.Text = ""
            Exit Sub
        End If
        ' Circular segment area r²·acos((r−h)/r) − (r−h)·√(2rh − h²), with r taken as half of
        ' SepRate.VesselDiameter. For a diameter of 2 and a height of 1, r − h = 0, so the area is
        ' acos(0) = π/2, which is half the circle.
        Area = (SepRate.VesselDiameter / 2) ^ 2 * Math.Acos((SepRate.VesselDiameter / 2 - Height) / (SepRate.VesselDiameter / 2)) - (SepRate.VesselDiameter / 2 - Height) * Math.Sqrt(2 * (SepRate.VesselDiameter / 2) * Height - Height ^ 2)
        ShowScaledValue(TextBoxA, ComboBoxA, AreaUnits, Area)
    End Sub

    Private Sub ComboBoxH_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxH.SelectedIndexChanged
        WriteScaledOutput(TextBoxH, ComboBoxH, DiameterUnits, Height)
    End Sub

    ''' <summary>
    ''' One handler serves both the k text box and its unit combo, passing sender so the shared
    ''' helper is told which control fired.
    ''' </summary>
    Private Sub TextBoxk_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxk.TextChanged, ComboBoxk.SelectedIndexChanged
        SyncFactorField(TextBoxk, ComboBoxk, sender, VelocityUnits, KFactor)
    End Sub

    Private Sub ComboBoxA_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxA.SelectedIndexChanged
        WriteScaledOutput(TextBoxA, ComboBoxA, AreaUnits, Area)
    End Sub

    Private Sub Labelk_Click(sender As System.Object, e As System.EventArgs) Handles Labelk.Click
        SepRate_MEV.ShowDialog()
        ' KFactor changes only when exactly one row is selected after the dialog closes.
        If SepRate_MEV.ListView.SelectedItems.Count = 1 Then
            ' The second column's text is multiplied by 0.3048, the feet-to-metres factor.
            ShowScaledOrZero(TextBoxk, ComboBoxk, VelocityUnits, SepRate_MEV.ListView.SelectedItems.Item(0).SubItems.Item(1).Text * 0.3048, KFactor)
        End If
    End Sub

    Private Sub ButtonGo_Click(sender As System.Object, e As System.EventArgs) Handles ButtonGo.Click
        Me.Close()
    End Sub
End Class
