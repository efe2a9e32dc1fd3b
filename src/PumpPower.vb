''' <summary>
''' Computes a pump's required power as flow times pressure rise divided by efficiency, in a form
''' that becomes an MDI child when the main form is an MDI container. Each quantity's text box and
''' unit combo are passed to UnitConversionHelpers together with a matching unit list and a Double
''' field. The Button1 handler reads those fields, so a value reaches the calculation only through
''' its TextChanged handler. Two radio buttons choose whether the pressure rise is one differential
''' value or the outlet pressure minus the inlet pressure.
''' </summary>
Public Class PumpPower
    Dim varQ As Double
    Dim varDP As Double
    Dim varP As Double
    Dim varP1 As Double
    Dim varP2 As Double
    Dim varEff As Double

    Private Sub PumpPower_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' As an MDI child the form is hidden from the taskbar, since it lives inside the main
        ' window.
        If My.Forms.MainForm.IsMdiContainer = True Then
            Me.MdiParent = My.Forms.MainForm
            Me.ShowInTaskbar = False
        Else
            Me.ShowInTaskbar = True
        End If

        ' Setting the text raises TextBoxEff_TextChanged, so varEff starts at 0.7 before the user
        ' types anything.
        TextBoxEff.Text = 70
        Call UnitConversionHelpers.PopulateUnitCombo(Me.ComboBoxQ, UnitConversionHelpers.LiquidFlowUnits, "CaudalLiq")
        Call UnitConversionHelpers.PopulateUnitCombo(Me.ComboBoxDP, UnitConversionHelpers.DiffPressureUnits, "PresionDif")
        Call UnitConversionHelpers.PopulatePressureUnits(Me.ComboBoxP1)
        Call UnitConversionHelpers.PopulatePressureUnits(Me.ComboBoxP2)
        Call UnitConversionHelpers.PopulateUnitCombo(Me.ComboBoxP, UnitConversionHelpers.PowerUnits, "Potencia")

    End Sub

    Private Sub TextBoxQ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxQ.TextChanged
        Call UnitConversionHelpers.ReadFactorInput(Me.TextBoxQ, Me.ComboBoxQ, UnitConversionHelpers.LiquidFlowUnits, varQ)
    End Sub
    Private Sub ComboBoxQ_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxQ.SelectedIndexChanged
        Call UnitConversionHelpers.WriteScaledOutput(Me.TextBoxQ, Me.ComboBoxQ, UnitConversionHelpers.LiquidFlowUnits, varQ)
    End Sub

    Private Sub TextBoxDP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxDP.TextChanged
        Call UnitConversionHelpers.ReadFactorInput(Me.TextBoxDP, Me.ComboBoxDP, UnitConversionHelpers.DiffPressureUnits, varDP)
    End Sub
    Private Sub ComboBoxDP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxDP.SelectedIndexChanged
        Call UnitConversionHelpers.WriteScaledOutput(Me.TextBoxDP, Me.ComboBoxDP, UnitConversionHelpers.DiffPressureUnits, varDP)
    End Sub

    Private Sub TextBoxEff_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxEff.TextChanged

        ' Non-numeric text yields 0, which the Button1 handler rejects, so a bad efficiency blocks
        ' the calculation instead of dividing by zero.
        If Not IsNumeric(Me.TextBoxEff.Text) Then
            varEff = 0
        Else
            ' The box holds a percentage, so 70 becomes 0.7; the Button1 handler accepts only
            ' results in (0, 1].
            varEff = CDbl(Me.TextBoxEff.Text) / 100
        End If
    End Sub

    Private Sub ComboBoxP_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxP.SelectedIndexChanged
        Call UnitConversionHelpers.WriteScaledOutput(Me.TextBoxP, Me.ComboBoxP, UnitConversionHelpers.PowerUnits, varP)
    End Sub
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        ' The checks run only for the mode whose radio button is selected, so stale values in the
        ' disabled fields of the other mode are ignored.
        If RadioButtonDP.Checked = True And (varQ <= 0 Or varDP <= 0 Or varEff <= 0 Or varEff > 1) Then
            Call UnitConversionHelpers.ShowErrorMessage(ErrorStrings.GetMissingData())
            Me.TextBoxP.Text = ""
            Exit Sub
        End If

        ' P1 >= P2 is refused because the pressure rise P2 - P1 must be positive, or the power
        ' would be zero or negative.
        If RadioButtonP1P2.Checked = True And (varQ <= 0 Or varP1 <= 0 Or varP2 <= 0 Or varP1 >= varP2 Or varEff <= 0 Or varEff > 1) Then
            Call UnitConversionHelpers.ShowErrorMessage(ErrorStrings.GetMissingData())
            Me.TextBoxP.Text = ""
            Exit Sub
        End If

        ' For example, Q = 0.01, DP = 200000 and an efficiency of 70% give 0.01 * 200000 / 0.7 =
        ' 2857.14 before conversion to the chosen power unit.
        If RadioButtonDP.Checked = True Then
            varP = varQ * varDP / varEff
        Else
            varP = varQ * (varP2 - varP1) / varEff
        End If

        ' The same unit list fills ComboBoxP, so ComboBoxP_SelectedIndexChanged can later
        ' redisplay varP in another unit without recalculating.
        Call UnitConversionHelpers.ShowScaledValue(Me.TextBoxP, Me.ComboBoxP, UnitConversionHelpers.PowerUnits, varP)
    End Sub
    Private Sub RadioButtonDP_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonDP.CheckedChanged
        ' Only the controls for the selected mode stay enabled, which keeps the visible inputs in
        ' line with the branch the Button1 handler uses.
        Me.LabelDP.Enabled = True
        Me.TextBoxDP.Enabled = True
        Me.ComboBoxDP.Enabled = True

        Me.LabelP1.Enabled = False
        Me.TextBoxP1.Enabled = False
        Me.ComboBoxP1.Enabled = False

        Me.LabelP2.Enabled = False
        Me.TextBoxP2.Enabled = False
        Me.ComboBoxP2.Enabled = False
    End Sub
    Private Sub RadioButtonP1P2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonP1P2.CheckedChanged
        Me.LabelDP.Enabled = False
        Me.TextBoxDP.Enabled = False
        Me.ComboBoxDP.Enabled = False

        Me.LabelP1.Enabled = True
        Me.TextBoxP1.Enabled = True
        Me.ComboBoxP1.Enabled = True

        Me.LabelP2.Enabled = True
        Me.TextBoxP2.Enabled = True
        Me.ComboBoxP2.Enabled = True
    End Sub

    Private Sub TextBoxP1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxP1.TextChanged
        ' The inlet and outlet pressures use the pressure-specific helpers, not the factor-based
        ' ones used for flow and differential pressure.
        Call UnitConversionHelpers.ReadPressureInput(Me.TextBoxP1, Me.ComboBoxP1, varP1)
    End Sub
    Private Sub ComboBoxP1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxP1.SelectedIndexChanged
        Call UnitConversionHelpers.WritePressureOutput(Me.TextBoxP1, Me.ComboBoxP1, varP1)
    End Sub

    Private Sub TextBoxP2_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxP2.TextChanged
        Call UnitConversionHelpers.ReadPressureInput(Me.TextBoxP2, Me.ComboBoxP2, varP2)
    End Sub
    Private Sub ComboBoxP2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxP2.SelectedIndexChanged
        Call UnitConversionHelpers.WritePressureOutput(Me.TextBoxP2, Me.ComboBoxP2, varP2)
    End Sub
End Class
