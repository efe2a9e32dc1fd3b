Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports MetroFramework

''' <summary>
''' The Options and Help jobs of the main window. Each one is read back after a restart: the
''' dialog is opened again, or a second main window is built and loaded as at the next start.
''' </summary>
Public Class OptionsTests

    ''' <summary>Saves the settings now and gives back what puts them as they were.</summary>
    Private Shared Function Keep(section As String, ParamArray keys() As String) As Action
        ' GetSetting returns its default when a key is missing, so the null character marks a key
        ' that had no value before the test.
        Const Absent = vbNullChar
        ' The snapshot is taken once, before the test changes anything; a key passed twice makes
        ' ToDictionary throw.
        Dim old = keys.ToDictionary(Function(k) k, Function(k) GetSetting("Belvitia", section, k, Absent))
        ' A key that had a value is written back. A key that was missing but now exists is
        ' deleted, so the next run sees the program's defaults again. The second GetSetting check
        ' keeps DeleteSetting away from a key that was never created, which it reports as an
        ' error.
        Return Sub()
                   For Each kv In old
                       If kv.Value <> Absent Then
                           SaveSetting("Belvitia", section, kv.Key, kv.Value)
                       ElseIf GetSetting("Belvitia", section, kv.Key, Absent) <> Absent Then
                           DeleteSetting("Belvitia", section, kv.Key)
                       End If
                   Next
               End Sub
    End Function

    ''' <summary>Builds and loads a second main window, as the next start of the program does.</summary>
    Private Shared Sub Restart(check As Action(Of _Root))
        ' A new _Root, apart from Forms.MainForm, so its load reads only what the settings hold
        ' now.
        Dim root As New _Root()
        Try
            ' Show runs the window's Load, which is where the saved options are read.
            root.Show()
            check(root)
        Finally
            ' Dispose runs even when check fails, so a failing assertion leaves no second window
            ' behind.
            root.Dispose()
            ' Any Splash still open is closed, so later tests do not find it among
            ' Application.OpenForms.
            For Each f In Application.OpenForms.OfType(Of Splash)().ToList()
                f.Close()
            Next
        End Try
    End Sub

    ''' <summary>Raises an event of a control the way a click of the user does.</summary>
    Private Shared Sub Raise(target As Object, method As String, e As EventArgs)
        ' The protected On… method is looked up by name and by the exact runtime type of e, then
        ' invoked, so the control's handlers run as for real input. If no overload matches,
        ' GetMethod gives Nothing and Invoke fails with NullReferenceException.
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    <Fact>
    Public Sub DefaultUnitsAreSavedUnderTheNamesTheirReadersUse()
        ' All eleven keys of the "Unidades" section are kept, because the default-units dialog may
        ' write any of them.
        Dim restore = Keep("Unidades", "CaudalLiq", "CaudalGas", "Temperatura", "Presion", "PresionDif", "Densidad", "Diametro", "Altura", "Peso", "Area", "Rugosidad")
        Ui.Run(Sub()
                   Try
                       ' The Options page, where the units and iteration buttons are, is selected
                       ' before they are clicked.
                       Forms.MainForm.MetroTabControl1.SelectedTab = Forms.MainForm.TabPageOptions
                       ' Handlers are queued before the click that shows the dialog. The values
                       ' they capture are read only after that click returns.
                       Ui.WhenShown(Of _Units)(Sub(f)
                                                   ' Picks the imperial set, and Button1 accepts the
                                                   ' dialog so the choice is stored.
                                                   f.ButtonImperial.PerformClick()
                                                   f.Button1.PerformClick()
                                               End Sub)
                       Forms.MainForm.MetroButtonDefUnits.PerformClick()
                       Dim qliq = "", qgas = "", dp = "", count = 0
                       ' The second opening only records what the reopened dialog shows, then
                       ' accepts it unchanged.
                       Ui.WhenShown(Of _Units)(Sub(f)
                                                   qliq = f.ComboBoxQliq.SelectedItem : qgas = f.ComboBoxQgas.SelectedItem
                                                   dp = f.ComboBoxDP.SelectedItem : count = f.ComboBoxQliq.Items.Count
                                                   f.Button1.PerformClick()
                                               End Sub)
                       ' Opened this time from the menu item, so both ways into the dialog are
                       ' covered by one check.
                       Forms.MainForm.UnidadesToolStripMenuItem.PerformClick()
                       Assert.Equal({"bbl/d", "MSCFD", "psi"}, {qliq, qgas, dp})
                       ' Nine entries on the second opening means the reopened list holds each
                       ' unit once.
                       Assert.Equal(9, count)
                       ' The iteration steps dialog reads the pressure-drop unit as its calculators do.
                       Ui.WhenShown(Of _Iteration)(Sub(f)
                                                       dp = f.ComboBoxP.SelectedItem
                                                       f.Close()
                                                   End Sub)
                       Forms.MainForm.MetroButtonIterTol.PerformClick()
                       ' "psi" here holds only if _Iteration reads the same key that the units
                       ' dialog wrote.
                       Assert.Equal("psi", dp)
                   Finally
                       ' Back to the first tab and the old settings even on failure, so later
                       ' tests start from the same window state.
                       Forms.MainForm.MetroTabControl1.SelectTab(0)
                       restore()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub UnitsSaveKeepsAStoredUnitThatIsNotListed()
        ' The same eleven unit keys are kept, because this test writes an unlisted value into one
        ' of them.
        Dim restore = Keep("Unidades", "CaudalLiq", "CaudalGas", "Temperatura", "Presion", "PresionDif", "Densidad", "Diametro", "Altura", "Peso", "Area", "Rugosidad")
        Ui.Run(Sub()
                   Try
                       ' A stored liquid flow unit that the list lacks leaves its box unselected.
                       SaveSetting("Belvitia", "Unidades", "CaudalLiq", "gal/min")
                       Forms.MainForm.MetroTabControl1.SelectedTab = Forms.MainForm.TabPageOptions
                       ' Stays empty when Button1 throws nothing; otherwise it holds the
                       ' exception's type name.
                       Dim failure As String = ""
                       Ui.WhenShown(Of _Units)(Sub(f)
                                                   ' Two other boxes are changed so the save has real
                                                   ' choices to write next to the unselected liquid
                                                   ' box.
                                                   f.ComboBoxQgas.SelectedItem = "MSCFD"
                                                   f.ComboBoxEpsilon.SelectedItem = "ft"
                                                   ' The exception is caught inside the handler and the
                                                   ' dialog is closed, so a failing save cannot leave a
                                                   ' modal dialog open and hang the test.
                                                   Try
                                                       f.Button1.PerformClick()
                                                   Catch ex As Exception
                                                       failure = ex.GetType().Name
                                                       f.Close()
                                                   End Try
                                               End Sub)
                       Forms.MainForm.MetroButtonDefUnits.PerformClick()
                       ' Expected: no exception, "gal/min" left as stored rather than overwritten,
                       ' and the two new choices saved.
                       Assert.Equal({"", "gal/min", "MSCFD", "ft"}, {failure, GetSetting("Belvitia", "Unidades", "CaudalLiq", ""),
                                    GetSetting("Belvitia", "Unidades", "CaudalGas", ""), GetSetting("Belvitia", "Unidades", "Rugosidad", "")})
                   Finally
                       Forms.MainForm.MetroTabControl1.SelectTab(0)
                       restore()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub IterationStepsAreShownAgainWhenReopened()
        ' Only the four keys of the "Iteracion" section that this dialog writes are kept.
        Dim restore = Keep("Iteracion", "CaudalLiq", "CaudalGas", "Presion", "Diametro")
        Ui.Run(Sub()
                   Try
                       ' 3.6 m³/h = 3.6 / 3600 m³/s = 0.001 m³/s is saved.
                       Ui.WhenShown(Of _Iteration)(Sub(f)
                                                       f.ComboBoxQl.SelectedIndex = 0
                                                       f.TextBoxQl.Text = "3.6"
                                                       f.Button1.PerformClick()
                                                   End Sub)
                       Forms.MainForm.IterationToleranceToolStripMenuItem.PerformClick()
                       ' The stored value is in m³/s; it is compared to nine decimals.
                       Assert.Equal(0.001, CDbl(GetSetting("Belvitia", "Iteracion", "CaudalLiq", "0")), 9)
                       Dim shown = 0.0, count = 0
                       ' Reopening with index 0 converts the stored 0.001 m³/s back: 0.001 × 3600
                       ' = 3.6, compared to six decimals.
                       Ui.WhenShown(Of _Iteration)(Sub(f)
                                                       f.ComboBoxQl.SelectedIndex = 0
                                                       shown = CDbl(f.TextBoxQl.Text) : count = f.ComboBoxQl.Items.Count
                                                       f.Button1.PerformClick()
                                                   End Sub)
                       Forms.MainForm.IterationToleranceToolStripMenuItem.PerformClick()
                       Assert.Equal(3.6, shown, 6)
                       ' Nine units on reopening means the list is not filled a second time.
                       Assert.Equal(9, count)
                   Finally
                       restore()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub LanguageIsSavedAndTheNextStartComesUpInIt()
        ' Only the "Idioma" key is kept; the culture that startup may change is put back
        ' separately in Finally.
        Dim restore = Keep("General", "Idioma")
        Ui.Run(Sub()
                   Dim main = Forms.MainForm
                   ' Saved because the startup handler called below can change this thread's UI
                   ' culture for every later test.
                   Dim culture = Thread.CurrentThread.CurrentUICulture
                   Try
                       main.MetroTabControl1.SelectedTab = main.TabPageOptions
                       ' Item 1 is selected first, so the raised Click finds it selected, as it is
                       ' after a real click.
                       main.MetroListViewLang.Items(1).Selected = True
                       Raise(main.MetroListViewLang, "OnClick", EventArgs.Empty)
                       Assert.Equal("es", GetSetting("Belvitia", "General", "Idioma", ""))
                       Assert.True(main.EspanolToolStripMenuItem.Checked)
                       Assert.False(main.EnglishToolStripMenuItem.Checked)
                       ' The change waits for the next start, so exactly this one message is
                       ' expected and the open window keeps its texts.
                       Assert.Equal({"El idioma cambiará la próxima vez que inicie Belvitia."}, Ui.Messages)
                       ' The start of the program sets the saved language before the main window is built.
                       GetType(Global.Belvitia.My.MyApplication).GetMethod("MyApplication_Startup", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Global.Belvitia.My.MyProject.Application, {Nothing, Nothing})
                       ' The second window is built after the culture is set, so its resources
                       ' load in Spanish, and its Load selects the saved language in the list and
                       ' in the menu.
                       Restart(Sub(root)
                                   Assert.Equal("Opciones", root.TabPageOptions.Text)
                                   Assert.Equal("&Unidades por defecto", root.UnidadesToolStripMenuItem.Text)
                                   Assert.True(root.MetroListViewLang.Items(1).Selected)
                                   Assert.True(root.EspanolToolStripMenuItem.Checked)
                               End Sub)
                       ' Error strings follow the same UI culture as the window texts.
                       Assert.Equal("Ingrese una presión (P) válida.", ErrorStrings.GetSymbolP())
                       ' Switching back from the menu writes "en" and moves the list selection to
                       ' item 0, so the menu and the list stay in step both ways.
                       main.EnglishToolStripMenuItem.PerformClick()
                       Assert.Equal("en", GetSetting("Belvitia", "General", "Idioma", ""))
                       Assert.True(main.MetroListViewLang.Items(0).Selected)
                       Assert.False(main.MetroListViewLang.Items(1).Selected)
                   Finally
                       main.MetroTabControl1.SelectTab(0)
                       Thread.CurrentThread.CurrentUICulture = culture
                       restore()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ColourTileIsAppliedAndKeptForTheNextStart()
        Dim restore = Keep("General", "MetroColor")
        Ui.Run(Sub()
                   Dim main = Forms.MainForm
                   ' The current colour is kept so Finally can put the open window back as it was.
                   Dim style = main.MetroStyleManager1.Style
                   Try
                       main.MetroTabControl1.SelectedTab = main.TabPageOptions
                       ' The tile applies the colour to the open window at once and saves it; the
                       ' second window reads it back.
                       main.MetroTileRed.PerformClick()
                       Assert.Equal(MetroColorStyle.Red, main.MetroStyleManager1.Style)
                       Restart(Sub(root) Assert.Equal(MetroColorStyle.Red, root.MetroStyleManager1.Style))
                   Finally
                       main.MetroTabControl1.SelectTab(0)
                       main.MetroStyleManager1.Style = style
                       restore()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub IndependentWindowsOffMakesAnMdiWindowWithAMenuAndChildCalculators()
        Dim restore = Keep("General", "MetroUI")
        Ui.Run(Sub()
                   Dim main = Forms.MainForm
                   ' The starting state is kept so Finally can click back to it.
                   Dim independent = main.ShowIndependentWindowsToolStripMenuItem.Checked
                   Try
                       ' If unchecked, one click checks it, so the next click always goes from
                       ' checked to unchecked. From False: click to True, click to False; from
                       ' True: one click to False.
                       If Not independent Then main.ShowIndependentWindowsToolStripMenuItem.PerformClick()
                       main.ShowIndependentWindowsToolStripMenuItem.PerformClick()
                       ' The Options toggle mirrors the menu item.
                       Assert.False(main.MetroToggleMetroUI.Checked)
                       ' Off means an MDI window: the menu bar is shown and the tab pages are
                       ' hidden.
                       Assert.True(main.IsMdiContainer)
                       Assert.True(main.MenuStrip1.Visible)
                       Assert.False(main.MetroTabControl1.Visible)
                       ' A new window loads the saved choice and comes up in MDI mode with the
                       ' item unchecked.
                       Restart(Sub(root)
                                   Assert.True(root.IsMdiContainer)
                                   Assert.False(root.ShowIndependentWindowsToolStripMenuItem.Checked)
                               End Sub)
                       ' A calculator opens inside this window and is loaded once: its unit list holds each unit once.
                       main.LiqValveToolStripMenuItem.PerformClick()
                       ' The calculator is the shared Forms.LiqValve instance, parented to this
                       ' window.
                       Assert.Same(main, Forms.LiqValve.MdiParent)
                       Assert.Equal(9, Forms.LiqValve.ComboBoxQ.Items.Count)
                       Forms.LiqValve.Close()
                   Finally
                       ' One click restores the starting state only when it differs, since each
                       ' click flips the item.
                       If main.ShowIndependentWindowsToolStripMenuItem.Checked <> independent Then main.ShowIndependentWindowsToolStripMenuItem.PerformClick()
                       restore()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub MinimizeToTrayIsKeptAndTheTrayIconBringsTheWindowBack()
        ' Only "MinimizarBarraTareas" is kept.
        Dim restore = Keep("General", "MinimizarBarraTareas")
        Ui.Run(Sub()
                   Dim main = Forms.MainForm
                   ' The starting state is kept for Finally.
                   Dim tray = main.MinimizeToSystemTrayToolStripMenuItem.Checked
                   Try
                       ' If already checked it is unchecked first, so the next click always turns
                       ' it on.
                       If tray Then main.MinimizeToSystemTrayToolStripMenuItem.PerformClick()
                       main.MinimizeToSystemTrayToolStripMenuItem.PerformClick()
                       ' The Options toggle mirrors the menu item.
                       Assert.True(main.MetroToggleMinSysTray.Checked)
                       ' Xvfb has no window manager to minimize the window; it is hidden as
                       ' _Root_SizeChanged hides it on a minimize.
                       main.Visible = False
                       ' A left double click (two clicks, at 0,0) on the tray icon must show the
                       ' window again and restore it to Normal.
                       Raise(main.NotifyIcon1, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
                       Assert.True(main.Visible)
                       Assert.Equal(FormWindowState.Normal, main.WindowState)
                       ' A new window reads the saved choice into its toggle.
                       Restart(Sub(root) Assert.True(root.MetroToggleMinSysTray.Checked))
                   Finally
                       ' The window is shown again even if an assertion failed, before the option
                       ' is clicked back.
                       main.Visible = True
                       If main.MinimizeToSystemTrayToolStripMenuItem.Checked <> tray Then main.MinimizeToSystemTrayToolStripMenuItem.PerformClick()
                       restore()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub HelpHandsTheLinksToTheDesktopAndShowsTheAboutBox()
        ' A folder unique to this run; the "N" format gives 32 hex digits with no dashes.
        Dim dir = Path.Combine(Path.GetTempPath(), "belvitia-help-" & Guid.NewGuid().ToString("N"))
        Dim log = Path.Combine(dir, "opened.txt")
        Dim searchPath = Environment.GetEnvironmentVariable("PATH")
        Directory.CreateDirectory(dir)
        ' A shell script named xdg-open that appends its first argument, one line per call, to the
        ' log.
        File.WriteAllText(Path.Combine(dir, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & log & """" & vbLf)
        ' chmod makes the script executable; WaitForExit keeps it from being called before that is
        ' done.
        Process.Start("chmod", "+x """ & Path.Combine(dir, "xdg-open") & """").WaitForExit()
        ' Putting the folder first on PATH makes the program find this script before any system
        ' xdg-open, so each opened link is only recorded in the log.
        Environment.SetEnvironmentVariable("PATH", dir & ":" & searchPath)
        Ui.Run(Sub()
                   Dim main = Forms.MainForm
                   Try
                       Dim about = ""
                       Ui.WhenShown(Of AboutBox1)(Sub(f)
                                                      about = f.LabelCopy2.Text
                                                      f.ButtonOK.PerformClick()
                                                  End Sub)
                       main.AcercaDeToolStripMenuItem.PerformClick()
                       Assert.Equal(main.LabelCopy2.Text, about)
                       main.VisitWebPageToolStripMenuItem.PerformClick()
                       main.DonationsToolStripMenuItem.PerformClick()
                       ' LinkLabel has no public way to click a link, so OnLinkClicked is raised
                       ' with the first link.
                       Raise(main.LinkLabelMail, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(main.LinkLabelMail.Links(0)))
                       ' The script runs in separate processes, so the log is polled up to 50
                       ' times every 100 ms, about 5 seconds, until it has three lines.
                       For i = 1 To 50
                           If File.Exists(log) AndAlso File.ReadAllLines(log).Length = 3 Then Exit For
                           Thread.Sleep(100)
                       Next
                       ' No message box means every open request was handed over without error.
                       Assert.Empty(Ui.Messages)
                       ' The three xdg-open calls run at once, so their lines come in any order.
                       Dim expected = {"http://www.calcsuite.example", "http://calcsuite.example/donate.html", "mailto:contact@vendor.example"}
                       Assert.Equal(expected.OrderBy(Function(l) l), File.ReadAllLines(log).OrderBy(Function(l) l))
                   Finally
                       ' PATH and the folder are put back even on failure, so later tests use the
                       ' normal search path.
                       Environment.SetEnvironmentVariable("PATH", searchPath)
                       Directory.Delete(dir, True)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub MissingUsersGuideGivesTheCodesMessage()
        Ui.Run(Sub()
                   ' Precondition: no guide PDF beside the program, so Help must take the
                   ' missing-file path.
                   Assert.False(File.Exists(Path.Combine(Application.StartupPath, "User's Guide.pdf")))
                   Forms.MainForm.HelpToolStripMenuItem.PerformClick()
                   ' Exactly one message, the text from RootStrings, is expected.
                   Assert.Equal({RootStrings.GetNoPdf()}, Ui.Messages)
               End Sub)
    End Sub
End Class
