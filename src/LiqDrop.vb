''' <summary>
''' A Windows form that solves liquid flow through one pipe for the unknown chosen in ComboBoxMet:
''' inlet pressure, outlet pressure, flow or diameter. Each input box and its unit combo pass the
''' box, the combo and a backing Double field to UnitConversionHelpers, and ButtonCalc_Click works
''' only on those fields, then writes its results back into boxes. ComboBoxMet_SelectedIndexChanged
''' decides which boxes are read-only and clears the unknown; it first runs when Load sets the
''' method index. The same fields and the six legend strings feed the binary case file, the printed
''' page and the Excel template, each in a fixed order.
''' </summary>
Public Class LiqDrop

#Region "Declaraciones"

#Region "Ingresos"

  ''' <summary>
  ''' The calculation reads these fields and never the box text, and ButtonCalc_Click and
  ''' CargoArchivo also write several of them directly. Pressures are summed with H·rho·Gravity
  ''' without any conversion, so all fields must hold one consistent set of units.
  ''' </summary>
  Private TextBoxRhoDbl As Double        'Densidad
  Private TextBoxMuDbl As Double         'Viscosidad
  Private TextBoxDDbl As Double          'Diámetro
  Private TextBoxLDbl As Double          'Longitud
  Private TextBoxQDbl As Double          'Caudal
  Private TextBoxP1Dbl As Double         'Presion P1
  Private TextBoxP2Dbl As Double         'Presion P2
  Private TextBoxHDbl As Double          'Diferencia Niveles
  Private TextBoxEpsilonDbl As Double    'Rugosidad
  Private TextBoxkDbl As Double          'ΣK de accesorios

#End Region

#Region "Calculos"

  ''' <summary>
  ''' These hold results in three of the modes. In diameter mode TextBoxDPfDbl and TextBoxvDbl are
  ''' read as limits for the diameter search instead, so a value left from an earlier run can still
  ''' be sitting in them.
  ''' </summary>
  Private TextBoxDPfDbl As Double        'Perdida de carga
  Private TextBoxvDbl As Double          'Velocidad
  Private TextBoxfDbl As Double          'Factor de rozamiento
  Private TextBoxReDbl As Double         'Reynolds

#End Region

#End Region

#Region "Codigo"

  'Legends
  Private Cliente As String
  ''' <summary>
  ''' These legend strings, together with Cliente, go unchanged into the case file, the printed
  ''' header and the Excel export. They are edited through LegendsForm, read from a case file, and
  ''' emptied by Load and by the New button.
  ''' </summary>
  Private Ubicacion As String
  Private Proyecto As String
  Private Tag As String
  Private Autor As String
  Private Fecha As String

  ''' <summary>
  ''' When MainForm is an MDI container the form docks inside it and stays off the taskbar;
  ''' otherwise it gets its own taskbar entry.
  ''' </summary>
  Private Sub LiqDrop_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    If My.Forms.MainForm.IsMdiContainer = True Then
      Me.MdiParent = My.Forms.MainForm
      Me.ShowInTaskbar = False
    Else
      Me.ShowInTaskbar = True
    End If

    'ComboBox Init
    UnitConversionHelpers.PopulateUnitCombo(ComboBoxQ, UnitConversionHelpers.CaudalArray, "CaudalLiq")
    ' ComboBoxP1 is filled before ComboBoxP2, so a selection change on P1 can happen while P2 has
    ' no items yet; ComboBoxP1_SelectedIndexChanged checks the item count for that case.
    UnitConversionHelpers.PopulatePressureUnits(ComboBoxP1)
    UnitConversionHelpers.PopulatePressureUnits(ComboBoxP2)
    UnitConversionHelpers.PopulateDensityUnits(ComboBoxRho)
    UnitConversionHelpers.PopulateUnitCombo(ComboBoxMu, UnitConversionHelpers.ViscosidadArray, "Viscosidad")
    UnitConversionHelpers.PopulateUnitCombo(ComboBoxD, UnitConversionHelpers.DiametroArray, "Diametro")
    UnitConversionHelpers.PopulateUnitCombo(ComboBoxL, UnitConversionHelpers.LongitudArray, "Longitud")
    ' H shares the length unit list with L but keeps its own selection in ComboBoxH.
    UnitConversionHelpers.PopulateUnitCombo(ComboBoxH, UnitConversionHelpers.LongitudArray, "Longitud")
    UnitConversionHelpers.PopulateUnitCombo(ComboBoxEpsilon, UnitConversionHelpers.LengthArrayFine, "Rugosidad")
    UnitConversionHelpers.PopulateUnitCombo(ComboBoxv, UnitConversionHelpers.VelocidadArray, "Velocidad")
    UnitConversionHelpers.PopulateUnitCombo(ComboBoxDPf, UnitConversionHelpers.PresionDifArray, "PresionDif")

    'ComboBoxMet
    Me.ComboBoxMet.Items.Add(LiqDropStrings.GetMetodoPin)
    ' The item order is Pin, Pout, Caudal, Diametro. The selected index is stored in case files as
    ' a number and restored by index, so reordering these items changes the meaning of files that
    ' were already saved.
    Me.ComboBoxMet.Items.Add(LiqDropStrings.GetMetodoPout)
    Me.ComboBoxMet.Items.Add(LiqDropStrings.GetMetodoCaudal)
    Me.ComboBoxMet.Items.Add(LiqDropStrings.GetMetodoDiametro)

    ' Index 1 selects the outlet-pressure method. Setting it raises
    ' ComboBoxMet_SelectedIndexChanged, which sets the read-only boxes and clears TextBoxP2 and
    ' the result boxes before the form is first shown.
    Me.ComboBoxMet.SelectedIndex = 1

    'Legends
    Autor = ""
    ' With an empty Tag, the first save proposes the file name LL-01.dpl.
    Cliente = ""
    Fecha = ""
    Proyecto = ""
    Tag = ""
    Ubicacion = ""

  End Sub

  Private Sub TextBoxRho_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxRho.TextChanged
    ' The field is passed as the last argument; the density and pressure boxes use their own
    ' helpers, with no unit array.
    UnitConversionHelpers.ReadDensityInput(TextBoxRho, ComboBoxRho, TextBoxRhoDbl)
  End Sub

  Private Sub TextBoxMu_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxMu.TextChanged
    ' Every factor-scaled input pairs its TextChanged handler with a SelectedIndexChanged handler
    ' that passes the same box, combo, array and field, so a box and its combo always work from
    ' one unit array.
    UnitConversionHelpers.ReadFactorInput(TextBoxMu, ComboBoxMu, UnitConversionHelpers.ViscosidadArray, TextBoxMuDbl)
  End Sub

  Private Sub ComboBoxMu_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxMu.SelectedIndexChanged
    ' A unit change goes through the Write helper with the same field, so the stored value is what
    ' gets shown in the new unit.
    UnitConversionHelpers.WriteScaledOutput(TextBoxMu, ComboBoxMu, UnitConversionHelpers.ViscosidadArray, TextBoxMuDbl)
  End Sub

  Private Sub TextBoxD_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxD.TextChanged
    UnitConversionHelpers.ReadFactorInput(TextBoxD, ComboBoxD, UnitConversionHelpers.DiametroArray, TextBoxDDbl)
  End Sub

  Private Sub ComboBoxD_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxD.SelectedIndexChanged
    UnitConversionHelpers.WriteScaledOutput(TextBoxD, ComboBoxD, UnitConversionHelpers.DiametroArray, TextBoxDDbl)
  End Sub

  Private Sub TextBoxL_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxL.TextChanged
    UnitConversionHelpers.ReadFactorInput(TextBoxL, ComboBoxL, UnitConversionHelpers.LongitudArray, TextBoxLDbl)
  End Sub

  Private Sub ComboBoxL_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxL.SelectedIndexChanged
    UnitConversionHelpers.WriteScaledOutput(TextBoxL, ComboBoxL, UnitConversionHelpers.LongitudArray, TextBoxLDbl)
  End Sub

  Private Sub TextBoxQ_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxQ.TextChanged
    UnitConversionHelpers.ReadFactorInput(TextBoxQ, ComboBoxQ, UnitConversionHelpers.CaudalArray, TextBoxQDbl)
  End Sub

  Private Sub ComboBoxQ_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxQ.SelectedIndexChanged
    UnitConversionHelpers.WriteScaledOutput(TextBoxQ, ComboBoxQ, UnitConversionHelpers.CaudalArray, TextBoxQDbl)
  End Sub

  Private Sub TextBoxP1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxP1.TextChanged
    ' P1 and P2 go through the pressure helpers, which take no unit array.
    UnitConversionHelpers.ReadPressureInput(TextBoxP1, ComboBoxP1, TextBoxP1Dbl)
  End Sub

  Private Sub ComboBoxP1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxP1.SelectedIndexChanged
    ' The field is written back into TextBoxP1 in the newly selected unit.
    UnitConversionHelpers.WritePressureOutput(TextBoxP1, ComboBoxP1, TextBoxP1Dbl)

    'Unidades iguales en los ComboBox de las presiones.
    If ComboBoxP2.Items.Count > 0 Then
      ' This keeps P2 in the same unit as P1, which raises ComboBoxP2_SelectedIndexChanged so that
      ' P2's box is also shown in that unit.
      ComboBoxP2.SelectedIndex = ComboBoxP1.SelectedIndex
    End If

  End Sub

  Private Sub TextBoxP2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxP2.TextChanged
    UnitConversionHelpers.ReadPressureInput(TextBoxP2, ComboBoxP2, TextBoxP2Dbl)
  End Sub

  Private Sub ComboBoxP2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxP2.SelectedIndexChanged
    UnitConversionHelpers.WritePressureOutput(TextBoxP2, ComboBoxP2, TextBoxP2Dbl)
  End Sub

