''' <summary>
''' Sizes a vessel from user inputs: two volumes that add up to a required total, low and high level
''' fractions, and a maximum length-to-diameter ratio. Each text box and unit combo writes through
''' ControlHelper into a matching field, so the fields hold the current inputs, in meters for the
''' vessel dimensions. The calculate button walks the tables of standard diameters (inches) and
''' lengths (feet) in order. It stops at the first pair whose volume between the two levels exceeds
''' the total and shows that pair in the chosen units. The vertical or horizontal radio button picks
''' the volume formula.
''' </summary>
Public Class ExpSize
    Private coldDensity As Double
    Private hotDensity As Double
    ''' <summary>
    ''' ComputeLevelVolume multiplies both level fractions by vesselDiameter in the horizontal case
    ''' and uses their difference in the vertical case, so highLevelFraction should exceed
    ''' lowLevelFraction for a positive volume.
    ''' </summary>
    Private highLevelFraction As Double
    Private lowLevelFraction As Double

    ''' <summary>
    ''' Compared strictly against vesselLength / vesselDiameter for each trial pair in
    ''' ButtonCalc_Click.
    ''' </summary>
    Private maxLengthToDiameter As Double
    Private volumeDisplacedPipe As Double
    Private extraAddedVolume As Double
    ''' <summary>
    ''' Kept equal to volumeDisplacedPipe + extraAddedVolume by both volume handlers; the search
    ''' needs levelVolume to exceed it.
    ''' </summary>
    Private totalVolume As Double
    ''' <summary>
    ''' Overwritten by ComputeLevelVolume for every trial pair, so after a search it holds the
    ''' volume of the last pair tried.
    ''' </summary>
    Private levelVolume As Double

    ''' <summary>
    ''' During the search these hold the current trial pair in meters, and after a match they hold
    ''' the result that the D and H unit combos re-express.
    ''' </summary>
    Private vesselDiameter As Double
    Private vesselLength As Double


    ''' <summary>
    ''' When frmMain is an MDI container the form opens as its child and stays off the taskbar. The
    ''' unit combos are filled here, before any input handler reads them.
    ''' </summary>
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


    ''' <summary>
    ''' The text box and the unit combo both route here, and sender is handed to the helper along
    ''' with the field.
    ''' </summary>
    Private Sub TextBoxRhoF_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxRhoF.SelectedIndexChanged, TextBoxRhoF.TextChanged
        ControlHelper.SyncDensityField(Me.TextBoxRhoF, Me.ComboBoxRhoF, sender, coldDensity)
    End Sub

    Private Sub ComboBoxRhoC_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxRhoC.SelectedIndexChanged, TextBoxRhoC.TextChanged
        ControlHelper.SyncDensityField(Me.TextBoxRhoC, Me.ComboBoxRhoC, sender, hotDensity)
    End Sub

    Private Sub TextBoxLLL_TextChanged(sender As Object, e As EventArgs) Handles TextBoxLLL.TextChanged
        ControlHelper.ReadPercentInput(Me.TextBoxLLL, lowLevelFraction)
    End Sub

    Private Sub TextBoxHLL_TextChanged(sender As Object, e As EventArgs) Handles TextBoxHLL.TextChanged
        ControlHelper.ReadPercentInput(Me.TextBoxHLL, highLevelFraction)
    End Sub

    Private Sub TextBoxRelHD_TextChanged(sender As Object, e As EventArgs) Handles TextBoxRelHD.TextChanged
        ControlHelper.ReadNumericInput(Me.TextBoxRelHD, maxLengthToDiameter)
    End Sub

    ''' <summary>
    ''' Example: pipe volume 2 and added volume 0.5 give a total of 2.5, shown in the unit selected
    ''' in ComboBoxVolTotal.
    ''' </summary>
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

    ''' <summary>
    ''' Only the unit combo is handled here: edits typed into TextBoxVolTotal have no handler, so
    ''' the total comes from the two volumes.
    ''' </summary>
    Private Sub ComboBoxVolTotal_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxVolTotal.SelectedIndexChanged
        ControlHelper.SyncFactorField(Me.TextBoxVolTotal, Me.ComboBoxVolTotal, sender, ControlHelper.tablaVolumen, totalVolume)
    End Sub

    Private Sub ButtonCalc_Click(sender As Object, e As EventArgs) Handles ButtonCalc.Click

        ' The first matching pair in table order wins, with VesselDiameters in the outer loop, so
        ' reordering either table changes the result.
        For i As Integer = LBound(ControlHelper.VesselDiameters) To UBound(ControlHelper.VesselDiameters)
            vesselDiameter = ControlHelper.VesselDiameters(i) * 0.0254 'inches to meters
            For j As Integer = LBound(ControlHelper.VesselLengths) To UBound(ControlHelper.VesselLengths)
                vesselLength = ControlHelper.VesselLengths(j) * 0.3048 'feet to meters
                ' ComputeLevelVolume takes no arguments and reads vesselDiameter and vesselLength,
                ' so both must be assigned before this call.
                ComputeLevelVolume()

                ' A pair is taken only if length/diameter is strictly below maxLengthToDiameter
                ' and the computed volume strictly exceeds totalVolume, so a ratio of zero matches
                ' nothing.
                If vesselLength / vesselDiameter < maxLengthToDiameter And levelVolume > totalVolume Then
                    ' The jump leaves both loops with vesselDiameter and vesselLength still holding the
                    ' matching pair.
                    GoTo ShowResult
                End If
            Next
        Next
        ' Reached only when no pair qualifies. Exit Sub stops the result boxes from showing the
        ' last pair tried.
        ControlHelper.ShowErrorMessage(ExpSizeStrings.StringNingunoEncontrado())
        Exit Sub
