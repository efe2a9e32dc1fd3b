Public Class ExpSize
    Private relationFluidRhoF As Double
    Private relationCoreRhoC As Double
    Private distanceToTopOfSolutionGusLevel As Double
    Private distanceToBottomOfSolutionGusLevel As Double

    Private scaledReleventHD As Double
    Private volumeDisplacedPipe As Double
    Private extraAddedVolume As Double
    Private totalVolume As Double
    Private velocity As Double

    Private newHeigth As Double
    Private newRadius As Double


    Private Sub ExpSize_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If frmMain.IsMdiContainer = True Then
            Me.MdiParent = frmMain
            Me.ShowInTaskbar = False
        Else
            Me.ShowInTaskbar = True
        End If

        ControlHelper.PopulateDensityUnits(Me.ComboBoxRhoF)
        ControlHelper.PopulateDensityUnits(Me.ComboBoxRhoC)
        ControlHelper.PopulateUnitCombo(Me.ComboBoxVolPip, ControlHelper.tablaVolumen, "Volumen")
        ControlHelper.PopulateUnitCombo(Me.ComboBoxVolAdic, ControlHelper.tablaVolumen, "Volumen")
        ControlHelper.PopulateUnitCombo(Me.ComboBoxVolTotal, ControlHelper.tablaVolumen, "Volumen")

        ControlHelper.PopulateUnitCombo(Me.ComboBoxH, ControlHelper.tablaAltura, "Altura")
        ControlHelper.PopulateUnitCombo(Me.ComboBoxD, ControlHelper.tablaDiameter, "Diametro")
    End Sub


    Private Sub TextBoxRhoF_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxRhoF.SelectedIndexChanged, TextBoxRhoF.TextChanged
        ControlHelper.SyncDensityField(Me.TextBoxRhoF, Me.ComboBoxRhoF, sender, relationFluidRhoF)
    End Sub

    Private Sub ComboBoxRhoC_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxRhoC.SelectedIndexChanged, TextBoxRhoC.TextChanged
        ControlHelper.SyncDensityField(Me.TextBoxRhoC, Me.ComboBoxRhoC, sender, relationCoreRhoC)
    End Sub

    Private Sub TextBoxLLL_TextChanged(sender As Object, e As EventArgs) Handles TextBoxLLL.TextChanged
        ControlHelper.ReadPercentInput(Me.TextBoxLLL, distanceToBottomOfSolutionGusLevel)
    End Sub

    Private Sub TextBoxHLL_TextChanged(sender As Object, e As EventArgs) Handles TextBoxHLL.TextChanged
        ControlHelper.ReadPercentInput(Me.TextBoxHLL, distanceToTopOfSolutionGusLevel)
    End Sub

    Private Sub TextBoxRelHD_TextChanged(sender As Object, e As EventArgs) Handles TextBoxRelHD.TextChanged
        ControlHelper.ReadNumericInput(Me.TextBoxRelHD, scaledReleventHD)
    End Sub

    Private Sub ComboBoxVolPip_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxVolPip.SelectedIndexChanged, TextBoxVolPip.TextChanged
        ControlHelper.SyncFactorField(Me.TextBoxVolPip, Me.ComboBoxVolPip, sender, ControlHelper.tablaVolumen, volumeDisplacedPipe)

        ' While both volumes and the total are zero the total box stays as it is; otherwise the
        ' total is recomputed, so setting both volumes back to zero shows a total of zero.
        If volumeDisplacedPipe <> 0 Or extraAddedVolume <> 0 Or totalVolume <> 0 Then
            totalVolume = volumeDisplacedPipe + extraAddedVolume
            ControlHelper.ShowScaledValue(Me.TextBoxVolTotal, Me.ComboBoxVolTotal, ControlHelper.tablaVolumen, totalVolume)
        End If
    End Sub

    Private Sub ComboBoxVolAdic_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxVolAdic.SelectedIndexChanged, TextBoxVolAdic.TextChanged
        ControlHelper.SyncFactorField(Me.TextBoxVolAdic, Me.ComboBoxVolAdic, sender, ControlHelper.tablaVolumen, extraAddedVolume)

        If volumeDisplacedPipe <> 0 Or extraAddedVolume <> 0 Or totalVolume <> 0 Then
            totalVolume = volumeDisplacedPipe + extraAddedVolume
            ControlHelper.ShowScaledValue(Me.TextBoxVolTotal, Me.ComboBoxVolTotal, ControlHelper.tablaVolumen, totalVolume)
        End If
    End Sub

    Private Sub ComboBoxVolTotal_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxVolTotal.SelectedIndexChanged
        ControlHelper.SyncFactorField(Me.TextBoxVolTotal, Me.ComboBoxVolTotal, sender, ControlHelper.tablaVolumen, totalVolume)
    End Sub

    Private Sub ButtonCalc_Click(sender As Object, e As EventArgs) Handles ButtonCalc.Click

        ' The first matching pair in table order wins, with VesselDiameters in the outer loop, so
        ' reordering either table changes the result.
        For i As Integer = LBound(ControlHelper.VesselDiameters) To UBound(ControlHelper.VesselDiameters)
            ' 0.0254 m per inch, e.g. 24 in gives 0.6096 m.
            newHeigth = ControlHelper.VesselDiameters(i) * 0.0254 'inches to meters
            For j As Integer = LBound(ControlHelper.VesselLengths) To UBound(ControlHelper.VesselLengths)
                ' 0.3048 m per foot, e.g. 10 ft gives 3.048 m.
                newRadius = ControlHelper.VesselLengths(j) * 0.3048 'feet to meters
                partialSolution()

                ' A pair is taken only if length/diameter (newRadius/newHeigth) is strictly below
                ' scaledReleventHD and the computed volume strictly exceeds totalVolume, so a ratio
                ' of zero matches nothing.
                If newRadius / newHeigth < scaledReleventHD And velocity > totalVolume Then
                    ' The jump leaves both loops with newHeigth and newRadius still holding the
                    ' matching pair.
                    GoTo ShowResult
                End If
            Next
        Next
        ' When nothing matches, the result boxes are not updated and the fields keep the last pair
        ' tried.
        ControlHelper.ShowErrorMessage(ExpSizeStrings.StringNingunoEncontrado())
        Exit Sub