#Region "Private Sub - Inicio Método de cálculo"

  ''' <summary>
  ''' Called on every failed check in ButtonCalc_Click. It clears just the box of the current
  ''' method's unknown and leaves every input in place for correction.
  ''' </summary>
  Private Sub LiqDropReset()

    ' SelectedItem is compared with the method strings, so these cases depend on the items added
    ' in Load coming from the same LiqDropStrings getters.
    Select Case ComboBoxMet.SelectedItem

      Case LiqDropStrings.GetMetodoCaudal
        TextBoxQ.Text = ""

      Case LiqDropStrings.GetMetodoDiametro
        TextBoxD.Text = ""

      Case LiqDropStrings.GetMetodoPin
        TextBoxP1.Text = ""

      Case LiqDropStrings.GetMetodoPout
        TextBoxP2.Text = ""

    End Select

  End Sub

  ''' <summary>
  ''' Works in three steps: shared checks on density and viscosity, a check of the inputs the chosen
  ''' method needs, then the solution. Each failed check shows a message, calls LiqDropReset and
  ''' exits before any field is written.
  ''' </summary>
  Private Sub ButtonCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCalc.Click

    'Se controlan errores
    If TextBoxRhoDbl <= 0 Then
      UnitConversionHelpers.ShowErrorMessage(ErrorStrings.GetSymbolRho)
      LiqDropReset()
      Exit Sub
    ElseIf TextBoxMuDbl <= 0 Then
      UnitConversionHelpers.ShowErrorMessage(ErrorStrings.GetSymbolMu)
      LiqDropReset()
      Exit Sub
    End If

    ' Each method needs a different set of inputs; the unknown itself is not checked here.
    Select Case ComboBoxMet.SelectedItem

      Case LiqDropStrings.GetMetodoPin

        If TextBoxLDbl <= 0 Then
          UnitConversionHelpers.ShowErrorMessage(ErrorStrings.GetSymbolL)
          LiqDropReset()
          Exit Sub
        ElseIf TextBoxP2Dbl <= 0 Or TextBoxQDbl <= 0 Or TextBoxDDbl <= 0 Then
          UnitConversionHelpers.ShowErrorMessage(ErrorStrings.GetMissingData)
          LiqDropReset()
          Exit Sub
        End If

      Case LiqDropStrings.GetMetodoPout

        If TextBoxLDbl <= 0 Then
          UnitConversionHelpers.ShowErrorMessage(ErrorStrings.GetSymbolL)
          LiqDropReset()
          Exit Sub
        ElseIf TextBoxP1Dbl <= 0 Or TextBoxQDbl <= 0 Or TextBoxDDbl <= 0 Then
          UnitConversionHelpers.ShowErrorMessage(ErrorStrings.GetMissingData)
          LiqDropReset()
          Exit Sub
        End If

      Case LiqDropStrings.GetMetodoCaudal

        If TextBoxLDbl <= 0 Then
          UnitConversionHelpers.ShowErrorMessage(ErrorStrings.GetSymbolL)
          LiqDropReset()
          Exit Sub
        ElseIf TextBoxP1Dbl <= 0 Or TextBoxP2Dbl <= 0 Or TextBoxDDbl <= 0 Then
          UnitConversionHelpers.ShowErrorMessage(ErrorStrings.GetMissingData)
          LiqDropReset()
          Exit Sub
        ElseIf TextBoxP1Dbl <= TextBoxP2Dbl + TextBoxHDbl * TextBoxRhoDbl * UnitConversionHelpers.Gravity Then
          UnitConversionHelpers.ShowErrorMessage(LiqDropStrings.GetErrorP1P2H)
          LiqDropReset()
          Exit Sub
        End If

      Case LiqDropStrings.GetMetodoDiametro

        ' In diameter mode the length is needed only when a drop limit is set, because the
        ' pipe-drop call in the search is reached only when TextBoxDPfDbl is above zero.
        If TextBoxDPfDbl > 0 And TextBoxLDbl <= 0 Then
          UnitConversionHelpers.ShowErrorMessage(ErrorStrings.GetSymbolL)
          LiqDropReset()
          Exit Sub
        ElseIf TextBoxDPfDbl = 0 And TextBoxvDbl = 0 Or TextBoxQDbl <= 0 Then
          UnitConversionHelpers.ShowErrorMessage(ErrorStrings.GetMissingData)
          LiqDropReset()
          Exit Sub
        End If

    End Select


    Select Case ComboBoxMet.SelectedItem

      Case LiqDropStrings.GetMetodoPin

        ' The friction loss comes from FlowCalculations with the fitting sum k. It is stored
        ' before the fittings check below, so a rejected run still leaves it in the field.
        TextBoxDPfDbl = FlowCalculations.CalculatePressureDrop(TextBoxQDbl, TextBoxDDbl, TextBoxRhoDbl, TextBoxMuDbl, TextBoxLDbl, TextBoxEpsilonDbl, TextBoxkDbl)
        ' The inlet pressure is outlet pressure plus friction loss plus static head. The same
        ' standard gravity, 9.80665, is used in every method and in the check above, and these
        ' must stay equal.
        TextBoxP1Dbl = TextBoxP2Dbl + TextBoxDPfDbl + TextBoxHDbl * TextBoxRhoDbl * UnitConversionHelpers.Gravity
        ' Mean velocity is Q over the circular area πD²/4. For example, Q = 0.01 and D = 0.1 give
        ' 0.04/(π·0.01) ≈ 1.273.
        TextBoxvDbl = 4 * TextBoxQDbl / (Math.PI * TextBoxDDbl ^ 2)
        ' Reynolds number is v·rho·D/mu. With v ≈ 1.273, rho = 1000, D = 0.1 and mu = 0.001 it is
        ' about 127324.
        TextBoxReDbl = TextBoxvDbl * TextBoxRhoDbl * TextBoxDDbl / TextBoxMuDbl

        ' Fittings (k = ΣK) are accepted only from Reynolds 5000 up. Below that, every result
        ' box is cleared. The drop and P1 fields were already overwritten above.
        If TextBoxReDbl < 5000 And TextBoxkDbl > 0 Then
          MsgBox(LiqDropStrings.GetErrorTransicion, MsgBoxStyle.Exclamation, CommonStrings.GetMsgBoxError)
          TextBoxP1.Text = ""
          TextBoxDPf.Text = ""
          TextBoxv.Text = ""
          TextBoxRe.Text = ""
          TextBoxf.Text = ""
          Exit Sub
        Else
          UnitConversionHelpers.ShowPressureValue(TextBoxP1, ComboBoxP1, TextBoxP1Dbl)
          ' This is called with the same arguments as above, so the shown drop equals
          ' TextBoxDPfDbl.
          UnitConversionHelpers.ShowScaledValue(TextBoxDPf, ComboBoxDPf, UnitConversionHelpers.PresionDifArray, FlowCalculations.CalculatePressureDrop(TextBoxQDbl, TextBoxDDbl, TextBoxRhoDbl, TextBoxMuDbl, TextBoxLDbl, TextBoxEpsilonDbl, TextBoxkDbl))
          UnitConversionHelpers.ShowScaledValue(TextBoxv, ComboBoxv, UnitConversionHelpers.VelocidadArray, TextBoxvDbl)

          ' Below 2100 the flow is labelled laminar, from 2100 up to just below 5000 transitional,
          ' and from 5000 up turbulent. The rounded Reynolds number is shown before the label, for
          ' example "127324 - " followed by the turbulent text.
          If TextBoxReDbl < 2100 Then
            TextBoxRe.Text = Math.Round(TextBoxReDbl, 0) & " - " & LiqDropStrings.GetStringLaminar
          ElseIf TextBoxReDbl < 5000 Then
            TextBoxRe.Text = Math.Round(TextBoxReDbl, 0) & " - " & LiqDropStrings.GetStringTrans
          Else
            TextBoxRe.Text = Math.Round(TextBoxReDbl, 0) & " - " & LiqDropStrings.GetStringTurb
          End If

          If TextBoxReDbl < 2100 Then
            ' The laminar value 64/Re is used, so Re = 1000 gives f = 0.064.
            TextBoxfDbl = 64 / TextBoxReDbl
          Else
            ' This is the explicit Swamee–Jain form written with the natural log: 1.325/ln(...)²
            ' equals 0.25/log10(...)². With eps = 0.000045, D = 0.1 and Re ≈ 127324, the bracket
            ' is about 0.000268, its ln is about -8.23, and f comes out near 0.0196.
            TextBoxfDbl = 1.325 / Math.Log(TextBoxEpsilonDbl / (TextBoxDDbl * 3.7) + (5.74 / (TextBoxReDbl ^ 0.9))) ^ 2
          End If

          ' The friction factor is only displayed here; no other value in this method is computed
          ' from it.
          TextBoxf.Text = Math.Round(TextBoxfDbl, 4)

        End If

      Case LiqDropStrings.GetMetodoPout

        TextBoxDPfDbl = FlowCalculations.CalculatePressureDrop(TextBoxQDbl, TextBoxDDbl, TextBoxRhoDbl, TextBoxMuDbl, TextBoxLDbl, TextBoxEpsilonDbl, TextBoxkDbl)
        ' The outlet pressure is the inlet pressure minus the friction loss and the static head.
        ' With P1 = 300000, a drop of 50000, H = 10 and rho = 1000, this gives P2 ≈ 151933.5.
        TextBoxP2Dbl = TextBoxP1Dbl - TextBoxDPfDbl - TextBoxHDbl * TextBoxRhoDbl * UnitConversionHelpers.Gravity
        TextBoxvDbl = 4 * TextBoxQDbl / (Math.PI * TextBoxDDbl ^ 2)
        TextBoxReDbl = TextBoxvDbl * TextBoxRhoDbl * TextBoxDDbl / TextBoxMuDbl

        ' The same fittings rule applies here as in the inlet branch, with the P2 box cleared in
        ' place of P1.
        If TextBoxReDbl < 5000 And TextBoxkDbl > 0 Then
          MsgBox(LiqDropStrings.GetErrorTransicion, MsgBoxStyle.Exclamation, CommonStrings.GetMsgBoxError)
          TextBoxP2.Text = ""
          TextBoxDPf.Text = ""
          TextBoxv.Text = ""
          TextBoxRe.Text = ""
          TextBoxf.Text = ""
          Exit Sub
        Else
          UnitConversionHelpers.ShowPressureValue(TextBoxP2, ComboBoxP2, TextBoxP2Dbl)
          UnitConversionHelpers.ShowScaledValue(TextBoxDPf, ComboBoxDPf, UnitConversionHelpers.PresionDifArray, FlowCalculations.CalculatePressureDrop(TextBoxQDbl, TextBoxDDbl, TextBoxRhoDbl, TextBoxMuDbl, TextBoxLDbl, TextBoxEpsilonDbl, TextBoxkDbl))
          UnitConversionHelpers.ShowScaledValue(TextBoxv, ComboBoxv, UnitConversionHelpers.VelocidadArray, TextBoxvDbl)

          If TextBoxReDbl < 2100 Then
            TextBoxRe.Text = Math.Round(TextBoxReDbl, 0) & " - " & LiqDropStrings.GetStringLaminar
          ElseIf TextBoxReDbl < 5000 Then
            TextBoxRe.Text = Math.Round(TextBoxReDbl, 0) & " - " & LiqDropStrings.GetStringTrans
          Else
            TextBoxRe.Text = Math.Round(TextBoxReDbl, 0) & " - " & LiqDropStrings.GetStringTurb
          End If

          ' The friction factor rule is the same as in the inlet-pressure branch.
          If TextBoxReDbl < 2100 Then
            TextBoxfDbl = 64 / TextBoxReDbl
          Else
            TextBoxfDbl = 1.325 / Math.Log(TextBoxEpsilonDbl / (TextBoxDDbl * 3.7) + (5.74 / (TextBoxReDbl ^ 0.9))) ^ 2
          End If

          TextBoxf.Text = Math.Round(TextBoxfDbl, 4)

        End If

      Case LiqDropStrings.GetMetodoCaudal

        ' The flow starts from zero so that the stepping below always begins at one step.
        TextBoxQDbl = 0
        ' The flow grows from zero in fixed steps until friction alone exceeds the pressure left
        ' after lifting the liquid by H, which is P1 - P2 - H·rho·9.80665. The result is the first
        ' step past the balance, so it overshoots by up to one step.
        Do
          ' The step is read from the registry on every pass; when no setting exists it is 0.0001.
          ' With that step, a balance reached at 0.01234 gives a result of 0.0124.
          TextBoxQDbl += CDbl(GetSetting("Belvitia", "Iteracion", "CaudalLiq", CStr(0.0001)))
          TextBoxDPfDbl = FlowCalculations.CalculatePressureDrop(TextBoxQDbl, TextBoxDDbl, TextBoxRhoDbl, TextBoxMuDbl, TextBoxLDbl, TextBoxEpsilonDbl, TextBoxkDbl)
        Loop Until TextBoxDPfDbl > TextBoxP1Dbl - TextBoxP2Dbl - TextBoxHDbl * TextBoxRhoDbl * UnitConversionHelpers.Gravity 'Final.
        ' Velocity and Reynolds number are taken at the flow where the search stopped, not at the
        ' exact balance.
        TextBoxvDbl = 4 * TextBoxQDbl / (Math.PI * TextBoxDDbl ^ 2)
        TextBoxReDbl = TextBoxvDbl * TextBoxRhoDbl * TextBoxDDbl / TextBoxMuDbl

        If TextBoxReDbl < 5000 And TextBoxkDbl > 0 Then
          MsgBox(LiqDropStrings.GetErrorTransicion, MsgBoxStyle.Exclamation, CommonStrings.GetMsgBoxError)
          TextBoxQ.Text = ""
          TextBoxDPf.Text = ""
          TextBoxv.Text = ""
          TextBoxRe.Text = ""
          TextBoxf.Text = ""
          Exit Sub
        Else
          UnitConversionHelpers.ShowScaledValue(TextBoxQ, ComboBoxQ, UnitConversionHelpers.CaudalArray, TextBoxQDbl)
          ' The drop shown here belongs to the last step, so it is slightly larger than the
          ' pressure that was available.
          UnitConversionHelpers.ShowScaledValue(TextBoxDPf, ComboBoxDPf, UnitConversionHelpers.PresionDifArray, TextBoxDPfDbl)
          UnitConversionHelpers.ShowScaledValue(TextBoxv, ComboBoxv, UnitConversionHelpers.VelocidadArray, TextBoxvDbl)

          If TextBoxReDbl < 2100 Then
            TextBoxRe.Text = Math.Round(TextBoxReDbl, 0) & " - " & LiqDropStrings.GetStringLaminar
          ElseIf TextBoxReDbl < 5000 Then
            TextBoxRe.Text = Math.Round(TextBoxReDbl, 0) & " - " & LiqDropStrings.GetStringTrans
          Else
            TextBoxRe.Text = Math.Round(TextBoxReDbl, 0) & " - " & LiqDropStrings.GetStringTurb
          End If

          If TextBoxReDbl < 2100 Then
            TextBoxfDbl = 64 / TextBoxReDbl
          Else
            TextBoxfDbl = 1.325 / Math.Log(TextBoxEpsilonDbl / (TextBoxDDbl * 3.7) + (5.74 / (TextBoxReDbl ^ 0.9))) ^ 2
          End If

          TextBoxf.Text = Math.Round(TextBoxfDbl, 4)

        End If

      Case LiqDropStrings.GetMetodoDiametro

        ' The search starts at zero and adds 0.00254 on each pass, so the result is always a whole
        ' multiple of that step.
        TextBoxDDbl = 0
        ' On each pass only the limits that are both non-zero and shown in their boxes are tested.
        ' With both a drop and a velocity limit the diameter must satisfy both; with one, only
        ' that one. The first diameter that meets every active limit ends the loop.
        Do
          TextBoxDDbl += 0.00254
          If TextBoxDPfDbl > 0 And TextBoxDPf.Text <> "" And TextBoxvDbl > 0 And TextBoxv.Text <> "" Then
            If TextBoxDPfDbl > FlowCalculations.CalculatePressureDrop(TextBoxQDbl, TextBoxDDbl, TextBoxRhoDbl, TextBoxMuDbl, TextBoxLDbl, TextBoxEpsilonDbl, TextBoxkDbl) And _
              4 * TextBoxQDbl / (Math.PI * TextBoxDDbl ^ 2) < TextBoxvDbl Then Exit Do
          ElseIf TextBoxDPfDbl > 0 And TextBoxDPf.Text <> "" Then
            If TextBoxDPfDbl > FlowCalculations.CalculatePressureDrop(TextBoxQDbl, TextBoxDDbl, TextBoxRhoDbl, TextBoxMuDbl, TextBoxLDbl, TextBoxEpsilonDbl, TextBoxkDbl) Then Exit Do
          ElseIf TextBoxvDbl > 0 And TextBoxv.Text <> "" Then
            ' Velocity-only example: Q = 0.01 with a limit of 2 needs D above about 0.0798. 31
            ' steps (0.07874) still give about 2.05, while 32 steps (0.08128) give about 1.93, so
            ' the result is 0.08128.
            If 4 * TextBoxQDbl / (Math.PI * TextBoxDDbl ^ 2) < TextBoxvDbl Then Exit Do
          End If
        Loop

        ' This computes the velocity from the found diameter only when no velocity limit was
        ' entered, so an entered limit is kept. The Reynolds number below is taken at the found
        ' diameter.
        If TextBoxvDbl = 0 Then
          TextBoxvDbl = 4 * TextBoxQDbl / (Math.PI * TextBoxDDbl ^ 2)
        End If
        ' The Reynolds number uses the velocity at the found diameter, not TextBoxvDbl, because
        ' that field may still hold the entered limit.
        TextBoxReDbl = 4 * TextBoxQDbl / (Math.PI * TextBoxDDbl ^ 2) * TextBoxRhoDbl * TextBoxDDbl / TextBoxMuDbl
        ' Only the diameter box gets a new value; the drop and velocity boxes keep the limits the
        ' user typed.
        UnitConversionHelpers.ShowScaledValue(TextBoxD, ComboBoxD, UnitConversionHelpers.DiametroArray, TextBoxDDbl)

        If TextBoxReDbl < 2100 Then
          TextBoxRe.Text = Math.Round(TextBoxReDbl, 0) & " - " & LiqDropStrings.GetStringLaminar
        ElseIf TextBoxReDbl < 5000 Then
          TextBoxRe.Text = Math.Round(TextBoxReDbl, 0) & " - " & LiqDropStrings.GetStringTrans
        Else
          TextBoxRe.Text = Math.Round(TextBoxReDbl, 0) & " - " & LiqDropStrings.GetStringTurb
        End If

        If TextBoxReDbl < 2100 Then
          TextBoxfDbl = 64 / TextBoxReDbl
        Else
          TextBoxfDbl = 1.325 / Math.Log(TextBoxEpsilonDbl / (TextBoxDDbl * 3.7) + (5.74 / (TextBoxReDbl ^ 0.9))) ^ 2
        End If

        TextBoxf.Text = Math.Round(TextBoxfDbl, 4)

        ' A limit whose box is empty is zeroed here so it can't satisfy the checks of a later run.
        If TextBoxDPf.Text = "" Then
          TextBoxDPfDbl = 0
        End If

        If TextBoxv.Text = "" Then
          TextBoxvDbl = 0
        End If

    End Select

  End Sub

  ''' <summary>
  ''' For each method this sets which boxes are inputs, clears the unknown's box, and marks the
  ''' unknown's label in bold. Underlined labels are the ones whose click handlers open helper
  ''' forms.
  ''' </summary>
  Private Sub ComboBoxMet_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxMet.SelectedIndexChanged

    Select Case ComboBoxMet.SelectedItem

      Case LiqDropStrings.GetMetodoPin
        ' Inlet-pressure mode: P1 is the unknown, and the drop and velocity boxes are made
        ' read-only so they can only be results.
        TextBoxP1.ReadOnly = True
        TextBoxP1.Text = ""
        TextBoxP2.ReadOnly = False
        TextBoxDPf.ReadOnly = True
        TextBoxDPf.Text = ""
        TextBoxH.ReadOnly = False
        TextBoxk.ReadOnly = False
        TextBoxQ.ReadOnly = False
        TextBoxD.ReadOnly = False
        TextBoxv.ReadOnly = True
        TextBoxv.Text = ""
        Labelv.Font = New System.Drawing.Font(Labelv.Font, FontStyle.Regular)
        LabelDPf.Font = New System.Drawing.Font(LabelDPf.Font, FontStyle.Regular)
        Labelv.Cursor = Cursors.Default
        LabelDPf.Cursor = Cursors.Default
        LabelD.Font = New System.Drawing.Font(LabelD.Font, FontStyle.Underline)
        LabelP1.Font = New System.Drawing.Font(LabelP1.Font, FontStyle.Bold)
        LabelP2.Font = New System.Drawing.Font(LabelP2.Font, FontStyle.Regular)
        LabelQ.Font = New System.Drawing.Font(LabelQ.Font, FontStyle.Regular)
        TextBoxk.Enabled = True

      Case LiqDropStrings.GetMetodoPout
        ' Outlet-pressure mode mirrors the inlet mode with P1 and P2 swapped.
        TextBoxP1.ReadOnly = False
        TextBoxP2.ReadOnly = True
        TextBoxP2.Text = ""
        TextBoxDPf.ReadOnly = True
        TextBoxDPf.Text = ""
        TextBoxH.ReadOnly = False
        TextBoxk.ReadOnly = False
        TextBoxQ.ReadOnly = False
        TextBoxD.ReadOnly = False
        TextBoxv.ReadOnly = True
        TextBoxv.Text = ""
        Labelv.Font = New System.Drawing.Font(Labelv.Font, FontStyle.Regular)
        LabelDPf.Font = New System.Drawing.Font(LabelDPf.Font, FontStyle.Regular)
        Labelv.Cursor = Cursors.Default
        LabelDPf.Cursor = Cursors.Default
        LabelD.Font = New System.Drawing.Font(LabelD.Font, FontStyle.Underline)
        LabelP1.Font = New System.Drawing.Font(LabelP1.Font, FontStyle.Regular)
        LabelP2.Font = New System.Drawing.Font(LabelP2.Font, FontStyle.Bold)
        LabelQ.Font = New System.Drawing.Font(LabelQ.Font, FontStyle.Regular)
        TextBoxk.Enabled = True

      Case LiqDropStrings.GetMetodoCaudal
        TextBoxP1.ReadOnly = False
        TextBoxP2.ReadOnly = False
        TextBoxDPf.ReadOnly = True
        TextBoxDPf.Text = ""
        TextBoxH.ReadOnly = False
        TextBoxk.ReadOnly = False
        ' Flow mode: Q becomes the unknown and both pressures are inputs.
        TextBoxQ.ReadOnly = True
        TextBoxQ.Text = ""
        TextBoxD.ReadOnly = False
        TextBoxv.ReadOnly = True
        TextBoxv.Text = ""
        Labelv.Font = New System.Drawing.Font(Labelv.Font, FontStyle.Regular)
        LabelDPf.Font = New System.Drawing.Font(LabelDPf.Font, FontStyle.Regular)
        Labelv.Cursor = Cursors.Default
        LabelDPf.Cursor = Cursors.Default
        LabelD.Font = New System.Drawing.Font(LabelD.Font, FontStyle.Underline)
        LabelP1.Font = New System.Drawing.Font(LabelP1.Font, FontStyle.Regular)
        LabelP2.Font = New System.Drawing.Font(LabelP2.Font, FontStyle.Regular)
        LabelQ.Font = New System.Drawing.Font(LabelQ.Font, FontStyle.Bold)
        TextBoxk.Enabled = True

      Case LiqDropStrings.GetMetodoDiametro
        ' Diameter mode: both pressures and H are cleared and locked, and the drop and velocity
        ' boxes become editable limits. The search in ButtonCalc_Click never reads P1, P2 or H.
        TextBoxP1.ReadOnly = True
        TextBoxP1.Text = ""
        TextBoxP2.ReadOnly = True
        TextBoxP2.Text = ""
        TextBoxDPf.ReadOnly = False
        TextBoxH.ReadOnly = True
        TextBoxH.Text = ""
        TextBoxk.ReadOnly = False
        TextBoxk.Text = ""
        TextBoxQ.ReadOnly = False
        TextBoxD.ReadOnly = True
        TextBoxD.Text = ""
        TextBoxv.ReadOnly = False
        ' These are the only branches that make TextBoxv and TextBoxDPf editable, so they are also
        ' the only ones where Labelv_Click gets past its guard.
        Labelv.Font = New System.Drawing.Font(Labelv.Font, FontStyle.Underline)
        LabelDPf.Font = New System.Drawing.Font(LabelDPf.Font, FontStyle.Underline)
        Labelv.Cursor = Cursors.Hand
        LabelDPf.Cursor = Cursors.Hand
        LabelD.Font = New System.Drawing.Font(LabelD.Font, FontStyle.Bold)
        LabelP1.Font = New System.Drawing.Font(LabelP1.Font, FontStyle.Regular)
        LabelP2.Font = New System.Drawing.Font(LabelP2.Font, FontStyle.Regular)
        LabelQ.Font = New System.Drawing.Font(LabelQ.Font, FontStyle.Regular)
        ' The k box is emptied above and disabled here, so k falls to zero through
        ' TextBoxk_TextChanged and the search runs without fittings.
        TextBoxk.Enabled = False

    End Select

  End Sub

