' Drives the main window's start-up and the commands behind its menus and tile buttons. At load it
' may run a beta expiry check and an online version check, then restores language, tray and
' colour-style choices from the per-user settings store and copies label texts into the menu
' tooltips. It also fills the shared unit-factor and sizing tables held on UnitConversionHelpers,
' which must be in place before the flow-rate combo setup at the end of the load handler passes
' them on. Most commands are reached through one handler shared by a menu item and a tile button.
' The language and tray handlers keep the menu checkmarks, the language list and the stored
' settings in step.
Imports System.Threading
Imports MetroFramework

Partial Public Class _Root
    Inherits MetroFramework.Forms.MetroForm

    ''' <summary>
    ''' Runs once when the form loads. The order matters: the expiry check can end the application
    ''' before anything else runs, and the unit tables are written before the combo setup that
    ''' consumes them.
    ''' </summary>
    Private Sub _Root_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Cut-off date for the beta build. It is compared against today's date and also appended
        ' to the expiry message.
        Dim target As DateTime = #7/31/2018#

        ' The expiry and version checks run only when both the current user name and domain name
        ' match these exact values. On any other account, load goes straight to initialisation.
        If Environment.UserName = "DevUser" And Environment.UserDomainName = "SAKPESTATION" Then
            ' The comparison is strictly greater, so the cut-off day itself still counts as valid.
            If System.DateTime.Today > target Then
                ' The date is concatenated with its default string conversion, so its format
                ' follows the current culture.
                UnitConversionHelpers.ShowErrorMessage(RootStrings.GetExpiredVersion1() & target & "." & Environment.NewLine & Environment.NewLine & RootStrings.GetExpiredVersion2())
                ' Application.Exit only asks the message loop to close and then returns. Without
                ' the Exit Sub that follows, the rest of the load handler would keep running.
                Application.Exit()
                Exit Sub
            Else
                UnitConversionHelpers.ShowWarningMessage(RootStrings.GetBetaVersion())

                ' This browser is never added to any form. It is used only to fetch the version
                ' page and is disposed at the end of the branch.
                Dim WC_Browser As New WebBrowser
                ' Keeps script errors on the fetched page from popping up dialogs during start-up.
                WC_Browser.ScriptErrorsSuppressed = True
                WC_Browser.Navigate("http://www.calcsuite.example/latestversion.html")
                ' A complete refresh reloads the page from the server, so a cached copy can't hide
                ' a newer version.
                WC_Browser.Refresh(WebBrowserRefreshOption.Completely)

                ' Polls up to 10 times at 500 ms, waiting about 5 seconds at most. DoEvents pumps
                ' the UI message queue so the browser can progress on this thread. Sleep blocks
                ' the UI between pumps.
                For i = 1 To 10
                    Application.DoEvents()
                    Thread.Sleep(500)
                    ' Leaves the loop as soon as the page has finished loading.
                    If WC_Browser.ReadyState = WebBrowserReadyState.Complete Then Exit For
                Next

                ' If the page never reached Complete within the wait, the version check is skipped
                ' silently.
                If WC_Browser.ReadyState = WebBrowserReadyState.Complete Then
                    ' Only a body of exactly 28 characters, the 7-character version followed by the
                    ' 21-character marker text, counts as a valid answer. Any other page, shorter
                    ' ones included, leaves the version check silent.
                    If WC_Browser.Document.Body.InnerText.Length = 28 AndAlso WC_Browser.Document.Body.InnerText.Substring(7, 21) = "BelvitiaLatestVersion" Then   'Si lo cargó correctamente
                        _currentVersion = CInt(Replace(Application.ProductVersion, ".", ""))
                        _latestVersionText = WC_Browser.Document.Body.InnerText.Substring(0, 7)
                        _latestVersion = CInt(Replace(_latestVersionText, ".", ""))
                        ' Only a strictly newer number raises the notice. With 1040 against 1032
                        ' the message appears; equal or older page versions show nothing.
                        If _latestVersion > _currentVersion Then
                            UnitConversionHelpers.ShowInfoMessage(RootStrings.GetOldVersion() & Environment.NewLine & Environment.NewLine & "Current version: " & Application.ProductVersion & Environment.NewLine & Environment.NewLine & "Latest version: " & _latestVersionText)
                        End If
                    End If
                End If
                ' Releases the hidden browser whether or not the page loaded or matched.
                WC_Browser.Dispose()
            End If
        End If
        '############################### (INICIO BLOQUE INICIALIZACIÓN) ###################################################################################################################################

        '############## BLOQUE DE IDIOMA
        Dim strLang As String = GetSetting("Belvitia", "General", "Idioma", "en")
        ' The stored language code comes from GetSetting with "en" as the default. A stored value
        ' other than en, es or pt matches no case, so no menu item is checked and no list item is
        ' selected.
        Select Case strLang
            Case "en"
                ' The list indices 0, 1 and 2 must follow the English, Spanish, Portuguese order
                ' of MetroListViewLang's items. OnLanguageSelected relies on the same order.
                EnglishToolStripMenuItem.Checked = True
                MetroListViewLang.Items.Item(0).Selected = True
            Case "es"
                EspanolToolStripMenuItem.Checked = True
                MetroListViewLang.Items.Item(1).Selected = True
            Case "pt"
                PortuguesToolStripMenuItem.Checked = True
                MetroListViewLang.Items.Item(2).Selected = True
        End Select

        LabelLegales.Text = AboutForm.LabelLegales.Text
        LabelCopy1.Text = AboutForm.LabelCopy1.Text
        LabelCopy2.Text = AboutForm.LabelCopy2.Text
        LabelCopy3.Text = AboutForm.LabelCopy3.Text
        LabelCopy4.Text = AboutForm.LabelCopy4.Text

        '############################# BLOQUE ToolTips
        SepSizeToolStripMenuItem.ToolTipText = MetroLabelSepRate.Text
        ' Each menu item's tooltip is copied from the description label of the matching tile. Both
        ' then show the same text for the culture the form was built with.
        CompPowerToolStripMenuItem.ToolTipText = MetroLabelCompPower.Text
        PumpPowerToolStripMenuItem.ToolTipText = MetroLabelPumpPower.Text
        VesselSizeToolStripMenuItem.ToolTipText = MetroLabelVesselSize.Text
        ExpSizeToolStripMenuItem.ToolTipText = MetroLabelExpSize.Text

        GasDropToolStripMenuItem.ToolTipText = MetroLabelGasDrop.Text
        LiqDropToolStripMenuItem.ToolTipText = MetroLabelLiqDrop.Text
        TwoSizeToolStripMenuItem.ToolTipText = MetroLabelTwoSize.Text
        PumpNPSHToolStripMenuItem.ToolTipText = MetroLabelPumpNPSH.Text

        GasValveToolStripMenuItem.ToolTipText = MetroLabelGasValve.Text
        LiqValveToolStripMenuItem.ToolTipText = MetroLabelLiqValve.Text

        HeaderRateToolStripMenuItem.ToolTipText = MetroLabelHeaderRate.Text
        GasPSVToolStripMenuItem.ToolTipText = MetroLabelGasPSV.Text
        LiqPSVToolStripMenuItem.ToolTipText = MetroLabelLiqPSV.Text
        SteamPSVToolStripMenuItem.ToolTipText = MetroLabelSteamPSV.Text

        ConverseToolStripMenuItem.ToolTipText = MetroLabelUnitConv.Text
        InterpolToolStripMenuItem.ToolTipText = MetroLabelInterpol.Text
        SteamPropertiesToolStripMenuItem.ToolTipText = MetroLabelSteamTable.Text
        ScheduleToolStripMenuItem.ToolTipText = MetroLabelTypicalPiping.Text

        ' The option menu items take their tooltips from the tip labels on the settings tab.
        ShowIndependentWindowsToolStripMenuItem.ToolTipText = MetroLabelMetroUITip.Text
        MinimizeToSystemTrayToolStripMenuItem.ToolTipText = MetroLabelMinSysTrayTip.Text

        ' For these entries the tooltip text comes from the captions of the matching settings
        ' buttons.
        UnidadesToolStripMenuItem.ToolTipText = MetroButtonDefUnits.Text
        IterationToleranceToolStripMenuItem.ToolTipText = MetroButtonIterTol.Text
        TemplatesPathsToolStripMenuItem.ToolTipText = MetroButtonTemplLoc.Text
        LanguageToolStripMenuItem.ToolTipText = MetroLabelLang.Text

        '############################## VERSION
        MetroLabelBelvitia.Text = "Belvitia " & Application.ProductVersion & " (Beta)"

        '############## SELECCION DE ITEM PESTAÑA DE INICIO EN EL TABCONTROL DEL FORMULARIO PRINCIPAL.
        MetroTabControl1.SelectTab(0)
        '############################ ARRAY DE PRESIONES

        UnitConversionHelpers.PressureUnits(0).UnitName = "kgf/cm²"
        ' Each factor is the value of one unit in pascals, for example bar = 100000 and kPa =
        ' 1000. Converting between two entries is therefore value × factor(from) / factor(to): 2
        ' bar is 2 × 100000 / 6894.757 ≈ 29.0 psi. The index order is the order used by every
        ' consumer of the array.
        UnitConversionHelpers.PressureUnits(0).Factor = 98066.5
        UnitConversionHelpers.PressureUnits(1).UnitName = "psi"
        UnitConversionHelpers.PressureUnits(1).Factor = 6894.75729317
        UnitConversionHelpers.PressureUnits(2).UnitName = "bar"
        UnitConversionHelpers.PressureUnits(2).Factor = 100000
        UnitConversionHelpers.PressureUnits(3).UnitName = "atm"
        UnitConversionHelpers.PressureUnits(3).Factor = 101325
        UnitConversionHelpers.PressureUnits(4).UnitName = "kPa"
        UnitConversionHelpers.PressureUnits(4).Factor = 1000
        UnitConversionHelpers.PressureUnits(5).UnitName = "mmH20"
        UnitConversionHelpers.PressureUnits(5).Factor = 9.7968503937
        UnitConversionHelpers.PressureUnits(6).UnitName = "inH20"
        UnitConversionHelpers.PressureUnits(6).Factor = 248.83999999997997
        UnitConversionHelpers.PressureUnits(7).UnitName = "mmHg"
        UnitConversionHelpers.PressureUnits(7).Factor = 133.322368421
        UnitConversionHelpers.PressureUnits(8).UnitName = "inHg"
        UnitConversionHelpers.PressureUnits(8).Factor = 3386.38815789

        '############################ ARRAY DE CAUDALES LÍQUIDOS
        UnitConversionHelpers.LiquidFlowUnits(0).UnitName = "m³/h"
        ' Factors give one unit in m³/s. For example, m³/h is 1/3600 ≈ 0.000278 and l/s is 0.001.
        UnitConversionHelpers.LiquidFlowUnits(0).Factor = 0.0002777777777777778
        UnitConversionHelpers.LiquidFlowUnits(1).UnitName = "m³/d"
        UnitConversionHelpers.LiquidFlowUnits(1).Factor = 1.1574074074074073E-05
        UnitConversionHelpers.LiquidFlowUnits(2).UnitName = "ft³/h"
        UnitConversionHelpers.LiquidFlowUnits(2).Factor = 7.86579072E-06
        UnitConversionHelpers.LiquidFlowUnits(3).UnitName = "ft³/d"
        UnitConversionHelpers.LiquidFlowUnits(3).Factor = 3.2774128000000003E-07
        UnitConversionHelpers.LiquidFlowUnits(4).UnitName = "GPM"
        UnitConversionHelpers.LiquidFlowUnits(4).Factor = 6.30901964E-05
        UnitConversionHelpers.LiquidFlowUnits(5).UnitName = "bbl/h"
        UnitConversionHelpers.LiquidFlowUnits(5).Factor = 4.4163137480000004E-05
        UnitConversionHelpers.LiquidFlowUnits(6).UnitName = "bbl/d"
        UnitConversionHelpers.LiquidFlowUnits(6).Factor = 1.8401307283333336E-06
        UnitConversionHelpers.LiquidFlowUnits(7).UnitName = "l/s"
        UnitConversionHelpers.LiquidFlowUnits(7).Factor = 0.001
        UnitConversionHelpers.LiquidFlowUnits(8).UnitName = "l/min"
        UnitConversionHelpers.LiquidFlowUnits(8).Factor = 1.6666666666666667E-05

        '############################ ARRAY DE CAUDALES GASEOSOS MÁSICOS Y VOLUMÉTRICOS
        UnitConversionHelpers.GasFlowUnits(0).UnitName = "MSm³/d"
        ' Factors are relative to the first entry's scale. MSm³/h is 24 times MSm³/d (24000 vs
        ' 1000), and MSCFD is 28.3168 because a thousand cubic feet is 28.3168 m³. Each N entry is
        ' its S counterpart times the same ratio of about 1.0549, so those pairs have to be edited
        ' together.
        UnitConversionHelpers.GasFlowUnits(0).Factor = 1000
        UnitConversionHelpers.GasFlowUnits(1).UnitName = "MNm³/d"
        UnitConversionHelpers.GasFlowUnits(1).Factor = 1054.914881933004
        UnitConversionHelpers.GasFlowUnits(2).UnitName = "MSm³/h"
        UnitConversionHelpers.GasFlowUnits(2).Factor = 24000
        UnitConversionHelpers.GasFlowUnits(3).UnitName = "MNm³/h"
        UnitConversionHelpers.GasFlowUnits(3).Factor = 25317.957166392094
        UnitConversionHelpers.GasFlowUnits(4).UnitName = "MSCFD"
        UnitConversionHelpers.GasFlowUnits(4).Factor = 28.316846592
        UnitConversionHelpers.GasFlowUnits(5).UnitName = "MSNFD"
        UnitConversionHelpers.GasFlowUnits(5).Factor = 29.871862879314666
        UnitConversionHelpers.GasFlowUnits(6).UnitName = "MSCFH"
        UnitConversionHelpers.GasFlowUnits(6).Factor = 679.604318208
        UnitConversionHelpers.GasFlowUnits(7).UnitName = "MSNFH"
        UnitConversionHelpers.GasFlowUnits(7).Factor = 716.924709103552

        ' Factors give one unit in kg/s, so kg/min is 1/60 and kg/h is 1/3600. The lb entries
        ' scale these by 0.45359237 kg per lb.
        UnitConversionHelpers.MassFlowUnits(0).UnitName = "kg/min"
        UnitConversionHelpers.MassFlowUnits(0).Factor = 0.016666666666666666
        UnitConversionHelpers.MassFlowUnits(1).UnitName = "kg/h"
        UnitConversionHelpers.MassFlowUnits(1).Factor = 0.0002777777777777778
        UnitConversionHelpers.MassFlowUnits(2).UnitName = "kg/d"
        UnitConversionHelpers.MassFlowUnits(2).Factor = 1.1574074074074073E-05
        UnitConversionHelpers.MassFlowUnits(3).UnitName = "lb/min"
        UnitConversionHelpers.MassFlowUnits(3).Factor = 0.007559872833333333
        UnitConversionHelpers.MassFlowUnits(4).UnitName = "lb/h"
        UnitConversionHelpers.MassFlowUnits(4).Factor = 0.00012599788055555556
        UnitConversionHelpers.MassFlowUnits(5).UnitName = "lb/d"
        UnitConversionHelpers.MassFlowUnits(5).Factor = 5.249911689814815E-06

        '############################ ARRAY DE VELOCIDADES
        UnitConversionHelpers.VelocityUnits(0).UnitName = "m/s"
        ' Velocity factors are in m/s. fpm is fps divided by 60: 0.3048 / 60 = 0.00508.
        UnitConversionHelpers.VelocityUnits(0).Factor = 1
        UnitConversionHelpers.VelocityUnits(1).UnitName = "fps"
        UnitConversionHelpers.VelocityUnits(1).Factor = 0.3048
        UnitConversionHelpers.VelocityUnits(2).UnitName = "fpm"
        UnitConversionHelpers.VelocityUnits(2).Factor = 0.00508

        '############################ ARRAY DIÁMETROS
        UnitConversionHelpers.DiameterUnits(0).UnitName = "in"
        ' Diameter factors convert to metres. DimensionUnits below repeats the same two entries
        ' and adds feet at index 2.
        UnitConversionHelpers.DiameterUnits(0).Factor = 0.0254
        UnitConversionHelpers.DiameterUnits(1).UnitName = "mm"
        UnitConversionHelpers.DiameterUnits(1).Factor = 0.001

        UnitConversionHelpers.DimensionUnits(0).UnitName = "in"
        UnitConversionHelpers.DimensionUnits(0).Factor = 0.0254
        UnitConversionHelpers.DimensionUnits(1).UnitName = "mm"
        UnitConversionHelpers.DimensionUnits(1).Factor = 0.001
        UnitConversionHelpers.DimensionUnits(2).UnitName = "ft"
        UnitConversionHelpers.DimensionUnits(2).Factor = 0.3048

        '############################ ARRAY VISCOSIDAD.
        UnitConversionHelpers.ViscosityUnits(0).UnitName = "cP"
        ' Viscosity factors are in Pa·s, where 1 cP equals 0.001 Pa·s.
        UnitConversionHelpers.ViscosityUnits(0).Factor = 0.001
        UnitConversionHelpers.ViscosityUnits(1).UnitName = "Pa.s"
        UnitConversionHelpers.ViscosityUnits(1).Factor = 1

        '############################ ARRAY ÁREAS.
        UnitConversionHelpers.AreaUnits(0).UnitName = "m²"
        ' Area factors are in m². The ft² and in² values are the squares of 0.3048 and 0.0254.
        UnitConversionHelpers.AreaUnits(0).Factor = 1
        UnitConversionHelpers.AreaUnits(1).UnitName = "ft²"
        UnitConversionHelpers.AreaUnits(1).Factor = 0.09290304
        UnitConversionHelpers.AreaUnits(2).UnitName = "mm²"
        UnitConversionHelpers.AreaUnits(2).Factor = 1.0E-06
        UnitConversionHelpers.AreaUnits(3).UnitName = "in²"
        UnitConversionHelpers.AreaUnits(3).Factor = 0.00064516

        '############################ ARRAY VOLÚMENES.
        UnitConversionHelpers.VolumeUnits(0).UnitName = "m³"
        ' Volume factors are in m³. For example, ft³ is 0.3048³ ≈ 0.0283168 and l is 0.001.
        UnitConversionHelpers.VolumeUnits(0).Factor = 1
        UnitConversionHelpers.VolumeUnits(1).UnitName = "ft³"
        UnitConversionHelpers.VolumeUnits(1).Factor = 0.028316846592000004
        UnitConversionHelpers.VolumeUnits(2).UnitName = "gal"
        UnitConversionHelpers.VolumeUnits(2).Factor = 0.003785
        UnitConversionHelpers.VolumeUnits(3).UnitName = "bbl"
        UnitConversionHelpers.VolumeUnits(3).Factor = 0.158987294928
        UnitConversionHelpers.VolumeUnits(4).UnitName = "l"
        UnitConversionHelpers.VolumeUnits(4).Factor = 0.001

        '############################ ARRAY LONGITUDES.
        UnitConversionHelpers.LengthUnits(0).UnitName = "m"
        ' Length factors are in metres.
        UnitConversionHelpers.LengthUnits(0).Factor = 1
        UnitConversionHelpers.LengthUnits(1).UnitName = "ft"
        UnitConversionHelpers.LengthUnits(1).Factor = 0.3048
        UnitConversionHelpers.LengthUnits(2).UnitName = "km"
        UnitConversionHelpers.LengthUnits(2).Factor = 1000.0
        UnitConversionHelpers.LengthUnits(3).UnitName = "mi"
        UnitConversionHelpers.LengthUnits(3).Factor = 1609.344
        UnitConversionHelpers.LengthUnits(4).UnitName = "yd"
        UnitConversionHelpers.LengthUnits(4).Factor = 0.9144

        '############################ ARRAY POTENCIAS.
        UnitConversionHelpers.PowerUnits(0).UnitName = "W"
        ' Power factors are in watts.
        UnitConversionHelpers.PowerUnits(0).Factor = 1
        UnitConversionHelpers.PowerUnits(1).UnitName = "kW"
        UnitConversionHelpers.PowerUnits(1).Factor = 1000.0
        UnitConversionHelpers.PowerUnits(2).UnitName = "HP"
        UnitConversionHelpers.PowerUnits(2).Factor = 745.69987

        '############################ ARRAY MASA.
        UnitConversionHelpers.MassUnits(0).UnitName = "kg"
        ' Mass factors are in kilograms.
        UnitConversionHelpers.MassUnits(0).Factor = 1
        UnitConversionHelpers.MassUnits(1).UnitName = "lb"
        UnitConversionHelpers.MassUnits(1).Factor = 0.45359237

        '############################ ARRAY TENSIONES SUPERFICIALES.
        UnitConversionHelpers.SurfaceTensionUnits(0).UnitName = "dyn/cm"
        ' Surface-tension factors are in N/m, where 1 dyn/cm equals 0.001 N/m.
        UnitConversionHelpers.SurfaceTensionUnits(0).Factor = 0.001
        UnitConversionHelpers.SurfaceTensionUnits(1).UnitName = "N/m"
        UnitConversionHelpers.SurfaceTensionUnits(1).Factor = 1
        UnitConversionHelpers.SurfaceTensionUnits(2).UnitName = "lbf/ft"
        UnitConversionHelpers.SurfaceTensionUnits(2).Factor = 14.593903

        '############################ ARRAY ESPESORES.
        UnitConversionHelpers.ThicknessUnits(0).UnitName = "mm"
        ' Thickness factors are in metres. The order here (mm, ft, in) differs from DiameterUnits
        ' and DimensionUnits, so indices are not interchangeable between these arrays.
        UnitConversionHelpers.ThicknessUnits(0).Factor = 0.001
        UnitConversionHelpers.ThicknessUnits(1).UnitName = "ft"
        UnitConversionHelpers.ThicknessUnits(1).Factor = 0.3048
        UnitConversionHelpers.ThicknessUnits(2).UnitName = "in"
        UnitConversionHelpers.ThicknessUnits(2).Factor = 0.0254

        '###################################### (INICIO BLOQUE MATRICES TUBERÏAS DE PROCESO ACERO CARBONO SEGÚN ASME B36.10M) ########################################
        UnitConversionHelpers.VesselDiameters(0) = 24
        ' Candidate vessel diameters in ascending steps of 6.
        UnitConversionHelpers.VesselDiameters(1) = 30
        UnitConversionHelpers.VesselDiameters(2) = 36
        UnitConversionHelpers.VesselDiameters(3) = 42
        UnitConversionHelpers.VesselDiameters(4) = 48
        UnitConversionHelpers.VesselDiameters(5) = 54
        UnitConversionHelpers.VesselDiameters(6) = 60
        UnitConversionHelpers.VesselDiameters(7) = 66
        ' Candidate vessel lengths in ascending steps of 2.5, from 5 to 25.
        UnitConversionHelpers.VesselLengths(0) = 5
        UnitConversionHelpers.VesselLengths(1) = 7.5
        UnitConversionHelpers.VesselLengths(2) = 10
        UnitConversionHelpers.VesselLengths(3) = 12.5
        UnitConversionHelpers.VesselLengths(4) = 15
        UnitConversionHelpers.VesselLengths(5) = 17.5
        UnitConversionHelpers.VesselLengths(6) = 20
        UnitConversionHelpers.VesselLengths(7) = 22.5
        UnitConversionHelpers.VesselLengths(8) = 25
        'Array de diámetros de tuberías en inch desde 1" a 30"
        UnitConversionHelpers.PipeSizes(0, 0) = 1
        ' Column 0 holds the nominal size in inches for each of the 15 rows.
        UnitConversionHelpers.PipeSizes(1, 0) = 1.5
        UnitConversionHelpers.PipeSizes(2, 0) = 2
        UnitConversionHelpers.PipeSizes(3, 0) = 3
        UnitConversionHelpers.PipeSizes(4, 0) = 4
        UnitConversionHelpers.PipeSizes(5, 0) = 6
        UnitConversionHelpers.PipeSizes(6, 0) = 8
        UnitConversionHelpers.PipeSizes(7, 0) = 10
        UnitConversionHelpers.PipeSizes(8, 0) = 12
        UnitConversionHelpers.PipeSizes(9, 0) = 14
        UnitConversionHelpers.PipeSizes(10, 0) = 16
        UnitConversionHelpers.PipeSizes(11, 0) = 18
        UnitConversionHelpers.PipeSizes(12, 0) = 20
        UnitConversionHelpers.PipeSizes(13, 0) = 24
        UnitConversionHelpers.PipeSizes(14, 0) = 30
        ' Column 1 holds the matching outside diameter in metres; 4" maps to 0.1143 m, which is
        ' 4.5 in. A row index must select both columns together, so any change to a size must
        ' change its diameter in the same row.
        UnitConversionHelpers.PipeSizes(0, 1) = 0.033401
        UnitConversionHelpers.PipeSizes(1, 1) = 0.04826
        UnitConversionHelpers.PipeSizes(2, 1) = 0.060325
        UnitConversionHelpers.PipeSizes(3, 1) = 0.08889999999999999
        UnitConversionHelpers.PipeSizes(4, 1) = 0.1143
        UnitConversionHelpers.PipeSizes(5, 1) = 0.16827499999999998
        UnitConversionHelpers.PipeSizes(6, 1) = 0.219075
        UnitConversionHelpers.PipeSizes(7, 1) = 0.27305
        UnitConversionHelpers.PipeSizes(8, 1) = 0.32384999999999997
        UnitConversionHelpers.PipeSizes(9, 1) = 0.35559999999999997
        UnitConversionHelpers.PipeSizes(10, 1) = 0.4064
        UnitConversionHelpers.PipeSizes(11, 1) = 0.4572
        UnitConversionHelpers.PipeSizes(12, 1) = 0.508
        UnitConversionHelpers.PipeSizes(13, 1) = 0.6095999999999999
        UnitConversionHelpers.PipeSizes(14, 1) = 0.762

        'Array de thk en inch.
        UnitConversionHelpers.PlateThicknesses(0) = 0.1875
        ' Plate thicknesses in inches, strictly ascending across 47 entries. Steps are 1/32 in up
        ' to 0.5 in, then 1/16 in up to 1.5 in, then 1/8 in up to 4 in.
        UnitConversionHelpers.PlateThicknesses(1) = 0.21875
        UnitConversionHelpers.PlateThicknesses(2) = 0.25
        UnitConversionHelpers.PlateThicknesses(3) = 0.28125
        UnitConversionHelpers.PlateThicknesses(4) = 0.3125
        UnitConversionHelpers.PlateThicknesses(5) = 0.34375
        UnitConversionHelpers.PlateThicknesses(6) = 0.375
        UnitConversionHelpers.PlateThicknesses(7) = 0.40625
        UnitConversionHelpers.PlateThicknesses(8) = 0.4375
        UnitConversionHelpers.PlateThicknesses(9) = 0.46875
        UnitConversionHelpers.PlateThicknesses(10) = 0.5
        UnitConversionHelpers.PlateThicknesses(11) = 0.5625
        UnitConversionHelpers.PlateThicknesses(12) = 0.625
        UnitConversionHelpers.PlateThicknesses(13) = 0.6875
        UnitConversionHelpers.PlateThicknesses(14) = 0.75
        UnitConversionHelpers.PlateThicknesses(15) = 0.8125
        UnitConversionHelpers.PlateThicknesses(16) = 0.875
        UnitConversionHelpers.PlateThicknesses(17) = 0.9375
        UnitConversionHelpers.PlateThicknesses(18) = 1
        UnitConversionHelpers.PlateThicknesses(19) = 1.0625
        UnitConversionHelpers.PlateThicknesses(20) = 1.125
        UnitConversionHelpers.PlateThicknesses(21) = 1.1875
        UnitConversionHelpers.PlateThicknesses(22) = 1.25
        UnitConversionHelpers.PlateThicknesses(23) = 1.3125
        UnitConversionHelpers.PlateThicknesses(24) = 1.375
        UnitConversionHelpers.PlateThicknesses(25) = 1.4375
        UnitConversionHelpers.PlateThicknesses(26) = 1.5
        UnitConversionHelpers.PlateThicknesses(27) = 1.625
        UnitConversionHelpers.PlateThicknesses(28) = 1.75
        UnitConversionHelpers.PlateThicknesses(29) = 1.875
        UnitConversionHelpers.PlateThicknesses(30) = 2
        UnitConversionHelpers.PlateThicknesses(31) = 2.125
        UnitConversionHelpers.PlateThicknesses(32) = 2.25
        UnitConversionHelpers.PlateThicknesses(33) = 2.375
        UnitConversionHelpers.PlateThicknesses(34) = 2.5
        UnitConversionHelpers.PlateThicknesses(35) = 2.625
        UnitConversionHelpers.PlateThicknesses(36) = 2.75
        UnitConversionHelpers.PlateThicknesses(37) = 2.875
        UnitConversionHelpers.PlateThicknesses(38) = 3
        UnitConversionHelpers.PlateThicknesses(39) = 3.125
        UnitConversionHelpers.PlateThicknesses(40) = 3.25
        UnitConversionHelpers.PlateThicknesses(41) = 3.375
        UnitConversionHelpers.PlateThicknesses(42) = 3.5
        UnitConversionHelpers.PlateThicknesses(43) = 3.625
        UnitConversionHelpers.PlateThicknesses(44) = 3.75
        UnitConversionHelpers.PlateThicknesses(45) = 3.875
        UnitConversionHelpers.PlateThicknesses(46) = 4

        '###################################### (FIN BLOQUE MATRICES TUBERÏAS DE PROCESO ACERO CARBONO SEGÚN ASME B36.10M).

        '############################ ARRAY ÁREAS DE ORIFICIOS.
        UnitConversionHelpers.OrificeAreas(0).Area = 0.11
        ' Each entry pairs an orifice letter with its area, sorted by ascending area from D to T.
        ' Letter and area at an index must stay together.
        UnitConversionHelpers.OrificeAreas(0).Letter = "D"
        UnitConversionHelpers.OrificeAreas(1).Area = 0.196
        UnitConversionHelpers.OrificeAreas(1).Letter = "E"
        UnitConversionHelpers.OrificeAreas(2).Area = 0.307
        UnitConversionHelpers.OrificeAreas(2).Letter = "F"
        UnitConversionHelpers.OrificeAreas(3).Area = 0.503
        UnitConversionHelpers.OrificeAreas(3).Letter = "G"
        UnitConversionHelpers.OrificeAreas(4).Area = 0.785
        UnitConversionHelpers.OrificeAreas(4).Letter = "H"
        UnitConversionHelpers.OrificeAreas(5).Area = 1.287
        UnitConversionHelpers.OrificeAreas(5).Letter = "J"
        UnitConversionHelpers.OrificeAreas(6).Area = 1.838
        UnitConversionHelpers.OrificeAreas(6).Letter = "K"
        UnitConversionHelpers.OrificeAreas(7).Area = 2.853
        UnitConversionHelpers.OrificeAreas(7).Letter = "L"
        UnitConversionHelpers.OrificeAreas(8).Area = 3.6
        UnitConversionHelpers.OrificeAreas(8).Letter = "M"
        UnitConversionHelpers.OrificeAreas(9).Area = 4.34
        UnitConversionHelpers.OrificeAreas(9).Letter = "N"
        UnitConversionHelpers.OrificeAreas(10).Area = 6.38
        UnitConversionHelpers.OrificeAreas(10).Letter = "P"
        UnitConversionHelpers.OrificeAreas(11).Area = 11.05
        UnitConversionHelpers.OrificeAreas(11).Letter = "Q"
        UnitConversionHelpers.OrificeAreas(12).Area = 16
        UnitConversionHelpers.OrificeAreas(12).Letter = "R"
        UnitConversionHelpers.OrificeAreas(13).Area = 26
        UnitConversionHelpers.OrificeAreas(13).Letter = "T"

        '###################################### BLOQUE DE CONFIGURACION GENERAL
        'Toma la configuración del checkbox del tray (MetroToggleMinSysTray) y la del Tooltray (MinimizeToSystemTrayToolStripMenuItem), y las iguala.
        MinimizeToSystemTrayToolStripMenuItem.Checked = CBool(GetSetting("Belvitia", "General", "MinimizarBarraTareas", "0"))
        ' The toggle and the menu item read the same stored value, defaulting to "0" (False), so
        ' both start in agreement. A stored value that CBool cannot parse raises an exception
        ' during load.
        MetroToggleMinSysTray.Checked = CBool(GetSetting("Belvitia", "General", "MinimizarBarraTareas", "0"))

        '##### Color de Metro Personalizado.
        UsarMetroUI()

        '##################### FIN BLOQUE DE CONFIGURACION GENERAL.

        '######## USARÁ la paleta de colores seleccionada anteriormente por el usuario → básicamente, para el Form principal y los caption (title) bar de los Forms.

        Me.StyleManager = MetroStyleManager1
        ' The default is CStr of the enum, which gives its numeric text. CType from a string to
        ' the enum converts through that number, so the setting must hold a numeric value rather
        ' than a style name.
        MetroStyleManager1.Style = CType(GetSetting("Belvitia", "General", "MetroColor", CStr(MetroColorStyle.Default)), MetroColorStyle) 'Con eso está fijado el tema pre-seleccionado por el usuario en la sesión anterior.

        '######################################################

        '############################# BLOQUE QUE CARGA LOS VALORES PREDEFINIDOS DE CAUDAL EN EL TEXTBOX CORRECO AL SELECCIONAR UNA UNIDAD EN EL COMBOBOX RESPECTIVO
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxQ, UnitConversionHelpers.LiquidFlowUnits, "CaudalLiq")
        ' Runs after the unit arrays above are filled, so the names and factors passed in already
        ' exist.
        UnitConversionHelpers.PopulatePressureUnits(ComboBoxP)
        ' FlowRate is set before ShowScaledValue receives it, so the flow box starts from a value
        ' of 1.
        FlowRate = 1
        UnitConversionHelpers.ShowScaledValue(TextBoxQ, ComboBoxQ, UnitConversionHelpers.LiquidFlowUnits, FlowRate)
        '################################# FIN BLOQUE QUE CARGA LOS VALORES PREDEFINIDOS DE CAUDAL EN EL TEXTBOX CORRECO AL SELECCIONAR UNA UNIDAD EN EL COMBOBOX RESPECTIVO

        '########################################### FIN BLOQUE INICIALIZACIÓN ######################################################################################################################################

    End Sub

    ''' <summary>
    ''' Shared by the menu item and the tile button. The same pairing is used by the other
    ''' calculator handlers below.
    ''' </summary>
    Private Sub OnOpenSepRateClick(sender As Object, e As EventArgs) Handles _
        SepSizeToolStripMenuItem.Click, MetroButtonSepRate.Click

        ShowCalculator(SepRate)

    End Sub

    Private Sub OnExitClick(sender As Object, e As EventArgs) Handles SalirToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub OnOpenDefaultUnitsClick(sender As Object, e As EventArgs) Handles _
        UnidadesToolStripMenuItem.Click, MetroButtonDefUnits.Click

        ' Opens the form modally. Disposing the default instance afterwards makes the next access
        ' create a fresh one, so each opening starts from the form's initial state.
        DefUnits.ShowDialog()
        DefUnits.Dispose()

    End Sub

    Private Sub OnOpenUnitConverterClick(sender As Object, e As EventArgs) Handles _
        ConverseToolStripMenuItem.Click, MetroButtonUnitConv.Click

        ShowCalculator(UnitconvForm)

    End Sub

    Private Sub OnOpenInterpolatorClick(sender As Object, e As EventArgs) Handles _
        InterpolToolStripMenuItem.Click, MetroButtonInterpol.Click

        ShowCalculator(InterpolForm)

    End Sub

    Private Sub OnOpenIterationToleranceClick(sender As Object, e As EventArgs) Handles _
        IterationToleranceToolStripMenuItem.Click, MetroButtonIterTol.Click

        ' Shown and disposed like the default units dialog, so each opening starts from a new
        ' instance.
        ItTolForm.ShowDialog()
        ItTolForm.Dispose()

    End Sub

    Private Sub OnOpenGasDropClick(sender As Object, e As EventArgs) Handles _
        GasDropToolStripMenuItem.Click, MetroButtonGasDrop.Click

        ShowCalculator(GasdpForm)

    End Sub

    Private Sub OnOpenLiqDropClick(sender As Object, e As EventArgs) Handles _
        LiqDropToolStripMenuItem.Click, MetroButtonLiqDrop.Click

        ShowCalculator(LiqdpForm)

    End Sub

    Private Sub OnOpenUserGuideClick(sender As Object, e As EventArgs) Handles _
        HelpToolStripMenuItem.Click

        ' Any exception from opening the guide, such as a missing file, is caught and reported
        ' with the no-PDF message instead.
        Try
            OpenWithDefaultProgram(IO.Path.Combine(Application.StartupPath, "User's Guide.pdf"))

        Catch
            UnitConversionHelpers.ShowErrorMessage(RootStrings.GetNoPdf())

        End Try
    End Sub

    Private Sub OnOpenPumpPowerClick(sender As Object, e As EventArgs) Handles _
        PumpPowerToolStripMenuItem.Click, MetroButtonPumpPower.Click

        ShowCalculator(PumpPowerForm)

    End Sub

    Private Sub OnOpenVesselSizeClick(sender As Object, e As EventArgs) Handles _
        VesselSizeToolStripMenuItem.Click, MetroButtonVesselSize.Click

        ShowCalculator(VesselSize)

    End Sub

    Private Sub OnOpenPipingClassClick(sender As Object, e As EventArgs) Handles _
        ScheduleToolStripMenuItem.Click, MetroButtonTypicalPiping.Click

        ' Unlike the dialogs above, this one is not disposed. A form closed after ShowDialog is
        ' only hidden, so its default instance keeps its state between openings.
        PipingDetailF.ShowDialog()

    End Sub

    Private Sub OnOpenCompPowerClick(sender As Object, e As EventArgs) Handles _
        CompPowerToolStripMenuItem.Click, MetroButtonCompPower.Click

        ShowCalculator(CompPower)

    End Sub

    ''' <summary>
    ''' Handles both the three language menu items and clicks on the language list. Either path ends
    ''' with the same stored setting, checkmarks and list selection.
    ''' </summary>
    Private Sub OnLanguageSelected(sender As Object, e As EventArgs) Handles _
        EnglishToolStripMenuItem.Click, EspanolToolStripMenuItem.Click, PortuguesToolStripMenuItem.Click, MetroListViewLang.Click

        ' "en" is the fallback when the list text matches none of the cases.
        Dim Langue As String = "en"
        If TypeOf sender Is ToolStripMenuItem Then
            ' Menu items carry their language code in Tag.
            Langue = sender.tag.ToString()
        Else
            ' For list clicks, reads the first selected item, so it relies on the click having
            ' selected one. The visible text is then mapped to a language code.
            Select Case MetroListViewLang.SelectedItems(0).Text
                Case "English"
                    Langue = "en"
                Case "Español"
                    Langue = "es"
                Case "Português (Brasil)"
                    Langue = "pt"
            End Select
        End If
        ' Switches the application's UI culture and persists the choice under the same key the
        ' load handler reads.
        My.Application.ChangeUICulture(Langue)
        SaveSetting("Belvitia", "General", "Idioma", Langue)
        ' All three checkmarks are cleared first so that exactly one ends up checked.
        ' sender.Checked is resolved late-bound on Object.
        EnglishToolStripMenuItem.Checked = False
        EspanolToolStripMenuItem.Checked = False
        PortuguesToolStripMenuItem.Checked = False
        If TypeOf sender Is ToolStripMenuItem Then
            sender.Checked = True
        Else
            Select Case Langue
                Case "en"
                    EnglishToolStripMenuItem.Checked = True
                Case "es"
                    EspanolToolStripMenuItem.Checked = True
                Case "pt"
                    PortuguesToolStripMenuItem.Checked = True
            End Select
        End If

        ' Deselects everything and then selects the item for the chosen code. This keeps the list
        ' in sync when the change came from the menu.
        For Each elem As ListViewItem In MetroListViewLang.Items
            elem.Selected = False
        Next

        Select Case Langue
            Case "en"
                MetroListViewLang.Items.Item(0).Selected = True
            Case "es"
                MetroListViewLang.Items.Item(1).Selected = True
            Case "pt"
                MetroListViewLang.Items.Item(2).Selected = True
        End Select

        ' Tells the user about the language change through the localized message.
        MsgBox(RootStrings.GetLanguageChange(), MsgBoxStyle.Information, CommonStrings.GetMsgBoxInfo())

        ' Portuguese gets an extra notice that its interface is incomplete.
        If Langue = "pt" Then '## Información auxiliar adicional
            UnitConversionHelpers.ShowInfoMessage("A interfase em português encontra-se em construção e não é completa. Algumas partas de interfase serão presentadas em inglês.")
        End If

    End Sub

    Private Sub OnOpenPumpNpshClick(sender As Object, e As EventArgs) Handles _
        PumpNPSHToolStripMenuItem.Click, MetroButtonPumpNPSH.Click

        ShowCalculator(PumpNPSH)

    End Sub

    Private Sub OnOpenTwoSizeClick(sender As Object, e As EventArgs) Handles _
        TwoSizeToolStripMenuItem.Click, MetroButtonTwoSize.Click

        ShowCalculator(TwoSizeForm)

    End Sub

    Private Sub OnOpenExpSizeClick(sender As Object, e As EventArgs) Handles _
        ExpSizeToolStripMenuItem.Click, MetroButtonExpSize.Click

        ShowCalculator(ExpSizeForm)

    End Sub

    Private Sub OnOpenGasPsvClick(sender As Object, e As EventArgs) Handles _
        GasPSVToolStripMenuItem.Click, MetroButtonGasPSV.Click

        ShowCalculator(GasPSVForm)

    End Sub

    Private Sub OnOpenLiqPsvClick(sender As Object, e As EventArgs) Handles _
        LiqPSVToolStripMenuItem.Click, MetroButtonLiqPSV.Click

        ShowCalculator(LiqPSVForm)

    End Sub

    ''' <summary>
    ''' Shows the shared module message. No Handles clause connects it in this file.
    ''' </summary>
    Private Sub OnShowModuleUnderConstructionClick(sender As Object, e As EventArgs)

        MsgBox(CommonStrings.GetStringBcModule(), MsgBoxStyle.Information, CommonStrings.GetMsgBoxInfo())

    End Sub

    Private Sub OnOpenHeaderRateClick(sender As Object, e As EventArgs) Handles _
        HeaderRateToolStripMenuItem.Click, MetroButtonHeaderRate.Click

        ShowCalculator(HeaderRateForm)

    End Sub

    Private Sub OnOpenSteamTableClick(sender As Object, e As EventArgs) Handles _
        SteamPropertiesToolStripMenuItem.Click, MetroButtonSteamTable.Click

        ShowCalculator(SteamTableForm)

    End Sub

    Private Sub OnOpenSteamPsvClick(sender As Object, e As EventArgs) Handles _
        SteamPSVToolStripMenuItem.Click, MetroButtonSteamPSV.Click

        ShowCalculator(SteamPSVForm)

    End Sub

    Private Sub OnShowInfoMessageClick(sender As Object, e As EventArgs)

        ' Like the handler above, this has no Handles clause in this file.
        UnitConversionHelpers.ShowInfoMessage(RootStrings.GetUnderConstruction())

    End Sub

    Private Sub OnSplashTimerTick(sender As Object, e As EventArgs) Handles TimerSplash.Tick

        ' Closes the splash form on the first tick. Disabling the timer keeps it from firing
        ' again.
        SplashForm.Close()
        TimerSplash.Enabled = False

    End Sub

    Private Sub OnDonateClick(sender As Object, e As EventArgs) Handles DonationsToolStripMenuItem.Click

        ' Opens the project's donation page with the system's default handler.
        OpenWithDefaultProgram("http://calcsuite.example/donate.html")

    End Sub

    Private Sub OnOpenTemplateFoldersClick(sender As Object, e As EventArgs) Handles _
        TemplatesPathsToolStripMenuItem.Click, MetroButtonTemplLoc.Click

        ' Modal and not disposed, so the instance keeps its state between openings.
        _Templates.ShowDialog()

    End Sub

    Private Sub OnOpenLiqValveClick(sender As Object, e As EventArgs) Handles _
        LiqValveToolStripMenuItem.Click, MetroButtonLiqValve.Click

        ShowCalculator(LiqCtrlValvForm)

    End Sub

    Private Sub OnLicenseClick(sender As Object, e As EventArgs) Handles LicenseToolStripMenuItem.Click, MetroButtonLicense.Click

        ' A missing license file or any other failure to open it is reported with the no-license
        ' message.
        Try
            OpenWithDefaultProgram(IO.Path.Combine(Application.StartupPath, "License.txt"))

        Catch
            UnitConversionHelpers.ShowErrorMessage(RootStrings.GetNoLicense())
        End Try

    End Sub

    Private Sub OnOpenGasValveClick(sender As Object, e As EventArgs) Handles _
        GasValveToolStripMenuItem.Click, MetroButtonGasValve.Click

        ShowCalculator(GasCtrlValvForm)

    End Sub

    Private Sub OnWebsiteClick(sender As Object, e As EventArgs) Handles VisitWebPageToolStripMenuItem.Click

        ' Opens the project's web page with the system's default handler.
        OpenWithDefaultProgram("http://www.calcsuite.example")

    End Sub

    ''' <summary>
    ''' Fires on every size or window-state change, including minimising.
    ''' </summary>
    Private Sub _Root_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged

        '################# BLOQUE QUE GUARDA EL ESTADO DE LA VENTANA Y LA MINIMIZA A LA BANDEJA DEL SISTEMA
        If Me.WindowState <> FormWindowState.Minimized Then
            ' Only non-minimised states are stored, as the enum's numeric text: Normal gives "0"
            ' and Maximized gives "2". The value is never "1", so it always names a state to
            ' restore to.
            UnitConversionHelpers.LastWindowState = CStr(CInt(Me.WindowState))
        End If

        ' With the tray option off, nothing here touches the icon or the form's visibility.
        If MinimizeToSystemTrayToolStripMenuItem.Checked = True Then
            If Me.WindowState = FormWindowState.Minimized Then
                ' On minimise the tray icon appears and the form is hidden, so it leaves the
                ' taskbar.
                NotifyIcon1.Visible = True
                Me.Visible = False
            Else
                ' Any non-minimised state hides the tray icon again.
                NotifyIcon1.Visible = False

            End If
        End If

    End Sub
End Class