ShowResult:
        ' newHeigth goes to the diameter box and newRadius to the height/length box.
        ControlHelper.ShowScaledValue(Me.TextBoxD, Me.ComboBoxD, ControlHelper.tablaDiameter, newHeigth)
        ControlHelper.ShowScaledValue(Me.TextBoxH, Me.ComboBoxH, ControlHelper.tablaAltura, newRadius)

    End Sub

    Private Sub partialSolution()
        If RadioButtonVert.Checked = True Then
            ' Vertical case is π/4 · newHeigth² · newRadius · (top − bottom). With 0.6096, 3.048,
            ' 0.8 and 0.2 this gives about 0.5338 m³.
            velocity = 0.25 * Math.PI * (newHeigth ^ 2) * newRadius * (distanceToTopOfSolutionGusLevel - distanceToBottomOfSolutionGusLevel)
        Else
            ' Horizontal case scales both levels by newHeigth and takes the segment area between
            ' them times newRadius.
            velocity = (FrictionCalculator.CalculateSegmentArea(newHeigth, distanceToTopOfSolutionGusLevel * newHeigth) - FrictionCalculator.CalculateSegmentArea(newHeigth, distanceToBottomOfSolutionGusLevel * newHeigth)) * newRadius
        End If
    End Sub
    Private Sub ComboBoxD_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxD.SelectedIndexChanged
        ControlHelper.SyncFactorField(Me.TextBoxD, Me.ComboBoxD, sender, ControlHelper.tablaDiameter, newHeigth)
    End Sub

    Private Sub ComboBoxH_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxH.SelectedIndexChanged
        ControlHelper.SyncFactorField(Me.TextBoxH, Me.ComboBoxH, sender, ControlHelper.tablaAltura, newRadius)
    End Sub

    Private Sub RadioButtonHorizontal_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonHor.CheckedChanged
        LabelH.Text = MessageTexts.GetLengthLabel()
        LabelRelHD.Text = MessageTexts.GetRelLdMaxLabel()
    End Sub
    Private Sub RadioButtonVertica_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVert.CheckedChanged
        LabelH.Text = MessageTexts.GetHeightLabel()
        LabelRelHD.Text = MessageTexts.GetRelHdMaxLabel()

    End Sub

    Private Sub LabelVolPip_Click(sender As Object, e As EventArgs) Handles LabelVolPip.Click

        ExpDialogPipe.ShowDialog()
        ControlHelper.ShowScaledOrZero(Me.TextBoxVolPip, ComboBoxVolPip, ControlHelper.tablaVolumen, ExpDialogPipe.TotalVolume, volumeDisplacedPipe)
        ' Disposing the default instance makes the next click open a fresh dialog.
        ExpDialogPipe.Dispose()
    End Sub
End Class