ShowResult:
        ' Both values are in meters here and are scaled to the units selected in the result
        ' combos.
        ControlHelper.ShowScaledValue(Me.TextBoxD, Me.ComboBoxD, ControlHelper.tablaDiameter, vesselDiameter)
        ControlHelper.ShowScaledValue(Me.TextBoxH, Me.ComboBoxH, ControlHelper.tablaAltura, vesselLength)

    End Sub

    ''' <summary>
    ''' Writes levelVolume from the current fields, so it depends on the level fractions and on the
    ''' trial dimensions set by the caller.
    ''' </summary>
    Private Sub ComputeLevelVolume()
        If RadioButtonVert.Checked = True Then
            ' Vertical case is π/4 · vesselDiameter² · vesselLength · (top − bottom). With 0.6096, 3.048,
            ' 0.8 and 0.2 this gives about 0.5338 m³.
            levelVolume = 0.25 * Math.PI * (vesselDiameter ^ 2) * vesselLength * (highLevelFraction - lowLevelFraction)
        Else
            ' Horizontal case scales both levels by vesselDiameter and takes the segment area between
            ' them times vesselLength.
            levelVolume = (FrictionCalculator.CalculateSegmentArea(vesselDiameter, highLevelFraction * vesselDiameter) - FrictionCalculator.CalculateSegmentArea(vesselDiameter, lowLevelFraction * vesselDiameter)) * vesselLength
        End If
    End Sub
    ''' <summary>
    ''' Only a unit change is handled; text typed into TextBoxD does not reach vesselDiameter.
    ''' </summary>
    Private Sub ComboBoxD_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxD.SelectedIndexChanged
        ControlHelper.SyncFactorField(Me.TextBoxD, Me.ComboBoxD, sender, ControlHelper.tablaDiameter, vesselDiameter)
    End Sub

    Private Sub ComboBoxH_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxH.SelectedIndexChanged
        ControlHelper.SyncFactorField(Me.TextBoxH, Me.ComboBoxH, sender, ControlHelper.tablaAltura, vesselLength)
    End Sub

    ''' <summary>
    ''' Only the label wording changes with orientation. The same fields and ratio test apply, and
    ''' the formula is chosen at calculation time from RadioButtonVert.
    ''' </summary>
    Private Sub RadioButtonHor_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonHor.CheckedChanged
        LabelH.Text = MessageTexts.GetLengthLabel()
        LabelRelHD.Text = MessageTexts.GetRelLdMaxLabel()
    End Sub
    Private Sub RadioButtonVert_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonVert.CheckedChanged
        LabelH.Text = MessageTexts.GetHeightLabel()
        LabelRelHD.Text = MessageTexts.GetRelHdMaxLabel()

    End Sub

    ''' <summary>
    ''' The dialog is modal, so its TotalVolume is read after it closes. The value is read before
    ''' Dispose, and the pipe volume becomes zero when the helper finds nothing to show.
    ''' </summary>
    Private Sub LabelVolPip_Click(sender As Object, e As EventArgs) Handles LabelVolPip.Click

        ExpDialogPipe.ShowDialog()
        ControlHelper.ShowScaledOrZero(Me.TextBoxVolPip, ComboBoxVolPip, ControlHelper.tablaVolumen, ExpDialogPipe.TotalVolume, volumeDisplacedPipe)
        ExpDialogPipe.Dispose()
    End Sub
End Class
