' Main window behaviour: tray visibility, a switch between a fixed tabbed layout and a resizable
' MDI layout, colour tiles, contact links, the pressure and flow unit fields, and opening files
' passed on the command line. Each toggle pair (menu item and Metro toggle) shares one handler
' that copies the sender's Checked to both controls and writes it to the settings store. The
' layout switch saves first and then calls UsarMetroUI, which reads the stored value back and lays
' the window out from it. On first show, command-line files route through ShowCalculator into the
' matching calculator form.
Imports MetroFramework


Partial Public Class _Root
    Inherits MetroFramework.Forms.MetroForm

#Region "Forms"
    ''' <summary>
    ''' Does nothing unless minimize-to-tray is checked; restoring reapplies the window state held
    ''' in UnitConversionHelpers.LastWindowState instead of leaving the form in whatever state it
    ''' was hidden from.
    ''' </summary>
    Private Sub TrayIconDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        If MinimizeToSystemTrayToolStripMenuItem.Checked = True Then
            If Me.Visible = True Then
                Me.Visible = False
            Else
                Me.Visible = True
                Me.WindowState = UnitConversionHelpers.LastWindowState
            End If
        End If
    End Sub
    Private Sub MinimizeToTrayToggled(ByVal sender As Object, ByVal e As System.EventArgs) Handles MinimizeToSystemTrayToolStripMenuItem.Click, MetroToggleMinSysTray.Click
        ' Sender is late bound, so either control works here as long as it exposes Checked;
        ' copying it to both keeps the menu item and the toggle in step.
        MinimizeToSystemTrayToolStripMenuItem.Checked = sender.checked
        MetroToggleMinSysTray.Checked = sender.checked
        SaveSetting("Belvitia", "General", "MinimizarBarraTareas", MinimizeToSystemTrayToolStripMenuItem.Checked)
    End Sub
    Public Sub ShowIndependentWindowsToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles ShowIndependentWindowsToolStripMenuItem.Click, MetroToggleMetroUI.Click
        MetroToggleMetroUI.Checked = sender.Checked
        ShowIndependentWindowsToolStripMenuItem.Checked = sender.Checked
        ' The setting must be written before UsarMetroUI runs, because that method rereads it;
        ' swapping these lines would apply the previous mode.
        SaveSetting("Belvitia", "General", "MetroUI", sender.Checked)
        UsarMetroUI()
    End Sub
    Public Sub UsarMetroUI()
        ' GetSetting defaults to True, so with nothing saved the tabbed, fixed-size layout is
        ' used.
        MetroToggleMetroUI.Checked = GetSetting("Belvitia", "General", "MetroUI", True)
        ShowIndependentWindowsToolStripMenuItem.Checked = GetSetting("Belvitia", "General", "MetroUI", True)
        ' Checked means independent windows: no MDI container, menu hidden, tabs shown, no
        ' resizing or maximize; unchecked gives the reverse.
        Me.IsMdiContainer = Not ShowIndependentWindowsToolStripMenuItem.Checked
        MenuStrip1.Visible = Not ShowIndependentWindowsToolStripMenuItem.Checked
        MetroTabControl1.Visible = ShowIndependentWindowsToolStripMenuItem.Checked
        Me.Resizable = Not ShowIndependentWindowsToolStripMenuItem.Checked
        Me.MaximizeBox = Not ShowIndependentWindowsToolStripMenuItem.Checked
        ' Only the fixed layout forces 900 by 620; switching back to resizable keeps that size
        ' until the user changes it.
        If Me.Resizable = False Then
            Me.Height = 620
            Me.Width = 900
        End If
    End Sub
    ''' <summary>
    ''' Each tile's Tag holds the number of its colour style. The same text is applied and saved,
    ''' so the stored value must stay a valid style number.
    ''' </summary>
    Private Sub MetroColorChanged(sender As Object, e As System.EventArgs) Handles MetroTileLime.Click, MetroTileGreen.Click, MetroTileBlue.Click, MetroTileYellow.Click, MetroTileRed.Click, MetroTilePurple.Click, MetroTileBrown.Click, MetroTileOrange.Click, MetroTileTeal.Click
        MetroStyleManager1.Style = sender.tag.ToString
        SaveSetting("Belvitia", "General", "MetroColor", sender.tag.ToString)
    End Sub
    Private Sub OpenWebsiteLinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelWebsite.LinkClicked
        OpenWithDefaultProgram("http://www.vendor.example")
    End Sub
    Private Sub OpenEmailLinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelMail.LinkClicked
        OpenWithDefaultProgram("mailto:contact@vendor.example")
    End Sub
    ''' <summary>
    ''' Hands a file, web page or mail link to the desktop's default program. Mono does not do that
    ''' on Linux, so xdg-open is asked there; a missing file throws, as Process.Start does on Windows.
    ''' </summary>
    Friend Sub OpenWithDefaultProgram(ByVal target As String)
        ' Only rooted paths are checked, so web and mail targets pass straight through to the
        ' launcher.
        If IO.Path.IsPathRooted(target) AndAlso Not IO.File.Exists(target) Then Throw New IO.FileNotFoundException(target)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            ' Quoting keeps a path containing spaces as a single argument to xdg-open.
            Process.Start("xdg-open", """" & target & """")
        Else
            Process.Start(target)
        End If
    End Sub
    Private Sub OnLabelSgClick(sender As Object, e As EventArgs) Handles LabelSG.Click
        UnitConversionHelpers.ShowInfoMessage("Voilà!")
    End Sub
#End Region
#Region "Ecuaciones"
    Private Sub ReadValueP(sender As System.Object, e As System.EventArgs) Handles TextBoxP.TextChanged
        ' Runs on every edit, parsing the text in the unit currently selected in ComboBoxP into
        ' Pressure.
        UnitConversionHelpers.ReadPressureInput(TextBoxP, ComboBoxP, Pressure)
    End Sub
    Private Sub ApplyValueP(sender As Object, e As EventArgs) Handles ComboBoxP.SelectedIndexChanged
        ' A unit change rewrites the text from the stored Pressure in the new unit, so the value
        ' stays the same while its display changes.
        UnitConversionHelpers.WritePressureOutput(TextBoxP, ComboBoxP, Pressure)
    End Sub
    Private Sub ApplyValueQ(sender As Object, e As EventArgs) Handles ComboBoxQ.SelectedIndexChanged
        ' Flow rate goes through the generic scaled writer with the FlowRateUnits table rather
        ' than a pressure-specific helper.
        UnitConversionHelpers.WriteScaledOutput(TextBoxQ, ComboBoxQ, UnitConversionHelpers.FlowRateUnits, FlowRate)
    End Sub
#End Region
#Region "MetroUI"
    Private Sub _Root_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        SplashForm.Show()
        ' The extension test takes the last four characters in lower case, so "Run.CPO" matches
        ' ".cpo"; arguments with any other ending are ignored, and several files open several
        ' calculators.
        For Each argument As String In My.Application.CommandLineArgs
            If Strings.Right(argument, 4).ToLower = ".cpo" Then
                ' The form is shown before CargoArchivo loads the file, so it is already a child
                ' window when the data arrives.
                ShowCalculator(CompPower)
                CompPower.CargoArchivo(argument)
            ElseIf Strings.Right(argument, 4).ToLower = ".sra" Then
                ShowCalculator(SepRate)
                SepRate.CargoArchivo(argument)
            ElseIf Strings.Right(argument, 4).ToLower = ".dpg" Then
                ShowCalculator(GasDrop)
                GasDrop.CargoArchivo(argument)
            ElseIf Strings.Right(argument, 4).ToLower = ".dpl" Then
                ShowCalculator(LiqDrop)
                LiqDrop.CargoArchivo(argument)
            ElseIf Strings.Right(argument, 4).ToLower = ".nps" Then
                ShowCalculator(PumpNPSH)
                PumpNPSH.CargoArchivo(argument)
            ElseIf Strings.Right(argument, 4).ToLower = ".psg" Then
                ShowCalculator(GasPSV)
                GasPSV.CargoArchivo(argument)
            ElseIf Strings.Right(argument, 4).ToLower = ".psl" Then
                ShowCalculator(LiqPSV)
                LiqPSV.CargoArchivo(argument)
            ElseIf Strings.Right(argument, 4).ToLower = ".pss" Then
                ShowCalculator(SteamPSV)
                SteamPSV.CargoArchivo(argument)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Shows a calculator, as an MDI child when this window is an MDI container. Under Mono a form
    ''' must be a child, off the taskbar, before it first shows: one that becomes so in its own Load
    ''' is loaded twice and throws when it is closed.
    ''' </summary>
    Private Sub ShowCalculator(ByVal calculator As Form)
        ' In the independent-windows layout the window is no MDI container, and the calculator
        ' opens as its own top-level form.
        If IsMdiContainer Then
            calculator.MdiParent = Me
            calculator.ShowInTaskbar = False
        End If
        calculator.Show()
    End Sub
    ''' <summary>
    ''' Programmatic Checked changes, as in UsarMetroUI, arrive here and do nothing; only the Click
    ''' handler saves the setting.
    ''' </summary>
    Private Sub EmptyHandler(sender As Object, e As EventArgs) Handles MetroToggleMetroUI.CheckedChanged
    End Sub
#End Region
End Class
