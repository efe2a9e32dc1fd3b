Option Strict On
Option Explicit On

Public Class SepRate_ME2

    ''' <summary>
    ''' Shadows hides the form's own Height and Width, so inside this class these names mean the
    ''' stored base-unit values, not the window size in pixels.
    ''' </summary>
    Public Shadows Height As Double
    Public Shadows Width As Double
    Public KFactor As Double
    Public Area As Double

    Public MaxGasVelocity As Double

    Private Sub TextBoxH_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBoxH.TextChanged
        '* Read the height entry in the selected unit and keep it in base units.
        Call UnitConversionHelpers.ReadFactorInput(TextBoxH, ComboBoxH, UnitConversionHelpers.DiameterUnits, Height)

        '* Situation 1:if Height value is 0, blank the area textbox
        '* OR if Width value is 0, blank the area textbox.
        If (Width = 0 Or Height = 0) Then
            Area = 0
            TextBoxA.Text = ""
            Return
        End If
        '** If the first 2 conditions are false (in other words, User inserted non-0 values to the text boxes,
        '** calculate Area and send it to respective text boxes.

        Area = (Height * Width)

        '* Show the area in the selected area unit.
        Call UnitConversionHelpers.ShowScaledValue(TextBoxA, ComboBoxA, UnitConversionHelpers.AreaUnits, Area)
    End Sub

    ''' <summary>
    ''' Width uses the same unit table, DiameterUnits, as the height, so both lengths are in the same base
    ''' unit and their product is a base area.
    ''' </summary>
    Private Sub TextBoxW_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBoxW.TextChanged
        '* Read the width entry in the selected unit and keep it in base units.
        Call UnitConversionHelpers.ReadFactorInput(TextBoxW, ComboBoxW, UnitConversionHelpers.DiameterUnits, Width)

        '* Situation 1:if Height value is 0, blank the area textbox
        '* OR if Width value is 0, blank the area textbox.
        If (Width = 0 Or Height = 0) Then
            Area = 0
            TextBoxA.Text = ""
            Return
        End If
        '** If the first 2 conditions are false (in other words, User inserted non-0 values to the text boxes,
        '** calculate Area and send it to respective text boxes.

        Area = (Height * Width)

        '* Show the area in the selected area unit.
        Call UnitConversionHelpers.ShowScaledValue(TextBoxA, ComboBoxA, UnitConversionHelpers.AreaUnits, Area)
    End Sub

    ''' <summary>
    ''' The stored base value is passed, so a unit change re-expresses the same height in the new
    ''' unit.
    ''' </summary>
    Private Sub ComboBoxH_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBoxH.SelectedIndexChanged
        Call UnitConversionHelpers.WriteScaledOutput(TextBoxH, ComboBoxH, UnitConversionHelpers.DiameterUnits, Height)
    End Sub

    Private Sub ComboBoxW_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBoxW.SelectedIndexChanged
        Call UnitConversionHelpers.WriteScaledOutput(TextBoxW, ComboBoxW, UnitConversionHelpers.DiameterUnits, Width)
    End Sub

    ''' <summary>
    ''' One handler serves both controls; the sender tells the helper whether the text or the unit
    ''' changed.
    ''' </summary>
    Private Sub TextBoxk_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxk.TextChanged, ComboBoxk.SelectedIndexChanged
        '* Keeps the entry and its unit selection in step, depending on which control raised the change.
        Call UnitConversionHelpers.SyncFactorField(TextBoxk, ComboBoxk, CType(sender, Control), UnitConversionHelpers.VelocityUnits, KFactor)
    End Sub

    Private Sub ComboBoxA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxA.SelectedIndexChanged
        Call UnitConversionHelpers.WriteScaledOutput(TextBoxA, ComboBoxA, UnitConversionHelpers.AreaUnits, Area)
    End Sub

    Public Sub ButtonGo_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Labelk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Labelk.Click
        ' ShowDialog blocks, so the selection is read only after the list closes.
        My.Forms.SepRate_MEV.ShowDialog()
        If (My.Forms.SepRate_MEV.ListView.SelectedItems.Count = 1) Then
            ' Needs exactly one selected row with a numeric second column, or CDbl throws; the
            ' value is scaled by 0.3048 before it is stored.
            Call UnitConversionHelpers.ShowScaledOrZero(TextBoxk, ComboBoxk, UnitConversionHelpers.VelocityUnits, CDbl(My.Forms.SepRate_MEV.ListView.SelectedItems(0).SubItems(1).Text) * 0.3048, KFactor)
        End If

    End Sub
    ''' <summary>
    ''' ControlBox is off, so this button is the only close control on the form.
    ''' </summary>
    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Me.Close()
    End Sub
End Class
