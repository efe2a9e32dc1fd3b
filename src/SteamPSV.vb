' Sizes a steam pressure relief device from mass flow, set pressure, overpressure, back pressure
' and Ksh. Change handlers pass each text box and unit combo to the shared unit helpers, which
' fill the class fields. ButtonCalc_Click reads only those fields to find relieving pressure, the
' Kd, Kb, Kc and Kn factors, the required area and the first orifice entry at least that large.
' Inputs and the title-block strings go to and from a binary file in one fixed order, and also
' feed the printed page and the spreadsheet template export.
Imports System.IO

Public Class SteamPSV
    ''' <summary>
    ''' Q, P1, Pback and Ksh are never assigned directly in this class, only passed to the helper
    ''' calls in the change handlers, so ButtonCalc_Click sees whatever those calls last left in
    ''' them.
    ''' </summary>
    Dim Q As Double
    Dim P1 As Double
    ''' <summary>
    ''' Relieving pressure, worked out from P1 and OP in ButtonCalc_Click.
    ''' </summary>
    Dim Prelieving As Double
    Dim Pback As Double
    ''' <summary>
    ''' Set only by the three radio-button handlers, so it stays 0 until one runs, and then
    ''' Prelieving equals P1.
    ''' </summary>
    Dim OP As Double
    ''' <summary>
    ''' Kd, Kb, Kc, Kn, Areq and Aorif are recomputed on each calculation and kept only for display.
    ''' </summary>
    Dim Kd As Double
    Dim Kb As Double
    Dim Title As String
    Dim Kc As Double
    Dim Kn As Double
    Dim Ksh As Double
    Dim Areq As Double
    Dim Aorif As Double
    ''' <summary>
    ''' Title-block strings shared by the title dialog, save, load, print and spreadsheet export;
    ''' they start empty on load and on New.
    ''' </summary>
    Dim auth As String
    Dim cli As String
    Dim proy As String
    Dim tag As String
    Dim date1 As String
    Dim loc1 As String
    Private Sub SteamPSV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If frmPrincipal.IsMdiContainer Then
            Me.MdiParent = frmPrincipal
            Me.ShowInTaskbar = False
        Else
            Me.ShowInTaskbar = True
        End If
        ' The advisory message appears each time the form loads, before the combos are filled.
        UnitConversionHelpers.ShowInfoMessage(GasPsvStrings.StringAdvertenciaAPI)
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxQ, UnitConversionHelpers.MassFlowUnits, "CaudalMasico")
        UnitConversionHelpers.PopulatePressureUnits(ComboBoxP1)
        UnitConversionHelpers.PopulatePressureUnits(ComboBoxP2)
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxAreq, UnitConversionHelpers.AreaUnits, "Area")
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxAorif, UnitConversionHelpers.AreaUnits, "Area")
        ComboBoxTipo.Items.Add(CommonStrings.GetPsvConventional)
        ComboBoxTipo.Items.Add(CommonStrings.GetPsvBalanced)
        ComboBoxTipo.Items.Add(CommonStrings.GetPsvPilot)
        ComboBoxTipo.Items.Add(CommonStrings.GetPsvRd)
        ComboBoxTipo.SelectedIndex = 0
        ' Both area combos start on the same index, and Areq_TextChanged keeps them matched
        ' afterwards.
        Me.ComboBoxAorif.SelectedIndex = 3
        Me.ComboBoxAreq.SelectedIndex = 3
        auth = ""
        cli = ""
        date1 = ""
        proy = ""
        tag = ""
        loc1 = ""
    End Sub
    Private Sub Q_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxQ.SelectedIndexChanged, TextBoxQ.TextChanged
        Call UnitConversionHelpers.SyncFactorField(Me.TextBoxQ, Me.ComboBoxQ, sender, UnitConversionHelpers.MassFlowUnits, Q)
    End Sub
    ''' <summary>
    ''' ComboBoxP2 follows ComboBoxP1's index so back pressure uses the set-pressure unit; the count
    ''' check avoids setting an index on a list that is still empty during loading.
    ''' </summary>
    Private Sub P1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxP1.SelectedIndexChanged, TextBoxP1.TextChanged
        Call UnitConversionHelpers.SyncPressureField(Me.TextBoxP1, Me.ComboBoxP1, sender, P1)
        If Me.ComboBoxP2.Items.Count > 0 Then Me.ComboBoxP2.SelectedIndex = Me.ComboBoxP1.SelectedIndex
    End Sub
    ''' <summary>
    ''' The handler runs on any change of the button's Checked state and sets OP without reading
    ''' that state.
    ''' </summary>
    Private Sub OP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton10.CheckedChanged
        OP = 0.1
    End Sub
    Private Sub OP2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton16.CheckedChanged
        OP = 0.16
    End Sub
    Private Sub OP3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton21.CheckedChanged
        OP = 0.21
    End Sub
    ''' <summary>
    ''' Clears the three result boxes so a stopped run does not leave an earlier size on screen.
    ''' </summary>
    Private Sub VaciaTextBox()
        Me.TextBoxAorif.Text = ""
        Me.TextBoxAreq.Text = ""
        Me.TextBoxOrif.Text = ""
    End Sub
    Private Sub ButtonCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCalc.Click
        ' The second argument of each Add is the image index for the message row.
        ListViewMsgs.Items.Clear()
        ListViewMsgs.Items.Add(CommonStrings.GetMsgStarting, 0)
        Dim error1 As Boolean = False
        ' All three checks run before stopping, so every bad input is listed together; Ksh must
        ' lie in (0, 1].
        If Q <= 0 Then
            ListViewMsgs.Items.Add(ErrorStrings.GetSymbolQ, 1)
            error1 = True
        End If
        If P1 <= 0 Then
            ListViewMsgs.Items.Add(ErrorStrings.GetSymbolP, 1)
            error1 = True
        End If
        If Ksh <= 0 Or Ksh > 1 Then
            ListViewMsgs.Items.Add(ErrorStrings.GetSymbolKsh, 1)
            error1 = True
        End If
        If error1 Then
            MsgBox(ErrorStrings.GetMissingData, MsgBoxStyle.Critical, CommonStrings.GetMsgBoxError)
            ListViewMsgs.Items.Add(CommonStrings.GetMsgStopped & " " & ErrorStrings.GetMissingData, 2)
            ' Switches to the second tab of TabControl1 before clearing the results.
            TabControl1.SelectTab(1)
            VaciaTextBox()
            Exit Sub
        End If
        ' Overpressure applies to the gauge part only. Example: P1 = 1,101,325 Pa (1,000,000 Pa
        ' gauge) with OP = 0.1 gives Prelieving = 1,201,325 Pa.
        Prelieving = P1 + (P1 - 101325) * OP
        ' Kd is 0.62 for the RD type and 0.975 for the other three types.
        If ComboBoxTipo.SelectedItem = CommonStrings.GetPsvRd Then
            Kd = 0.62
        Else
            Kd = 0.975
        End If
        ListViewMsgs.Items.Add("Kd = " & Math.Round(Kd, 4), 0)
        ' Only the balanced type derives Kb from back pressure; all other types use Kb = 1.
        If Me.ComboBoxTipo.Text = CommonStrings.GetPsvBalanced Then
            ' Gauge back pressure over gauge set pressure. Example: Pback 301,325 Pa and P1
            ' 1,101,325 Pa give 0.2, so Kb comes from the correlation. Above 0.5 the user has to
            ' type Kb.
            If (Pback - 101325) / (P1 - 101325) <= 0.5 Then
                Kb = FlowCalculations.GetPressureRatioFactor(P1, Pback, OP)
            Else
                ' Non-numeric input is turned into 0 and then rejected, so the run stops with Kb
                ' unusable.
                Dim KbText As String = InputBox(GasPsvStrings.StringPbPsetMayor05, "Kb?")
                If IsNumeric(KbText) Then
                    Kb = KbText
                Else
                    Kb = 0
                End If
                If Kb = 0 Then
                    Call UnitConversionHelpers.ShowErrorMessage(GasPsvStrings.ErrorKbNulo)
                    Exit Sub
                End If
            End If
        Else
            Kb = 1
        End If
        ListViewMsgs.Items.Add("Kb = " & Math.Round(Kb, 4), 0)
        ' With the checkbox ticked, Kc 0.9 lowers the divisor and so raises Areq by about 11%.
        If Me.CheckBoxRD.Checked Then
            Kc = 0.9
        Else
            Kc = 1
        End If
        ListViewMsgs.Items.Add("Kc = " & Math.Round(Kc, 4), 0)
        ' Three bands: up to 10,339,000 Pa Kn is 1; above 22,057,000 Pa the run stops; in between
        ' the correlation applies. Example: Prelieving 15,000,000 Pa gives (414.6 - 1000) / (498.6
        ' - 1061) = -585.4 / -562.4, about 1.041.
        If Prelieving <= 10339000.0 Then
            Kn = 1
            ListViewMsgs.Items.Add("Kn = " & Math.Round(Kn, 4), 0)
        ElseIf Prelieving > 22057000.0 Then
            Call UnitConversionHelpers.ShowErrorMessage(SteamPsvStrings.ErrorKn)
            VaciaTextBox()
            Exit Sub
        ElseIf Prelieving > 10339000.0 Then
            Kn = ((0.02764 * Prelieving / 1000 - 1000) / (0.03324 * Prelieving / 1000 - 1061))
            ListViewMsgs.Items.Add("Kn = " & Math.Round(Kn, 4), 0)
        End If
        ' Q times 3600 gives a per-hour flow, Prelieving/1000 gives kPa, and 0.000001 gives m². Example: Q
        ' = 10, Prelieving = 1,201,325 Pa, Kd 0.975 and the other factors 1 give
        ' 190.4*36000/(1201.325*0.975)*0.000001, about 0.00585 m².
        Areq = 190.4 * Q * 3600 / (Prelieving / 1000 * Kd * Kb * Kc * Kn * Ksh) * 0.000001
        ' Shows Areq through the area unit chosen in ComboBoxAreq.
        UnitConversionHelpers.ShowScaledValue(TextBoxAreq, ComboBoxAreq, UnitConversionHelpers.AreaUnits, Areq)
        ' The RD type stops after the required area, with no orifice lookup.
        If ComboBoxTipo.Text = CommonStrings.GetPsvRd Then
            Me.TextBoxAorif.Text = "N/A (RD)"
            Me.TextBoxOrif.Text = "N/A (RD)"
            Exit Sub
        End If
        Dim i As Integer
        ' Walks OrificeAreas in table order and takes the first entry whose area, scaled by
        ' 0.00064516 (square inches to square metres), is at least Areq. Example: Areq 0.00585 m²
        ' needs an entry of at least about 9.07 in².
        For i = LBound(UnitConversionHelpers.OrificeAreas) To UBound(UnitConversionHelpers.OrificeAreas)
            If UnitConversionHelpers.OrificeAreas(i).Area * 0.00064516 >= Areq Then
                GoTo NoErrorOrif
            End If
        Next i
        ' Reached only when the loop finishes with no entry large enough, so the flow is reported
        ' as too high.
        Call UnitConversionHelpers.ShowErrorMessage(GasPsvStrings.ErrorMuchoCaudal)
        ListViewMsgs.Items.Add(CommonStrings.GetMsgStopped & " " & GasPsvStrings.ErrorMuchoCaudal, 2)
        TabControl1.SelectTab(1)
        VaciaTextBox()
        Exit Sub