#End Region

#End Region

#Region "Valores de referencia"

  Private Sub TextBoxk_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxk.TextChanged

    ' Empty or non-numeric text gives k = 0, which means no fittings. Clearing the box in
    ' diameter mode therefore runs the search with k = 0.
    If Not IsNumeric(TextBoxk.Text) Then
      TextBoxkDbl = 0
    Else
      ' The numeric text is converted to Double implicitly, using the current culture.
      TextBoxkDbl = TextBoxk.Text
    End If

  End Sub

  Private Sub Labelk2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Labelk2.Click

    ' The fittings form is shown modally, and its Total is read back after it closes.
    My.Forms.LiqDropKval.ShowDialog()
    TextBoxkDbl = My.Forms.LiqDropKval.Total
    ' Setting the text raises TextBoxk_TextChanged, which overwrites the field with the rounded
    ' text. A Total of 1.2345 therefore ends up as 1.23 in TextBoxkDbl.
    TextBoxk.Text = Math.Round(TextBoxkDbl, 2)
    ' Disposing the form makes the next My.Forms access create a fresh instance.
    My.Forms.LiqDropKval.Dispose()

  End Sub

#End Region

#Region "Valores predeterminados"

  'Valores predeterminados
  Private Sub LiqDrop_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
    ' These defaults run after Load, when the unit combos are already filled: a density of 1000
    ' and a viscosity of 0.001 are written with their fields.
    UnitConversionHelpers.ShowDensityOrZero(TextBoxRho, ComboBoxRho, 1000, TextBoxRhoDbl)
    UnitConversionHelpers.ShowScaledOrZero(TextBoxMu, ComboBoxMu, UnitConversionHelpers.ViscosidadArray, 0.001, TextBoxMuDbl)
  End Sub

