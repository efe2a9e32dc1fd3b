' Works out the brake power of a multistage gas compressor with intercoolers. The TextChanged
' handlers keep the SI fields in step with each text box and unit combo. ButtonCalc_Click checks
' those fields, raises the stage count until the hottest discharge is cool enough, and gets the
' common stage ratio from StageRatio, which bisects on LastDischarge. It then fills the per-stage
' arrays and the total power W. Those arrays are read again by the print handler. Save and
' CargoArchivo share one binary field order, and the six title strings travel through save, load,
' print and the Excel export.
Imports System.IO

''' <summary>
''' Multistage compressor power form. Pressures are held in absolute pascals, temperatures in
''' kelvin, the gas flow in Sm³/d (15 °C, 101325 Pa) and the power in watts.
''' </summary>
Public Class CompPower
    ''' <summary>
    ''' Written by the TextChanged handlers below, read by ButtonCalc_Click and written to the save
    ''' file in declaration order from Qg to DPis; CargoArchivo refills them in that same order.
    ''' </summary>
    Dim Qg As Double
    Dim SG As Double
    Dim Ps As Double
    Dim Ts As Double
    Dim Pd As Double
    ''' <summary>
    ''' Cp/Cv ratio read from TextBoxCpCv; validation demands more than 1, so the exponent x = (k -
    ''' 1) / k used in the calculation is always positive.
    ''' </summary>
    Dim k As Double
    ''' <summary>
    ''' Isentropic efficiency as a fraction, so 75 % is held as 0.75.
    ''' </summary>
    Dim Eff As Double
    ''' <summary>
    ''' Gas temperature at each intercooler outlet, which is the suction temperature of every stage
    ''' after the first.
    ''' </summary>
    Dim Tis As Double
    ''' <summary>
    ''' Pressure lost in each intercooler, in pascals.
    ''' </summary>
    Dim DPis As Double
    ''' <summary>
    ''' Stage count found by the loop in ButtonCalc_Click, from 1 up to MaximumStages; also sets the
    ''' size of the three stage arrays.
    ''' </summary>
    Dim N As Integer
    ''' <summary>
    ''' Compression ratio, the same in every stage.
    ''' </summary>
    Dim R As Double
    ''' <summary>
    ''' Total brake power in watts, reset and summed over the stages in ButtonCalc_Click;
    ''' Power_TextChanged also routes it through the power unit combo.
    ''' </summary>
    Dim W As Double
    ''' <summary>
    ''' Per stage: discharge pressure and temperature before the cooler, and pressure after it
    ''' (0 for the last stage, which has no intercooler).
    ''' </summary>
    Dim StagePdbic() As Double
    Dim StageTdbic() As Double
    Dim StagePdaic() As Double
    ''' <summary>
    ''' Report title strings, edited through FrmTitles and used by save, load, the printed header
    ''' and the Excel placeholders; Load and New reset them to empty.
    ''' </summary>
    Dim auth As String
    Dim cli As String
    Dim proy As String
    Dim tag As String
    Dim date1 As String
    Dim loc1 As String
    ''' <summary>
    ''' Stages are added while a discharge temperature is above 150 °C, up to this number.
    ''' </summary>
    Const MaximumStages As Integer = 10
    ''' <summary>
    ''' The form docks inside frmPrincipal when that is an MDI container and keeps no taskbar
    ''' button; otherwise it stands alone with its own taskbar entry.
    ''' </summary>
    Private Sub CompPower_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If frmPrincipal.IsMdiContainer Then
            Me.MdiParent = frmPrincipal
            Me.ShowInTaskbar = False
        Else
            Me.ShowInTaskbar = True
        End If
        ' Unit lists must be filled before any value is typed, because the Sync helpers read the
        ' selected unit to convert the text.
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxQg, UnitConversionHelpers.GasFlowUnits, "CaudalGas")
        UnitConversionHelpers.PopulatePressureUnits(ComboBoxPs)
        UnitConversionHelpers.PopulateTemperatureUnits(ComboBoxTs)
        UnitConversionHelpers.PopulatePressureUnits(ComboBoxPd)
        UnitConversionHelpers.PopulateTemperatureUnits(ComboBoxTis)
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxDPis, UnitConversionHelpers.DiffPressureUnits, "PresionDif")
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxPower, UnitConversionHelpers.PowerUnits, "Potencia")
        auth = ""
        cli = ""
        date1 = ""
        proy = ""
        tag = ""
        loc1 = ""
    End Sub
    ''' <summary>
    ''' Wired to both the box and its unit combo, so a typed value and a unit switch go through the
    ''' same helper that keeps Qg and the displayed text consistent.
    ''' </summary>
    Private Sub Qg_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxQg.SelectedIndexChanged, TextBoxQg.TextChanged
        Call UnitConversionHelpers.SyncFactorField(Me.TextBoxQg, Me.ComboBoxQg, sender, UnitConversionHelpers.GasFlowUnits, Qg)
    End Sub
    Private Sub SG_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxSG.TextChanged
        UnitConversionHelpers.ReadNumericInput(Me.TextBoxSG, SG)
    End Sub
    Private Sub Ps_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxPs.SelectedIndexChanged, TextBoxPs.TextChanged
        Call UnitConversionHelpers.SyncPressureField(Me.TextBoxPs, Me.ComboBoxPs, sender, Ps)
    End Sub
    Private Sub Ts_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxTs.SelectedIndexChanged, TextBoxTs.TextChanged
        Call UnitConversionHelpers.SyncTemperatureField(Me.TextBoxTs, Me.ComboBoxTs, sender, Ts)
    End Sub
    Private Sub Pd_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxPd.SelectedIndexChanged, TextBoxPd.TextChanged
        Call UnitConversionHelpers.SyncPressureField(Me.TextBoxPd, Me.ComboBoxPd, sender, Pd)
    End Sub
    Private Sub CpCv_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxCpCv.TextChanged
        UnitConversionHelpers.ReadNumericInput(Me.TextBoxCpCv, k)
    End Sub
    Private Sub Eff_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxEff.TextChanged
        UnitConversionHelpers.ReadPercentInput(Me.TextBoxEff, Eff)
    End Sub
    Private Sub Tis_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxTis.SelectedIndexChanged, TextBoxTis.TextChanged
        Call UnitConversionHelpers.SyncTemperatureField(Me.TextBoxTis, Me.ComboBoxTis, sender, Tis)
    End Sub
    Private Sub DPis_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxDPis.SelectedIndexChanged, TextBoxDPis.TextChanged
        Call UnitConversionHelpers.SyncFactorField(Me.TextBoxDPis, Me.ComboBoxDPis, sender, UnitConversionHelpers.DiffPressureUnits, DPis)
    End Sub
    Private Sub Power_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxPower.SelectedIndexChanged, TextBoxPower.TextChanged
        Call UnitConversionHelpers.SyncFactorField(Me.TextBoxPower, Me.ComboBoxPower, sender, UnitConversionHelpers.PowerUnits, W)
    End Sub
    ''' <summary>
    ''' Clears only the three result boxes, so a stopped calculation leaves no old answer on screen;
    ''' an empty TextBoxN also makes the print handler skip the stage table.
    ''' </summary>
    Private Sub VaciaTextBox()
        Me.TextBoxN.Text = ""
        Me.TextBoxR.Text = ""
        Me.TextBoxPower.Text = ""
    End Sub
    ''' <summary>
    ''' Discharge pressure of the last of a number of stages that all have the ratio r, when each
    ''' intercooler takes DPis off the pressure before the next stage.
    ''' </summary>
    Private Function LastDischarge(ByVal r As Double, ByVal stages As Integer) As Double
        ' Walks the chain stage by stage: each stage multiplies its suction pressure by r, and
        ' every stage but the last loses DPis in its cooler. Example: Ps 100000 Pa, r 2.6, DPis
        ' 10000 Pa, 2 stages gives 260000 - 10000 = 250000, then 250000 × 2.6 = 650000 Pa.
        Dim P As Double = Ps
        For i As Integer = 1 To stages - 1
            P = P * r - DPis
        Next
        Return P * r
    End Function
    ''' <summary>
    ''' The one ratio per stage that brings the last stage to Pd, found by halving an interval. For
    ''' two stages it is the root of Ps r² - DPis r - Pd = 0.
    ''' </summary>
    Private Function StageRatio(ByVal stages As Integer) As Double
        ' Ratio 1 is the lower bound: with Pd above Ps and DPis not negative, LastDischarge(1) is
        ' at most Ps and so below Pd.
        Dim low As Double = 1
        Dim high As Double = 2
        ' Doubles the upper bound until it reaches Pd. Example, 1 stage, Ps 1e5, Pd 1e6: high goes
        ' 2, 4, 8, 16, stopping at 16 because 1.6e6 is not below Pd.
        Do While LastDischarge(high, stages) < Pd
            high = high * 2
        Loop
        ' A hundred halvings cut any starting interval far below double precision, so the midpoint
        ' is the root to rounding; for one stage it equals Pd / Ps.
        For i As Integer = 1 To 100
            If LastDischarge((low + high) / 2, stages) < Pd Then
                low = (low + high) / 2
            Else
                high = (low + high) / 2
            End If
        Next
        Return (low + high) / 2
    End Function
    ''' <summary>
    ''' A pressure as text in the discharge pressure unit.
    ''' </summary>
    Private Function PressureText(ByVal value As Double) As String
        ' A throwaway TextBox lets the shared display helper format the value; the unit is
        ' whatever ComboBoxPd shows at call time, so printing after a unit change shows the stage
        ' pressures in the new unit.
        Dim box As New TextBox
        UnitConversionHelpers.ShowPressureValue(box, ComboBoxPd, value)
        Return box.Text & " " & ComboBoxPd.Text
    End Function
    ''' <summary>
    ''' A temperature as text in the suction temperature unit.
    ''' </summary>
    Private Function TemperatureText(ByVal value As Double) As String
        Dim box As New TextBox
        UnitConversionHelpers.ShowTemperatureValue(box, ComboBoxTs, value)
        Return box.Text & " " & ComboBoxTs.Text
    End Function
    Private Sub ButtonCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCalc.Click
        ListViewMsgs.Items.Clear()
        ListViewMsgs.Items.Add(CompPowerStrings.StringCalculando, 0)
        ' Every input is checked before stopping, so all faulty inputs are listed together in
        ' ListViewMsgs rather than one at a time.
        Dim error1 As Boolean = False
        If Qg <= 0 Then
            ListViewMsgs.Items.Add(CompPowerStrings.ErrorQg, 1)
            error1 = True
        End If
        If SG <= 0 Then
            ListViewMsgs.Items.Add(CompPowerStrings.ErrorSG, 1)
            error1 = True
        End If
        If Ps <= 0 Then
            ListViewMsgs.Items.Add(CompPowerStrings.ErrorPs, 1)
            error1 = True
        End If
        If Ts <= 0 Then
            ListViewMsgs.Items.Add(CompPowerStrings.ErrorTs, 1)
            error1 = True
        End If
        If Pd <= 0 Then
            ListViewMsgs.Items.Add(CompPowerStrings.ErrorPd, 1)
            error1 = True
        End If
        ' With k at 1 the exponent x would be 0, giving r^x - 1 = 0 and zero power; below 1 it
        ' would turn negative.
        If k <= 1 Then
            ListViewMsgs.Items.Add(CompPowerStrings.ErrorCpCv, 1)
            error1 = True
        End If
        ' Efficiency must lie in (0, 1]; zero would divide by zero in the temperature and power
        ' formulas.
        If Eff <= 0 Or Eff > 1 Then
            ListViewMsgs.Items.Add(CompPowerStrings.ErrorEff, 1)
            error1 = True
        End If
        If Tis <= 0 Then
            ListViewMsgs.Items.Add(CompPowerStrings.ErrorTis, 1)
            error1 = True
        End If
        ' An empty box is no pressure drop.
        If DPis < 0 Then
            ListViewMsgs.Items.Add(CompPowerStrings.ErrorDPis, 1)
            error1 = True
        End If
        ' On any fault the results are blanked, a message box repeats the reason and the form
        ' switches to the second tab page before leaving.
        If error1 Then
            ListViewMsgs.Items.Add(CommonStrings.GetMsgStopped & " " & CompPowerStrings.ErrorFaltanDatos, 2)
            VaciaTextBox()
            Call UnitConversionHelpers.ShowErrorMessage(CompPowerStrings.ErrorFaltanDatos)
            TabControl1.SelectTab(1)
            Exit Sub
        End If
        ' Checked separately after the sign checks; the ratio search brackets its root from ratio
        ' 1 upward and needs Pd above Ps.
        If Pd <= Ps Then
            ListViewMsgs.Items.Add(CommonStrings.GetMsgStopped & " " & CompPowerStrings.ErrorPsPd, 2)
            VaciaTextBox()
            Call UnitConversionHelpers.ShowErrorMessage(CompPowerStrings.ErrorPsPd)
            TabControl1.SelectTab(1)
            Exit Sub
        End If
        ' Isentropic exponent (k - 1) / k. A stage with suction temperature T1 discharges at
        ' T1 (1 + (r^x - 1) / Eff). Example: k 1.3, r 2.5515, Eff 0.75 and T1 313.15 K give
        ' x 0.230769, r^x 1.24131 and 313.15 × 1.32175 = 413.90 K.
        Dim x As Double = (k - 1) / k
        ' The first stage takes the gas at Ts, the others at Tis. Stages are added while the
        ' hottest discharge is above 150 °C (423.15 K).
        N = 0
        ' Each pass sizes N stages with one common ratio and tests the hottest discharge. Example,
        ' Ts = Tis = 313.15 K, k 1.3, Eff 0.75, Pd/Ps 6.5, DPis 0: one stage gives 6.5^x = 1.5402
        ' and 538.70 K, too hot; two stages give R 2.5495, R^x 1.24107 and 413.81 K, so N stays 2.
        Do
            N = N + 1
            R = StageRatio(N)
            Dim suctionMax As Double = Ts
            ' From the second stage on, suction is Ts for stage 1 and Tis for the rest; with the
            ' same ratio everywhere, the hottest discharge comes from the hotter of the two
            ' suctions.
            If N > 1 Then suctionMax = Math.Max(Ts, Tis)
            If suctionMax * (1 + (R ^ x - 1) / Eff) <= 423.15 Then Exit Do
            ListViewMsgs.Items.Add(CompPowerStrings.StringEtapas & ": " & N & " - " & CompPowerStrings.StringT150, 2)
            ' At the stage cap the loop ends even though the discharge is still above the limit; a
            ' warning is listed and shown, and the power is still computed with MaximumStages
            ' stages.
            If N = MaximumStages Then
                ListViewMsgs.Items.Add(CompPowerStrings.StringNmax & " (" & MaximumStages & ")", 2)
                Call UnitConversionHelpers.ShowWarningMessage(CompPowerStrings.StringNmax)
                Exit Do
            End If
            ListViewMsgs.Items.Add(CompPowerStrings.StringIncrStages, 0)
        Loop
        ' Mass flow from the standard volume flow at 15 °C and 101325 Pa, with the molar mass
        ' 28.97 SG g/mol. The isentropic head of a stage is R T1 / (MW x) × (r^x - 1) J/kg, and the
        ' brake power is the mass flow times the heads over Eff. For an ideal gas MW cancels out
        ' of the power. Example: 1,000,000 Sm³/d is 489.50 mol/s.
        Dim MW As Double = UnitConversionHelpers.AirMolarMass * SG / 1000
        ' Qg / 86400 turns a daily flow into per second, 101325 / (R × 288.15) is the ideal-gas
        ' molar density at standard conditions, and MW in kg/mol turns moles into mass. Example:
        ' 489.50 mol/s with SG 0.65 (MW 0.0188305 kg/mol) is 9.2175 kg/s.
        Dim massFlow As Double = Qg / 86400 * 101325 / (UnitConversionHelpers.GasConstant * 288.15) * MW
        ' Arrays are rebuilt on every calculation with exactly N entries (0 to N - 1); ReDim
        ' leaves them zeroed, so the last StagePdaic stays 0.
        ReDim StagePdbic(N - 1)
        ReDim StageTdbic(N - 1)
        ReDim StagePdaic(N - 1)
        ' W is reset first because the loop adds each stage's share to it.
        W = 0
        ListViewMsgs.Items.Add(CompPowerStrings.StringEtapas & ": " & N, 0)
        Dim P As Double = Ps
        Dim suction As Double = Ts
        ' P carries the suction pressure and suction the suction temperature from stage to stage.
        ' Example, Ps 100000 Pa, Pd 650000 Pa, DPis 10000 Pa, N 2: R solves 1e5 r² - 1e4 r - 6.5e5
        ' = 0, so R 2.6; stage 1 discharges 260000, leaves the cooler at 250000, and stage 2
        ' discharges 650000.
        For i As Integer = 0 To N - 1
            StagePdbic(i) = P * R
            StageTdbic(i) = suction * (1 + (R ^ x - 1) / Eff)
            ' Isentropic head per stage times mass flow, over Eff; each stage uses its own suction
            ' temperature, so only the first stage uses Ts. Example exponent for R 2.6 and k 1.3:
            ' R^x - 1 = 0.24671.
            W = W + massFlow * UnitConversionHelpers.GasConstant * suction / (MW * x) * (R ^ x - 1) / Eff
            ListViewMsgs.Items.Add(CompPowerStrings.StringEtapa & " " & (i + 1), 0)
            ListViewMsgs.Items.Add(CompPowerStrings.StringCompr & " = " & Math.Round(R, 3), 0)
            ListViewMsgs.Items.Add(CompPowerStrings.StringPdbic & " = " & PressureText(StagePdbic(i)), 0)
            ListViewMsgs.Items.Add(CompPowerStrings.StringTdbic & " = " & TemperatureText(StageTdbic(i)), 0)
            ' Only stages followed by another stage get an intercooler, where the pressure drops
            ' by DPis and the gas is cooled to Tis for the next suction.
            If i < N - 1 Then
                StagePdaic(i) = StagePdbic(i) - DPis
                ListViewMsgs.Items.Add(CompPowerStrings.StringIS & " " & (i + 1) & "-" & (i + 2), 0)
                ListViewMsgs.Items.Add(CompPowerStrings.StringPdaic & " = " & PressureText(StagePdaic(i)), 0)
                P = StagePdaic(i)
                suction = Tis
            End If
        Next
        ' The boxes show N and R rounded to three decimals; the field R keeps full precision for
        ' the stage values.
        Me.TextBoxN.Text = N
        Me.TextBoxR.Text = Math.Round(R, 3)
        ' W is shown in the unit chosen in ComboBoxPower, and the summary line reuses that
        ' displayed text and unit.
        UnitConversionHelpers.ShowScaledValue(TextBoxPower, ComboBoxPower, UnitConversionHelpers.PowerUnits, W)
        ListViewMsgs.Items.Add(CompPowerStrings.StringBrkPwr & " = " & Me.TextBoxPower.Text & " " & Me.ComboBoxPower.Text, 0)
        ListViewMsgs.Items.Add(CompPowerStrings.StringFinalizado, 0)
    End Sub
    Private Sub ToolStripButtonNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonNew.Click
        ' After the user confirms, every TextBox directly inside the two group boxes is emptied,
        ' the message list is cleared and the title strings are reset.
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
        ListViewMsgs.Items.Clear()
        cli = String.Empty
        loc1 = String.Empty
        proy = String.Empty
        tag = String.Empty
        date1 = String.Empty
        auth = String.Empty
    End Sub
    ''' <summary>
    ''' The titles are copied into the shared FrmTitles instance, shown modally and copied back
    ''' whatever button closed it, then that instance is closed.
    ''' </summary>
    Private Sub ToolStripButtonTitle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonTitle.Click
        FrmTitles.TextBoxCliente.Text = cli
        FrmTitles.TextBoxUbicacion.Text = loc1
        FrmTitles.TextBoxProyecto.Text = proy
        FrmTitles.TextBoxTag.Text = tag
        FrmTitles.TextBoxFecha.Text = date1
        FrmTitles.TextBoxAutor.Text = auth
        FrmTitles.ShowDialog()
        cli = FrmTitles.TextBoxCliente.Text
        loc1 = FrmTitles.TextBoxUbicacion.Text
        proy = FrmTitles.TextBoxProyecto.Text
        tag = FrmTitles.TextBoxTag.Text
        date1 = FrmTitles.TextBoxFecha.Text
        auth = FrmTitles.TextBoxAutor.Text
        FrmTitles.Close()
    End Sub
    Private Sub ToolStripButtonSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonSave.Click
        ' The default file name is the tag when one is set, else K-01. A name already chosen is
        ' kept.
        If tag = "" And SaveFileDialog1.FileName = "" Then
            SaveFileDialog1.FileName = "K-01.cpo"
        ElseIf tag <> "" And SaveFileDialog1.FileName = "" Then
            SaveFileDialog1.FileName = tag & ".cpo"
        End If
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Try
            ' FileMode.Create replaces an existing file of the same name; the Using block closes
            ' the stream even when a write fails.
            Using MyWriter As New BinaryWriter(New FileStream(SaveFileDialog1.FileName, FileMode.Create))
                ' The header and field order here must match CargoArchivo read for read.
                MyWriter.Write("Belvitia CompPower - Tipo 1")
                ' Nine doubles in SI units (Eff as a fraction), then the six title strings, each
                ' length-prefixed by BinaryWriter.
                MyWriter.Write(Qg)
                MyWriter.Write(SG)
                MyWriter.Write(Ps)
                MyWriter.Write(Ts)
                MyWriter.Write(Pd)
                MyWriter.Write(k)
                MyWriter.Write(Eff)
                MyWriter.Write(Tis)
                MyWriter.Write(DPis)
                MyWriter.Write(cli)
                MyWriter.Write(loc1)
                MyWriter.Write(proy)
                MyWriter.Write(tag)
                MyWriter.Write(date1)
                MyWriter.Write(auth)
            End Using
        Catch ex As Exception
            ' Any I/O failure is shown as the exception's own message and the file may be left
            ' partly written.
            UnitConversionHelpers.ShowErrorMessage(ex.Message)
        End Try
    End Sub
    Private Sub ToolStripButtonLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonLoad.Click
        If MsgBox(CommonStrings.GetStringLoad, MsgBoxStyle.YesNo + MsgBoxStyle.Question, OpenFileDialog1.Title) = MsgBoxResult.No Then Exit Sub
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Try
            ' Any exception while reading, such as a file that ends too early, ends in the same
            ' generic open-case message.
            Call CargoArchivo(OpenFileDialog1.FileName)
        Catch ex As Exception
            UnitConversionHelpers.ShowErrorMessage(ErrorStrings.GetOpenCase)
        End Try
    End Sub
    Public Sub CargoArchivo(ByVal archivo As String)
        ' Public so a file can also be opened from outside this form. The leading string must
        ' match the save handler's header exactly, or nothing is read.
        Dim AccessF As New FileStream(archivo, FileMode.Open, FileAccess.Read)
        Dim MyReader As New BinaryReader(AccessF)
        Try
            If MyReader.ReadString <> "Belvitia CompPower - Tipo 1" Then
                MsgBox(ErrorStrings.GetOpenCase, MsgBoxStyle.Critical, CommonStrings.GetMsgBoxError)
                MyReader.Close()
                Exit Sub
            End If
            ' Each read happens once per statement, so the reads follow the write order; the
            ' Show...OrZero helpers receive both the value and the field behind the box.
            UnitConversionHelpers.ShowScaledOrZero(TextBoxQg, ComboBoxQg, UnitConversionHelpers.GasFlowUnits, MyReader.ReadDouble, Qg)
            ' SG and k are written straight into their boxes, whose TextChanged handlers then
            ' parse them into the fields.
            Me.TextBoxSG.Text = MyReader.ReadDouble()
            UnitConversionHelpers.ShowPressureOrZero(TextBoxPs, ComboBoxPs, MyReader.ReadDouble, Ps)
            UnitConversionHelpers.ShowTemperatureOrZero(TextBoxTs, ComboBoxTs, MyReader.ReadDouble, Ts)
            UnitConversionHelpers.ShowPressureOrZero(TextBoxPd, ComboBoxPd, MyReader.ReadDouble, Pd)
            Me.TextBoxCpCv.Text = MyReader.ReadDouble()
            ' Saved as a fraction, shown as a percentage.
            Me.TextBoxEff.Text = MyReader.ReadDouble() * 100
            UnitConversionHelpers.ShowTemperatureOrZero(TextBoxTis, ComboBoxTis, MyReader.ReadDouble, Tis)
            UnitConversionHelpers.ShowScaledOrZero(TextBoxDPis, ComboBoxDPis, UnitConversionHelpers.DiffPressureUnits, MyReader.ReadDouble, DPis)
            cli = MyReader.ReadString()
            loc1 = MyReader.ReadString()
            proy = MyReader.ReadString()
            tag = MyReader.ReadString()
            date1 = MyReader.ReadString()
            auth = MyReader.ReadString()
        Finally
            ' Finally closes the reader and its stream on every path, including a failed read.
            MyReader.Close()
        End Try
    End Sub
    Private Sub ToolStripButtonPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonPrint.Click
        ' The main form's print dialog is reused, pointed at this form's document before it is
        ' shown.
        frmPrincipal.PrintDialog1.Document = Me.PrintDocument1
        If frmPrincipal.PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.PrintDocument1.Print()
        End If
    End Sub
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The shared helper draws the page header from the six title strings; everything below is
        ' placed by fixed coordinates.
        UnitConversionHelpers.PrintReportPage(e, PrintStrings.CP_Titulo, cli, loc1, proy, tag, date1, auth)
        e.Graphics.DrawString(PrintStrings._PCODPar, UnitConversionHelpers.BodyUnderlinedFont, Brushes.Black, 30, 88)
        Dim y As Integer = 96
        ' Nine captions at x 30, from y 96 in steps of 6 (96 to 144), line up with the nine value
        ' rows drawn at x 110 below.
        For Each Caption As Label In {LabelQg, LabelSG, LabelPs, LabelTs, LabelPd, LabelCpCv, LabelEff, LabelTis, LabelDPis}
            e.Graphics.DrawString(Caption.Text, UnitConversionHelpers.BodyFont, Brushes.Black, 30, y)
            y = y + 6
        Next
        e.Graphics.DrawString(Me.TextBoxQg.Text & " " & Me.ComboBoxQg.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 110, 96)
        e.Graphics.DrawString(Me.TextBoxSG.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 110, 102)
        e.Graphics.DrawString(Me.TextBoxPs.Text & " " & Me.ComboBoxPs.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 110, 108)
        e.Graphics.DrawString(Me.TextBoxTs.Text & " " & Me.ComboBoxTs.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 110, 114)
        e.Graphics.DrawString(Me.TextBoxPd.Text & " " & Me.ComboBoxPd.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 110, 120)
        e.Graphics.DrawString(Me.TextBoxCpCv.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 110, 126)
        e.Graphics.DrawString(Me.TextBoxEff.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 110, 132)
        e.Graphics.DrawString(Me.TextBoxTis.Text & " " & Me.ComboBoxTis.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 110, 138)
        e.Graphics.DrawString(Me.TextBoxDPis.Text & " " & Me.ComboBoxDPis.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 110, 144)
        e.Graphics.DrawString(PrintStrings._Res, UnitConversionHelpers.BodyUnderlinedFont, Brushes.Black, 30, 154)
        e.Graphics.DrawString(Me.LabelN.Text, UnitConversionHelpers.BodyFont, Brushes.Black, 30, 162)
        e.Graphics.DrawString(Me.TextBoxN.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 110, 162)
        e.Graphics.DrawString(Me.LabelR.Text, UnitConversionHelpers.BodyFont, Brushes.Black, 30, 168)
        e.Graphics.DrawString(Me.TextBoxR.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 110, 168)
        e.Graphics.DrawString(Me.LabelPower.Text, UnitConversionHelpers.BodyFont, Brushes.Black, 30, 174)
        e.Graphics.DrawString(Me.TextBoxPower.Text & " " & Me.ComboBoxPower.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 110, 174)
        ' One row per stage of the last calculation, at most 10 rows, ending above the frame.
        If StagePdbic Is Nothing Or Me.TextBoxN.Text = "" Then Exit Sub
        e.Graphics.DrawString(CompPowerStrings.StringPdbic, UnitConversionHelpers.BodyBoldFont, Brushes.Black, 60, 184)
        e.Graphics.DrawString(CompPowerStrings.StringTdbic, UnitConversionHelpers.BodyBoldFont, Brushes.Black, 105, 184)
        e.Graphics.DrawString(CompPowerStrings.StringPdaic, UnitConversionHelpers.BodyBoldFont, Brushes.Black, 150, 184)
        ' One row per stage at y 190 + 6 i; the cooler pressure is left out for the last stage,
        ' which has none.
        For i As Integer = 0 To UBound(StagePdbic)
            e.Graphics.DrawString(CompPowerStrings.StringEtapa & " " & (i + 1), UnitConversionHelpers.BodyFont, Brushes.Black, 30, 190 + 6 * i)
            e.Graphics.DrawString(PressureText(StagePdbic(i)), UnitConversionHelpers.BodyItalicFont, Brushes.Black, 60, 190 + 6 * i)
            e.Graphics.DrawString(TemperatureText(StageTdbic(i)), UnitConversionHelpers.BodyItalicFont, Brushes.Black, 105, 190 + 6 * i)
            If i < UBound(StagePdbic) Then e.Graphics.DrawString(PressureText(StagePdaic(i)), UnitConversionHelpers.BodyItalicFont, Brushes.Black, 150, 190 + 6 * i)
        Next
    End Sub
    Private Sub ToolStripButtonXLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonXLS.Click
        Try
            ' Excel is started by late binding through COM; if it cannot be created, the export
            ' stops with a message.
            UnitConversionHelpers.ExcelApp = CreateObject("Excel.Application")
        Catch
            Call UnitConversionHelpers.ShowErrorMessage(CommonStrings.GetExcelMissing)
            Exit Sub
        End Try
        ' Last template folder from the per-user settings, defaulting to Templates\CompPower
        ' beside the executable.
        frmPrincipal.OpenFileDialogExcel.InitialDirectory = GetSetting("Belvitia", "Ubicaciones", "CompPower", Application.StartupPath & "\Templates\CompPower")

        ' FileName is emptied first so an empty name after the dialog means nothing was chosen;
        ' the dialog result itself is not read.
        frmPrincipal.OpenFileDialogExcel.FileName = ""

        frmPrincipal.OpenFileDialogExcel.ShowDialog()
        If frmPrincipal.OpenFileDialogExcel.FileName <> "" Then
            UnitConversionHelpers.ExcelApp.Workbooks.Open(frmPrincipal.OpenFileDialogExcel.FileName)
            UnitConversionHelpers.ExcelApp.DisplayAlerts = False
            ' Each placeholder is replaced in every worksheet with the matching label, box text or
            ' unit, so templates may use any subset of them on any sheet.
            For Each Sheet As Object In UnitConversionHelpers.ExcelApp.ActiveWorkbook.Worksheets
                With Sheet.Cells
                    .Replace("{AUTHOR}", auth)
                    .Replace("{CLIENT}", cli)
                    .Replace("{PROJ}", proy)
                    .Replace("{DATE}", date1)
                    .Replace("{LOC}", loc1)
                    .Replace("{TAG}", tag)
                    .Replace("{POCDP}", PrintStrings._PCODPar)

                    .Replace("{QG-T}", Me.LabelQg.Text)
                    .Replace("{QG}", Me.TextBoxQg.Text)
                    .Replace("{QG-U}", Me.ComboBoxQg.Text)
                    .Replace("{SG-T}", Me.LabelSG.Text)
                    .Replace("{SG}", Me.TextBoxSG.Text)
                    .Replace("{PS-T}", Me.LabelPs.Text)
                    .Replace("{PS}", Me.TextBoxPs.Text)
                    .Replace("{PS-U}", Me.ComboBoxPs.Text)
                    .Replace("{TS-T}", Me.LabelTs.Text)
                    .Replace("{TS}", Me.TextBoxTs.Text)
                    .Replace("{TS-U}", Me.ComboBoxTs.Text)
                    .Replace("{PD-T}", Me.LabelPd.Text)
                    .Replace("{PD}", Me.TextBoxPd.Text)
                    .Replace("{PD-U}", Me.ComboBoxPd.Text)
                    .Replace("{K-T}", Me.LabelCpCv.Text)
                    .Replace("{K}", Me.TextBoxCpCv.Text)
                    .Replace("{EFF-T}", Me.LabelEff.Text)
                    .Replace("{EFF}", Me.TextBoxEff.Text)
                    .Replace("{TIS-T}", Me.LabelTis.Text)
                    .Replace("{TIS}", Me.TextBoxTis.Text)
                    .Replace("{TIS-U}", Me.ComboBoxTis.Text)
                    .Replace("{DPIS-T}", Me.LabelDPis.Text)
                    .Replace("{DPIS}", Me.TextBoxDPis.Text)
                    .Replace("{DPIS-U}", Me.ComboBoxDPis.Text)

                    .Replace("{RES}", PrintStrings._Res)
                    .Replace("{N-T}", Me.LabelN.Text)
                    .Replace("{N}", Me.TextBoxN.Text)
                    .Replace("{R-T}", Me.LabelR.Text)
                    .Replace("{R}", Me.TextBoxR.Text)
                    .Replace("{POW-T}", Me.LabelPower.Text)
                    .Replace("{POW}", Me.TextBoxPower.Text)
                    .Replace("{POW-U}", Me.ComboBoxPower.Text)
                End With
            Next
            ' Alerts are on again before Excel is shown, and the reference is dropped so the user
            ' owns the open workbook.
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