' Reached only by the GoTo, so i still indexes the matching entry.
NoErrorOrif:
        Aorif = UnitConversionHelpers.OrificeAreas(i).Area * 0.00064516
        UnitConversionHelpers.ShowScaledValue(TextBoxAorif, ComboBoxAorif, UnitConversionHelpers.AreaUnits, Aorif)
        Me.TextBoxOrif.Text = UnitConversionHelpers.OrificeAreas(i).Letter
        ListViewMsgs.Items.Add(CommonStrings.GetMsgFinished, 0)
    End Sub
    Private Sub P2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxP2.TextChanged, ComboBoxP2.SelectedIndexChanged
        Call UnitConversionHelpers.SyncPressureField(TextBoxP2, Me.ComboBoxP2, sender, Pback)
    End Sub
    ''' <summary>
    ''' Ksh has no unit combo, so the text is read as a plain number.
    ''' </summary>
    Private Sub Ksh_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxKsh.TextChanged
        UnitConversionHelpers.ReadNumericInput(Me.TextBoxKsh, Ksh)
    End Sub
    Private Sub Areq_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxAreq.TextChanged, ComboBoxAreq.SelectedIndexChanged
        Call UnitConversionHelpers.SyncFactorField(Me.TextBoxAreq, Me.ComboBoxAreq, sender, UnitConversionHelpers.AreaUnits, Areq)
        ' Keeps the orifice area in the same unit as the required area.
        If Me.ComboBoxAorif.Items.Count > 0 Then Me.ComboBoxAorif.SelectedIndex = Me.ComboBoxAreq.SelectedIndex
    End Sub
    Private Sub Aorif_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxAorif.TextChanged, ComboBoxAorif.SelectedIndexChanged
        Call UnitConversionHelpers.SyncFactorField(Me.TextBoxAorif, Me.ComboBoxAorif, sender, UnitConversionHelpers.AreaUnits, Aorif)
    End Sub
    Private Sub ToolStripButtonNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonNew.Click
        ' Only text boxes inside GroupBox1 and GroupBox2 are cleared; combos, radio buttons and
        ' the type selection keep their values.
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
    Private Sub ToolStripButtonTitle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonTitle.Click
        ' The default FrmTitles instance is filled from the fields, shown modally and read back
        ' whatever way it was closed, so cancelling still copies its current text.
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
        ' A default name is offered only when the dialog has no name yet, so later saves reuse the
        ' last chosen file.
        If tag = "" And SaveFileDialog1.FileName = "" Then
            SaveFileDialog1.FileName = "PSV-01.pss"
        ElseIf tag <> "" And SaveFileDialog1.FileName = "" Then
            SaveFileDialog1.FileName = tag & ".pss"
        End If
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Try
            ' FileMode.Create overwrites an existing file. CargoArchivo reads the values back in
            ' exactly this order, so any change here must be made there too.
            Using MyWriter As New BinaryWriter(New FileStream(SaveFileDialog1.FileName, FileMode.Create))
                MyWriter.Write("Belvitia SteamPSV - Tipo 1")
                MyWriter.Write(Q)
                MyWriter.Write(P1)
                ' Booleans are stored as doubles: CDbl(True) is -1 and CDbl(False) is 0, and the
                ' loader treats any non-zero value as True.
                MyWriter.Write(CDbl(Me.RadioButton10.Checked))
                MyWriter.Write(CDbl(Me.RadioButton16.Checked))
                MyWriter.Write(CDbl(Me.RadioButton21.Checked))
                MyWriter.Write(Pback)
                MyWriter.Write(Ksh)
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
    Private Sub ToolStripButtonLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonLoad.Click
        ' The open dialog's title doubles as the confirmation box caption.
        If MsgBox(CommonStrings.GetStringLoad, MsgBoxStyle.YesNo + MsgBoxStyle.Question, OpenFileDialog1.Title) = MsgBoxResult.No Then Exit Sub
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Try
            ' Any exception from CargoArchivo, including a file cut short, ends here with the
            ' open-case error; fields read before the failure keep their new values.
            Call CargoArchivo(OpenFileDialog1.FileName)
        Catch ex As Exception
            UnitConversionHelpers.ShowErrorMessage(ErrorStrings.GetOpenCase)
        End Try
    End Sub
    ''' <summary>
    ''' Public, so a file can also be loaded from outside this form.
    ''' </summary>
    Public Sub CargoArchivo(ByVal archivo As String)
        Dim AccessF As New FileStream(archivo, FileMode.Open, FileAccess.Read)
        Dim MyReader As New BinaryReader(AccessF)
        Try
            ' A file whose first string differs from the header written on save is refused before
            ' any field is touched.
            If MyReader.ReadString <> "Belvitia SteamPSV - Tipo 1" Then
                MsgBox(ErrorStrings.GetOpenCase, MsgBoxStyle.Critical, CommonStrings.GetMsgBoxError)
                MyReader.Close()
                Exit Sub
            End If
            ' Each value is read in the order of the save routine and shown through the current
            ' unit combo, which also refills the field.
            UnitConversionHelpers.ShowScaledOrZero(TextBoxQ, ComboBoxQ, UnitConversionHelpers.MassFlowUnits, MyReader.ReadDouble, Q)
            UnitConversionHelpers.ShowPressureOrZero(TextBoxP1, ComboBoxP1, MyReader.ReadDouble, P1)
            ' Setting Checked raises CheckedChanged, which is how OP is restored from the saved
            ' buttons.
            Me.RadioButton10.Checked = (MyReader.ReadDouble <> 0)
            Me.RadioButton16.Checked = (MyReader.ReadDouble <> 0)
            Me.RadioButton21.Checked = (MyReader.ReadDouble <> 0)
            UnitConversionHelpers.ShowPressureOrZero(TextBoxP2, ComboBoxP2, MyReader.ReadDouble, Pback)
            ' Setting the text runs Ksh_TextChanged when it differs, which refills Ksh.
            Me.TextBoxKsh.Text = MyReader.ReadDouble()
            ' The stored double is converted back to an integer index; a value outside the list
            ' would throw and land in the caller's handler.
            Me.ComboBoxTipo.SelectedIndex = MyReader.ReadDouble()
            Me.CheckBoxRD.Checked = (MyReader.ReadDouble <> 0)
            cli = MyReader.ReadString()
            loc1 = MyReader.ReadString()
            proy = MyReader.ReadString()
            tag = MyReader.ReadString()
            date1 = MyReader.ReadString()
            auth = MyReader.ReadString()
        Finally
            ' Runs on the header-mismatch exit as well, so the stream is closed on every path.
            MyReader.Close()
        End Try
    End Sub
    Private Sub ToolStripButtonPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButtonPrint.Click
        ' The print dialog of frmPrincipal is shared, so it is pointed at this form's document
        ' before it is shown.
        frmPrincipal.PrintDialog1.Document = Me.PrintDocument1
        If frmPrincipal.PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.PrintDocument1.Print()
        End If
    End Sub
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The shared helper draws the page heading and title block; the rest of the page lists
        ' inputs, then results, at fixed coordinates.
        UnitConversionHelpers.PrintReportPage(e, PrintStrings.SP_Titulo, cli, loc1, proy, tag, date1, auth)
        e.Graphics.DrawString(PrintStrings._PCODPar, UnitConversionHelpers.BodyUnderlinedFont, Brushes.Black, 30, 88)
        e.Graphics.DrawString(Me.LabelTipo.Text, UnitConversionHelpers.BodyFont, Brushes.Black, 30, 96)
        e.Graphics.DrawString(Me.ComboBoxTipo.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 70, 96)
        e.Graphics.DrawString(Me.CheckBoxRD.Text, UnitConversionHelpers.BodyFont, Brushes.Black, 30, 102)
        ' The Boolean is drawn as its string form, True or False.
        e.Graphics.DrawString(Me.CheckBoxRD.Checked, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 80, 102)
        e.Graphics.DrawString(Me.LabelQ.Text, UnitConversionHelpers.BodyFont, Brushes.Black, 30, 108)
        e.Graphics.DrawString(Me.TextBoxQ.Text & " " & Me.ComboBoxQ.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 70, 108)
        e.Graphics.DrawString(Me.LabelP1.Text, UnitConversionHelpers.BodyFont, Brushes.Black, 30, 114)
        e.Graphics.DrawString(Me.TextBoxP1.Text & " " & Me.ComboBoxP1.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 70, 114)
        e.Graphics.DrawString(Me.LabelOP.Text, UnitConversionHelpers.BodyFont, Brushes.Black, 30, 120)
        ' OP is printed as a percentage, so 0.16 becomes "16%".
        e.Graphics.DrawString(OP * 100 & "%", UnitConversionHelpers.BodyItalicFont, Brushes.Black, 70, 120)
        e.Graphics.DrawString(Me.LabelP2.Text, UnitConversionHelpers.BodyFont, Brushes.Black, 30, 126)
        e.Graphics.DrawString(Me.TextBoxP2.Text & " " & Me.ComboBoxP2.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 70, 126)
        e.Graphics.DrawString(Me.LabelKsh.Text, UnitConversionHelpers.BodyFont, Brushes.Black, 30, 132)
        e.Graphics.DrawString(Me.TextBoxKsh.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 70, 132)
        e.Graphics.DrawString(PrintStrings._Res, UnitConversionHelpers.BodyUnderlinedFont, Brushes.Black, 30, 142)
        e.Graphics.DrawString(Me.LabelAreq.Text, UnitConversionHelpers.BodyFont, Brushes.Black, 30, 150)
        e.Graphics.DrawString(Me.TextBoxAreq.Text & " " & Me.ComboBoxAreq.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 70, 150)
        e.Graphics.DrawString(Me.LabelAorif.Text, UnitConversionHelpers.BodyFont, Brushes.Black, 30, 156)
        e.Graphics.DrawString(Me.TextBoxAorif.Text & " " & Me.ComboBoxAorif.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 70, 156)
        e.Graphics.DrawString(Me.LabelOrif.Text, UnitConversionHelpers.BodyFont, Brushes.Black, 30, 162)
        e.Graphics.DrawString(Me.TextBoxOrif.Text, UnitConversionHelpers.BodyItalicFont, Brushes.Black, 70, 162)
    End Sub
    Private Sub ToolStripButtonXLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonXLS.Click
        Try
            ' Late-bound COM creation; if it fails, the export stops before any dialog opens.
            UnitConversionHelpers.ExcelApp = CreateObject("Excel.Application")
        Catch
            Call UnitConversionHelpers.ShowErrorMessage(CommonStrings.GetExcelMissing)
            Exit Sub
        End Try
        ' The template folder comes from the saved application setting, or the Templates\SteamPSV
        ' folder under the program's startup path when none is stored.
        frmPrincipal.OpenFileDialogExcel.InitialDirectory = GetSetting("Belvitia", "Ubicaciones", "SteamPSV", Application.StartupPath & "\Templates\SteamPSV")

        ' A file name left from an earlier export would open its folder instead of this one.
        frmPrincipal.OpenFileDialogExcel.FileName = ""
        frmPrincipal.OpenFileDialogExcel.ShowDialog()
        If frmPrincipal.OpenFileDialogExcel.FileName <> "" Then
            UnitConversionHelpers.ExcelApp.Workbooks.Open(frmPrincipal.OpenFileDialogExcel.FileName)
            ' Alerts are switched off while the replacements run so Excel does not stop with
            ' prompts, and switched back on afterwards.
            UnitConversionHelpers.ExcelApp.DisplayAlerts = False
            For Each Sheet As Object In UnitConversionHelpers.ExcelApp.ActiveWorkbook.Worksheets
                With Sheet.Cells
                    ' Each placeholder is replaced on every sheet of the opened workbook; each
                    ' name ends in a closing brace, so "{Q}" cannot match inside "{Q-U}".
                    .Replace("{AUTHOR}", auth)
                    .Replace("{CLIENT}", cli)
                    .Replace("{PROJ}", proy)
                    .Replace("{DATE}", date1)
                    .Replace("{LOC}", loc1)
                    .Replace("{TAG}", tag)
                    .Replace("{POCDP}", PrintStrings._PCODPar)

                    .Replace("{TY-T}", Me.LabelTipo.Text)
                    .Replace("{TY}", Me.ComboBoxTipo.Text)
                    .Replace("{RD-T}", Me.CheckBoxRD.Text)
                    ' The checkbox state goes in as True or False.
                    .Replace("{RD}", Me.CheckBoxRD.Checked)
                    .Replace("{Q-T}", Me.LabelQ.Text)
                    .Replace("{Q}", Me.TextBoxQ.Text)
                    .Replace("{Q-U}", Me.ComboBoxQ.Text)

                    .Replace("{P1-T}", Me.LabelP1.Text)
                    .Replace("{P1}", Me.TextBoxP1.Text)
                    .Replace("{P1-U}", Me.ComboBoxP1.Text)
                    .Replace("{OP-T}", Me.LabelOP.Text)
                    ' OP goes in as a percentage number without a sign, so 0.21 gives 21.
                    .Replace("{OP}", OP * 100)
                    .Replace("{P2-T}", Me.LabelP2.Text)
                    .Replace("{P2}", Me.TextBoxP2.Text)
                    .Replace("{P2-U}", Me.ComboBoxP2.Text)
                    .Replace("{KSH-T}", Me.LabelKsh.Text)
                    .Replace("{KSH}", Me.TextBoxKsh.Text)

                    .Replace("{RES}", PrintStrings._Res)
                    .Replace("{AREQ-T}", Me.LabelAreq.Text)
                    .Replace("{AREQ}", Me.TextBoxAreq.Text)
                    .Replace("{AREQ-U}", Me.ComboBoxAreq.Text)
                    .Replace("{AORIF-T}", Me.LabelAorif.Text)
                    .Replace("{AORIF}", Me.TextBoxAorif.Text)
                    .Replace("{AORIF-U}", Me.ComboBoxAorif.Text)
                    .Replace("{ORIF-T}", Me.LabelOrif.Text)
                    .Replace("{ORIF}", Me.TextBoxOrif.Text)
                End With
            Next
            UnitConversionHelpers.ExcelApp.DisplayAlerts = True
            ' The workbook is left open and visible for the user, and only this program's
            ' reference is dropped.
            UnitConversionHelpers.ExcelApp.Visible = True
            UnitConversionHelpers.ExcelApp = Nothing
        Else
            ' Nothing was chosen: the hidden Excel is closed.
            UnitConversionHelpers.ExcelApp.Quit()
            UnitConversionHelpers.ExcelApp = Nothing
        End If
    End Sub
End Class
