Imports System.IO

''' <summary>
''' Pump NPSH available. Pressures are held in absolute pascals, lengths in metres, the flow in
''' m³/s and the viscosity in Pa·s; heads are in metres of liquid.
''' </summary>
Public Class PumpNPSH
    ''' <summary>
    ''' These four change only through UnitConversionHelpers calls that also receive the field's
    ''' text box and unit combo. ButtonCalc_Click stops at the first of them that is zero or below.
    ''' </summary>
    Dim Q, Rho, Mu, Pv As Double
    ' Vessel pressure, or the atmospheric pressure when CheckBoxPatm is checked.
    Dim P As Double
    ' Static head: liquid level above the pump suction, negative when below it.
    Dim H As Double
    ' Speed in rpm (acceleration head only) and pumps in parallel sharing the total flow, each
    ' with the suction line of GroupBox3.
    Dim n, Nbombas As Double
    ''' <summary>
    ''' ButtonCalc_Click requires D and L above zero, but Epsilon and Lacc are not checked, so a
    ''' smooth pipe or a line with no fittings passes. Lacc is a plain L/D total that is multiplied
    ''' by D, and NPSH holds the last result in metres.
    ''' </summary>
    Dim D, L, Epsilon, Lacc, NPSH As Double
    ' Constants C of the items of ComboBoxTipo and K of the items of ComboBoxLiq, in item order; the
    ' centrifugal or rotary pump has no acceleration head.
    ReadOnly ConstanteC As Double() = {0, 0.2, 0.2, 0.115, 0.066, 0.04, 0.055}
    ''' <summary>
    ''' Six entries for the six ComboBoxLiq items. K divides the acceleration head, so a larger K
    ''' gives a smaller Ha.
    ''' </summary>
    ReadOnly ConstanteK As Double() = {1.4, 1.4, 1.5, 2.0, 2.5, 2.5}
    ''' <summary>
    ''' Title block of the case: edited through ProyDet, saved and loaded as strings after the
    ''' numbers, printed, and pasted into Excel templates.
    ''' </summary>
    Dim cliente, ubicacion, proyecto, etiqueta, autor, fecha As String
    ''' <summary>
    ''' Runs once before the form shows. It docks the form in MainForm when that is an MDI
    ''' container, then fills each unit combo, then fills the two choice lists in the order the
    ''' constant tables expect.
    ''' </summary>
    Private Sub PumpNPSH_Load(sender As Object, e As EventArgs) Handles Me.Load
        If MainForm.IsMdiContainer Then
            Me.MdiParent = MainForm
            Me.ShowInTaskbar = False
        Else
            Me.ShowInTaskbar = True
        End If
        UnitConversionHelpers.ShowInfoMessage(PumpNpshStrings.GetMsgInicio)
        ' Each combo gets the same unit table that its TextChanged handler later passes, as
        ' ComboBoxQ and LiquidFlowUnits do in Q_TextChanged. A mismatch would read the number in
        ' one unit and convert it with another.
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxQ, UnitConversionHelpers.LiquidFlowUnits, "CaudalLiq")
        UnitConversionHelpers.PopulateDensityUnits(ComboBoxRho)
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxMu, UnitConversionHelpers.Viscosidad, "Viscosidad")
        ' Both pressure combos use the pressure helpers, matching SyncPressureField and
        ' ShowPressureOrZero elsewhere in the form.
        UnitConversionHelpers.PopulatePressureUnits(ComboBoxPv)
        UnitConversionHelpers.PopulatePressureUnits(ComboBoxP)
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxH, UnitConversionHelpers.Longitud, "Longitud")
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxD, UnitConversionHelpers.Diametro, "Diametro")
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxL, UnitConversionHelpers.Longitud, "Longitud")
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxEpsilon, UnitConversionHelpers.Rugosidad, "Rugosidad")
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxNPSH, UnitConversionHelpers.Longitud, "Longitud")
        ' Item order matters: ConstanteC and ConstanteK follow it, and Save writes SelectedIndex.
        ComboBoxTipo.Items.Add(PumpNpshStrings.GetTipoCentRot)
        ComboBoxTipo.Items.Add(PumpNpshStrings.GetTipoRecip12)
        ComboBoxTipo.Items.Add(PumpNpshStrings.GetTipoRecip21)
        ComboBoxTipo.Items.Add(PumpNpshStrings.GetTipoRecip22)
        ComboBoxTipo.Items.Add(PumpNpshStrings.GetTipoRecip31)
        ComboBoxTipo.Items.Add(PumpNpshStrings.GetTipoRecip51)
        ComboBoxTipo.Items.Add(PumpNpshStrings.GetTipoRecip61)
        ComboBoxLiq.Items.Add(PumpNpshStrings.GetLiq14)
        ComboBoxLiq.Items.Add(PumpNpshStrings.GetLiq142)
        ComboBoxLiq.Items.Add(PumpNpshStrings.GetLiq15)
        ComboBoxLiq.Items.Add(PumpNpshStrings.GetLiq20)
        ComboBoxLiq.Items.Add(PumpNpshStrings.GetLiq25)
        ComboBoxLiq.Items.Add(PumpNpshStrings.GetLiq252)
        ' ComboBoxLiq gets a selection before any type is chosen, so ConstanteK has a valid index
        ' as soon as a reciprocating pump is picked.
        ComboBoxLiq.SelectedIndex = 0
        ' Going from no selection to index 0 raises ComboBoxTipo_SelectedIndexChanged, which
        ' disables ComboBoxLiq and TextBoxN for the default centrifugal or rotary pump.
        ComboBoxTipo.SelectedIndex = 0
        ' Title fields start empty rather than Nothing because BinaryWriter.Write throws on a null
        ' string when the case is saved.
        autor = ""
        cliente = ""
        fecha = ""
        proyecto = ""
        etiqueta = ""
        ubicacion = ""
    End Sub
    ''' <summary>
    ''' One handler serves both the number and its unit, so Q is reread after every edit and every
    ''' unit change. Each field below repeats this pattern with its own unit table.
    ''' </summary>
    Private Sub Q_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxQ.SelectedIndexChanged, TextBoxQ.TextChanged
        Call UnitConversionHelpers.SyncFactorField(Me.TextBoxQ, Me.ComboBoxQ, sender, UnitConversionHelpers.LiquidFlowUnits, Q)
    End Sub
    Private Sub Rho_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxRho.SelectedIndexChanged, TextBoxRho.TextChanged
        ' Density has its own helper instead of a factor table, matching PopulateDensityUnits in
        ' Load.
        Call UnitConversionHelpers.SyncDensityField(Me.TextBoxRho, Me.ComboBoxRho, sender, Rho)
    End Sub
    Private Sub Mu_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxMu.SelectedIndexChanged, TextBoxMu.TextChanged
        Call UnitConversionHelpers.SyncFactorField(Me.TextBoxMu, Me.ComboBoxMu, sender, UnitConversionHelpers.Viscosidad, Mu)
    End Sub
    Private Sub Pv_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxPv.SelectedIndexChanged, TextBoxPv.TextChanged
        ' Pv and P go through the same pressure helper, so ButtonCalc_Click subtracts values held
        ' in the same unit.
        Call UnitConversionHelpers.SyncPressureField(Me.TextBoxPv, Me.ComboBoxPv, sender, Pv)
    End Sub
    Private Sub P_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxP.SelectedIndexChanged, TextBoxP.TextChanged
        Call UnitConversionHelpers.SyncPressureField(Me.TextBoxP, Me.ComboBoxP, sender, P)
    End Sub
    Private Sub H_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxH.SelectedIndexChanged, TextBoxH.TextChanged
        Call UnitConversionHelpers.SyncFactorField(Me.TextBoxH, Me.ComboBoxH, sender, UnitConversionHelpers.Longitud, H)
    End Sub
    Private Sub D_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxD.SelectedIndexChanged, TextBoxD.TextChanged
        Call UnitConversionHelpers.SyncFactorField(Me.TextBoxD, Me.ComboBoxD, sender, UnitConversionHelpers.Diametro, D)
    End Sub
    Private Sub L_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxL.SelectedIndexChanged, TextBoxL.TextChanged
        Call UnitConversionHelpers.SyncFactorField(Me.TextBoxL, Me.ComboBoxL, sender, UnitConversionHelpers.Longitud, L)
    End Sub
    Private Sub Epsilon_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxEpsilon.SelectedIndexChanged, TextBoxEpsilon.TextChanged
        Call UnitConversionHelpers.SyncFactorField(Me.TextBoxEpsilon, Me.ComboBoxEpsilon, sender, UnitConversionHelpers.Rugosidad, Epsilon)
    End Sub
    Private Sub NPSH_TextChanged(sender As Object, e As EventArgs) Handles ComboBoxNPSH.SelectedIndexChanged, TextBoxNPSH.TextChanged
        Call UnitConversionHelpers.SyncFactorField(Me.TextBoxNPSH, Me.ComboBoxNPSH, sender, UnitConversionHelpers.Longitud, NPSH)
    End Sub
    ''' <summary>
    ''' Speed, pump count and fittings have no unit combo, so the number is read as typed.
    ''' </summary>
    Private Sub N_TextChanged(sender As Object, e As EventArgs) Handles TextBoxN.TextChanged
        UnitConversionHelpers.ReadNumericInput(Me.TextBoxN, n)
    End Sub
    Private Sub Nbombas_TextChanged(sender As Object, e As EventArgs) Handles TextBoxNbombas.TextChanged
        ' Nbombas is not rounded: 1.5 passes the Nbombas < 1 check and divides the flow by 1.5.
        UnitConversionHelpers.ReadNumericInput(Me.TextBoxNbombas, Nbombas)
    End Sub
    Private Sub Lacc_TextChanged(sender As Object, e As EventArgs) Handles TextBoxLacc.TextChanged
        UnitConversionHelpers.ReadNumericInput(Me.TextBoxLacc, Lacc)
    End Sub
    Private Sub ComboBoxTipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxTipo.SelectedIndexChanged
        ' The liquid and the speed enter the acceleration head only, so only reciprocating pumps
        ' take them.
        ComboBoxLiq.Enabled = ComboBoxTipo.SelectedIndex > 0
        TextBoxN.Enabled = ComboBoxTipo.SelectedIndex > 0
    End Sub
    ''' <summary>
    ''' Validates the inputs in a fixed order. It then computes the per-pump velocity, the
    ''' equivalent length, the friction head and, for reciprocating pumps, the acceleration head,
    ''' and subtracts them from the pressure head plus the static head. Each step is logged in
    ''' ListViewMsgs with image index 0 for progress, 1 for a stop and 2 for a warning.
    ''' </summary>
    Private Sub ButtonCalc_Click(sender As Object, e As EventArgs) Handles ButtonCalc.Click
        ListViewMsgs.Items.Clear()
        ListViewMsgs.Items.Add(CommonStrings.GetMsgStarting, 0)
        ' The result box is emptied first, so a check that fails leaves no earlier NPSH on screen.
        TextBoxNPSH.Text = ""
        ' The first missing input is named. The static head may be zero or negative, so only its
        ' text is checked.
        Dim Falta As String = Nothing
        If Q <= 0 Then
            Falta = ErrorStrings.GetSymbolQ
        ElseIf Rho <= 0 Then
            Falta = ErrorStrings.GetSymbolRho
        ElseIf Mu <= 0 Then
            Falta = ErrorStrings.GetSymbolMu
        ElseIf Pv <= 0 Then
            Falta = ErrorStrings.GetSymbolPv
        ElseIf P <= 0 And CheckBoxPatm.Checked Then
            Falta = ErrorStrings.GetSymbolPatm
        ElseIf P <= 0 Then
            Falta = ErrorStrings.GetSymbolP
        ElseIf Not IsNumeric(TextBoxH.Text) Then
            Falta = ErrorStrings.GetSymbolH
        ElseIf Nbombas < 1 Then
            Falta = ErrorStrings.GetPumpCount
        ElseIf D <= 0 Then
            Falta = ErrorStrings.GetSymbolD
        ElseIf L <= 0 Then
            Falta = ErrorStrings.GetSymbolL
        ElseIf ComboBoxTipo.SelectedIndex > 0 And n <= 0 Then
            Falta = ErrorStrings.GetMissingData
        End If
        ' Falta is still Nothing only when every check above passed.
        If Falta IsNot Nothing Then
            Call UnitConversionHelpers.ShowErrorMessage(Falta)
            ListViewMsgs.Items.Add(CommonStrings.GetMsgStopped & " " & Falta, 1)
            Exit Sub
        End If
        ' Each pump takes an equal share of the flow through its own suction line. Example: 72
        ' m³/h for two pumps in a 100 mm line gives 0.01 m³/s and v = 1.273 m/s.
        Dim Qbomba As Double = Q / Nbombas
        Dim v As Double = Qbomba * 4 / (Math.PI * D ^ 2)
        ListViewMsgs.Items.Add(PumpNpshStrings.GetStringHf1 & " " & Math.Round(v, 3) & " m/s", 0)
        ' The fittings count as L/D times the diameter, as in the gas line calculator.
        Dim Le As Double = L + Lacc * D
        ListViewMsgs.Items.Add(PumpNpshStrings.GetStringHf2 & " " & Math.Round(Le, 2) & " m", 0)
        ' The pump's own flow and the equivalent length go in, and the result is divided by ρg to
        ' give the friction head in metres. Example: 10 m of line with an L/D total of 50 at D =
        ' 0.1 m gives Le = 15 m; a drop of 19620 Pa with ρ = 1000 kg/m³ and g = 9.81 gives Hf =
        ' 2.0 m.
        Dim Hf As Double = FlowCalculations.CalculatePressureDrop(Qbomba, D, Rho, Mu, Le, Epsilon, 0) / (Rho * UnitConversionHelpers.Gravity)
        ListViewMsgs.Items.Add(PumpNpshStrings.GetStringHf3 & " " & Math.Round(Hf, 3) & " m", 0)
        ' Acceleration head of a reciprocating pump, L in m, v in m/s and n in rpm. Example: 10 m,
        ' 1.273 m/s, 300 rpm, triplex (C 0.066) and K 2.0 give 12.85 m.
        Dim Ha As Double = 0
        ' Ha uses the plain line length L, not Le, so fittings raise the friction head but not the
        ' acceleration head. ComboBoxTipo's index picks C and ComboBoxLiq's index picks K.
        If ComboBoxTipo.SelectedIndex > 0 Then
            Ha = L * v * n * ConstanteC(ComboBoxTipo.SelectedIndex) / (ConstanteK(ComboBoxLiq.SelectedIndex) * UnitConversionHelpers.Gravity)
            ListViewMsgs.Items.Add(PumpNpshStrings.GetStringHa1 & " " & Math.Round(Ha, 3) & " m", 0)
        Else
            ListViewMsgs.Items.Add(PumpNpshStrings.GetStringHa2, 0)
        End If
        ' NPSHa = (P − Pv)/(ρg) + H − Hf − Ha. Example: P = 101325 Pa, Pv = 2339 Pa and ρ = 998
        ' kg/m³ give 10.11 m of pressure head; with H = 2 m, Hf = 0.5 m and Ha = 0, the result is
        ' 11.61 m.
        NPSH = (P - Pv) / (Rho * UnitConversionHelpers.Gravity) + H - Hf - Ha
        ' NPSH is computed in metres and handed over with ComboBoxNPSH and the length table for
        ' display.
        UnitConversionHelpers.ShowScaledValue(TextBoxNPSH, ComboBoxNPSH, UnitConversionHelpers.Longitud, NPSH)
        ' A negative result is still displayed, then flagged with a message box and a warning line
        ' with image 2 in place of the finished line.
        If NPSH < 0 Then
            Call UnitConversionHelpers.ShowErrorMessage(PumpNpshStrings.GetAnpaNegativo)
            ListViewMsgs.Items.Add(PumpNpshStrings.GetAnpaNegativo, 2)
        Else
            ListViewMsgs.Items.Add(CommonStrings.GetMsgFinished, 0)
        End If
    End Sub
    Private Sub LabelD_Click(sender As Object, e As EventArgs) Handles LabelD.Click
        DiCal.ShowDialog()
        ' The diameter is taken only when the dialog produced one.
        If DiCal.TextBoxDi.Text <> "" Then
            ' The dialog's InnerDiameter goes through the same helper and field D that a file load
            ' uses.
            UnitConversionHelpers.ShowScaledOrZero(TextBoxD, ComboBoxD, UnitConversionHelpers.Diametro, DiCal.InnerDiameter, D)
            DiCal.Dispose()
        End If
    End Sub
    Private Sub LabelEpsilon_Click(sender As Object, e As EventArgs) Handles LabelEpsilon.Click
        RoughnessList.ShowDialog()
        ' The list gives the roughness in mm.
        If RoughnessList.ListView1.SelectedItems.Count > 0 Then
            ' Multiplying the cell text by 0.001 converts it to Double implicitly, so 0.045 mm
            ' becomes 0.000045 m. Text that is not a number throws here, and this method has no
            ' handler for it.
            UnitConversionHelpers.ShowScaledOrZero(TextBoxEpsilon, ComboBoxEpsilon, UnitConversionHelpers.Rugosidad, RoughnessList.ListView1.SelectedItems(0).SubItems(1).Text * 0.001, Epsilon)
        End If
        RoughnessList.Dispose()
    End Sub
    Private Sub LabelLacc2_Click(sender As Object, e As EventArgs) Handles LabelLacc2.Click
        LeDCal.ShowDialog()
        ' Setting the text raises Lacc_TextChanged when the value differs, which is how Lacc is
        ' updated. The total is written even if the dialog closed without changes.
        Me.TextBoxLacc.Text = Math.Round(LeDCal.TotalValue, 2)
        LeDCal.Dispose()
    End Sub
    ''' <summary>
    ''' Clears only the TextBoxes placed directly in the four group boxes, because the loop does not
    ''' go deeper. Each clear raises that box's TextChanged handler, so the fields are reread from
    ''' empty text. The combos, the check box and the pump type keep their current choice.
    ''' </summary>
    Private Sub ToolStripButtonNew_Click(sender As Object, e As EventArgs) Handles ToolStripButtonNew.Click
        If MsgBox(CommonStrings.GetStringNew, MsgBoxStyle.YesNo + MsgBoxStyle.Question, CommonStrings.GetMsgBoxQuestion) = MsgBoxResult.No Then Exit Sub
        For Each Grupo As Control In {GroupBox1, GroupBox2, GroupBox3, GroupBox4}
            For Each TextBoxes1 As Control In Grupo.Controls
                If TypeOf TextBoxes1 Is TextBox Then
                    TextBoxes1.Text = String.Empty
                End If
            Next
        Next
        ' The title strings go back to empty rather than Nothing, for the same reason as in Load.
        cliente = String.Empty
        ubicacion = String.Empty
        proyecto = String.Empty
        etiqueta = String.Empty
        fecha = String.Empty
        autor = String.Empty
    End Sub
    ''' <summary>
    ''' Copies the title strings into ProyDet, shows it modally, and reads the boxes back however
    ''' the dialog was closed, since the ShowDialog result is not checked.
    ''' </summary>
    Private Sub ToolStripButtonTitle_Click(sender As Object, e As EventArgs) Handles ToolStripButtonTitle.Click
        ProyDet.TextBoxCliente.Text = cliente
        ProyDet.TextBoxUbicacion.Text = ubicacion
        ProyDet.TextBoxProyecto.Text = proyecto
        ProyDet.TextBoxTag.Text = etiqueta
        ProyDet.TextBoxFecha.Text = fecha
        ProyDet.TextBoxAutor.Text = autor
        ProyDet.ShowDialog()
        cliente = ProyDet.TextBoxCliente.Text
        ubicacion = ProyDet.TextBoxUbicacion.Text
        proyecto = ProyDet.TextBoxProyecto.Text
        etiqueta = ProyDet.TextBoxTag.Text
        fecha = ProyDet.TextBoxFecha.Text
        autor = ProyDet.TextBoxAutor.Text
        ProyDet.Dispose()
    End Sub
    Private Sub ToolStripButtonSave_Click(sender As Object, e As EventArgs) Handles ToolStripButtonSave.Click
        ' The default file name is the tag when one is set, else P-01. A name already chosen is
        ' kept.
        If etiqueta = "" And SaveFileDialog1.FileName = "" Then
            SaveFileDialog1.FileName = "P-01.nps"
        ElseIf etiqueta <> "" And SaveFileDialog1.FileName = "" Then
            SaveFileDialog1.FileName = etiqueta & ".nps"
        End If
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Try
            ' FileMode.Create replaces an existing file. Using closes the writer and its stream
            ' even when a write throws, and the catch shows the exception's message.
            Using MyWriter As New BinaryWriter(New FileStream(SaveFileDialog1.FileName, FileMode.Create))
                ' The header and field order here must match CargoArchivo read for read.
                MyWriter.Write("Belvitia PumpNPSH - Tipo 1")
                MyWriter.Write(Q)
                MyWriter.Write(Rho)
                MyWriter.Write(Mu)
                MyWriter.Write(Pv)
                MyWriter.Write(P)
                ' CDbl(True) is -1 in Visual Basic, and CargoArchivo reads any non-zero value back
                ' as checked.
                MyWriter.Write(CDbl(Me.CheckBoxPatm.Checked))
                MyWriter.Write(H)
                ' Indices are stored as Doubles, so 3 becomes 3.0; CargoArchivo assigns them back
                ' to SelectedIndex through implicit conversion.
                MyWriter.Write(CDbl(Me.ComboBoxTipo.SelectedIndex))
                MyWriter.Write(CDbl(Me.ComboBoxLiq.SelectedIndex))
                MyWriter.Write(n)
                MyWriter.Write(Nbombas)
                MyWriter.Write(D)
                MyWriter.Write(L)
                MyWriter.Write(Epsilon)
                MyWriter.Write(Lacc)
                MyWriter.Write(cliente)
                MyWriter.Write(ubicacion)
                MyWriter.Write(proyecto)
                MyWriter.Write(etiqueta)
                MyWriter.Write(fecha)
                MyWriter.Write(autor)
            End Using
        Catch ex As Exception
            UnitConversionHelpers.ShowErrorMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Any exception from CargoArchivo, such as a truncated file, ends in the same open-case error.
    ''' Fields read before the failure keep their new values, because CargoArchivo does not roll
    ''' back.
    ''' </summary>
    Private Sub ToolStripButtonLoad_Click(sender As Object, e As EventArgs) Handles ToolStripButtonLoad.Click
        If MsgBox(CommonStrings.GetStringLoad, MsgBoxStyle.YesNo + MsgBoxStyle.Question, OpenFileDialog1.Title) = MsgBoxResult.No Then Exit Sub
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Try
            Call CargoArchivo(OpenFileDialog1.FileName)
        Catch ex As Exception
            UnitConversionHelpers.ShowErrorMessage(ErrorStrings.GetOpenCase)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the fields in exactly the order Save wrote them. Each number goes through the helper
    ''' that shows it with its unit combo, together with its backing field.
    ''' </summary>
    Public Sub CargoArchivo(ByVal archivo As String)
        ' The stream is not in a Using block. Closing MyReader in Finally also closes AccessF,
        ' because BinaryReader.Close closes the underlying stream.
        Dim AccessF As New FileStream(archivo, FileMode.Open, FileAccess.Read)
        Dim MyReader As New BinaryReader(AccessF)
        Try
            ' A file without this exact header is rejected before any field changes.
            If MyReader.ReadString <> "Belvitia PumpNPSH - Tipo 1" Then
                MsgBox(ErrorStrings.GetOpenCase, MsgBoxStyle.Critical, CommonStrings.GetMsgBoxError)
                ' The Finally block closes MyReader again, which BinaryReader allows.
                MyReader.Close()
                Exit Sub
            End If
            UnitConversionHelpers.ShowScaledOrZero(TextBoxQ, ComboBoxQ, UnitConversionHelpers.LiquidFlowUnits, MyReader.ReadDouble, Q)
            UnitConversionHelpers.ShowDensityOrZero(TextBoxRho, ComboBoxRho, MyReader.ReadDouble, Rho)
            UnitConversionHelpers.ShowScaledOrZero(TextBoxMu, ComboBoxMu, UnitConversionHelpers.Viscosidad, MyReader.ReadDouble, Mu)
            UnitConversionHelpers.ShowPressureOrZero(TextBoxPv, ComboBoxPv, MyReader.ReadDouble, Pv)
            UnitConversionHelpers.ShowPressureOrZero(TextBoxP, ComboBoxP, MyReader.ReadDouble, P)
            ' Any non-zero Double counts as checked, matching the -1 that Save writes for True.
            Me.CheckBoxPatm.Checked = (MyReader.ReadDouble <> 0)
            UnitConversionHelpers.ShowScaledOrZero(TextBoxH, ComboBoxH, UnitConversionHelpers.Longitud, MyReader.ReadDouble, H)
            ' Setting the type raises ComboBoxTipo_SelectedIndexChanged, so ComboBoxLiq and
            ' TextBoxN are enabled or disabled before their values arrive. A stored index outside
            ' the list throws, and ToolStripButtonLoad_Click reports it.
            Me.ComboBoxTipo.SelectedIndex = MyReader.ReadDouble()
            Me.ComboBoxLiq.SelectedIndex = MyReader.ReadDouble()
            ' No field is passed for these three, so n, Nbombas and Lacc change only through their
            ' TextChanged handlers once the text is set.
            UnitConversionHelpers.ShowPlainOrZero(TextBoxN, MyReader.ReadDouble)
            UnitConversionHelpers.ShowPlainOrZero(TextBoxNbombas, MyReader.ReadDouble)
            UnitConversionHelpers.ShowScaledOrZero(TextBoxD, ComboBoxD, UnitConversionHelpers.Diametro, MyReader.ReadDouble, D)
            UnitConversionHelpers.ShowScaledOrZero(TextBoxL, ComboBoxL, UnitConversionHelpers.Longitud, MyReader.ReadDouble, L)
            UnitConversionHelpers.ShowScaledOrZero(TextBoxEpsilon, ComboBoxEpsilon, UnitConversionHelpers.Rugosidad, MyReader.ReadDouble, Epsilon)
            UnitConversionHelpers.ShowPlainOrZero(TextBoxLacc, MyReader.ReadDouble)
            ' The title strings come last, as in Save, and have no controls on this form.
            cliente = MyReader.ReadString()
            ubicacion = MyReader.ReadString()
            proyecto = MyReader.ReadString()
            etiqueta = MyReader.ReadString()
            fecha = MyReader.ReadString()
            autor = MyReader.ReadString()
        Finally
            MyReader.Close()
        End Try
    End Sub
    Private Sub ToolStripButtonPrint_Click(sender As Object, e As EventArgs) Handles ToolStripButtonPrint.Click
        ' Borrows MainForm's PrintDialog1 and attaches this form's document to it before showing
        ' the dialog.
        MainForm.PrintDialog1.Document = Me.PrintDocument1
        If MainForm.PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.PrintDocument1.Print()
        End If
    End Sub
    Private Sub PrintDocument1_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' PrintReportPage receives the title strings; the rows drawn below start at y = 88.
        UnitConversionHelpers.PrintReportPage(e, PrintStrings.PN_Titulo, cliente, ubicacion, proyecto, etiqueta, fecha, autor)
        ' Rows are 6 mm apart; each row is a label at 30 mm and its value at 80 mm.
        Dim Filas As New List(Of String())
        ' A one-element array is a section heading and a two-element array is a label with its
        ' value; the loop tells them apart by length.
        Filas.Add({PrintStrings.PN_Bomba})
        Filas.Add({Me.LabelTipo.Text, Me.ComboBoxTipo.Text})
        ' Liquid and speed rows are printed only for reciprocating types, matching the
        ' calculation.
        If ComboBoxTipo.SelectedIndex > 0 Then
            Filas.Add({Me.LabelLiq.Text, Me.ComboBoxLiq.Text})
            Filas.Add({Me.LabelN.Text, Me.TextBoxN.Text})
        End If
        Filas.Add({Me.LabelNbombas.Text, Me.TextBoxNbombas.Text})
        Filas.Add({PrintStrings._PCO})
        Filas.Add({Me.LabelQ.Text, Me.TextBoxQ.Text & " " & Me.ComboBoxQ.Text})
        Filas.Add({Me.LabelRho.Text, Me.TextBoxRho.Text & " " & Me.ComboBoxRho.Text})
        Filas.Add({Me.LabelMu.Text, Me.TextBoxMu.Text & " " & Me.ComboBoxMu.Text})
        Filas.Add({Me.LabelPv.Text, Me.TextBoxPv.Text & " " & Me.ComboBoxPv.Text})
        Filas.Add({Me.LabelP.Text, Me.TextBoxP.Text & " " & Me.ComboBoxP.Text})
        ' Checked is a Boolean placed in a String array, so it is converted to the text True or
        ' False.
        Filas.Add({Me.CheckBoxPatm.Text, Me.CheckBoxPatm.Checked})
        Filas.Add({Me.LabelH.Text, Me.TextBoxH.Text & " " & Me.ComboBoxH.Text})
        Filas.Add({PrintStrings.PN_Caneria})
        Filas.Add({Me.LabelD.Text, Me.TextBoxD.Text & " " & Me.ComboBoxD.Text})
        Filas.Add({Me.LabelL.Text, Me.TextBoxL.Text & " " & Me.ComboBoxL.Text})
        Filas.Add({Me.LabelEpsilon.Text, Me.TextBoxEpsilon.Text & " " & Me.ComboBoxEpsilon.Text})
        Filas.Add({Me.LabelLacc.Text, Me.TextBoxLacc.Text})
        Filas.Add({PrintStrings._Res})
        Filas.Add({Me.LabelNPSH.Text, Me.TextBoxNPSH.Text & " " & Me.ComboBoxNPSH.Text})
        ' Example for a centrifugal pump: the first heading prints at 88 with no gap, the type row
        ' at 96 and the pump count at 102, and the next heading moves to 112.
        Dim y As Integer = 88
        For Each Fila As String() In Filas
            If Fila.Length = 1 Then
                ' A heading starts a section, 4 mm below the last row.
                If y > 88 Then y += 4
                e.Graphics.DrawString(Fila(0), UnitConversionHelpers.BodyUnderlinedFont, Brushes.Black, 30, y)
                y += 8
            Else
                e.Graphics.DrawString(Fila(0), UnitConversionHelpers.BodyFont, Brushes.Black, 30, y)
                e.Graphics.DrawString(Fila(1), UnitConversionHelpers.BodyItalicFont, Brushes.Black, 80, y)
                y += 6
            End If
        Next
    End Sub
    ''' <summary>
    ''' Fills an Excel template chosen by the user with the text currently on the form and leaves
    ''' the workbook open in a visible Excel. The values are the displayed strings, so a template
    ''' shows whatever units the combos hold.
    ''' </summary>
    Private Sub ToolStripButtonXLS_Click(sender As Object, e As EventArgs) Handles ToolStripButtonXLS.Click
        Try
            ' Late-bound Excel instance. Creation fails when Excel is not registered on the
            ' machine.
            UnitConversionHelpers.ExcelApp = CreateObject("Excel.Application")
        Catch
            Call UnitConversionHelpers.ShowErrorMessage(CommonStrings.GetExcelMissing)
            Exit Sub
        End Try
        ' The start folder is read with GetSetting, falling back to Templates\PumpNPSH under the
        ' startup path when no setting exists.
        MainForm.OpenFileDialogExcel.InitialDirectory = GetSetting("Belvitia", "Ubicaciones", "PumpNPSH", Application.StartupPath & "\Templates\PumpNPSH")
        MainForm.OpenFileDialogExcel.FileName = ""
        MainForm.OpenFileDialogExcel.ShowDialog()
        ' The file name was cleared just before, so an empty name means the dialog was closed
        ' without a choice.
        If MainForm.OpenFileDialogExcel.FileName <> "" Then
            UnitConversionHelpers.ExcelApp.Workbooks.Open(MainForm.OpenFileDialogExcel.FileName)
            ' Alerts stay off while the replacements run and are turned back on before Excel is
            ' made visible.
            UnitConversionHelpers.ExcelApp.DisplayAlerts = False
            ' Each worksheet gets the text currently on the form: {X-T} caption, {X} value, {X-U}
            ' unit.
            For Each Sheet As Object In UnitConversionHelpers.ExcelApp.ActiveWorkbook.Worksheets
                With Sheet.Cells
                    .Replace("{AUTHOR}", autor)
                    .Replace("{CLIENT}", cliente)
                    .Replace("{PROJ}", proyecto)
                    .Replace("{DATE}", fecha)
                    .Replace("{LOC}", ubicacion)
                    .Replace("{TAG}", etiqueta)
                    .Replace("{PUMP}", PrintStrings.PN_Bomba)
                    .Replace("{TY-T}", Me.LabelTipo.Text)
                    .Replace("{TY}", Me.ComboBoxTipo.Text)
                    .Replace("{LIQ-T}", Me.LabelLiq.Text)
                    .Replace("{LIQ}", Me.ComboBoxLiq.Text)
                    .Replace("{N-T}", Me.LabelN.Text)
                    .Replace("{N}", Me.TextBoxN.Text)
                    .Replace("{NP-T}", Me.LabelNbombas.Text)
                    .Replace("{NP}", Me.TextBoxNbombas.Text)
                    .Replace("{PCO}", PrintStrings._PCO)
                    .Replace("{Q-T}", Me.LabelQ.Text)
                    .Replace("{Q}", Me.TextBoxQ.Text)
                    .Replace("{Q-U}", Me.ComboBoxQ.Text)
                    .Replace("{RHO-T}", Me.LabelRho.Text)
                    .Replace("{RHO}", Me.TextBoxRho.Text)
                    .Replace("{RHO-U}", Me.ComboBoxRho.Text)
                    .Replace("{MU-T}", Me.LabelMu.Text)
                    .Replace("{MU}", Me.TextBoxMu.Text)
                    .Replace("{MU-U}", Me.ComboBoxMu.Text)
                    .Replace("{PV-T}", Me.LabelPv.Text)
                    .Replace("{PV}", Me.TextBoxPv.Text)
                    .Replace("{PV-U}", Me.ComboBoxPv.Text)
                    .Replace("{P-T}", Me.LabelP.Text)
                    .Replace("{P}", Me.TextBoxP.Text)
                    .Replace("{P-U}", Me.ComboBoxP.Text)
                    .Replace("{ATM-T}", Me.CheckBoxPatm.Text)
                    ' The Boolean Checked goes through the late-bound call as the replacement
                    ' value.
                    .Replace("{ATM}", Me.CheckBoxPatm.Checked)
                    .Replace("{H-T}", Me.LabelH.Text)
                    .Replace("{H}", Me.TextBoxH.Text)
                    .Replace("{H-U}", Me.ComboBoxH.Text)
                    .Replace("{LINE}", PrintStrings.PN_Caneria)
                    .Replace("{D-T}", Me.LabelD.Text)
                    .Replace("{D}", Me.TextBoxD.Text)
                    .Replace("{D-U}", Me.ComboBoxD.Text)
                    .Replace("{L-T}", Me.LabelL.Text)
                    .Replace("{L}", Me.TextBoxL.Text)
                    .Replace("{L-U}", Me.ComboBoxL.Text)
                    .Replace("{EPS-T}", Me.LabelEpsilon.Text)
                    .Replace("{EPS}", Me.TextBoxEpsilon.Text)
                    .Replace("{EPS-U}", Me.ComboBoxEpsilon.Text)
                    .Replace("{FIT-T}", Me.LabelLacc.Text)
                    .Replace("{FIT}", Me.TextBoxLacc.Text)
                    .Replace("{RES}", PrintStrings._Res)
                    .Replace("{NPSH-T}", Me.LabelNPSH.Text)
                    .Replace("{NPSH}", Me.TextBoxNPSH.Text)
                    .Replace("{NPSH-U}", Me.ComboBoxNPSH.Text)
                End With
            Next
            UnitConversionHelpers.ExcelApp.DisplayAlerts = True
            UnitConversionHelpers.ExcelApp.Visible = True
            ' Only the reference is dropped; Excel stays open and visible for the user.
            UnitConversionHelpers.ExcelApp = Nothing
        Else
            ' Nothing was chosen: the hidden Excel is closed.
            UnitConversionHelpers.ExcelApp.Quit()
            UnitConversionHelpers.ExcelApp = Nothing
        End If
    End Sub
End Class
