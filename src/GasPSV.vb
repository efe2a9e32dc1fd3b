Imports System.IO

''' <summary>
''' Gas relief valve sizing form (API 520 Part I). Pressures are held in absolute pascals, W in
''' kg/s, T in kelvin, MW in kg/kmol and areas in square metres.
''' </summary>
Public Class GasPSV
    ''' <summary>
    ''' Mass flow in kg/s whichever unit is shown; ButtonCalc_Click multiplies it by 3600 because
    ''' both area equations take kg/h.
    ''' </summary>
    Dim W As Double
    ''' <summary>
    ''' Held in kg/kmol even when SG is shown, through the AirMolarMass factor of MolarMassUnits(1);
    ''' it divides T Z under the square root of both area equations.
    ''' </summary>
    Dim MW As Double
    ''' <summary>
    ''' Kelvin whichever unit is shown; must be above zero before any area is worked out.
    ''' </summary>
    Dim T As Double
    ''' <summary>
    ''' Must be above zero; it enters both area equations only as the product T Z under a square
    ''' root.
    ''' </summary>
    Dim Z As Double
    ''' <summary>
    ''' Ratio of specific heats Cp/Cv.
    ''' </summary>
    Dim k As Double
    ''' <summary>
    ''' Set pressure typed in TextBoxP1.
    ''' </summary>
    Dim P1 As Double
    ''' <summary>
    ''' Relieving pressure, worked out from P1 and OP in ButtonCalc_Click.
    ''' </summary>
    Dim Prelieving As Double
    ''' <summary>
    ''' Back pressure typed in TextBoxP2.
    ''' </summary>
    Dim Pback As Double
    ''' <summary>
    ''' Overpressure as a fraction of gauge set pressure.
    ''' </summary>
    Dim OP As Double
    ''' <summary>
    ''' Set in ButtonCalc_Click: 0.62 when the valve type is the rupture disk and 0.975 for every
    ''' other type; it divides the required area.
    ''' </summary>
    Dim Kd As Double
    ''' <summary>
    ''' 1 for every type but balanced; for balanced it comes from
    ''' FlowCalculations.GetPressureRatioFactor up to a gauge back pressure ratio of 0.5 and from
    ''' the user above that.
    ''' </summary>
    Dim Kb As Double
    ''' <summary>
    ''' 0.9 while CheckBoxRD is ticked, else 1; it divides the required area in both equations.
    ''' </summary>
    Dim Kc As Double
    ''' <summary>
    ''' Square metres; written by ButtonCalc_Click and also rewritten by Areq_TextChanged whenever
    ''' TextBoxAreq or its unit changes.
    ''' </summary>
    Dim Areq As Double
    ''' <summary>
    ''' Square metres of the orifice picked in ButtonCalc_Click, converted from the in² areas of
    ''' UnitConversionHelpers.OrificeAreas.
    ''' </summary>
    Dim Aorif As Double
    ''' <summary>
    ''' Units of ComboBoxMW: the molecular weight itself, or the specific gravity (air = 1).
    ''' </summary>
    Dim MolarMassUnits(1) As UnitConversionHelpers.UnitOption
    ''' <summary>
    ''' Title-block text, set through the title dialog, saved after the numeric fields and passed to
    ''' the printed page and the Excel placeholders.
    ''' </summary>
    Dim auth As String
    Dim cli As String
    Dim proy As String
    Dim tag As String
    Dim date1 As String
    Dim loc1 As String
    ''' <summary>
    ''' Fills every combo before any default index is set, because setting SelectedIndex raises the
    ''' handlers that read those combos.
    ''' </summary>
    Private Sub GasPSV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If MainForm.IsMdiContainer Then
            Me.MdiParent = MainForm
            Me.ShowInTaskbar = False
        Else
            Me.ShowInTaskbar = True
        End If
        ' Shown on every load, before any input is possible.
        UnitConversionHelpers.ShowInfoMessage(GasPsvStrings.StringAdvertenciaAPI)
        ' Units are added to ComboBoxMW in the same order as this array, so each combo entry lines
        ' up with its UnitOption.
        MolarMassUnits(0).UnitName = "MW"
        MolarMassUnits(0).Factor = 1
        MolarMassUnits(1).UnitName = "SG"
        MolarMassUnits(1).Factor = UnitConversionHelpers.AirMolarMass
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxW, UnitConversionHelpers.MassFlowUnits, "CaudalMasico")
        ComboBoxMW.Items.Add(MolarMassUnits(0).UnitName)
        ComboBoxMW.Items.Add(MolarMassUnits(1).UnitName)
        ' Choosing MW here raises MW_TextChanged once while TextBoxMW is still empty.
        ComboBoxMW.SelectedIndex = 0
        UnitConversionHelpers.PopulateTemperatureUnits(ComboBoxT)
        UnitConversionHelpers.PopulatePressureUnits(ComboBoxP1)
        UnitConversionHelpers.PopulatePressureUnits(ComboBoxP2)
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxAreq, UnitConversionHelpers.AreaUnits, "Area")
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxAorif, UnitConversionHelpers.AreaUnits, "Area")
        ' Save writes SelectedIndex and CargoArchivo restores it, so this order is part of the
        ' file format.
        ComboBoxTipo.Items.Add(CommonStrings.GetPsvConventional)
        ComboBoxTipo.Items.Add(CommonStrings.GetPsvBalanced)
        ComboBoxTipo.Items.Add(CommonStrings.GetPsvPilot)
        ComboBoxTipo.Items.Add(CommonStrings.GetPsvRd)
        ComboBoxTipo.SelectedIndex = 0
        ' ComboBoxAorif is already filled, so Areq_TextChanged moves it to the same index 3 at
        ' once.
        Me.ComboBoxAreq.SelectedIndex = 3
        ' BinaryWriter.Write throws on a Nothing string.
        auth = ""
        cli = ""
        date1 = ""
        proy = ""
        tag = ""
        loc1 = ""
    End Sub
    ''' <summary>
    ''' One handler serves both the text box and its unit combo; sender is passed on so the helper
    ''' knows which of the two changed.
    ''' </summary>
    Private Sub W_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxW.SelectedIndexChanged, TextBoxW.TextChanged
        Call UnitConversionHelpers.SyncFactorField(Me.TextBoxW, Me.ComboBoxW, sender, UnitConversionHelpers.MassFlowUnits, W)
    End Sub
    ''' <summary>
    ''' The custom MolarMassUnits list takes the place of a shared unit table.
    ''' </summary>
    Private Sub MW_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxMW.SelectedIndexChanged, TextBoxMW.TextChanged
        Call UnitConversionHelpers.SyncFactorField(Me.TextBoxMW, Me.ComboBoxMW, sender, MolarMassUnits, MW)
    End Sub
    Private Sub T_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxT.SelectedIndexChanged, TextBoxT.TextChanged
        Call UnitConversionHelpers.SyncTemperatureField(Me.TextBoxT, Me.ComboBoxT, sender, T)
    End Sub
    ''' <summary>
    ''' Plain number with no unit, read straight into Z.
    ''' </summary>
    Private Sub Z_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxZ.TextChanged
        UnitConversionHelpers.ReadNumericInput(Me.TextBoxZ, Z)
    End Sub
    ''' <summary>
    ''' Plain number with no unit; ButtonCalc_Click rejects values of 1 or less.
    ''' </summary>
    Private Sub K_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxK.TextChanged
        UnitConversionHelpers.ReadNumericInput(Me.TextBoxK, k)
    End Sub
    ''' <summary>
    ''' The Items.Count guard keeps ComboBoxP2 from getting an index while it still has no items, as
    ''' when GasPSV_Load fills ComboBoxP1 first.
    ''' </summary>
    Private Sub P1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxP1.SelectedIndexChanged, TextBoxP1.TextChanged
        Call UnitConversionHelpers.SyncPressureField(Me.TextBoxP1, Me.ComboBoxP1, sender, P1)
        ' The back pressure unit follows the set pressure unit.
        If Me.ComboBoxP2.Items.Count > 0 Then Me.ComboBoxP2.SelectedIndex = Me.ComboBoxP1.SelectedIndex
    End Sub
    ''' <summary>
    ''' Pback follows the text and unit of TextBoxP2 and ComboBoxP2.
    ''' </summary>
    Private Sub P2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxP2.SelectedIndexChanged, TextBoxP2.TextChanged
        Call UnitConversionHelpers.SyncPressureField(TextBoxP2, Me.ComboBoxP2, sender, Pback)
    End Sub
    ''' <summary>
    ''' Only the handler of the button being checked sets OP; the one being unchecked changes
    ''' nothing. With no button ever checked OP keeps its Double default of 0.
    ''' </summary>
    Private Sub OP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton10.CheckedChanged
        If RadioButton10.Checked Then OP = 0.1
    End Sub
    Private Sub OP2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton16.CheckedChanged
        If RadioButton16.Checked Then OP = 0.16
    End Sub
    Private Sub OP3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton21.CheckedChanged
        If RadioButton21.Checked Then OP = 0.21
    End Sub
    ''' <summary>
    ''' Clears every result box so a stopped calculation leaves no result from an earlier run on
    ''' screen.
    ''' </summary>
    Private Sub VaciaTextBox()
        Me.TextBoxFlow.Text = ""
        Me.TextBoxAorif.Text = ""
        Me.TextBoxAreq.Text = ""
        Me.TextBoxOrif.Text = ""
    End Sub
    ''' <summary>
    ''' Checks the inputs, works out the relieving pressure and the Kd, Kb and Kc coefficients,
    ''' picks critical or subcritical flow, computes Areq and then picks the first listed orifice
    ''' that covers it. Message icons are 0 for steps, 1 for bad inputs and 2 for warnings and
    ''' stops.
    ''' </summary>
    Private Sub ButtonCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCalc.Click
        ' Cleared first so the list holds only this run's messages.
        ListViewMsgs.Items.Clear()
        ListViewMsgs.Items.Add(CommonStrings.GetMsgStarting, 0)
        ' All checks run before stopping, so every bad input is listed at once.
        Dim error1 As Boolean = False
        If W <= 0 Then
            ListViewMsgs.Items.Add(ErrorStrings.GetSymbolW, 1)
            error1 = True
        End If
        If MW <= 0 Then
            ListViewMsgs.Items.Add(ErrorStrings.GetSymbolSg, 1)
            error1 = True
        End If
        If T <= 0 Then
            ListViewMsgs.Items.Add(ErrorStrings.GetSymbolT, 1)
            error1 = True
        End If
        If Z <= 0 Then
            ListViewMsgs.Items.Add(ErrorStrings.GetSymbolZ, 1)
            error1 = True
        End If
        ' At k 1 the exponent k / (k - 1) divides by zero in the critical pressure and in C.
        If k <= 1 Then
            ListViewMsgs.Items.Add(GasPsvStrings.ErrorGasRatio, 1)
            error1 = True
        End If
        ' The set pressure must be above atmospheric; the back pressure above vacuum.
        If P1 <= 101325 Or Pback <= 0 Then
            ListViewMsgs.Items.Add(ErrorStrings.GetSymbolP, 1)
            error1 = True
        End If
        If error1 Then
            MsgBox(ErrorStrings.GetMissingData, MsgBoxStyle.Critical, CommonStrings.GetMsgBoxError)
            ListViewMsgs.Items.Add(CommonStrings.GetMsgStopped & " " & ErrorStrings.GetMissingData, 2)
            TabControl1.SelectTab(1)
            VaciaTextBox()
            Exit Sub
        End If
        ' Overpressure applies to the gauge part only.
        Prelieving = P1 + (P1 - 101325) * OP
        ' With P1 1,101,325 Pa and OP 0.1, Prelieving is 1,101,325 + 1,000,000 × 0.1 = 1,201,325
        ' Pa; a back pressure at or above that stops the run.
        If Pback >= Prelieving Then
            Call UnitConversionHelpers.ShowErrorMessage(ErrorStrings.GetSymbolP1LessP2)
            ListViewMsgs.Items.Add(CommonStrings.GetMsgStopped & " " & ErrorStrings.GetSymbolP1LessP2, 2)
            VaciaTextBox()
            Exit Sub
        End If
        ' Only the rupture disk type gets the lower Kd.
        If ComboBoxTipo.SelectedItem = CommonStrings.GetPsvRd Then
            Kd = 0.62
        Else
            Kd = 0.975
        End If
        ListViewMsgs.Items.Add("Kd = " & Math.Round(Kd, 4), 0)
        ' Gauge back pressure over gauge set pressure.
        Dim PbPset As Double = (Pback - 101325) / (P1 - 101325)
        ' A conventional valve only gets a warning; the run goes on. With P1 1,101,325 Pa and
        ' Pback 211,325 Pa the ratio is 110,000 / 1,000,000 = 0.11, which warns.
        If ComboBoxTipo.Text = CommonStrings.GetPsvConventional And PbPset > 0.1 Then
            UnitConversionHelpers.ShowWarningMessage(GasPsvStrings.ErrorConvencional10Pset)
            ListViewMsgs.Items.Add(GasPsvStrings.ErrorConvencional10Pset, 2)
        End If
        If ComboBoxTipo.Text = CommonStrings.GetPsvBalanced Then
            If PbPset <= 0.5 Then
                ' Gets the set pressure, back pressure and overpressure fraction.
                Kb = FlowCalculations.GetPressureRatioFactor(P1, Pback, OP)
            Else
                ' Past the correlation's range the user types Kb from the manufacturer's data.
                UnitConversionHelpers.ShowWarningMessage(GasPsvStrings.ErrorBalanceada50Pset)
                ListViewMsgs.Items.Add(GasPsvStrings.ErrorBalanceada50Pset, 2)
                ' InputBox returns an empty string on Cancel, which is not numeric, so Kb becomes
                ' 0 and the run stops below.
                Dim KbText As String = InputBox(GasPsvStrings.StringPbPsetMayor05, GasPsvStrings.StringKb)
                If IsNumeric(KbText) Then
                    ' IsNumeric guards the implicit string to Double conversion.
                    Kb = KbText
                Else
                    Kb = 0
                End If
                ' A zero or negative Kb would divide by zero or give a negative area, so the run
                ' stops.
                If Kb <= 0 Then
                    Call UnitConversionHelpers.ShowErrorMessage(GasPsvStrings.ErrorKbNulo)
                    ListViewMsgs.Items.Add(CommonStrings.GetMsgStopped & " " & GasPsvStrings.ErrorKbNulo, 2)
                    VaciaTextBox()
                    Exit Sub
                End If
            End If
        Else
            ' Conventional, pilot and rupture disk types take no back pressure correction.
            Kb = 1
        End If
        ListViewMsgs.Items.Add("Kb = " & Math.Round(Kb, 4), 0)
        ' The ticked box applies to every valve type.
        If Me.CheckBoxRD.Checked Then
            Kc = 0.9
        Else
            Kc = 1
        End If
        ListViewMsgs.Items.Add("Kc = " & Math.Round(Kc, 4), 0)
        ' Flow is critical while the back pressure stays at or below the critical flow pressure
        ' Prelieving * (2 / (k + 1)) ^ (k / (k - 1)); for k = 1.3 that is 0.546 of Prelieving.
        If Pback <= Prelieving * (2 / (k + 1)) ^ (k / (k - 1)) Then
            ' With k 1.3 and Prelieving 1,201,325 Pa the limit is about 655,600 Pa, so a back
            ' pressure of 211,325 Pa gives critical flow.
            TextBoxFlow.Text = CommonStrings.GetCriticalFlow
        Else
            TextBoxFlow.Text = CommonStrings.GetSubcriticalFlow
        End If
        ' The equation choice further down compares TextBoxFlow.Text, so the critical and
        ' subcritical strings must differ.
        ListViewMsgs.Items.Add(TextBoxFlow.Text, 0)
        ' API 520 in SI: W in kg/h, P in kPa(a), T in K, A in mm² (0.000001 gives m²). Balanced
        ' valves use the critical equation with Kb in subcritical flow too.
        If TextBoxFlow.Text = CommonStrings.GetCriticalFlow Or ComboBoxTipo.Text = CommonStrings.GetPsvBalanced Then
            ' For k 1.3, (2 / 2.3) ^ 7.6667 = 0.34249, the square root of 1.3 × 0.34249 is
            ' 0.66726, and C is 0.026343.
            Dim C As Double = 0.03948 * Math.Sqrt(k * (2 / (k + 1)) ^ ((k + 1) / (k - 1)))
            ListViewMsgs.Items.Add("C = " & Math.Round(C, 5), 0)
            ' Example: W 1 kg/s, Prelieving 1201.325 kPa, Kd 0.975, Kb and Kc 1, T 300 K, Z 1 and
            ' MW 20 give 3600 / 30.855 × 3.873 = 451.9 mm², held as 0.0004519 m².
            Areq = W * 3600 / (C * Kd * Prelieving / 1000 * Kb * Kc) * Math.Sqrt(T * Z / MW) * 0.000001
        Else
            ' Pback is below Prelieving after the earlier check, so r is under 1 and both 1 - r
            ' and Prelieving - Pback stay positive.
            Dim r As Double = Pback / Prelieving
            ' For k 1.3 and r 0.6: 4.3333 × 0.45570 × 0.11120 / 0.4 = 0.54897, and F2 is 0.741.
            Dim F2 As Double = Math.Sqrt(k / (k - 1) * r ^ (2 / k) * (1 - r ^ ((k - 1) / k)) / (1 - r))
            ListViewMsgs.Items.Add("F2 = " & Math.Round(F2, 4), 0)
            Areq = 17.9 * W * 3600 / (F2 * Kd * Kc) * Math.Sqrt(T * Z / (MW * Prelieving / 1000 * (Prelieving - Pback) / 1000)) * 0.000001
        End If
        ' Shown in the unit selected in ComboBoxAreq, whose index 3 is the default set at load.
        UnitConversionHelpers.ShowScaledValue(TextBoxAreq, ComboBoxAreq, UnitConversionHelpers.AreaUnits, Areq)
        ' A rupture disk alone gets only a required area; no orifice is picked.
        If ComboBoxTipo.Text = CommonStrings.GetPsvRd Then
            Me.TextBoxAorif.Text = "N/A (RD)"
            Me.TextBoxOrif.Text = "N/A (RD)"
            ListViewMsgs.Items.Add(CommonStrings.GetMsgFinished, 0)
            Exit Sub
        End If
        ' Orifice areas are in in²; 0.00064516 gives m². The first one that covers Areq is taken.
        For Each Orifice As UnitConversionHelpers.OrificeArea In UnitConversionHelpers.OrificeAreas
            If Orifice.Area * 0.00064516 >= Areq Then
                Aorif = Orifice.Area * 0.00064516
                UnitConversionHelpers.ShowScaledValue(TextBoxAorif, ComboBoxAorif, UnitConversionHelpers.AreaUnits, Aorif)
                Me.TextBoxOrif.Text = Orifice.Letter
                ListViewMsgs.Items.Add(CommonStrings.GetMsgFinished, 0)
                Exit Sub
            End If
        Next
        ' Reached only when no entry covers Areq; the required area stays on screen while the
        ' orifice boxes are cleared.
        Call UnitConversionHelpers.ShowErrorMessage(GasPsvStrings.ErrorMuchoCaudal)
        ListViewMsgs.Items.Add(CommonStrings.GetMsgStopped & " " & GasPsvStrings.ErrorMuchoCaudal, 2)
        TabControl1.SelectTab(1)
        Me.TextBoxAorif.Text = ""
        Me.TextBoxOrif.Text = ""
    End Sub
    ''' <summary>
    ''' The Items.Count guard matters while ComboBoxAreq is filled at load, before ComboBoxAorif has
    ''' items.
    ''' </summary>
    Private Sub Areq_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxAreq.TextChanged, ComboBoxAreq.SelectedIndexChanged
        Call UnitConversionHelpers.SyncFactorField(Me.TextBoxAreq, Me.ComboBoxAreq, sender, UnitConversionHelpers.AreaUnits, Areq)
        ' The orifice area unit follows the required area unit.
        If Me.ComboBoxAorif.Items.Count > 0 Then Me.ComboBoxAorif.SelectedIndex = Me.ComboBoxAreq.SelectedIndex
    End Sub
    ''' <summary>
    ''' Aorif follows TextBoxAorif, so changing its unit rescales the shown orifice area.
    ''' </summary>
    Private Sub Aorif_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxAorif.TextChanged, ComboBoxAorif.SelectedIndexChanged
        Call UnitConversionHelpers.SyncFactorField(Me.TextBoxAorif, Me.ComboBoxAorif, sender, UnitConversionHelpers.AreaUnits, Aorif)
    End Sub
    ''' <summary>
    ''' Only TextBox controls directly inside GroupBox1 and GroupBox2 are cleared; the unit combos,
    ''' overpressure buttons, valve type, CheckBoxRD and message list keep their state.
    ''' </summary>
    Private Sub ToolStripButtonNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonNew.Click
        If MsgBox(CommonStrings.GetStringNew, MsgBoxStyle.YesNo + MsgBoxStyle.Question, CommonStrings.GetMsgBoxQuestion) = MsgBoxResult.No Then Exit Sub
        For Each TextBoxes1 As Control In GroupBox1.Controls
            If TypeOf TextBoxes1 Is TextBox Then
                TextBoxes1.Text = String.Empty
            End If
        Next
        For Each TextBoxes1 As Control In GroupBox2.Controls
            If TypeOf TextBoxes1 Is TextBox Then
                TextBoxes1.Text = String.Empty
            End If
        Next
        cli = String.Empty
        loc1 = String.Empty
        proy = String.Empty
        tag = String.Empty
        date1 = String.Empty
        auth = String.Empty
    End Sub
    ''' <summary>
    ''' The shared dialog is filled from the fields, and its boxes are read back after ShowDialog
    ''' whatever button closed it.
    ''' </summary>
    Private Sub ToolStripButtonTitle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonTitle.Click
        _TitleBlockManager.TextBoxCliente.Text = cli
        _TitleBlockManager.TextBoxUbicacion.Text = loc1
        _TitleBlockManager.TextBoxProyecto.Text = proy
        _TitleBlockManager.TextBoxTag.Text = tag
        _TitleBlockManager.TextBoxFecha.Text = date1
        _TitleBlockManager.TextBoxAutor.Text = auth
        _TitleBlockManager.ShowDialog()
        cli = _TitleBlockManager.TextBoxCliente.Text
        loc1 = _TitleBlockManager.TextBoxUbicacion.Text
        proy = _TitleBlockManager.TextBoxProyecto.Text
        tag = _TitleBlockManager.TextBoxTag.Text
        date1 = _TitleBlockManager.TextBoxFecha.Text
        auth = _TitleBlockManager.TextBoxAutor.Text
        _TitleBlockManager.Close()
    End Sub
    ''' <summary>
    ''' The default file name is the tag when one is set, else PSV-01; a name already chosen is
    ''' kept.
    ''' </summary>
    Private Sub ToolStripButtonSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonSave.Click
        If tag = "" And SaveFileDialog1.FileName = "" Then
            SaveFileDialog1.FileName = "PSV-01.psg"
        ElseIf tag <> "" And SaveFileDialog1.FileName = "" Then
            SaveFileDialog1.FileName = tag & ".psg"
        End If
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Try
            Using MyWriter As New BinaryWriter(New FileStream(SaveFileDialog1.FileName, FileMode.Create))
                ' The header and field order must match CargoArchivo read for read.
                MyWriter.Write("Belvitia GasPSV - Tipo 1")
                MyWriter.Write(W)
                MyWriter.Write(MW)
                MyWriter.Write(T)
                MyWriter.Write(Z)
                MyWriter.Write(k)
                MyWriter.Write(P1)
                ' CDbl(True) is -1 in Visual Basic, and CargoArchivo tests each flag for a
                ' non-zero value, so the round trip holds.
                MyWriter.Write(CDbl(Me.RadioButton10.Checked))
                MyWriter.Write(CDbl(Me.RadioButton16.Checked))
                MyWriter.Write(CDbl(Me.RadioButton21.Checked))
                MyWriter.Write(Pback)
                ' Saved as an index, so reordering the valve types in GasPSV_Load changes what old
                ' files load as.
                MyWriter.Write(CDbl(Me.ComboBoxTipo.SelectedIndex))
                MyWriter.Write(CDbl(Me.CheckBoxRD.Checked))
                MyWriter.Write(cli)
                MyWriter.Write(loc1)
                MyWriter.Write(proy)
                MyWriter.Write(tag)
                MyWriter.Write(date1)
                MyWriter.Write(auth)
            End Using
        Catch ex As Exception
            UnitConversionHelpers.ShowErrorMessage(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Read failures such as a truncated file are raised by CargoArchivo and shown here as one
    ''' message.
    ''' </summary>
    Private Sub ToolStripButtonLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonLoad.Click
        If MsgBox(CommonStrings.GetStringLoad, MsgBoxStyle.YesNo + MsgBoxStyle.Question, OpenFileDialog1.Title) = MsgBoxResult.No Then Exit Sub
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Try
            Call CargoArchivo(OpenFileDialog1.FileName)
        Catch ex As Exception
            UnitConversionHelpers.ShowErrorMessage(ErrorStrings.GetOpenCase)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the fields in exactly the order ToolStripButtonSave_Click writes them. A wrong header
    ''' leaves every field as it was; other read errors propagate to the caller. Closing the reader
    ''' in Finally also closes the FileStream.
    ''' </summary>
    Public Sub CargoArchivo(ByVal archivo As String)
        Dim AccessF As New FileStream(archivo, FileMode.Open, FileAccess.Read)
        Dim MyReader As New BinaryReader(AccessF)
        Try
            If MyReader.ReadString <> "Belvitia GasPSV - Tipo 1" Then
                MsgBox(ErrorStrings.GetOpenCase, MsgBoxStyle.Critical, CommonStrings.GetMsgBoxError)
                MyReader.Close()
                Exit Sub
            End If
            UnitConversionHelpers.ShowScaledOrZero(TextBoxW, ComboBoxW, UnitConversionHelpers.MassFlowUnits, MyReader.ReadDouble, W)
            UnitConversionHelpers.ShowScaledOrZero(TextBoxMW, ComboBoxMW, MolarMassUnits, MyReader.ReadDouble, MW)
            UnitConversionHelpers.ShowTemperatureOrZero(TextBoxT, ComboBoxT, MyReader.ReadDouble, T)
            ' Set as text so Z_TextChanged and K_TextChanged update Z and k.
            Me.TextBoxZ.Text = MyReader.ReadDouble()
            Me.TextBoxK.Text = MyReader.ReadDouble()
            UnitConversionHelpers.ShowPressureOrZero(TextBoxP1, ComboBoxP1, MyReader.ReadDouble, P1)
            ' OP is not saved; these buttons' CheckedChanged handlers set it.
            Me.RadioButton10.Checked = (MyReader.ReadDouble <> 0)
            Me.RadioButton16.Checked = (MyReader.ReadDouble <> 0)
            Me.RadioButton21.Checked = (MyReader.ReadDouble <> 0)
            UnitConversionHelpers.ShowPressureOrZero(TextBoxP2, ComboBoxP2, MyReader.ReadDouble, Pback)
            ' Setting the index restores the valve type stored by the save.
            Me.ComboBoxTipo.SelectedIndex = MyReader.ReadDouble()
            Me.CheckBoxRD.Checked = (MyReader.ReadDouble <> 0)
            cli = MyReader.ReadString()
            loc1 = MyReader.ReadString()
            proy = MyReader.ReadString()
            tag = MyReader.ReadString()
            date1 = MyReader.ReadString()
            auth = MyReader.ReadString()
        Finally
            MyReader.Close()
        End Try
    End Sub
    ''' <summary>
    ''' The print dialog belongs to MainForm and is pointed at this form's document each time.
    ''' </summary>
    Private Sub ToolStripButtonPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonPrint.Click
        MainForm.PrintDialog1.Document = Me.PrintDocument1
        If MainForm.PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.PrintDocument1.Print()
        End If
    End Sub
    ''' <summary>
    ''' PrintReportPage draws the shared header and title block; this method adds the inputs and
    ''' results beneath it.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        UnitConversionHelpers.PrintReportPage(e, PrintStrings.GP_Titulo, cli, loc1, proy, tag, date1, auth)
        e.Graphics.DrawString(PrintStrings._PCODPar, UnitConversionHelpers.BodyUnderlinedFont, Brushes.Black, 30, 88)
        ' Caption and value of each row, 6 mm apart from 96 mm; the results heading is underlined.
        Dim Rows As String(,) = {
            {Me.LabelTipo.Text, Me.ComboBoxTipo.Text},
            {Me.CheckBoxRD.Text, Me.CheckBoxRD.Checked},
            {Me.LabelW.Text, Me.TextBoxW.Text & " " & Me.ComboBoxW.Text},
            {Me.LabelMW.Text, Me.TextBoxMW.Text & " " & Me.ComboBoxMW.Text},
            {Me.LabelT.Text, Me.TextBoxT.Text & " " & Me.ComboBoxT.Text},
            {Me.LabelZ.Text, Me.TextBoxZ.Text},
            {Me.LabelK.Text, Me.TextBoxK.Text},
            {Me.LabelP1.Text, Me.TextBoxP1.Text & " " & Me.ComboBoxP1.Text},
            {Me.LabelOP.Text, OP * 100 & "%"},
            {Me.LabelP2.Text, Me.TextBoxP2.Text & " " & Me.ComboBoxP2.Text},
            {PrintStrings._Res, ""},
            {Me.LabelFlow.Text, Me.TextBoxFlow.Text},
            {Me.LabelAreq.Text, Me.TextBoxAreq.Text & " " & Me.ComboBoxAreq.Text},
            {Me.LabelAorif.Text, Me.TextBoxAorif.Text & " " & Me.ComboBoxAorif.Text},
            {Me.LabelOrif.Text, Me.TextBoxOrif.Text}}
        ' Rows are drawn top to bottom from 96 in the order of the Rows array.
        Dim y As Single = 96
        For i As Integer = 0 To Rows.GetUpperBound(0)
            ' The heading row is found by its caption text. As row 10 it starts at 156, is drawn
            ' at 160, and the next row falls at 168.
            If Rows(i, 0) = PrintStrings._Res Then
                y += 4
                e.Graphics.DrawString(Rows(i, 0), UnitConversionHelpers.BodyUnderlinedFont, Brushes.Black, 30, y)
                y += 2
            Else
                e.Graphics.DrawString(Rows(i, 0), UnitConversionHelpers.BodyFont, Brushes.Black, 30, y)
                e.Graphics.DrawString(Rows(i, 1), UnitConversionHelpers.BodyItalicFont, Brushes.Black, 80, y)
            End If
            y += 6
        Next
    End Sub
    ''' <summary>
    ''' Fills a chosen Excel template with the form's current text and leaves the workbook open for
    ''' the user.
    ''' </summary>
    Private Sub ToolStripButtonXLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonXLS.Click
        Try
            UnitConversionHelpers.ExcelApp = CreateObject("Excel.Application")
        Catch
            Call UnitConversionHelpers.ShowErrorMessage(CommonStrings.GetExcelMissing)
            Exit Sub
        End Try
        ' GetSetting reads the per-user location saved for this form; when none exists it uses
        ' Templates\GasPSV beside the executable.
        MainForm.OpenFileDialogExcel.InitialDirectory = GetSetting("Belvitia", "Ubicaciones", "GasPSV", Application.StartupPath & "\Templates\GasPSV")
        MainForm.OpenFileDialogExcel.FileName = ""
        ' The dialog result is not checked; an empty FileName means nothing was chosen.
        MainForm.OpenFileDialogExcel.ShowDialog()
        If MainForm.OpenFileDialogExcel.FileName <> "" Then
            UnitConversionHelpers.ExcelApp.Workbooks.Open(MainForm.OpenFileDialogExcel.FileName)
            UnitConversionHelpers.ExcelApp.DisplayAlerts = False
            ' Each worksheet gets the text now on the form: {X-T} caption, {X} value, {X-U} unit.
            Dim Fields As String(,) = {
                {"AUTHOR", auth}, {"CLIENT", cli}, {"PROJ", proy}, {"DATE", date1}, {"LOC", loc1},
                {"TAG", tag}, {"POCDP", PrintStrings._PCODPar}, {"RES", PrintStrings._Res},
                {"TY-T", Me.LabelTipo.Text}, {"TY", Me.ComboBoxTipo.Text}, {"RD-T", Me.CheckBoxRD.Text},
                {"RD", Me.CheckBoxRD.Checked}, {"W-T", Me.LabelW.Text}, {"W", Me.TextBoxW.Text},
                {"W-U", Me.ComboBoxW.Text}, {"MW-T", Me.LabelMW.Text}, {"MW", Me.TextBoxMW.Text},
                {"MW-U", Me.ComboBoxMW.Text}, {"T-T", Me.LabelT.Text}, {"T", Me.TextBoxT.Text},
                {"T-U", Me.ComboBoxT.Text}, {"Z-T", Me.LabelZ.Text}, {"Z", Me.TextBoxZ.Text},
                {"K-T", Me.LabelK.Text}, {"K", Me.TextBoxK.Text}, {"P1-T", Me.LabelP1.Text},
                {"P1", Me.TextBoxP1.Text}, {"P1-U", Me.ComboBoxP1.Text}, {"OP-T", Me.LabelOP.Text},
                {"OP", OP * 100}, {"P2-T", Me.LabelP2.Text}, {"P2", Me.TextBoxP2.Text},
                {"P2-U", Me.ComboBoxP2.Text}, {"FLOW-T", Me.LabelFlow.Text},
                {"FLOW", Me.TextBoxFlow.Text}, {"AREQ-T", Me.LabelAreq.Text},
                {"AREQ", Me.TextBoxAreq.Text}, {"AREQ-U", Me.ComboBoxAreq.Text},
                {"AORIF-T", Me.LabelAorif.Text}, {"AORIF", Me.TextBoxAorif.Text},
                {"AORIF-U", Me.ComboBoxAorif.Text}, {"ORIF-T", Me.LabelOrif.Text},
                {"ORIF", Me.TextBoxOrif.Text}}
            ' Each key is wrapped in braces before replacing, so {W} cannot match inside {W-T} or
            ' {W-U}.
            For Each Sheet As Object In UnitConversionHelpers.ExcelApp.ActiveWorkbook.Worksheets
                For i As Integer = 0 To Fields.GetUpperBound(0)
                    Sheet.Cells.Replace("{" & Fields(i, 0) & "}", Fields(i, 1))
                Next
            Next
            ' Alerts come back on and Excel is made visible before the reference is dropped, so
            ' the workbook stays open.
            UnitConversionHelpers.ExcelApp.DisplayAlerts = True
            UnitConversionHelpers.ExcelApp.Visible = True
            UnitConversionHelpers.ExcelApp = Nothing
        Else
            ' Nothing was chosen: the hidden Excel is closed.
            UnitConversionHelpers.ExcelApp.Quit()
            UnitConversionHelpers.ExcelApp = Nothing
        End If
    End Sub
End Class