#End Region

#Region "Botones direccionadores"

  Private Sub ComboBoxRho_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxRho.SelectedIndexChanged
    UnitConversionHelpers.WriteDensityOutput(TextBoxRho, ComboBoxRho, TextBoxRhoDbl)
  End Sub

  Private Sub LabelP2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelP2.Click
    ' When P1 is editable, clicking the P2 label moves P2's value into P1 and empties P2; in the
    ' inlet and diameter modes nothing happens.
    Select Case TextBoxP1.ReadOnly
      Case False
        UnitConversionHelpers.ShowPressureOrZero(TextBoxP1, ComboBoxP1, TextBoxP2Dbl, TextBoxP1Dbl)
        TextBoxP2.Text = ""
    End Select
  End Sub

  Private Sub LabelP1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelP1.Click
    ' This is the mirror of LabelP2_Click: when P2 is editable, P1's value moves into P2 and P1 is
    ' emptied.
    Select Case TextBoxP2.ReadOnly
      Case False
        UnitConversionHelpers.ShowPressureOrZero(TextBoxP2, ComboBoxP2, TextBoxP1Dbl, TextBoxP2Dbl)
        TextBoxP1.Text = ""
    End Select
  End Sub

  Private Sub LabelD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelD.Click

    ' The diameter form is shown modally, and its InnerDiameter is taken only when its result box
    ' has text. Only then is the form disposed, so otherwise the same instance is shown again the
    ' next time.
    My.Forms.DiaCalcsForm.ShowDialog()

    If Not My.Forms.DiaCalcsForm.TextBoxDi.Text = "" Then
      UnitConversionHelpers.ShowScaledOrZero(TextBoxD, ComboBoxD, UnitConversionHelpers.DiametroArray, My.Forms.DiaCalcsForm.InnerDiameter, TextBoxDDbl)
      My.Forms.DiaCalcsForm.Dispose()
    End If

  End Sub

  Private Sub LabelDPf_Click(sender As Object, e As EventArgs) Handles LabelDPf.Click
    ' Both labels open the same table through Labelv_Click and share its guard.
    Labelv_Click(sender, e)
  End Sub

  Private Sub LabelMu_Click(sender As Object, e As EventArgs) Handles LabelMu.Click
    ' The current density is copied into the viscosity form before it opens, and the viscosity is
    ' read back after it closes.
    UnitConversionHelpers.ShowDensityOrZero(My.Forms.ViscosityForm.TextBoxRho, My.Forms.ViscosityForm.ComboBoxRho, TextBoxRhoDbl, My.Forms.ViscosityForm.Rho)
    My.Forms.ViscosityForm.ShowDialog()
    UnitConversionHelpers.ShowScaledOrZero(TextBoxMu, ComboBoxMu, UnitConversionHelpers.ViscosidadArray, My.Forms.ViscosityForm.Mu, TextBoxMuDbl)
  End Sub

