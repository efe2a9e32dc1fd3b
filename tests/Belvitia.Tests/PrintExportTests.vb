Imports System.Drawing.Printing
Imports System.IO
Imports System.Reflection

''' <summary>
''' Print pages and Excel exports of GasDrop, LiqDrop and SteamPSV, run from the main window. A page
''' is drawn on a 100 dpi letter bitmap through the form's PrintDocument (no printer is needed);
''' an export goes through the Excel stand-in (stubs/Excel), which writes the filled CSV workbook
''' into the folder named by BELVITIA_EXCEL_OUT. The cases and their hand calculations are those of
''' GasDropTests, LiqDropTests and SteamTests.
''' </summary>
Public Class PrintExportTests

    ''' <summary>Weymouth, P1 7 bar(a), P2 6 bar(a), Z 0.9, common line of GasDropTests: Q = 70.37 MSm³/d.</summary>
    Private Shared Function GasLine() As GasDrop
        ' Ui.Press clicks the main-window button; the calculator opened is the shared
        ' Forms.GasDrop instance.
        Ui.Press(Forms.MainForm.MetroButtonGasDrop)
        Dim g = Forms.GasDrop
        g.ComboBoxMet.SelectedIndex = 2
        g.ComboBoxEq.SelectedItem = "Weymouth"
        g.ComboBoxP1.SelectedItem = "bar(a)"
        ' boxes and values are paired by index, so both arrays must keep the same length and
        ' order.
        Dim boxes = {g.TextBoxSG, g.TextBoxMu, g.TextBoxCpCv, g.TextBoxT, g.TextBoxD, g.TextBoxL, g.TextBoxEpsilon, g.TextBoxP1, g.TextBoxP2, g.TextBoxZ}
        Dim values = {"0.6", "0.01", "1.3", "15", "4.026", "1000", "0.0457", "7", "6", "0.9"}
        For i = 0 To boxes.Length - 1
            boxes(i).Text = values(i)
        Next
        g.ButtonCalc.PerformClick()
        ' The result is checked here, so every print or export test starts from a known
        ' calculation.
        Assert.Equal("70.37", g.TextBoxQ.Text)
        Return g
    End Function

    ''' <summary>Laminar case of LiqDropTests: P2 = 500000 − 40743.7 − 10·1000·9.80665 = 361189.8 Pa.</summary>
    Private Shared Function LiquidLine() As LiqDrop
        Ui.Press(Forms.MainForm.MetroButtonLiqDrop)
        Dim f = Forms.LiqDrop
        f.ComboBoxMet.SelectedIndex = 1
        ' Three parallel arrays: for each field its unit is set before its value is typed.
        Dim combos = {f.ComboBoxQ, f.ComboBoxP1, f.ComboBoxRho, f.ComboBoxMu, f.ComboBoxD, f.ComboBoxL, f.ComboBoxH, f.ComboBoxEpsilon}
        Dim units = {"m³/h", "kPa(a)", "kg/m³", "cP", "mm", "m", "m", "mm"}
        Dim boxes = {f.TextBoxQ, f.TextBoxP1, f.TextBoxRho, f.TextBoxMu, f.TextBoxD, f.TextBoxL, f.TextBoxH, f.TextBoxEpsilon}
        Dim values = {"36", "500", "1000", "100", "100", "100", "10", "0"}
        For i = 0 To boxes.Length - 1
            combos(i).SelectedItem = units(i)
            boxes(i).Text = values(i)
        Next
        f.ButtonCalc.PerformClick()
        ' 361189.8 Pa is shown in kPa(a) to two decimals: 361.1898 rounds to 361.19.
        Assert.Equal("361.19", f.TextBoxP2.Text)
        Return f
    End Function

    ''' <summary>SteamTests' saturated case: A = 190.4·11500/(1201.325·0.975) = 1869.4 mm² = 2.9 in², orifice M.</summary>
    Private Shared Function SteamValve() As SteamPSV
        Ui.Press(Forms.MainForm.MetroButtonSteamPSV)
        Dim f = Forms.SteamPSV
        f.ComboBoxQ.SelectedItem = "kg/h"
        f.ComboBoxP1.SelectedItem = "bar(g)"
        ' The required area is asked for in in² so the result reads 2.9 rather than mm².
        f.ComboBoxAreq.SelectedItem = "in²"
        f.TextBoxQ.Text = "11500"
        f.TextBoxP1.Text = "10"
        f.TextBoxP2.Text = "0"
        f.TextBoxKsh.Text = "1"
        f.ButtonCalc.PerformClick()
        ' 1869.4 mm² ÷ 645.16 mm² per in² = 2.898, shown to one decimal as 2.9.
        Assert.Equal("2.9", f.TextBoxAreq.Text)
        Return f
    End Function

    ''' <summary>Types tag into the title block dialog that the form's title button opens.</summary>
    Private Shared Sub SetTag(title As ToolStripItem, tag As String)
        ' The handler is queued before the click that opens the dialog; it types the tag and
        ' accepts with OK.
        Ui.WhenShown(Of _TitleBlockManager)(Sub(t)
                                                t.TextBoxTag.Text = tag
                                                t.ButtonOK.PerformClick()
                                            End Sub)
        title.PerformClick()
    End Sub

    ''' <summary>SepRateTests' vertical rating case (Qg 1244.82 MSm³/d, Ql 7.09 m³/h, inlet 6), tagged V-101.</summary>
    Private Shared Function Separator() As SepRate
        ' The separator form is opened and filled by SepRateTests' own helpers, so both tests
        ' share one case.
        Dim f = SepRateTests.Open()
        SepRateTests.FillVertical(f)
        f.ButtonGo.PerformClick()
        Assert.Equal("1244.82", f.TextBoxQg.Text)
        ' The tag is set through the form's print-label menu item and later read back on the page
        ' and in the workbook.
        SetTag(f.ConfigurePrintLabelToolStripMenuItem, "V-101")
        Return f
    End Function

    ''' <summary>Raises the document's PrintPage, as Print does, on a white letter page of 850 × 1100 px.</summary>
    Private Shared Function Page(document As PrintDocument) As Bitmap
        ' 850 × 1100 px at 100 dpi is an 8.5 × 11 inch letter sheet.
        Dim sheet As New Bitmap(850, 1100)
        sheet.SetResolution(100, 100)
        Using g = Graphics.FromImage(sheet)
            g.Clear(Color.White)
            ' Margins of 100 px (one inch) on each side; page bounds are the whole sheet; no
            ' PageSettings is passed.
            Dim e As New PrintPageEventArgs(g, New Rectangle(100, 100, 650, 900), New Rectangle(0, 0, 850, 1100), Nothing)
            ' OnPrintPage is protected, so it is invoked by reflection; this runs the form's
            ' PrintPage handler directly without a print controller.
            GetType(PrintDocument).GetMethod("OnPrintPage", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(document, {e})
            ' The form must draw everything on a single page.
            Assert.False(e.HasMorePages)
        End Using
        Return sheet
    End Function

    ''' <summary>True when every dark pixel of text, drawn alone at (x, y) mm, is dark on the page too.</summary>
    Private Shared Function Shows(sheet As Bitmap, text As String, font As Font, x As Single, y As Single) As Boolean
        ' A reference sheet the same size and resolution as the page, so pixel positions match one
        ' to one.
        Dim alone As New Bitmap(sheet.Width, sheet.Height)
        alone.SetResolution(100, 100)
        Using g = Graphics.FromImage(alone)
            g.Clear(Color.White)
            ' With millimetres as the page unit at 100 dpi, 1 mm is 3.937 px: (58, 39) mm lands at
            ' about (228, 154) px.
            g.PageUnit = GraphicsUnit.Millimeter
            g.DrawString(text, font, Brushes.Black, x, y)
        End Using
        Dim dark = 0
        For py = 0 To alone.Height - 1
            For px = 0 To alone.Width - 1
                ' A red channel below 128 counts as dark, which covers black text and its darker
                ' anti-aliased edge pixels.
                If alone.GetPixel(px, py).R < 128 Then
                    dark += 1
                    ' Any dark reference pixel that is light on the page fails at once. Extra ink
                    ' elsewhere on the page is allowed, so the text matches only if the page drew
                    ' it at the same place in the same font.
                    If sheet.GetPixel(px, py).R >= 128 Then Return False
                End If
            Next
        Next
        ' Requiring dark pixels keeps an empty string, or text drawn off the sheet, from passing
        ' with nothing checked.
        Return dark > 0
    End Function

    ''' <summary>
    ''' Clicks XLS, checks that the template dialog opens in folder, picks name there and returns
    ''' the rows ("a|b|c") of the one workbook that the stand-in writes.
    ''' </summary>
    Private Shared Function Export(xls As ToolStripItem, folder As String, name As String) As List(Of String)
        Dim shown As String = Nothing
        ' The handler reaches the file dialog through the private "owner" field of the shown
        ' window, then reads the folder it opened in from the private "dirComboBox" field; both
        ' are read by reflection.
        Ui.WhenShown("DialogForm", Sub(d)
                                       Dim dialog = d.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d)
                                       shown = GetType(FileDialog).GetField("dirComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog).CurrentFolder
                                   End Sub)
        ' The path the file dialog is to return as the user's choice.
        Ui.FileAnswer = Path.Combine(folder, name)
        ' A fresh temporary folder name that is set only while the click runs, so no other export
        ' writes into it.
        Dim output = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Environment.SetEnvironmentVariable("BELVITIA_EXCEL_OUT", output)
        xls.PerformClick()
        Environment.SetEnvironmentVariable("BELVITIA_EXCEL_OUT", Nothing)
        ' Full paths are compared, so relative forms and trailing separators do not matter.
        Assert.Equal(Path.GetFullPath(folder), Path.GetFullPath(shown))
        Dim rows As New List(Of String)
        ' Single fails if the export wrote no workbook or more than one.
        Using parser As New FileIO.TextFieldParser(Directory.GetFiles(output).Single())
            parser.SetDelimiters(",")
            ' Whitespace is kept, so values and units compare exactly.
            parser.TrimWhiteSpace = False
            Do Until parser.EndOfData
                ' Fields are joined with "|", so a row reads as "label|value|unit", with an empty
                ' last field where there is no unit.
                rows.Add(String.Join("|", parser.ReadFields()))
            Loop
        End Using
        Directory.Delete(output, True)
        ' Every placeholder of the template is one that the export replaces.
        Assert.DoesNotContain(rows, Function(r) r.Contains("{"))
        Return rows
    End Function

    ''' <summary>Runs action on the window thread and then puts the template folder settings back.</summary>
    Private Shared Sub RunKeepingFolders(action As Action)
        ' GetAllSettings gives Nothing when the section holds no keys.
        Dim saved = GetAllSettings("Belvitia", "Ubicaciones")
        Try
            Ui.Run(action)
        Finally
            ' The whole section is deleted and then rewritten, so folders added by the test do not
            ' survive it.
            If GetAllSettings("Belvitia", "Ubicaciones") IsNot Nothing Then DeleteSetting("Belvitia", "Ubicaciones")
            ' The upper bound is -1 when nothing was saved, which skips the loop; a 2 × 2 array
            ' writes rows 0 and 1 as key and value.
            For i = 0 To If(saved Is Nothing, -1, saved.GetUpperBound(0))
                SaveSetting("Belvitia", "Ubicaciones", saved(i, 0), saved(i, 1))
            Next
        End Try
    End Sub

    ''' <summary>A form's template folder as the build copies it beside the program.</summary>
    Private Shared Function Shipped(form As String) As String
        ' Resolved from the test's base directory, so it works from any working directory.
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Templates", form)
    End Function

    <Fact>
    Public Sub GasLinePageShowsTitleAndResult()
        Ui.Run(Sub()
                   Dim g = GasLine()
                   Dim sheet = Page(g.PrintDocument1)
                   ' The title is checked at (58, 39) mm and the result line at (70, 126) mm, each
                   ' in its own font.
                   Assert.True(Shows(sheet, PrintStrings.GD_Titulo, UnitConversionHelpers.TitleFont, 58, 39))
                   ' The client line comes from the shared title block dialog, whatever it
                   ' currently holds.
                   Assert.True(Shows(sheet, Forms._TitleBlockManager.LabelClient.Text, UnitConversionHelpers.BodyBoldFont, 30, 52))
                   Assert.True(Shows(sheet, "70.37 MSm³/d", UnitConversionHelpers.BodyItalicFont, 70, 126))
                   g.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub LiquidLinePageShowsTitleAndResult()
        Ui.Run(Sub()
                   Dim f = LiquidLine()
                   Dim sheet = Page(f.PrintDocument1)
                   Assert.True(Shows(sheet, PrintStrings.LD_Titulo, UnitConversionHelpers.TitleFont, 58, 39))
                   Assert.True(Shows(sheet, "361.19 kPa(a)", UnitConversionHelpers.BodyItalicFont, 70, 126))
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub SteamValvePageShowsTitleAndResult()
        Ui.Run(Sub()
                   Dim f = SteamValve()
                   Dim sheet = Page(f.PrintDocument1)
                   Assert.True(Shows(sheet, PrintStrings.SP_Titulo, UnitConversionHelpers.TitleFont, 58, 39))
                   ' The steam page puts its result lower, at 150 mm, than the two line pages do.
                   Assert.True(Shows(sheet, "2.9 in²", UnitConversionHelpers.BodyItalicFont, 70, 150))
                   f.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub SeparatorPageShowsTitleBlockAndResults()
        Ui.Run(Sub()
                   Dim f = Separator()
                   Dim sheet = Page(f.PrintDocument1)
                   Assert.True(Shows(sheet, PrintStrings.SR_Titulo, UnitConversionHelpers.TitleFont, 58, 39))
                   ' The tag set by Separator must appear in the title block.
                   Assert.True(Shows(sheet, "V-101", UnitConversionHelpers.BodyFont, 70, 70))
                   ' The results make the second column, Qg its first row.
                   Assert.True(Shows(sheet, f.LabelQg.Text, UnitConversionHelpers.BodyFont, 120, 96))
                   Assert.True(Shows(sheet, "1244.82 MSm³/d", UnitConversionHelpers.BodyItalicFont, 170, 96))
                   f.Close()
               End Sub)
    End Sub

    ''' <summary>
    ''' The gas line folder is set in the Templates dialog (opened from the Options page); the dialog
    ''' shows it again when reopened, and XLS opens it.
    ''' </summary>
    <Fact>
    Public Sub GasLineExportUsesTheFolderSetInTemplateFolders()
        ' The shipped template is copied under a new name into a fresh folder, so the export can
        ' only find it through the folder set in the dialog.
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        File.Copy(Path.Combine(Shipped("GasDrop"), "GasDrop.csv"), Path.Combine(folder, "Mine.csv"))
        RunKeepingFolders(Sub()
                              Dim shown As String = Nothing
                              ' Button8 closes the dialog; the reopened dialog shows whether the
                              ' typed folder was kept.
                              Ui.WhenShown(Of _Templates)(Sub(t)
                                                              t.TextBoxGD.Text = folder
                                                              t.Button8.PerformClick()
                                                          End Sub)
                              Ui.Press(Forms.MainForm.MetroButtonTemplLoc)
                              Ui.WhenShown(Of _Templates)(Sub(t)
                                                              shown = t.TextBoxGD.Text
                                                              t.Button8.PerformClick()
                                                          End Sub)
                              Ui.Press(Forms.MainForm.MetroButtonTemplLoc)
                              ' The folder must come back exactly as typed after a reopen.
                              Assert.Equal(folder, shown)
                              Dim g = GasLine()
                              Dim rows = Export(g.ToolStripButtonXLS, folder, "Mine.csv")
                              Assert.Contains(String.Join("|", g.LabelQ.Text, "70.37", "MSm³/d"), rows)
                              Assert.Contains(String.Join("|", g.LabelP2.Text, g.TextBoxP2.Text, g.ComboBoxP2.Text), rows)
                              ' The row for LabelRe has no unit, so its last field is empty.
                              Assert.Contains(String.Join("|", g.LabelRe.Text, g.TextBoxRe.Text, ""), rows)
                              g.Close()
                          End Sub)
        ' The folder is deleted outside RunKeepingFolders, after the window thread is done with
        ' it.
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub LiquidLineExportFillsTheShippedTemplate()
        RunKeepingFolders(Sub()
                              ' Here the folder is saved straight into the settings instead of
                              ' through the Templates dialog.
                              SaveSetting("Belvitia", "Ubicaciones", "LiqDrop", Shipped("LiqDrop"))
                              Dim f = LiquidLine()
                              Dim rows = Export(f.ToolStripButtonXLS, Shipped("LiqDrop"), "LiqDrop.csv")
                              Assert.Contains(String.Join("|", f.LabelP2.Text, "361.19", "kPa(a)"), rows)
                              Assert.Contains(String.Join("|", f.LabelDPf.Text, f.TextBoxDPf.Text, f.ComboBoxDPf.Text), rows)
                              Assert.Contains(String.Join("|", f.LabelRe.Text, f.TextBoxRe.Text, ""), rows)
                              f.Close()
                          End Sub)
    End Sub

    <Fact>
    Public Sub SteamValveExportFillsTheShippedTemplate()
        RunKeepingFolders(Sub()
                              SaveSetting("Belvitia", "Ubicaciones", "SteamPSV", Shipped("SteamPSV"))
                              Dim f = SteamValve()
                              Dim rows = Export(f.ToolStripButtonXLS, Shipped("SteamPSV"), "SteamPSV.csv")
                              Assert.Contains(String.Join("|", f.LabelAreq.Text, "2.9", "in²"), rows)
                              ' The orifice letter row carries no unit.
                              Assert.Contains(String.Join("|", f.LabelOrif.Text, "M", ""), rows)
                              Assert.Contains(String.Join("|", f.LabelOP.Text, "10", "%"), rows)
                              f.Close()
                          End Sub)
    End Sub

    <Fact>
    Public Sub SeparatorExportFillsTheShippedTemplate()
        RunKeepingFolders(Sub()
                              SaveSetting("Belvitia", "Ubicaciones", "SepRate", Shipped("SepRate"))
                              Dim f = Separator()
                              Dim rows = Export(f.ExportToExcelToolStripMenuItem, Shipped("SepRate"), "SepRate.csv")
                              ' The tag row has an empty third field.
                              Assert.Contains("Tag|V-101|", rows)
                              Assert.Contains(String.Join("|", f.LabelQg.Text, "1244.82", "MSm³/d"), rows)
                              Assert.Contains(String.Join("|", f.LabelQl.Text, "7.09", "m³/h"), rows)
                              Assert.Contains(String.Join("|", f.LabelNozzleIn.Text, "6", ""), rows)
                              f.Close()
                          End Sub)
    End Sub

    ''' <summary>
    ''' The cases of EquipmentTests, PumpNpshTests and ReliefValveTests, each tagged, export through
    ''' the templates shipped for them.
    ''' </summary>
    <Fact>
    Public Sub CompressorPumpAndReliefValveExportsFillTheirShippedTemplates()
        RunKeepingFolders(Sub()
                              ' All four folders are set at once; each form is closed before the
                              ' next one is opened.
                              For Each name In {"CompPower", "PumpNPSH", "GasPSV", "LiqPSV"}
                                  SaveSetting("Belvitia", "Ubicaciones", name, Shipped(name))
                              Next
                              Ui.Press(Forms.MainForm.MetroButtonCompPower)
                              Dim c = Forms.CompPower
                              ' The compressor case is typed by the helper from EquipmentTests
                              ' with the arguments "1" and "2", then calculated.
                              EquipmentTests.TypeCompressorCase(c, "1", "2")
                              c.ButtonCalc.PerformClick()
                              SetTag(c.ToolStripButtonTitle, "K-101")
                              Dim rows = Export(c.ToolStripButtonXLS, Shipped("CompPower"), "CompPower.csv")
                              Assert.Contains("Tag|K-101|", rows)
                              Assert.Contains(String.Join("|", c.LabelPower.Text, "1277.31", "kW"), rows)
                              c.Close()

                              ' The triplex pump case comes from PumpNpshTests already calculated,
                              ' so no calculate click is needed here.
                              Dim p = PumpNpshTests.Triplex("3")
                              SetTag(p.ToolStripButtonTitle, "P-101")
                              rows = Export(p.ToolStripButtonXLS, Shipped("PumpNPSH"), "PumpNPSH.csv")
                              Assert.Contains("Tag|P-101|", rows)
                              Assert.Contains(String.Join("|", p.LabelNPSH.Text, "18.39", p.ComboBoxNPSH.Text), rows)
                              p.Close()

                              Dim g = ReliefValveTests.OpenGas(CommonStrings.GetPsvConventional, "0")
                              g.ButtonCalc.PerformClick()
                              SetTag(g.ToolStripButtonTitle, "PSV-101")
                              rows = Export(g.ToolStripButtonXLS, Shipped("GasPSV"), "GasPSV.csv")
                              Assert.Contains("Tag|PSV-101|", rows)
                              ' The area is checked with whatever unit the form's box shows, not a
                              ' fixed one.
                              Assert.Contains(String.Join("|", g.LabelAreq.Text, "2.14", g.ComboBoxAreq.Text), rows)
                              Assert.Contains(String.Join("|", g.LabelOrif.Text, "L", ""), rows)
                              g.Close()

                              ' The liquid valve helper opens the form with "800", "1" and "1";
                              ' the calculation is run here.
                              Dim l = ReliefValveTests.OpenLiquid("800", "1", "1")
                              l.ButtonCalc.PerformClick()
                              SetTag(l.ToolStripButtonTitle, "PSV-102")
                              rows = Export(l.ToolStripButtonXLS, Shipped("LiqPSV"), "LiqPSV.csv")
                              Assert.Contains("Tag|PSV-102|", rows)
                              Assert.Contains(String.Join("|", l.LabelAreq.Text, "0.68", l.ComboBoxAreq.Text), rows)
                              Assert.Contains(String.Join("|", l.LabelOrif.Text, "H", ""), rows)
                              l.Close()
                          End Sub)
    End Sub

End Class
