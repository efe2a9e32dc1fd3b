' Loads a saved separator case from a binary file into this form and its internals dialogs. It
' also keeps level and viscosity boxes in step with their unit combos, and computes liquid surge
' and holdup times. CargoArchivo checks a header string, then reads a fixed sequence of values:
' first the main form's boxes, then SepRate_ME1 to SepRate_ME5, then the Rotulo_ fields. The Parse
' handlers pass each box, its unit combo and a field such as HighLiquidLevel to
' UnitConversionHelpers.ReadFactorInput. ComputeSurgeHoldup reads those same fields. The remaining
' handlers open modal dialogs or fill in the compressibility factor.
Imports System.IO

Partial Public Class SepRate
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads a case file whose layout is purely positional: a header string, then doubles in a
    ''' fixed order, then six strings. Each value goes to the box, combo or field its call names.
    ''' </summary>
    Public Sub CargoArchivo(archivo As String)

        ' The stream is opened before the Try, so a missing or locked file raises its exception
        ' here with nothing to clean up. Closing the BinaryReader later also closes this
        ' FileStream.
        Dim fs_LeerArchivo As New FileStream(archivo, FileMode.Open, FileAccess.Read)
        Dim ob_LeerArchivo As New BinaryReader(fs_LeerArchivo)
        ' There is no Catch. A truncated file makes ReadDouble or ReadString throw
        ' EndOfStreamException, Finally still closes the reader, and the exception reaches the
        ' caller. Boxes filled before the failure keep their new values.
        Try
            'Parte 1 - Datos de la programación
            Dim temp_LeerArchivo As String = ob_LeerArchivo.ReadString 'Lee el encabezado y guarda en una var temporal

            ' Exit Sub inside the Try still runs Finally, so the reader is closed a second time
            ' there. Repeated Close on a BinaryReader does not throw.
            If temp_LeerArchivo <> "Belvitia SepRate - Tipo 1" Then
                MsgBox(ErrorStrings.GetOpenCase(), MsgBoxStyle.Critical, CommonStrings.GetMsgBoxError())
                ob_LeerArchivo.Close()
                Exit Sub
            End If

            ' Each ReadDouble consumes the next 8 bytes, and the file has no field tags.
            ' Inserting, removing or reordering any read here shifts every later value into the
            ' wrong box.
            UnitConversionHelpers.ShowPlainOrZero(TextBoxSG, ob_LeerArchivo.ReadDouble())
            UnitConversionHelpers.ShowPlainOrZero(TextBoxZ, ob_LeerArchivo.ReadDouble())

            UnitConversionHelpers.ShowScaledOrZero(TextBoxMug, ComboBoxMug, UnitConversionHelpers.ViscosityUnits, ob_LeerArchivo.ReadDouble, GasViscosity)
            UnitConversionHelpers.ShowDensityOrZero(TextBoxRhol, ComboBoxRhol, ob_LeerArchivo.ReadDouble, Rhol)

            UnitConversionHelpers.ShowScaledOrZero(TextBoxMul, ComboBoxMul, UnitConversionHelpers.ViscosityUnits, ob_LeerArchivo.ReadDouble, Mul)
            UnitConversionHelpers.ShowDensityOrZero(TextBoxRhoh, ComboBoxRhoh, ob_LeerArchivo.ReadDouble, HeavyLiquidDensity)

            UnitConversionHelpers.ShowScaledOrZero(TextBoxMuh, ComboBoxMuh, UnitConversionHelpers.ViscosityUnits, ob_LeerArchivo.ReadDouble, HeavyViscosity)

            ' The index is stored as a double. CInt rounds it to nearest with ties to even. A
            ' result below -1, or at or above the item count, raises ArgumentOutOfRangeException
            ' and ends the load through Finally.
            Me.ComboTipoSep.SelectedIndex = CInt(ob_LeerArchivo.ReadDouble)
            UnitConversionHelpers.ShowScaledOrZero(TextBoxDi, ComboBoxDi, UnitConversionHelpers.DiameterUnits, ob_LeerArchivo.ReadDouble, VesselDiameter)
            UnitConversionHelpers.ShowScaledOrZero(TextBoxH, ComboBoxH, UnitConversionHelpers.LengthUnits, ob_LeerArchivo.ReadDouble, VesselHeight)

            UnitConversionHelpers.ShowScaledOrZero(TextBoxHe, ComboBoxHe, UnitConversionHelpers.LengthUnits, ob_LeerArchivo.ReadDouble, EffectiveLength)

            ComboBoxME.SelectedIndex = CInt(ob_LeerArchivo.ReadDouble)

            UnitConversionHelpers.ShowPressureOrZero(TextBoxP, ComboBoxP, ob_LeerArchivo.ReadDouble, Pressure)

            UnitConversionHelpers.ShowTemperatureOrZero(TextBoxT, ComboBoxT, ob_LeerArchivo.ReadDouble, Temperature)

            UnitConversionHelpers.ShowScaledOrZero(TextBoxNLL, ComboBoxNLL, UnitConversionHelpers.LengthUnits, ob_LeerArchivo.ReadDouble, NormalLiquidLevel)
            ' The stored value is divided by 60 before display, so a stored 300 shows as 5.
            UnitConversionHelpers.ShowPlainOrZero(TextBoxTauL, ob_LeerArchivo.ReadDouble / 60)

            UnitConversionHelpers.ShowScaledOrZero(TextBoxINLL, ComboBoxINLL, UnitConversionHelpers.LengthUnits, ob_LeerArchivo.ReadDouble, INLL)
            ' Same division by 60 as TauL: a stored 90 shows as 1.5.
            UnitConversionHelpers.ShowPlainOrZero(TextBoxTauH, ob_LeerArchivo.ReadDouble / 60)


            UnitConversionHelpers.ShowScaledOrZero(TextBoxHLL, ComboBoxHLL, UnitConversionHelpers.LengthUnits, ob_LeerArchivo.ReadDouble, HighLiquidLevel)
            UnitConversionHelpers.ShowScaledOrZero(TextBoxLLL, ComboBoxLLL, UnitConversionHelpers.LengthUnits, ob_LeerArchivo.ReadDouble, LowLiquidLevel)

            UnitConversionHelpers.ShowScaledOrZero(TextBoxIHLL, ComboBoxIHLL, UnitConversionHelpers.LengthUnits, ob_LeerArchivo.ReadDouble, InterfaceHighLevel)
            UnitConversionHelpers.ShowScaledOrZero(TextBoxILLL, ComboBoxILLL, UnitConversionHelpers.LengthUnits, ob_LeerArchivo.ReadDouble, ILLL)

            'ME1H
            UnitConversionHelpers.ShowScaledOrZero(SepRate_ME1.TextBoxD, SepRate_ME1.ComboBoxD, UnitConversionHelpers.DiameterUnits, ob_LeerArchivo.ReadDouble, SepRate_ME1.Diameter)
            ' k is stored in m/s and shown in the unit of each internals dialog's k combo.
            UnitConversionHelpers.ShowScaledOrZero(SepRate_ME1.TextBoxk, SepRate_ME1.ComboBoxk, UnitConversionHelpers.VelocityUnits, ob_LeerArchivo.ReadDouble, SepRate_ME1.KFactor)

            'ME2H
            UnitConversionHelpers.ShowScaledOrZero(SepRate_ME2.TextBoxH, SepRate_ME2.ComboBoxH, UnitConversionHelpers.DiameterUnits, ob_LeerArchivo.ReadDouble, SepRate_ME2.Height)
            UnitConversionHelpers.ShowScaledOrZero(SepRate_ME2.TextBoxW, SepRate_ME2.ComboBoxW, UnitConversionHelpers.DiameterUnits, ob_LeerArchivo.ReadDouble, SepRate_ME2.Width)
            UnitConversionHelpers.ShowScaledOrZero(SepRate_ME2.TextBoxk, SepRate_ME2.ComboBoxk, UnitConversionHelpers.VelocityUnits, ob_LeerArchivo.ReadDouble, SepRate_ME2.KFactor)


            'ME3H
            UnitConversionHelpers.ShowScaledOrZero(SepRate_ME3.TextBoxH, SepRate_ME3.ComboBoxH, UnitConversionHelpers.DiameterUnits, ob_LeerArchivo.ReadDouble, SepRate_ME3.Height)
            UnitConversionHelpers.ShowScaledOrZero(SepRate_ME3.TextBoxk, SepRate_ME3.ComboBoxk, UnitConversionHelpers.VelocityUnits, ob_LeerArchivo.ReadDouble, SepRate_ME3.KFactor)

            'ME4H
            UnitConversionHelpers.ShowScaledOrZero(SepRate_ME4.TextBoxL, SepRate_ME4.ComboBoxL, UnitConversionHelpers.DiameterUnits, ob_LeerArchivo.ReadDouble, SepRate_ME4.Length)
            UnitConversionHelpers.ShowScaledOrZero(SepRate_ME4.TextBoxW, SepRate_ME4.ComboBoxW, UnitConversionHelpers.DiameterUnits, ob_LeerArchivo.ReadDouble, SepRate_ME4.Width)
            UnitConversionHelpers.ShowScaledOrZero(SepRate_ME4.TextBoxX, SepRate_ME4.ComboBoxX, UnitConversionHelpers.DiameterUnits, ob_LeerArchivo.ReadDouble, SepRate_ME4.Sagitta)
            UnitConversionHelpers.ShowScaledOrZero(SepRate_ME4.TextBoxk, SepRate_ME4.ComboBoxk, UnitConversionHelpers.VelocityUnits, ob_LeerArchivo.ReadDouble, SepRate_ME4.KFactor)

            'Copio los datos del criterio de Souders
            UnitConversionHelpers.ShowPlainOrZero(SepRate_ME5.TextBoxDd, ob_LeerArchivo.ReadDouble * 1000000)
            ' Multiplied by 100 for display, so a stored 0.75 shows as 75.
            UnitConversionHelpers.ShowPlainOrZero(SepRate_ME5.TextBoxVcoeff, ob_LeerArchivo.ReadDouble * 100)

            ' The six title strings come last. Each ReadString expects a length-prefixed string in
            ' the BinaryWriter.Write(String) format.
            Rotulo_Cliente = ob_LeerArchivo.ReadString
            Rotulo_Ubicacion = ob_LeerArchivo.ReadString
            Rotulo_Proyecto = ob_LeerArchivo.ReadString
            Rotulo_Tag = ob_LeerArchivo.ReadString
            Rotulo_Fecha = ob_LeerArchivo.ReadString
            Rotulo_Autor = ob_LeerArchivo.ReadString

        Finally
            ob_LeerArchivo.Close()
        End Try

    End Sub


    ''' <summary>
    ''' Runs on every keystroke. The text is read in the unit selected in ComboBoxH and handed to
    ''' ReadFactorInput together with VesselHeight.
    ''' </summary>
    Private Sub ParseH(sender As Object, e As EventArgs) Handles TextBoxH.TextChanged
        UnitConversionHelpers.ReadFactorInput(TextBoxH, ComboBoxH, UnitConversionHelpers.LengthUnits, VesselHeight)
    End Sub

    Private Sub ParseHLL(sender As Object, e As EventArgs) Handles TextBoxHLL.TextChanged
        UnitConversionHelpers.ReadFactorInput(TextBoxHLL, ComboBoxHLL, UnitConversionHelpers.LengthUnits, HighLiquidLevel)
    End Sub

    Private Sub ParseLLL(sender As Object, e As EventArgs) Handles TextBoxLLL.TextChanged
        UnitConversionHelpers.ReadFactorInput(TextBoxLLL, ComboBoxLLL, UnitConversionHelpers.LengthUnits, LowLiquidLevel)
    End Sub

    ''' <summary>
    ''' Runs when the unit changes. It rewrites TextBoxHLL from HighLiquidLevel in the newly
    ''' selected length unit. Because that sets the Text, ParseHLL fires in turn.
    ''' </summary>
    Private Sub FormatHLL(sender As Object, e As EventArgs) Handles ComboBoxHLL.SelectedIndexChanged
        UnitConversionHelpers.WriteScaledOutput(TextBoxHLL, ComboBoxHLL, UnitConversionHelpers.LengthUnits, HighLiquidLevel)
    End Sub

    Private Sub FormatLLL(sender As Object, e As EventArgs) Handles ComboBoxLLL.SelectedIndexChanged
        UnitConversionHelpers.WriteScaledOutput(TextBoxLLL, ComboBoxLLL, UnitConversionHelpers.LengthUnits, LowLiquidLevel)
    End Sub

    ''' <summary>
    ''' Writes NormalLiquidLevel into the second box, TextBoxNLL2, using ComboBoxNLL2's unit.
    ''' </summary>
    Private Sub FormatNLL2(sender As Object, e As EventArgs) Handles ComboBoxNLL2.SelectedIndexChanged
        UnitConversionHelpers.WriteScaledOutput(TextBoxNLL2, ComboBoxNLL2, UnitConversionHelpers.LengthUnits, NormalLiquidLevel)
    End Sub

    ''' <summary>
    ''' Validates the levels, then picks one formula by vessel type. It writes surge (HLL to NLL)
    ''' and holdup (NLL to LLL) times, in minutes rounded to one decimal. If the type matches none
    ''' of the four strings, nothing is written.
    ''' </summary>
    Private Sub ComputeSurgeHoldup(sender As Object, e As EventArgs) Handles ButtonGoLL.Click
        ' Checks run in a fixed order. Only the first failure is reported, and the method stops
        ' without touching the result boxes.
        If HighLiquidLevel <= 0 Then
            UnitConversionHelpers.ShowErrorMessage(ErrorStrings.GetSymbolHll())
            Exit Sub
        End If
        If LowLiquidLevel <= 0 Then
            UnitConversionHelpers.ShowErrorMessage(ErrorStrings.GetSymbolLll())
            Exit Sub
        End If

        ' Strict ordering HLL > NLL > LLL > 0 keeps both level bands positive. It also forces NLL
        ' above zero, although NLL has no check of its own.
        If (HighLiquidLevel <= NormalLiquidLevel) Then
            UnitConversionHelpers.ShowErrorMessage(SepRateStrings.GetErrorHllMenorNll())
            Exit Sub
        End If
        If (NormalLiquidLevel <= LowLiquidLevel) Then
            UnitConversionHelpers.ShowErrorMessage(SepRateStrings.GetErrorNllMenorLll())
            Exit Sub
        End If
        ' Interface levels are checked only for the two three-phase types. Two-phase cases ignore
        ' IHLL, INLL and ILLL, even if they are zero.
        If ComboTipoSep.SelectedItem = SepRateStrings.GetTipoHor3F() Or ComboTipoSep.SelectedItem = SepRateStrings.GetTipoVert3F() Then
            If InterfaceHighLevel <= 0 Then
                UnitConversionHelpers.ShowErrorMessage(ErrorStrings.GetSymbolIhll())
                Exit Sub
            End If
            If ILLL <= 0 Then
                UnitConversionHelpers.ShowErrorMessage(ErrorStrings.GetSymbolIlll())
                Exit Sub
            End If

            If InterfaceHighLevel <= INLL Then
                UnitConversionHelpers.ShowErrorMessage(SepRateStrings.GetErrorIhllMenorInll())
                Exit Sub
            End If
            If INLL <= ILLL Then
                UnitConversionHelpers.ShowErrorMessage(SepRateStrings.GetErrorInllMenorIlll())
                Exit Sub
            End If
        End If

        Dim surgeVolume, holdupVolume As Double


        ' The radius is computed for every type but used only by the horizontal segment-area
        ' formulas.
        Dim ri As Double = VesselDiameter / 2


        If ComboTipoSep.SelectedItem = SepRateStrings.GetTipoVert2F() Then
            ' A vertical vessel has a constant circular cross-section, π/4·D², times the level
            ' band. With D = 2 and a band of 0.5 this gives π·0.5 ≈ 1.571.
            surgeVolume = Math.PI / 4 * VesselDiameter ^ 2 * (HighLiquidLevel - NormalLiquidLevel)
            holdupVolume = Math.PI / 4 * VesselDiameter ^ 2 * (NormalLiquidLevel - LowLiquidLevel)
            ' Volume divided by flow, then by 60, gives minutes when the flow is per second, as
            ' the 'min' note implies. For example, 1.571 / 0.01 = 157.1 s, which is 2.618 and
            ' rounds to 2.6.
            TextBoxSurgeL.Text = Math.Round(surgeVolume / LightLiquidFlow / 60, 1)  'min 
            TextBoxHoldupL.Text = Math.Round(holdupVolume / LightLiquidFlow / 60, 1)    'min 

        ElseIf ComboTipoSep.SelectedItem = SepRateStrings.GetTipoVert3F() Then
            surgeVolume = Math.PI / 4 * VesselDiameter ^ 2 * (HighLiquidLevel - NormalLiquidLevel)
            holdupVolume = Math.PI / 4 * VesselDiameter ^ 2 * (NormalLiquidLevel - LowLiquidLevel)
            TextBoxSurgeL.Text = Math.Round(surgeVolume / LightLiquidFlow / 60, 1)  'min 
            TextBoxHoldupL.Text = Math.Round(holdupVolume / LightLiquidFlow / 60, 1)    'min 

            ' The heavy phase uses the same cylinder formula, with the interface levels and
            ' HeavyLiquidFlow instead of the light-liquid values.
            Dim surgeVolumeH As Double = Math.PI / 4 * VesselDiameter ^ 2 * (InterfaceHighLevel - INLL)
            Dim holdupVolumeH As Double = Math.PI / 4 * VesselDiameter ^ 2 * (INLL - ILLL)
            TextBoxSurgeH.Text = Math.Round(surgeVolumeH / HeavyLiquidFlow / 60, 1)  'min 
            TextBoxHoldupH.Text = Math.Round(holdupVolumeH / HeavyLiquidFlow / 60, 1)    'min 


        ElseIf ComboTipoSep.SelectedItem = SepRateStrings.GetTipoHor2F() Then

            ' Area of a circular segment of depth h in a circle of radius r: r²·acos((r−h)/r) −
            ' (r−h)·√(2rh−h²). With r = 1, h = 1 gives π/2 (half full) and h = 2 gives π (full).
            ' The formula is defined only for 0 ≤ h ≤ D; outside that range Acos or Sqrt returns
            ' NaN.
            Dim AreaHLL As Double = (Math.Pow(ri, 2) * Math.Acos((ri - HighLiquidLevel) / ri)) -
                                        ((ri - HighLiquidLevel) * Math.Sqrt((2 * ri * HighLiquidLevel) - Math.Pow(HighLiquidLevel, 2)))
            Dim AreaNLL As Double = (Math.Pow(ri, 2) * Math.Acos((ri - NormalLiquidLevel) / ri)) -
                                        ((ri - NormalLiquidLevel) * Math.Sqrt((2 * ri * NormalLiquidLevel) - Math.Pow(NormalLiquidLevel, 2)))
            Dim AreaLLL As Double = (Math.Pow(ri, 2) * Math.Acos((ri - LowLiquidLevel) / ri)) -
                                        ((ri - LowLiquidLevel) * Math.Sqrt((2 * ri * LowLiquidLevel) - Math.Pow(LowLiquidLevel, 2)))

            ' A horizontal vessel's liquid volume is the effective length times the difference of
            ' the segment areas at the two levels. This is why HLL must exceed NLL and NLL must
            ' exceed LLL.
            surgeVolume = EffectiveLength * (AreaHLL - AreaNLL)
            holdupVolume = EffectiveLength * (AreaNLL - AreaLLL)
            TextBoxSurgeL.Text = Math.Round(surgeVolume / LightLiquidFlow / 60, 1)  'min 
            TextBoxHoldupL.Text = Math.Round(holdupVolume / LightLiquidFlow / 60, 1)    'min 


        ElseIf ComboTipoSep.SelectedItem = SepRateStrings.GetTipoHor3F() Then
            'calculo para la Fase Ligera
            Dim AreaHLL As Double = (Math.Pow(ri, 2) * Math.Acos((ri - HighLiquidLevel) / ri)) -
                                        ((ri - HighLiquidLevel) * Math.Sqrt((2 * ri * HighLiquidLevel) - Math.Pow(HighLiquidLevel, 2)))
            Dim AreaNLL As Double = (Math.Pow(ri, 2) * Math.Acos((ri - NormalLiquidLevel) / ri)) -
                                        ((ri - NormalLiquidLevel) * Math.Sqrt((2 * ri * NormalLiquidLevel) - Math.Pow(NormalLiquidLevel, 2)))
            Dim AreaLLL As Double = (Math.Pow(ri, 2) * Math.Acos((ri - LowLiquidLevel) / ri)) -
                                        ((ri - LowLiquidLevel) * Math.Sqrt((2 * ri * LowLiquidLevel) - Math.Pow(LowLiquidLevel, 2)))

            surgeVolume = EffectiveLength * (AreaHLL - AreaNLL)
            holdupVolume = EffectiveLength * (AreaNLL - AreaLLL)
            TextBoxSurgeL.Text = Math.Round(surgeVolume / LightLiquidFlow / 60, 1)  'min 
            TextBoxHoldupL.Text = Math.Round(holdupVolume / LightLiquidFlow / 60, 1)    'min 

            'calculo para la Fase Pesada

            Dim AreaiHLL As Double = (Math.Pow(ri, 2) * Math.Acos((ri - InterfaceHighLevel) / ri)) -
                                         ((ri - InterfaceHighLevel) * Math.Sqrt((2 * ri * InterfaceHighLevel) - Math.Pow(InterfaceHighLevel, 2)))
            ' The heavy-phase areas reuse the segment formula, with the interface levels measured
            ' from the same vessel bottom.
            Dim AreaiNLL As Double = (Math.Pow(ri, 2) * Math.Acos((ri - INLL) / ri)) -
                                         ((ri - INLL) * Math.Sqrt((2 * ri * INLL) - Math.Pow(INLL, 2)))
            Dim AreaiLLL As Double = (Math.Pow(ri, 2) * Math.Acos((ri - ILLL) / ri)) -
                                      ((ri - ILLL) * Math.Sqrt((2 * ri * ILLL) - Math.Pow(ILLL, 2)))

            ' Heavy surge and holdup come from interface area differences and are converted to
            ' minutes with HeavyLiquidFlow.
            Dim surgeVolumeH As Double = EffectiveLength * (AreaiHLL - AreaiNLL)
            Dim holdupVolumeH As Double = EffectiveLength * (AreaiNLL - AreaiLLL)
            TextBoxSurgeH.Text = Math.Round(surgeVolumeH / HeavyLiquidFlow / 60, 1)  'min 
            TextBoxHoldupH.Text = Math.Round(holdupVolumeH / HeavyLiquidFlow / 60, 1)    'min 


        End If

    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the import dialog is dismissed. Close then runs on the dialog after
    ''' it returns.
    ''' </summary>
    Private Sub ImportFromHysys(sender As Object, e As EventArgs) Handles ImportFromHYSYSToolStripMenuItem.Click
        SepRate_HYSYS.ShowDialog() 'forma modal
        SepRate_HYSYS.Close()
    End Sub

    Private Sub SelectStandardSize(sender As Object, e As EventArgs) Handles SelectStandardSizeToolStripMenuItem.Click
        SepRate_StdSizes.ShowDialog()
    End Sub

    Private Sub ConfirmMethodChange(sender As Object, e As EventArgs) Handles ComboBoxMethod.SelectedIndexChanged

        If ComboBoxMethod.SelectedItem = SepRateStrings.GetModoDiseno() Then
            ' Only a Yes answer opens the assistant.
            If MsgBox(SepRateStrings.GetStringArrancoAsist(), MsgBoxStyle.Question + MsgBoxStyle.YesNo, CommonStrings.GetMsgBoxQuestion()) = vbYes Then
                SepRate_DesignAssistant.ShowDialog() 'forma modal
            Else
                ' Setting SelectedItem raises SelectedIndexChanged again, re-entering this
                ' handler. The new item is the rating mode, so the If is false and the user is not
                ' asked a second time.
                ComboBoxMethod.SelectedItem = SepRateStrings.GetModoRating()
            End If
        End If

    End Sub

    Private Sub OpenMethodDialog(sender As Object, e As EventArgs) Handles LabelME.Click
        ' The dialog depends on both vessel orientation and internals. For vertical vessels,
        ' horizontal internals open SepRate_ME1 and vertical internals open SepRate_ME2. For horizontal
        ' vessels the pairing switches to SepRate_ME4 and SepRate_ME3. SepRate_ME5 serves the no-internals
        ' choice in both cases. CargoArchivo fills these same dialogs.
        If ComboTipoSep.SelectedItem = SepRateStrings.GetTipoVert2F() Or ComboTipoSep.SelectedItem = SepRateStrings.GetTipoVert3F() Then
            ' There is no Else, so an internals choice that matches none of the three strings
            ' opens no dialog.
            If ComboBoxME.SelectedItem = SepRateStrings.GetIntHorizontal() Then
                SepRate_ME1.ShowDialog() 'forma modal
            ElseIf ComboBoxME.SelectedItem = SepRateStrings.GetIntVertical() Then
                SepRate_ME2.ShowDialog() 'forma modal
            ElseIf ComboBoxME.SelectedItem = SepRateStrings.GetIntNinguno() Then
                SepRate_ME5.ShowDialog() 'forma modal
            End If


        ElseIf ComboTipoSep.SelectedItem = SepRateStrings.GetTipoHor2F() Or ComboTipoSep.SelectedItem = SepRateStrings.GetTipoHor3F() Then
            If ComboBoxME.SelectedItem = SepRateStrings.GetIntHorizontal() Then
                SepRate_ME4.ShowDialog() 'forma modal
            ElseIf ComboBoxME.SelectedItem = SepRateStrings.GetIntVertical() Then
                SepRate_ME3.ShowDialog() 'forma modal
            ElseIf ComboBoxME.SelectedItem = SepRateStrings.GetIntNinguno() Then
                SepRate_ME5.ShowDialog() 'forma modal
            End If

        End If

    End Sub

    Private Sub FormatMuh(sender As Object, e As EventArgs) Handles ComboBoxMuh.SelectedIndexChanged
        UnitConversionHelpers.WriteScaledOutput(TextBoxMuh, ComboBoxMuh, UnitConversionHelpers.ViscosityUnits, HeavyViscosity)
    End Sub

    Private Sub ParseMuh(sender As Object, e As EventArgs) Handles TextBoxMuh.TextChanged
        UnitConversionHelpers.ReadFactorInput(TextBoxMuh, ComboBoxMuh, UnitConversionHelpers.ViscosityUnits, HeavyViscosity)
    End Sub

    ''' <summary>
    ''' Fills TextBoxZ from pressure, temperature and gas specific gravity. Both branches write the
    ''' box.
    ''' </summary>
    Private Sub ComputeZ(sender As Object, e As EventArgs) Handles LabelZ.Click
        ' Or evaluates all three comparisons. If any input is zero or negative, the calculation is
        ' skipped.
        If (Pressure <= 0 Or Temperature <= 0 Or GasSpecificGravity <= 0) Then
            UnitConversionHelpers.ShowWarningMessage(SepRateStrings.GetErrorAutoCompleteZ())
            ' Falls back to Z = 1 after the warning. The number is converted to the text "1".
            TextBoxZ.Text = 1
        Else
            ' The computed factor is rounded to two decimals before display, so 0.8763 shows as
            ' 0.88.
            TextBoxZ.Text = Math.Round(FlowCalculations.CalculateCompressibilityFactor(Pressure, Temperature, GasSpecificGravity), 2)
        End If
    End Sub

    Private Sub FormatIHLL(sender As Object, e As EventArgs) Handles ComboBoxIHLL.SelectedIndexChanged
        UnitConversionHelpers.WriteScaledOutput(TextBoxIHLL, ComboBoxIHLL, UnitConversionHelpers.LengthUnits, InterfaceHighLevel)
    End Sub

    Private Sub FormatILLL(sender As Object, e As EventArgs) Handles ComboBoxILLL.SelectedIndexChanged
        UnitConversionHelpers.WriteScaledOutput(TextBoxILLL, ComboBoxILLL, UnitConversionHelpers.LengthUnits, ILLL)
    End Sub

    Private Sub ParseILLL(sender As Object, e As EventArgs) Handles TextBoxILLL.TextChanged
        UnitConversionHelpers.ReadFactorInput(TextBoxILLL, ComboBoxILLL, UnitConversionHelpers.LengthUnits, ILLL)
    End Sub

    ''' <summary>
    ''' Writes INLL into the second box, TextBoxINLL2, in ComboBoxINLL2's unit. It mirrors
    ''' FormatNLL2 for the interface level.
    ''' </summary>
    Private Sub FormatINLL2(sender As Object, e As EventArgs) Handles ComboBoxINLL2.SelectedIndexChanged
        UnitConversionHelpers.WriteScaledOutput(TextBoxINLL2, ComboBoxINLL2, UnitConversionHelpers.LengthUnits, INLL)
    End Sub

    Private Sub ParseIHLL(sender As Object, e As EventArgs) Handles TextBoxIHLL.TextChanged
        UnitConversionHelpers.ReadFactorInput(TextBoxIHLL, ComboBoxIHLL, UnitConversionHelpers.LengthUnits, InterfaceHighLevel)
    End Sub
End Class