#End Region

#Region "'TextBoxes' - O entrada aleatoria de datos"

  Private Sub TextBoxDPf_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxDPf.TextChanged
    ' In diameter mode, typing here sets the drop limit used by the search; in the other modes the
    ' box is read-only and receives results.
    UnitConversionHelpers.ReadFactorInput(TextBoxDPf, ComboBoxDPf, UnitConversionHelpers.PresionDifArray, TextBoxDPfDbl)
  End Sub

  Private Sub ComboBoxDPf_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxDPf.SelectedIndexChanged
    UnitConversionHelpers.WriteScaledOutput(TextBoxDPf, ComboBoxDPf, UnitConversionHelpers.PresionDifArray, TextBoxDPfDbl)
  End Sub

  Private Sub TextBoxv_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxv.TextChanged
    ' In diameter mode this box holds the velocity limit.
    UnitConversionHelpers.ReadFactorInput(TextBoxv, ComboBoxv, UnitConversionHelpers.VelocidadArray, TextBoxvDbl)
  End Sub

  Private Sub ComboBoxv_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxv.SelectedIndexChanged
    UnitConversionHelpers.WriteScaledOutput(TextBoxv, ComboBoxv, UnitConversionHelpers.VelocidadArray, TextBoxvDbl)
  End Sub

