Partial Public Class SepRate

    Private Sub SepRate_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The form becomes an MDI child only when the main form is an MDI container; otherwise it
        ' stands alone and needs its own taskbar entry.
        If MainForm.IsMdiContainer Then
            MdiParent = MainForm
            ShowInTaskbar = False
        Else
            ShowInTaskbar = True
        End If

        ' Each unit combo gets the table that its handlers read. The diameter goes first, since
        ' its handler copies its index into the length combos that are already filled.
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxDi, UnitConversionHelpers.DiameterUnits, "Diametro")
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxQg, UnitConversionHelpers.GasFlowUnits, "CaudalGas")
        ' The light and heavy liquid flows share one unit table, so both can be scaled by the same
        ' factor list in FormatQl and FormatQh.
        For Each combo In {ComboBoxQl, ComboBoxQh}
            UnitConversionHelpers.PopulateUnitCombo(combo, UnitConversionHelpers.LiquidFlowUnits, "CaudalLiq")
        Next
        For Each combo In {ComboBoxMug, ComboBoxMul, ComboBoxMuh}
            UnitConversionHelpers.PopulateUnitCombo(combo, UnitConversionHelpers.ViscosityUnits, "Viscosidad")
        Next
        ' Every level and height field, including the interface levels, draws from the same length
        ' table.
        For Each combo In {ComboBoxH, ComboBoxHe, ComboBoxNLL, ComboBoxINLL, ComboBoxHLL, ComboBoxNLL2, ComboBoxLLL, ComboBoxIHLL, ComboBoxINLL2, ComboBoxILLL}
            UnitConversionHelpers.PopulateUnitCombo(combo, UnitConversionHelpers.LengthUnits, "Longitud")
        Next
        ' Density, pressure and temperature use their own fill routines and, below, their own sync
        ' routines, rather than a factor table passed in like viscosity.
        UnitConversionHelpers.PopulateDensityUnits(ComboBoxRhol)
        UnitConversionHelpers.PopulateDensityUnits(ComboBoxRhoh)
        UnitConversionHelpers.PopulatePressureUnits(ComboBoxP)
        UnitConversionHelpers.PopulateTemperatureUnits(ComboBoxT)

        ' The dialogs outlive this form, so their combos and k lists are filled only once.
        If SepRate_ME1.ComboBoxD.Items.Count = 0 Then
            ' The item count of one dialog combo is the only marker for all of these fills, so any
            ' new dialog combo must be filled inside this block or it stays empty.
            For Each combo In {SepRate_ME1.ComboBoxD, SepRate_ME2.ComboBoxH, SepRate_ME2.ComboBoxW, SepRate_ME3.ComboBoxH, SepRate_ME4.ComboBoxX, SepRate_ME4.ComboBoxW, SepRate_ME4.ComboBoxL, SepRate_ME4.ComboBoxWA}
                UnitConversionHelpers.PopulateUnitCombo(combo, UnitConversionHelpers.DiameterUnits, "Diametro")
            Next
            For Each combo In {SepRate_ME1.ComboBoxA, SepRate_ME2.ComboBoxA, SepRate_ME3.ComboBoxA, SepRate_ME4.ComboBoxA}
                UnitConversionHelpers.PopulateUnitCombo(combo, UnitConversionHelpers.AreaUnits, "Area")
            Next
            For Each combo In {SepRate_ME1.ComboBoxk, SepRate_ME2.ComboBoxk, SepRate_ME3.ComboBoxk, SepRate_ME4.ComboBoxk}
                UnitConversionHelpers.PopulateUnitCombo(combo, UnitConversionHelpers.VelocityUnits, "Velocidad")
            Next
            UnitConversionHelpers.PopulateUnitCombo(SepRate_DesignAssistant.ComboBoxQg, UnitConversionHelpers.GasFlowUnits, "CaudalGas")
            UnitConversionHelpers.PopulateUnitCombo(SepRate_DesignAssistant.ComboBoxQl, UnitConversionHelpers.LiquidFlowUnits, "CaudalLiq")
            UnitConversionHelpers.PopulateUnitCombo(SepRate_DesignAssistant.ComboBoxQh, UnitConversionHelpers.LiquidFlowUnits, "CaudalLiq")
            SepRate_MEH.PoblarLista()
            SepRate_MEV.PoblarLista()
        End If

        ' The code compares these items as text, and a case file stores their indexes, so the
        ' order is part of the file format.
        ComboBoxMethod.Items.AddRange({SepRateStrings.GetModoRating(), SepRateStrings.GetModoDiseno()})
        ' Each list starts on its first item: rating mode, two-phase vertical vessel and
        ' horizontal internals.
        ComboBoxMethod.SelectedIndex = 0
        ComboTipoSep.Items.AddRange({SepRateStrings.GetTipoVert2F(), SepRateStrings.GetTipoVert3F(), SepRateStrings.GetTipoHor2F(), SepRateStrings.GetTipoHor3F()})
        ComboTipoSep.SelectedIndex = 0
        ComboBoxME.Items.AddRange({SepRateStrings.GetIntHorizontal(), SepRateStrings.GetIntVertical(), SepRateStrings.GetIntNinguno()})
        ComboBoxME.SelectedIndex = 0

        ' SaveFile writes these strings, and BinaryWriter throws on Nothing.
        Rotulo_Cliente = ""
        Rotulo_Ubicacion = ""
        Rotulo_Proyecto = ""
        Rotulo_Fecha = ""
        Rotulo_Autor = ""
        Rotulo_Tag = ""
    End Sub

    ''' <summary>
    ''' Every edit of the text rereads it into GasSpecificGravity, which VerificacionDatos later
    ''' rejects when it is zero or below.
    ''' </summary>
    Private Sub ParseSG(sender As Object, e As EventArgs) Handles TextBoxSG.TextChanged
        UnitConversionHelpers.ReadNumericInput(TextBoxSG, GasSpecificGravity)
    End Sub

    Private Sub ParseZ(sender As Object, e As EventArgs) Handles TextBoxZ.TextChanged
        UnitConversionHelpers.ReadNumericInput(TextBoxZ, CompressibilityFactor)
    End Sub

    ''' <summary>
    ''' The text box and its unit combo both land here; sender is passed so the helper can tell
    ''' which of the two fired.
    ''' </summary>
    Private Sub SyncRhol(sender As Object, e As EventArgs) Handles TextBoxRhol.TextChanged, ComboBoxRhol.SelectedIndexChanged
        UnitConversionHelpers.SyncDensityField(TextBoxRhol, ComboBoxRhol, sender, Rhol)
    End Sub

    Private Sub SyncRhoh(sender As Object, e As EventArgs) Handles TextBoxRhoh.TextChanged, ComboBoxRhoh.SelectedIndexChanged
        UnitConversionHelpers.SyncDensityField(TextBoxRhoh, ComboBoxRhoh, sender, HeavyLiquidDensity)
    End Sub

    Private Sub SyncMul(sender As Object, e As EventArgs) Handles TextBoxMul.TextChanged, ComboBoxMul.SelectedIndexChanged
        ' Viscosity goes through the generic factor routine, with the viscosity table passed in as
        ' its factors.
        UnitConversionHelpers.SyncFactorField(TextBoxMul, ComboBoxMul, sender, UnitConversionHelpers.ViscosityUnits, Mul)
    End Sub

    Private Sub SyncP(sender As Object, e As EventArgs) Handles TextBoxP.TextChanged, ComboBoxP.SelectedIndexChanged
        UnitConversionHelpers.SyncPressureField(TextBoxP, ComboBoxP, sender, Pressure)
    End Sub

    Private Sub SyncT(sender As Object, e As EventArgs) Handles TextBoxT.TextChanged, ComboBoxT.SelectedIndexChanged
        UnitConversionHelpers.SyncTemperatureField(TextBoxT, ComboBoxT, sender, Temperature)
    End Sub

    ''' <summary>
    ''' Flows are results (they sit under the results heading of the report), so only a unit change
    ''' reaches here; the text is rewritten from GasFlow in the chosen unit, and nothing is parsed
    ''' back.
    ''' </summary>
    Private Sub FormatQg(sender As Object, e As EventArgs) Handles ComboBoxQg.SelectedIndexChanged
        UnitConversionHelpers.WriteScaledOutput(TextBoxQg, ComboBoxQg, UnitConversionHelpers.GasFlowUnits, GasFlow)
    End Sub

    Private Sub FormatQl(sender As Object, e As EventArgs) Handles ComboBoxQl.SelectedIndexChanged
        UnitConversionHelpers.WriteScaledOutput(TextBoxQl, ComboBoxQl, UnitConversionHelpers.LiquidFlowUnits, LightLiquidFlow)
    End Sub

    Private Sub FormatQh(sender As Object, e As EventArgs) Handles ComboBoxQh.SelectedIndexChanged
        UnitConversionHelpers.WriteScaledOutput(TextBoxQh, ComboBoxQh, UnitConversionHelpers.LiquidFlowUnits, HeavyLiquidFlow)
    End Sub

    ''' <summary>
    ''' Lists each missing or invalid input on the messages tab and sets SR_VariableVacia. With
    ''' flag False (design assistant) the vessel geometry, which the assistant writes itself, and
    ''' the heavy liquid are left out.
    ''' </summary>
    Public Sub VerificacionDatos(ByVal flag As Boolean)
        ' ListIfInvalid only ever sets the flag to True, so without this reset one failed check
        ' would block every later run.
        SR_VariableVacia = False
        ' The separator type is matched as display text, so a renamed string in SepRateStrings
        ' changes this test too.
        Dim horizontal As Boolean = ComboTipoSep.SelectedItem = SepRateStrings.GetTipoHor2F() Or ComboTipoSep.SelectedItem = SepRateStrings.GetTipoHor3F()

        ' Every check runs even after one fails, so the messages tab lists all problems at once
        ' rather than only the first.
        ListIfInvalid(GasSpecificGravity <= 0, ErrorStrings.GetSymbolSg())
        ListIfInvalid(CompressibilityFactor <= 0, ErrorStrings.GetSymbolZ())
        ListIfInvalid(Pressure <= 0, ErrorStrings.GetSymbolP())
        ListIfInvalid(Temperature <= 0, ErrorStrings.GetSymbolT())
        ListIfInvalid(GasViscosity <= 0, SepRateStrings.GetErrorMuG())
        ListIfInvalid(Rhol <= 0, SepRateStrings.GetErrorRhoL())
        ListIfInvalid(Mul <= 0, SepRateStrings.GetErrorMuL())
        ListIfInvalid(Taul <= 0, SepRateStrings.GetErrorTauL())
        ' The internals data come from the dialog that OpenMethodDialog opens for this choice.
        Select Case ComboBoxME.SelectedItem
            Case SepRateStrings.GetIntHorizontal()
                ListIfInvalid(If(horizontal, SepRate_ME4.KFactor, SepRate_ME1.KFactor) <= 0, SepRateStrings.GetErrorK())
            Case SepRateStrings.GetIntVertical()
                ListIfInvalid(If(horizontal, SepRate_ME3.KFactor, SepRate_ME2.KFactor) <= 0, SepRateStrings.GetErrorK())
            Case SepRateStrings.GetIntNinguno()
                ListIfInvalid(SepRate_ME5.Dd <= 0, SepRateStrings.GetErrorDb())
        End Select
        ' The design assistant stops here, before the geometry and three-phase checks.
        If flag = False Then Exit Sub

        ListIfInvalid(VesselDiameter <= 0, ErrorStrings.GetSymbolD())
        ListIfInvalid(VesselHeight <= 0, ErrorStrings.GetSymbolH())
        ListIfInvalid(NormalLiquidLevel <= 0, SepRateStrings.GetErrorNll())
        If horizontal Then
            ListIfInvalid(EffectiveLength <= 0, SepRateStrings.GetErrorHe())
            ' A horizontal vessel's level is checked against its diameter, and a vertical vessel's
            ' level against its height. For example, an NLL of 2 m in a 2 m diameter horizontal
            ' drum is listed as an error.
            ListIfInvalid(NormalLiquidLevel >= VesselDiameter, SepRateStrings.GetErrorNllMajD())
        Else
            ListIfInvalid(NormalLiquidLevel >= VesselHeight, SepRateStrings.GetErrorNllMajH())
        End If
        If ComboTipoSep.SelectedItem = SepRateStrings.GetTipoVert3F() Or ComboTipoSep.SelectedItem = SepRateStrings.GetTipoHor3F() Then
            ListIfInvalid(HeavyLiquidDensity <= 0, SepRateStrings.GetErrorRhoH())
            ' The heavy phase must be strictly denser than the light one. Rhol = 800 and Rhoh =
            ' 800 is listed as an error.
            ListIfInvalid(HeavyLiquidDensity <= Rhol, SepRateStrings.GetErrorRhoLh())
            ListIfInvalid(HeavyViscosity <= 0, SepRateStrings.GetErrorMuH())
            ListIfInvalid(HeavyResidenceTime <= 0, SepRateStrings.GetErrorTauH())
            ListIfInvalid(INLL <= 0, SepRateStrings.GetErrorInll())
            ' The interface level must lie between zero and the normal liquid level.
            ListIfInvalid(INLL >= NormalLiquidLevel, SepRateStrings.GetErrorInllMajNll())
        End If
    End Sub

    Private Sub ListIfInvalid(invalid As Boolean, message As String)
        If invalid Then
            ' Image index 2 marks an error entry, as in Terminal_Velocity, where index 0 marks a
            ' result line.
            ListViewMsgs.Items.Add(message, 2)
            SR_VariableVacia = True
        End If
    End Sub

    ''' <summary>
    ''' Settling velocity (m/s) of a droplet of diameter Dd (m) in the gas, all inputs in SI:
    ''' Vt = √(4·g·Dd·(ρl − ρg) / (3·ρg·Cd)), with Cd = 24/Re + 3/√Re + 0.34 and Re = ρg·Dd·Vt/μg,
    ''' repeated from Cd = 0.34 until Vt stops changing.
    ''' </summary>
    Public Function Terminal_Velocity(ByVal Dd As Double, ByVal Rhol As Double, ByVal Rhog As Double, ByVal GasViscosity As Double, ByVal list As ListView) As Double
        ' With Dd = 0 the first pass gives Vt = 0 and Re = 0, so 24/Re would divide by zero. With
        ' Rhol below Rhog the square root has a negative argument. Both cases return 0 with a
        ' message instead.
        If Dd <= 0 Or Rhol <= Rhog Then
            list.Items.Add(SepRateStrings.GetErrorDpVt(), 2)
            Return 0
        End If
        ' The loop starts from the constant term of the drag law, the value Cd tends to at high
        ' Re.
        Dim Cd As Double = 0.34
        Dim Vt, Re As Double
        ' Vt starts at 0, so the first pass converges only when its velocity is itself below the
        ' tolerance.
        For i = 1 To 100
            Dim Vant As Double = Vt
            Vt = Math.Sqrt(4 * UnitConversionHelpers.Gravity * Dd * (Rhol - Rhog) / (3 * Rhog * Cd))
            ' Convergence is an absolute change under 1e-6 m/s between passes; the result is
            ' logged rounded to three places.
            If Math.Abs(Vt - Vant) < 0.000001 Then
                list.Items.Add(SepRateStrings.GetStringVtermOutput() & System.Math.Round(Vt, 3) & " m/s.", 0)
                Return Vt
            End If
            Re = Rhog * Dd * Vt / GasViscosity
            ' Worked value: Re = 100 gives Cd = 0.24 + 0.3 + 0.34 = 0.88, and Re = 1 gives 27.34.
            ' A higher Cd lowers the next Vt.
            Cd = 24 / Re + 3 / Math.Sqrt(Re) + 0.34
        Next
        ' After 100 passes without settling, the error is listed but the last Vt is still
        ' returned, so the caller gets a number either way.
        list.Items.Add(SepRateStrings.GetErrorRe(), 2)
        Return Vt
    End Function

    ''' <summary>
    ''' The label fields are copied into the dialog, edited modally, and read back whatever way the
    ''' dialog was closed.
    ''' </summary>
    Private Sub ConfigurePrintLabel(sender As Object, e As EventArgs) Handles ConfigurePrintLabelToolStripMenuItem.Click
        ProyDet.TextBoxCliente.Text = Rotulo_Cliente
        ProyDet.TextBoxUbicacion.Text = Rotulo_Ubicacion
        ProyDet.TextBoxProyecto.Text = Rotulo_Proyecto
        ProyDet.TextBoxTag.Text = Rotulo_Tag
        ProyDet.TextBoxFecha.Text = Rotulo_Fecha
        ProyDet.TextBoxAutor.Text = Rotulo_Autor
        ProyDet.ShowDialog()
        Rotulo_Cliente = ProyDet.TextBoxCliente.Text
        Rotulo_Ubicacion = ProyDet.TextBoxUbicacion.Text
        Rotulo_Proyecto = ProyDet.TextBoxProyecto.Text
        Rotulo_Tag = ProyDet.TextBoxTag.Text
        Rotulo_Fecha = ProyDet.TextBoxFecha.Text
        Rotulo_Autor = ProyDet.TextBoxAutor.Text
        ProyDet.Dispose()
    End Sub

    ''' <summary>
    ''' The report that Print and Export to Excel share, a row each: placeholder, caption, value
    ''' and unit. A row without a value is a heading.
    ''' </summary>
    Private Function ReportRows() As String(,)
        ' The settling velocity is computed only for the vessel without internals.
        Dim Vt As String = If(ComboBoxME.SelectedItem = SepRateStrings.GetIntNinguno(), Math.Round(TerminalVelocity, 2), "")
        ' Row order is the print order: PrintPage resets the position only at POCDP, RES and VT,
        ' and every other row follows the one above it. The first column is also the placeholder
        ' name that Excel templates must use.
        Return {
            {"POCDP", PrintStrings._PCODPar, Nothing, Nothing},
            {"TY", PrintStrings.SR_Tipo, ComboTipoSep.Text, ""},
            {"ME", LabelME.Text, ComboBoxME.Text, ""},
            {"MET", PrintStrings._MetCal, ComboBoxMethod.Text, ""},
            {"SG", LabelSG.Text, TextBoxSG.Text, ""},
            {"Z", LabelZ.Text, TextBoxZ.Text, ""},
            {"MUG", LabelMug.Text, TextBoxMug.Text, ComboBoxMug.Text},
            {"RHOL", LabelRhol.Text, TextBoxRhol.Text, ComboBoxRhol.Text},
            {"MUL", LabelMul.Text, TextBoxMul.Text, ComboBoxMul.Text},
            {"RHOH", LabelRhoh.Text, TextBoxRhoh.Text, ComboBoxRhoh.Text},
            {"MUH", LabelMuh.Text, TextBoxMuh.Text, ComboBoxMuh.Text},
            {"D", LabelDi.Text, TextBoxDi.Text, ComboBoxDi.Text},
            {"H", LabelH.Text, TextBoxH.Text, ComboBoxH.Text},
            {"HE", LabelHe.Text, TextBoxHe.Text, ComboBoxHe.Text},
            {"P", LabelP.Text, TextBoxP.Text, ComboBoxP.Text},
            {"T", LabelT.Text, TextBoxT.Text, ComboBoxT.Text},
            {"NLL", LabelNLL.Text, TextBoxNLL.Text, ComboBoxNLL.Text},
            {"TAUL", LabelTauL.Text, TextBoxTauL.Text, ""},
            {"INLL", LabelINLL.Text, TextBoxINLL.Text, ComboBoxINLL.Text},
            {"TAUH", LabelTauH.Text, TextBoxTauH.Text, ""},
            {"RES", PrintStrings._Res, Nothing, Nothing},
            {"QG", LabelQg.Text, TextBoxQg.Text, ComboBoxQg.Text},
            {"QL", LabelQl.Text, TextBoxQl.Text, ComboBoxQl.Text},
            {"QH", LabelQh.Text, TextBoxQh.Text, ComboBoxQh.Text},
            {"NOZ", GroupNozz.Text, Nothing, Nothing},
            {"NIN", LabelNozzleIn.Text, TextBoxNozzleIn.Text, ""},
            {"NOL", LabelNozzleOutL.Text, TextBoxNozzleOutL.Text, ""},
            {"NOH", LabelNozzleOutH.Text, TextBoxNozzleOutH.Text, ""},
            {"LEV", GroupBoxLLL.Text, Nothing, Nothing},
            {"HLL", LabelHLL.Text, TextBoxHLL.Text, ComboBoxHLL.Text},
            {"LLL", LabelLLL.Text, TextBoxLLL.Text, ComboBoxLLL.Text},
            {"SURL", LabelSurgeL.Text, TextBoxSurgeL.Text, ""},
            {"HOLL", LabelHoldupL.Text, TextBoxHoldupL.Text, ""},
            {"ILEV", GroupBoxLLH.Text, Nothing, Nothing},
            {"IHLL", LabelIHLL.Text, TextBoxIHLL.Text, ComboBoxIHLL.Text},
            {"ILLL", LabelILLL.Text, TextBoxILLL.Text, ComboBoxILLL.Text},
            {"SURH", LabelSurgeH.Text, TextBoxSurgeH.Text, ""},
            {"HOLH", LabelHoldupH.Text, TextBoxHoldupH.Text, ""},
            {"VT", SepRateStrings.GetStringVt(), Vt, If(Vt = "", "", "m/s")}}
    End Function

    Private Sub PrintReport(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        ' The shared print dialog is bound to this document, so the printer chosen there is the
        ' one Print uses.
        MainForm.PrintDialog1.Document = PrintDocument1
        If MainForm.PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then PrintDocument1.Print()
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        UnitConversionHelpers.PrintReportPage(e, PrintStrings.SR_Titulo, Rotulo_Cliente, Rotulo_Ubicacion, Rotulo_Proyecto, Rotulo_Tag, Rotulo_Fecha, Rotulo_Autor)
        ' Data on the left and results on the right: a caption and, 50 mm further, its value, 6 mm
        ' apart. The long settling velocity caption takes a row of its own below both columns.
        Dim Rows As String(,) = ReportRows()
        Dim x, y As Single
        For i As Integer = 0 To Rows.GetUpperBound(0)
            ' Only the section starts set the position: data at x = 30 and results at x = 120,
            ' both from y = 88, and the velocity row at y = 220. Later headings such as NOZ and
            ' LEV carry on down the current column.
            Select Case Rows(i, 0)
                Case "POCDP", "RES"
                    x = If(Rows(i, 0) = "RES", 120, 30)
                    y = 88
                Case "VT"
                    x = 30
                    y = 220
            End Select
            If Rows(i, 2) Is Nothing Then
                ' A heading starts a section, 4 mm below the last row.
                If y > 88 Then y += 4
                e.Graphics.DrawString(Rows(i, 1), UnitConversionHelpers.BodyUnderlinedFont, Brushes.Black, x, y)
                y += 8
            Else
                e.Graphics.DrawString(Rows(i, 1), UnitConversionHelpers.BodyFont, Brushes.Black, x, y)
                ' Values normally sit 50 to the right of their caption. The velocity value is
                ' placed at a fixed 110 because its caption is longer.
                e.Graphics.DrawString(Rows(i, 2) & " " & Rows(i, 3), UnitConversionHelpers.BodyItalicFont, Brushes.Black, If(Rows(i, 0) = "VT", 110, x + 50), y)
                y += 6
            End If
        Next
    End Sub

    Private Sub ExportToExcel(sender As Object, e As EventArgs) Handles ExportToExcelToolStripMenuItem.Click
        Try
            ' Excel is driven late-bound; CreateObject fails when it is not installed.
            UnitConversionHelpers.ExcelApp = CreateObject("Excel.Application")
        Catch
            UnitConversionHelpers.ShowErrorMessage(CommonStrings.GetExcelMissing())
            Exit Sub
        End Try
        ' The last template folder is read from the per-user VB settings store, with the
        ' Templates\SepRate folder beside the program as the default.
        MainForm.OpenFileDialogExcel.InitialDirectory = GetSetting("Belvitia", "Ubicaciones", "SepRate", Application.StartupPath & "\Templates\SepRate")
        MainForm.OpenFileDialogExcel.FileName = ""
        MainForm.OpenFileDialogExcel.ShowDialog()
        ' FileName was cleared before the dialog opened, so it stays empty only when no file was
        ' chosen.
        If MainForm.OpenFileDialogExcel.FileName <> "" Then
            UnitConversionHelpers.ExcelApp.Workbooks.Open(MainForm.OpenFileDialogExcel.FileName)
            ' Alerts stay off during the replacements, so Excel raises no prompts until they are
            ' done.
            UnitConversionHelpers.ExcelApp.DisplayAlerts = False
            ' Each worksheet gets the text now on the form: {X-T} caption, {X} value, {X-U} unit;
            ' a heading's {X} gets its text.
            Dim Rows As String(,) = ReportRows()
            ' Excel is late-bound, so each sheet is handled as Object and its members are resolved
            ' at run time.
            For Each Sheet As Object In UnitConversionHelpers.ExcelApp.ActiveWorkbook.Worksheets
                With Sheet.Cells
                    .Replace("{AUTHOR}", Rotulo_Autor)
                    .Replace("{CLIENT}", Rotulo_Cliente)
                    .Replace("{PROJ}", Rotulo_Proyecto)
                    .Replace("{DATE}", Rotulo_Fecha)
                    .Replace("{LOC}", Rotulo_Ubicacion)
                    .Replace("{TAG}", Rotulo_Tag)
                    For i As Integer = 0 To Rows.GetUpperBound(0)
                        If Rows(i, 2) Is Nothing Then
                            ' A heading has only one placeholder, {X}, which takes the caption
                            ' text.
                            .Replace("{" & Rows(i, 0) & "}", Rows(i, 1))
                        Else
                            ' The braces keep short keys from matching inside longer ones: {D}
                            ' cannot hit {DATE}, and {NLL} cannot hit {INLL}.
                            .Replace("{" & Rows(i, 0) & "-T}", Rows(i, 1))
                            .Replace("{" & Rows(i, 0) & "}", Rows(i, 2))
                            .Replace("{" & Rows(i, 0) & "-U}", Rows(i, 3))
                        End If
                    Next
                End With
            Next
            UnitConversionHelpers.ExcelApp.DisplayAlerts = True
            ' The filled workbook is handed to the user in a visible Excel. Dropping the reference
            ' leaves that instance open.
            UnitConversionHelpers.ExcelApp.Visible = True
            UnitConversionHelpers.ExcelApp = Nothing
        Else
            ' Nothing was chosen: the hidden Excel is closed.
            UnitConversionHelpers.ExcelApp.Quit()
            UnitConversionHelpers.ExcelApp = Nothing
        End If
    End Sub
End Class
