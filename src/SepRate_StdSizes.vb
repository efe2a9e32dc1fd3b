' A dialog for picking a standard vessel diameter in inches and length in feet, which shows their
' length-to-diameter ratio and writes metric sizes back to the SepRate form. Load fills both lists
' from the UnitConversionHelpers arrays and sets the labels by separator orientation. A selection
' in either list recomputes the ratio into TextBox1, whose change handler toggles a picture.
' Button1 sends the diameter and length through ShowScaledOrZero, then derives liquid levels from
' SepRate's VesselHeight and VesselDiameter, the same members passed last to those first two
' calls.
Imports System.DateTime
Imports System.Math
Imports System.Threading.Thread

Public Class SepRate_StdSizes
  Private Sub SepRate_StdSizes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    ' Fills the lists only while they are empty, so a reopened form does not get duplicate items;
    ' the labels are set only on this first fill as well.
    If ListBoxD.Items.Count <= 0 Then

      Dim I

      For I = LBound(UnitConversionHelpers.VesselDiameters) To UBound(UnitConversionHelpers.VesselDiameters)
        ListBoxD.Items.Add(UnitConversionHelpers.VesselDiameters(I))
      Next I

      For I = LBound(UnitConversionHelpers.VesselLengths) To UBound(UnitConversionHelpers.VesselLengths)
        ListBoxH.Items.Add(UnitConversionHelpers.VesselLengths(I))
      Next I

      ' The vertical types get the height labels, and every other type gets the length labels.
      If My.Forms.SepRate.ComboTipoSep.SelectedItem = SepRateStrings.GetTipoVert2F() Or
         My.Forms.SepRate.ComboTipoSep.SelectedItem = SepRateStrings.GetTipoVert3F() Then
        Label2.Text = StdSizesStrings.GetH()
        Label3.Text = StdSizesStrings.GetHd()
      Else
        Label2.Text = StdSizesStrings.GetL()
        Label3.Text = StdSizesStrings.GetLd()
      End If
    End If
  End Sub
  Private Sub ListBoxD_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles ListBoxD.SelectedIndexChanged

    ' Converts the length in feet to inches so both sides share a unit: 10 ft and 36 in give 120 /
    ' 36 = 3.33, which rounds to 3.3.
    TextBox1.Text = Round(ListBoxH.SelectedItem * 12 / ListBoxD.SelectedItem, 1)
  End Sub
  Private Sub ListBoxH_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles ListBoxH.SelectedIndexChanged

    TextBox1.Text = Round(ListBoxH.SelectedItem * 12 / ListBoxD.SelectedItem, 1)
  End Sub

  Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click

    ' With an empty ratio or either list unselected, the dialog closes without writing anything to
    ' SepRate.
    If TextBox1.Text = "" OrElse ListBoxD.SelectedItem Is Nothing OrElse ListBoxH.SelectedItem Is Nothing Then
      Close()
    Else

      ' Converts inches to meters, so 36 in becomes 0.9144 m.
      Call UnitConversionHelpers.ShowScaledOrZero(My.Forms.SepRate.TextBoxDi,
                           My.Forms.SepRate.ComboBoxDi,
                           UnitConversionHelpers.DiameterUnits,
                           ListBoxD.SelectedItem * 0.0254,
                           My.Forms.SepRate.VesselDiameter)

      ' Converts feet to meters, so 10 ft becomes 3.048 m.
      Call UnitConversionHelpers.ShowScaledOrZero(My.Forms.SepRate.TextBoxH,
                           My.Forms.SepRate.ComboBoxH,
                           UnitConversionHelpers.LengthUnits,
                           ListBoxH.SelectedItem * 0.3048,
                           My.Forms.SepRate.VesselHeight)

      If My.Forms.SepRate.ComboTipoSep.SelectedItem = SepRateStrings.GetTipoVert2F() Or
         My.Forms.SepRate.ComboTipoSep.SelectedItem = SepRateStrings.GetTipoVert3F() Then

        ' For vertical vessels the normal liquid level is 30% of the height: 3.048 m gives 0.9144
        ' m.
        Call UnitConversionHelpers.ShowScaledOrZero(My.Forms.SepRate.TextBoxNLL,
                             My.Forms.SepRate.ComboBoxNLL,
                             UnitConversionHelpers.LengthUnits,
                             My.Forms.SepRate.VesselHeight * 0.3,
                             My.Forms.SepRate.NormalLiquidLevel)

        ' The interface level is written only for the three-phase types. (The heavy-phase panel
        ' reads as disabled while this dialog is modal.)
        If My.Forms.SepRate.ComboTipoSep.SelectedItem = SepRateStrings.GetTipoVert3F() Then
          ' The interface level is 15% of the height: 3.048 m gives 0.4572 m.
          Call UnitConversionHelpers.ShowScaledOrZero(My.Forms.SepRate.TextBoxINLL,
                               My.Forms.SepRate.ComboBoxINLL,
                               UnitConversionHelpers.LengthUnits,
                               My.Forms.SepRate.VesselHeight * 0.15,
                               My.Forms.SepRate.INLL)
        End If
      Else
        ' For horizontal vessels the effective length is the length less half the diameter: 3.048
        ' - 0.4572 = 2.5908 m.
        Call UnitConversionHelpers.ShowScaledOrZero(My.Forms.SepRate.TextBoxHe,
                             My.Forms.SepRate.ComboBoxHe,
                             UnitConversionHelpers.LengthUnits,
                             My.Forms.SepRate.VesselHeight - ((My.Forms.SepRate.VesselDiameter / 2)),
                             My.Forms.SepRate.EffectiveLength)

        ' The normal liquid level sits at half the diameter.
        Call UnitConversionHelpers.ShowScaledOrZero(My.Forms.SepRate.TextBoxNLL,
                             My.Forms.SepRate.ComboBoxNLL,
                             UnitConversionHelpers.LengthUnits,
                             My.Forms.SepRate.VesselDiameter * 0.5,
                             My.Forms.SepRate.NormalLiquidLevel)
        If My.Forms.SepRate.ComboTipoSep.SelectedItem = SepRateStrings.GetTipoHor3F() Then
          ' The interface level sits at a quarter of the diameter.
          Call UnitConversionHelpers.ShowScaledOrZero(My.Forms.SepRate.TextBoxINLL,
                               My.Forms.SepRate.ComboBoxINLL,
                               UnitConversionHelpers.LengthUnits,
                               My.Forms.SepRate.VesselDiameter * 0.25,
                               My.Forms.SepRate.INLL)
        End If
      End If
      Me.Close()
    End If
  End Sub

  Private Sub TextBox1_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    ' Non-numeric text, including the empty text before both lists are selected, hides the
    ' picture.
    If Not IsNumeric(TextBox1.Text) Then
      PictureBox1.Visible = False
      Return
    Else
      ' The picture shows only when the ratio falls outside 3 to 6, with both ends allowed: 3.3
      ' hides it and 2.5 shows it.
      If CDbl(TextBox1.Text) < 3.0# Or CDbl(TextBox1.Text) > 6.0# Then
        PictureBox1.Visible = True
      Else
        PictureBox1.Visible = False
      End If
    End If
  End Sub
End Class