#End Region

#Region "Labels direccionadores"

  Public Sub Labelv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Labelv.Click

    ' The guard passes only when both boxes are editable, which only the diameter method sets.
    If TextBoxv.ReadOnly = True Or TextBoxDPf.ReadOnly = True Then Exit Sub

    My.Forms.LiqDrop_DeltaP.ShowDialog()

    ' A row is taken only when one is selected when the dialog closes.
    If Not My.Forms.LiqDrop_DeltaP.ListView1.SelectedItems.Count = 0 Then
      UnitConversionHelpers.ShowScaledOrZero(TextBoxL, ComboBoxL, UnitConversionHelpers.LongitudArray, 100, TextBoxLDbl)
      ' L is set to 100 together with the two limits from the selected row. Column 1, scaled by
      ' 98065, becomes the drop limit, and column 2 is used as the velocity limit unchanged.
      UnitConversionHelpers.ShowScaledOrZero(TextBoxDPf, ComboBoxDPf, UnitConversionHelpers.PresionDifArray, CDbl(My.Forms.LiqDrop_DeltaP.ListView1.SelectedItems(0).SubItems(1).Text) * 98065, TextBoxDPfDbl)
      UnitConversionHelpers.ShowScaledOrZero(TextBoxv, ComboBoxv, UnitConversionHelpers.VelocidadArray, CDbl(My.Forms.LiqDrop_DeltaP.ListView1.SelectedItems(0).SubItems(2).Text), TextBoxvDbl)
    End If

  End Sub

#End Region

#Region "Botones Barra"

  Private Sub ToolStripButtonLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonLoad.Click

    ' The user confirms first, because loading overwrites the boxes.
    If MsgBox(CommonStrings.GetStringLoad, MsgBoxStyle.Question + MsgBoxStyle.YesNo, Me.OpenFileDialog1.Title) = MsgBoxResult.No Then Exit Sub

    If Me.OpenFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.Cancel Then Exit Sub
    ' A case that can't be read shows the open-case error; the fields read before stay loaded.
    Try
      Me.CargoArchivo(Me.OpenFileDialog1.FileName)
    Catch ex As Exception
      UnitConversionHelpers.ShowErrorMessage(ErrorStrings.GetOpenCase)
    End Try
  End Sub

  Public Sub CargoArchivo(ByVal Archivo As String)
    ' The stream is opened read-only, and the reader closing in Finally releases it on every path.
    Dim fs As New System.IO.FileStream(Archivo, IO.FileMode.Open, IO.FileAccess.Read)
    Dim Lectura As New System.IO.BinaryReader(fs)
    Try
      Dim Cabecera As String = Lectura.ReadString

      ' Only files that begin with this exact header string are read. It must match the string
      ' written by ToolStripButtonSave_Click.
      If Not Cabecera = "Belvitia LiqDrop - Tipo 1" Then
        MsgBox(ErrorStrings.GetOpenCase, MsgBoxStyle.Critical, CommonStrings.GetMsgBoxError)
        Lectura.Close()
        Exit Sub
      End If

      ' The values are read in the order the save writes them: Q, P1, P2, rho, mu, D, L, H, eps,
      ' k, the method index, then the six legends. Changing one side without the other shifts
      ' every later value.
      UnitConversionHelpers.ShowScaledOrZero(TextBoxQ, ComboBoxQ, UnitConversionHelpers.CaudalArray, Lectura.ReadDouble, TextBoxQDbl)
      UnitConversionHelpers.ShowPressureOrZero(TextBoxP1, ComboBoxP1, Lectura.ReadDouble, TextBoxP1Dbl)
      UnitConversionHelpers.ShowPressureOrZero(TextBoxP2, ComboBoxP2, Lectura.ReadDouble, TextBoxP2Dbl)
      UnitConversionHelpers.ShowDensityOrZero(TextBoxRho, ComboBoxRho, Lectura.ReadDouble, TextBoxRhoDbl)
      UnitConversionHelpers.ShowScaledOrZero(TextBoxMu, ComboBoxMu, UnitConversionHelpers.ViscosidadArray, Lectura.ReadDouble, TextBoxMuDbl)
      UnitConversionHelpers.ShowScaledOrZero(TextBoxD, ComboBoxD, UnitConversionHelpers.DiametroArray, Lectura.ReadDouble, TextBoxDDbl)
      UnitConversionHelpers.ShowScaledOrZero(TextBoxL, ComboBoxL, UnitConversionHelpers.LongitudArray, Lectura.ReadDouble, TextBoxLDbl)
      UnitConversionHelpers.ShowScaledOrZero(TextBoxH, ComboBoxH, UnitConversionHelpers.LongitudArray, Lectura.ReadDouble, TextBoxHDbl)
      UnitConversionHelpers.ShowScaledOrZero(TextBoxEpsilon, ComboBoxEpsilon, UnitConversionHelpers.LengthArrayFine, Lectura.ReadDouble, TextBoxEpsilonDbl)
      ' k is written to its box here without its field, so TextBoxkDbl follows the box through
      ' TextBoxk_TextChanged.
      UnitConversionHelpers.ShowPlainOrZero(TextBoxk, Lectura.ReadDouble)
      ' The method is set after the values. If it changes, ComboBoxMet_SelectedIndexChanged then
      ' clears that method's unknown box; in diameter mode it also clears the loaded P1, P2, H, k
      ' and D.
      ComboBoxMet.SelectedIndex = CInt(Lectura.ReadDouble)
      ' The legends are read in saved order: client, location, project, tag, date, author.
      Cliente = Lectura.ReadString
      Ubicacion = Lectura.ReadString
      Proyecto = Lectura.ReadString
      Tag = Lectura.ReadString
      Fecha = Lectura.ReadString
      Autor = Lectura.ReadString
    Finally
      Lectura.Close()
    End Try

  End Sub

  Private Sub ToolStripButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonSave.Click

    ' A file name is proposed only when the dialog has none yet: the tag plus .dpl, or LL-01.dpl
    ' when there is no tag.
    If Tag = "" And SaveFileDialog1.FileName = "" Then
      Me.SaveFileDialog1.FileName = "LL-01.dpl"
    ElseIf Not Tag = "" And SaveFileDialog1.FileName = "" Then
      Me.SaveFileDialog1.FileName = Tag & ".dpl"
    End If

    If SaveFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.Cancel Then Exit Sub
    Try
      ' FileMode.Create replaces an existing file, and Using closes the writer and the stream even
      ' when a write fails.
      Using Grabar As New System.IO.BinaryWriter(New System.IO.FileStream(SaveFileDialog1.FileName, IO.FileMode.Create))
        ' BinaryWriter writes the string with a length prefix, which is the form that ReadString
        ' in CargoArchivo expects.
        Grabar.Write("Belvitia LiqDrop - Tipo 1")
        Grabar.Write(TextBoxQDbl)
        Grabar.Write(TextBoxP1Dbl)
        Grabar.Write(TextBoxP2Dbl)
        Grabar.Write(TextBoxRhoDbl)
        Grabar.Write(TextBoxMuDbl)
        Grabar.Write(TextBoxDDbl)
        Grabar.Write(TextBoxLDbl)
        Grabar.Write(TextBoxHDbl)
        Grabar.Write(TextBoxEpsilonDbl)
        Grabar.Write(TextBoxkDbl)
        ' The method index is stored as a Double, like the other values, and CargoArchivo turns it
        ' back into an integer with CInt.
        Grabar.Write(CDbl(Me.ComboBoxMet.SelectedIndex))
        Grabar.Write(Cliente)
        Grabar.Write(Ubicacion)
        Grabar.Write(Proyecto)
        Grabar.Write(Tag)
        Grabar.Write(Fecha)
        Grabar.Write(Autor)
      End Using
    Catch ex As Exception
      UnitConversionHelpers.ShowErrorMessage(ex.Message)
    End Try

  End Sub

  Private Sub ToolStripButtonTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonTitle.Click

    ' The legend form is filled from the fields before it is shown modally.
    My.Forms.LegendsForm.TextBoxCliente.Text = Cliente
    My.Forms.LegendsForm.TextBoxUbicacion.Text = Ubicacion
    My.Forms.LegendsForm.TextBoxProyecto.Text = Proyecto
    My.Forms.LegendsForm.TextBoxTag.Text = Tag
    My.Forms.LegendsForm.TextBoxFecha.Text = Fecha
    My.Forms.LegendsForm.TextBoxAutor.Text = Autor

    My.Forms.LegendsForm.ShowDialog()

    ' Whatever the boxes hold when the dialog closes is copied back, however it was closed.
    Cliente = My.Forms.LegendsForm.TextBoxCliente.Text
    Ubicacion = My.Forms.LegendsForm.TextBoxUbicacion.Text
    Proyecto = My.Forms.LegendsForm.TextBoxProyecto.Text
    Tag = My.Forms.LegendsForm.TextBoxTag.Text
    Fecha = My.Forms.LegendsForm.TextBoxFecha.Text
    Autor = My.Forms.LegendsForm.TextBoxAutor.Text

    ' Disposing the form means each opening starts from a new instance filled from the fields.
    My.Forms.LegendsForm.Dispose()

  End Sub

  Private Sub LabelEpsilon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelEpsilon.Click
    My.Forms.PipeRoughnessForm.ShowDialog()
    ' With no row selected the form is disposed and the roughness stays as it was.
    If My.Forms.PipeRoughnessForm.ListView1.SelectedItems.Count = 0 Then
      My.Forms.PipeRoughnessForm.Dispose()
      Exit Sub
    End If
    ' The value in column 1 of the selected row is scaled by 0.001 before it is stored and shown.
    UnitConversionHelpers.ShowScaledOrZero(TextBoxEpsilon, ComboBoxEpsilon, UnitConversionHelpers.LengthArrayFine, CDbl(My.Forms.PipeRoughnessForm.ListView1.SelectedItems(0).SubItems(1).Text) * 0.001, TextBoxEpsilonDbl)
    My.Forms.PipeRoughnessForm.Dispose()
  End Sub

  Private Sub TextBoxEpsilon_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxEpsilon.TextChanged
    UnitConversionHelpers.ReadFactorInput(TextBoxEpsilon, ComboBoxEpsilon, UnitConversionHelpers.LengthArrayFine, TextBoxEpsilonDbl)
  End Sub

  Private Sub ComboBoxEpsilon_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxEpsilon.SelectedIndexChanged
    UnitConversionHelpers.WriteScaledOutput(TextBoxEpsilon, ComboBoxEpsilon, UnitConversionHelpers.LengthArrayFine, TextBoxEpsilonDbl)
  End Sub

  Private Sub ToolStripButtonPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonPrint.Click

    ' MainForm's print dialog is borrowed, and this form's PrintDocument1 is attached to it before
    ' it is shown.
    My.Forms.MainForm.PrintDialog1.Document = Me.PrintDocument1
    If My.Forms.MainForm.PrintDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
      Me.PrintDocument1.Print()
    End If

  End Sub

  Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

    ' The shared helper draws the report header with the title and the six legends; the rows below
    ' start under it.
    UnitConversionHelpers.PrintReportPage(e, PrintStrings.LD_Titulo, Cliente, Ubicacion, Proyecto, Tag, Fecha, Autor)

    'Resultados
    e.Graphics.DrawString(PrintStrings._MetCal, UnitConversionHelpers.BodyUnderlinedFont, Brushes.Black, 30, 88)
    ' The method row is followed by the data rows, each 6 units below the one above, with labels
    ' at x 30 and values at x 70.
    e.Graphics.DrawString(LabelMet.Text, UnitConversionHelpers.BodyFont, Brushes.Black, 30, 96)
    e.Graphics.DrawString(ComboBoxMet.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 70, 96)

    'Datos

    e.Graphics.DrawString(PrintStrings._PCORes, UnitConversionHelpers.BodyUnderlinedFont, Brushes.Black, 30, 106)
    e.Graphics.DrawString(LabelQ.Text, UnitConversionHelpers.BodyFont, Brushes.Black, 30, 114)
    ' Each value is printed exactly as its box shows it, followed by the text of its unit combo.
    e.Graphics.DrawString(TextBoxQ.Text + " " + ComboBoxQ.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 70, 114)
    e.Graphics.DrawString(LabelP1.Text, UnitConversionHelpers.BodyFont, Brushes.Black, 30, 120)
    e.Graphics.DrawString(TextBoxP1.Text + " " + ComboBoxP1.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 70, 120)
    e.Graphics.DrawString(LabelP2.Text, UnitConversionHelpers.BodyFont, Brushes.Black, 30, 126)
    e.Graphics.DrawString(TextBoxP2.Text + " " + ComboBoxP2.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 70, 126)
    e.Graphics.DrawString(LabelRho.Text, UnitConversionHelpers.BodyFont, Brushes.Black, 30, 132)
    e.Graphics.DrawString(TextBoxRho.Text + " " + ComboBoxRho.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 70, 132)
    e.Graphics.DrawString(LabelMu.Text, UnitConversionHelpers.BodyFont, Brushes.Black, 30, 138)
    e.Graphics.DrawString(TextBoxMu.Text + " " + ComboBoxMu.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 70, 138)
    e.Graphics.DrawString(LabelD.Text, UnitConversionHelpers.BodyFont, Brushes.Black, 30, 144)
    e.Graphics.DrawString(TextBoxD.Text + " " + ComboBoxD.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 70, 144)
    e.Graphics.DrawString(LabelL.Text, UnitConversionHelpers.BodyFont, Brushes.Black, 30, 150)
    e.Graphics.DrawString(TextBoxL.Text + " " + ComboBoxL.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 70, 150)
    e.Graphics.DrawString(LabelH.Text, UnitConversionHelpers.BodyFont, Brushes.Black, 30, 156)
    e.Graphics.DrawString(TextBoxH.Text + " " + ComboBoxH.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 70, 156)
    e.Graphics.DrawString(LabelEpsilon.Text, UnitConversionHelpers.BodyFont, Brushes.Black, 30, 162)
    e.Graphics.DrawString(TextBoxEpsilon.Text + " " + ComboBoxEpsilon.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 70, 162)
    e.Graphics.DrawString(Labelk.Text, UnitConversionHelpers.BodyFont, Brushes.Black, 30, 168)
    ' k has no unit combo, so "(k)" is printed after its value.
    e.Graphics.DrawString(TextBoxk.Text + " (k)", UnitConversionHelpers.BodyItalicFont, Brushes.Black, 70, 168)
    e.Graphics.DrawString(Labelv.Text, UnitConversionHelpers.BodyFont, Brushes.Black, 30, 174)
    e.Graphics.DrawString(TextBoxv.Text + " " + ComboBoxv.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 70, 174)
    e.Graphics.DrawString(Labelf.Text, UnitConversionHelpers.BodyFont, Brushes.Black, 30, 180)
    e.Graphics.DrawString(TextBoxf.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 70, 180)
    e.Graphics.DrawString(LabelRe.Text, UnitConversionHelpers.BodyFont, Brushes.Black, 30, 186)
    e.Graphics.DrawString(TextBoxRe.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 70, 186)
    e.Graphics.DrawString(LabelDPf.Text, UnitConversionHelpers.BodyFont, Brushes.Black, 30, 192)
    e.Graphics.DrawString(TextBoxDPf.Text + " " + ComboBoxDPf.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 70, 192)

  End Sub

  Private Sub ToolStripButtonNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonNew.Click

    ' After confirmation, every text box placed directly in the three group boxes is emptied, and
    ' the legends are cleared; no field is reset in this method.
    If MsgBox(CommonStrings.GetStringNew, MsgBoxStyle.Question + MsgBoxStyle.YesNo, CommonStrings.GetMsgBoxQuestion) = MsgBoxResult.No Then Exit Sub

    For Each TextBoxes As Windows.Forms.Control In GroupBox1.Controls
      If TypeOf TextBoxes Is TextBox Then TextBoxes.Text = String.Empty
    Next

    For Each TextBoxes As Windows.Forms.Control In GroupBox2.Controls
      If TypeOf TextBoxes Is TextBox Then TextBoxes.Text = String.Empty
    Next

    For Each TextBoxes As Windows.Forms.Control In GroupBox3.Controls
      If TypeOf TextBoxes Is TextBox Then TextBoxes.Text = String.Empty
    Next

    Me.Cliente = String.Empty
    Me.Ubicacion = String.Empty
    Me.Proyecto = String.Empty
    Me.Tag = String.Empty
    Me.Fecha = String.Empty
    Me.Autor = String.Empty

  End Sub

  Private Sub ToolStripButtonXLS_Click(ByVal sender As System.Object, _
                                                ByVal e As System.EventArgs) _
                                            Handles ToolStripButtonXLS.Click

    Try
      ' Excel is started through COM late binding. If it can't be created, a message is shown and
      ' the export stops.
      UnitConversionHelpers.ExcelApp = CreateObject("Excel.Application")
    Catch ex As Exception
      UnitConversionHelpers.ShowErrorMessage(CommonStrings.GetExcelMissing)
      Exit Sub
    End Try

    ' The starting folder comes from the registry, with the Templates\LiqDrop folder under the
    ' program's path as the default.
    My.Forms.MainForm.OpenFileDialogExcel.InitialDirectory = GetSetting("Belvitia", "Ubicaciones", "LiqDrop", Application.StartupPath & "\Templates\LiqDrop")
    ' A file name left from an earlier export would open its folder instead of this one.
    My.Forms.MainForm.OpenFileDialogExcel.FileName = ""
    My.Forms.MainForm.OpenFileDialogExcel.ShowDialog()

    ' An empty file name means the dialog was cancelled.
    If My.Forms.MainForm.OpenFileDialogExcel.FileName <> "" Then

      UnitConversionHelpers.ExcelApp.Workbooks.Open(My.Forms.MainForm.OpenFileDialogExcel.FileName)
      ' Alerts stay off while the placeholders are replaced, so Excel doesn't stop to ask
      ' questions.
      UnitConversionHelpers.ExcelApp.DisplayAlerts = False

      ' Every worksheet has each placeholder replaced with the text shown on the form. Tokens such
      ' as {Q} and {Q-T} differ in their closing part, so replacing one never changes the other.
      For Each Hoja As Object In UnitConversionHelpers.ExcelApp.ActiveWorkbook.Worksheets
        Dim Celdas As Object = Hoja.Cells
        Celdas.Replace("{AUTHOR}", Autor)
        Celdas.Replace("{CLIENT}", Cliente)
        Celdas.Replace("{PROJ}", Proyecto)
        Celdas.Replace("{DATE}", Fecha)
        Celdas.Replace("{LOC}", Ubicacion)
        Celdas.Replace("{TAG}", Tag)
        Celdas.Replace("{MET}", PrintStrings._MetCal)
        ' {UNK-T} receives the method label and {UNK} the name of the chosen method.
        Celdas.Replace("{UNK-T}", LabelMet.Text)
        Celdas.Replace("{UNK}", ComboBoxMet.Text)
        Celdas.Replace("{POCR}", PrintStrings._PCORes)
        Celdas.Replace("{Q-T}", LabelQ.Text)
        Celdas.Replace("{Q}", TextBoxQ.Text)
        Celdas.Replace("{Q-U}", ComboBoxQ.Text)
        Celdas.Replace("{P1-T}", LabelP1.Text)
        Celdas.Replace("{P1}", TextBoxP1.Text)
        Celdas.Replace("{P1-U}", ComboBoxP1.Text)
        Celdas.Replace("{P2-T}", LabelP2.Text)
        Celdas.Replace("{P2}", TextBoxP2.Text)
        Celdas.Replace("{P2-U}", ComboBoxP2.Text)
        Celdas.Replace("{RHO-T}", LabelRho.Text)
        Celdas.Replace("{RHO}", TextBoxRho.Text)
        Celdas.Replace("{RHO-U}", ComboBoxRho.Text)
        Celdas.Replace("{MU-T}", LabelMu.Text)
        Celdas.Replace("{MU}", TextBoxMu.Text)
        Celdas.Replace("{MU-U}", ComboBoxMu.Text)
        Celdas.Replace("{D-T}", LabelD.Text)
        Celdas.Replace("{D}", TextBoxD.Text)
        Celdas.Replace("{D-U}", ComboBoxD.Text)
        Celdas.Replace("{L-T}", LabelL.Text)
        Celdas.Replace("{L}", TextBoxL.Text)
        Celdas.Replace("{L-U}", ComboBoxL.Text)
        Celdas.Replace("{H-T}", LabelH.Text)
        Celdas.Replace("{H}", TextBoxH.Text)
        Celdas.Replace("{H-U}", ComboBoxH.Text)
        Celdas.Replace("{EPS-T}", LabelEpsilon.Text)
        Celdas.Replace("{EPS}", TextBoxEpsilon.Text)
        Celdas.Replace("{EPS-U}", ComboBoxEpsilon.Text)
        Celdas.Replace("{FIT-T}", Labelk.Text)
        Celdas.Replace("{FIT}", TextBoxk.Text)
        Celdas.Replace("{V-T}", Labelv.Text)
        Celdas.Replace("{V}", TextBoxv.Text)
        Celdas.Replace("{V-U}", ComboBoxv.Text)
        Celdas.Replace("{FR-T}", Labelf.Text)
        Celdas.Replace("{FR}", TextBoxf.Text)
        Celdas.Replace("{RE-T}", LabelRe.Text)
        Celdas.Replace("{RE}", TextBoxRe.Text)
        Celdas.Replace("{DPF-T}", LabelDPf.Text)
        Celdas.Replace("{DPF}", TextBoxDPf.Text)
        Celdas.Replace("{DPF-U}", ComboBoxDPf.Text)
        Celdas = Nothing
      Next

      ' Alerts are restored and Excel is made visible with the filled workbook left open and
      ' unsaved, then the reference is released.
      UnitConversionHelpers.ExcelApp.DisplayAlerts = True
      UnitConversionHelpers.ExcelApp.Visible = True
      UnitConversionHelpers.ExcelApp = Nothing

    Else
      ' Nothing was chosen: the hidden Excel is closed.
      UnitConversionHelpers.ExcelApp.Quit()
      UnitConversionHelpers.ExcelApp = Nothing
    End If

  End Sub

#End Region

#Region "Dibujos"

  Private Sub TextBoxH_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxH.TextChanged
    ' H is read by the pressure and flow methods; in diameter mode its box is cleared and made
    ' read-only.
    UnitConversionHelpers.ReadFactorInput(TextBoxH, ComboBoxH, UnitConversionHelpers.LongitudArray, TextBoxHDbl)
  End Sub

  Private Sub ComboBoxH_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxH.SelectedIndexChanged
    UnitConversionHelpers.WriteScaledOutput(TextBoxH, ComboBoxH, UnitConversionHelpers.LongitudArray, TextBoxHDbl)
  End Sub

#End Region

End Class
