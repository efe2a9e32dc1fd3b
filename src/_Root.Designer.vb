Partial Class _Root
    Inherits MetroFramework.Forms.MetroForm

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form spécifique à Metro Framework
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(_Root))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DimensionamientoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SepSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompPowerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PumpPowerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VesselSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GadgetsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GasDropToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LiqDropToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TwoSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PumpNPSHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GasValveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LiqValveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SafetyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HeaderRateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GasPSVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LiqPSVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SteamPSVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HerramientasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConverseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InterpolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SteamPropertiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScheduleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpcionesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnidadesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IterationToleranceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TemplatesPathsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EspanolToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PortuguesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ShowIndependentWindowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinimizeToSystemTrayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AyudaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LicenseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.VisitWebPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DonationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AcercaDeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MetroTabControl1 = New MetroFramework.Controls.MetroTabControl()
        Me.TabPageWelcome = New System.Windows.Forms.TabPage()
        Me.TabPageEqip = New System.Windows.Forms.TabPage()
        Me.TabPagePiping = New System.Windows.Forms.TabPage()
        Me.TabPagePSV = New System.Windows.Forms.TabPage()
        Me.TabPageTools = New System.Windows.Forms.TabPage()
        Me.TabPageOptions = New System.Windows.Forms.TabPage()
        Me.TabPageHelp = New System.Windows.Forms.TabPage()
        Me.MetroLabelBelvitia = New MetroFramework.Controls.MetroLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBoxP = New System.Windows.Forms.TextBox()
        Me.ComboBoxP = New System.Windows.Forms.ComboBox()
        Me.TextBoxQ = New System.Windows.Forms.TextBox()
        Me.ComboBoxQ = New System.Windows.Forms.ComboBox()
        Me.TextBoxSG = New System.Windows.Forms.TextBox()
        Me.LabelSG = New System.Windows.Forms.Label()
        Me.MetroButtonSepRate = New MetroFramework.Controls.MetroButton()
        Me.MetroLabelSepRate = New MetroFramework.Controls.MetroLabel()
        Me.MetroButtonCompPower = New MetroFramework.Controls.MetroButton()
        Me.MetroLabelCompPower = New MetroFramework.Controls.MetroLabel()
        Me.MetroButtonPumpPower = New MetroFramework.Controls.MetroButton()
        Me.MetroLabelPumpPower = New MetroFramework.Controls.MetroLabel()
        Me.MetroButtonVesselSize = New MetroFramework.Controls.MetroButton()
        Me.MetroLabelVesselSize = New MetroFramework.Controls.MetroLabel()
        Me.MetroButtonExpSize = New MetroFramework.Controls.MetroButton()
        Me.MetroLabelExpSize = New MetroFramework.Controls.MetroLabel()
        Me.MetroButtonGasDrop = New MetroFramework.Controls.MetroButton()
        Me.MetroLabelGasDrop = New MetroFramework.Controls.MetroLabel()
        Me.MetroButtonLiqDrop = New MetroFramework.Controls.MetroButton()
        Me.MetroLabelLiqDrop = New MetroFramework.Controls.MetroLabel()
        Me.MetroButtonTwoSize = New MetroFramework.Controls.MetroButton()
        Me.MetroLabelTwoSize = New MetroFramework.Controls.MetroLabel()
        Me.MetroButtonPumpNPSH = New MetroFramework.Controls.MetroButton()
        Me.MetroLabelPumpNPSH = New MetroFramework.Controls.MetroLabel()
        Me.MetroButtonGasValve = New MetroFramework.Controls.MetroButton()
        Me.MetroLabelGasValve = New MetroFramework.Controls.MetroLabel()
        Me.MetroButtonLiqValve = New MetroFramework.Controls.MetroButton()
        Me.MetroLabelLiqValve = New MetroFramework.Controls.MetroLabel()
        Me.MetroButtonHeaderRate = New MetroFramework.Controls.MetroButton()
        Me.MetroLabelHeaderRate = New MetroFramework.Controls.MetroLabel()
        Me.MetroButtonGasPSV = New MetroFramework.Controls.MetroButton()
        Me.MetroLabelGasPSV = New MetroFramework.Controls.MetroLabel()
        Me.MetroButtonLiqPSV = New MetroFramework.Controls.MetroButton()
        Me.MetroLabelLiqPSV = New MetroFramework.Controls.MetroLabel()
        Me.MetroButtonSteamPSV = New MetroFramework.Controls.MetroButton()
        Me.MetroLabelSteamPSV = New MetroFramework.Controls.MetroLabel()
        Me.MetroButtonUnitConv = New MetroFramework.Controls.MetroButton()
        Me.MetroLabelUnitConv = New MetroFramework.Controls.MetroLabel()
        Me.MetroButtonInterpol = New MetroFramework.Controls.MetroButton()
        Me.MetroLabelInterpol = New MetroFramework.Controls.MetroLabel()
        Me.MetroButtonSteamTable = New MetroFramework.Controls.MetroButton()
        Me.MetroLabelSteamTable = New MetroFramework.Controls.MetroLabel()
        Me.MetroButtonTypicalPiping = New MetroFramework.Controls.MetroButton()
        Me.MetroLabelTypicalPiping = New MetroFramework.Controls.MetroLabel()
        Me.MetroLabelDefUnits = New MetroFramework.Controls.MetroLabel()
        Me.MetroButtonDefUnits = New MetroFramework.Controls.MetroButton()
        Me.MetroLabelIterToler = New MetroFramework.Controls.MetroLabel()
        Me.MetroButtonIterTol = New MetroFramework.Controls.MetroButton()
        Me.MetroLabelTemplLoc = New MetroFramework.Controls.MetroLabel()
        Me.MetroButtonTemplLoc = New MetroFramework.Controls.MetroButton()
        Me.MetroLabelLang = New MetroFramework.Controls.MetroLabel()
        Me.MetroListViewLang = New MetroFramework.Controls.MetroListView()
        Me.MetroLabelColor = New MetroFramework.Controls.MetroLabel()
        Me.MetroTileLime = New MetroFramework.Controls.MetroTile()
        Me.MetroTileGreen = New MetroFramework.Controls.MetroTile()
        Me.MetroTileBlue = New MetroFramework.Controls.MetroTile()
        Me.MetroTileTeal = New MetroFramework.Controls.MetroTile()
        Me.MetroTileYellow = New MetroFramework.Controls.MetroTile()
        Me.MetroTileOrange = New MetroFramework.Controls.MetroTile()
        Me.MetroTileRed = New MetroFramework.Controls.MetroTile()
        Me.MetroTilePurple = New MetroFramework.Controls.MetroTile()
        Me.MetroTileBrown = New MetroFramework.Controls.MetroTile()
        Me.MetroLabelMetroUI = New MetroFramework.Controls.MetroLabel()
        Me.MetroToggleMetroUI = New MetroFramework.Controls.MetroToggle()
        Me.MetroLabelMetroUITip = New MetroFramework.Controls.MetroLabel()
        Me.MetroLabelMinSysTray = New MetroFramework.Controls.MetroLabel()
        Me.MetroToggleMinSysTray = New MetroFramework.Controls.MetroToggle()
        Me.MetroLabelMinSysTrayTip = New MetroFramework.Controls.MetroLabel()
        Me.LabelLegales = New System.Windows.Forms.Label()
        Me.LabelCopy1 = New System.Windows.Forms.Label()
        Me.LabelCopy2 = New System.Windows.Forms.Label()
        Me.LabelCopy3 = New System.Windows.Forms.Label()
        Me.LabelCopy4 = New System.Windows.Forms.Label()
        Me.LinkLabelWebsite = New System.Windows.Forms.LinkLabel()
        Me.LinkLabelMail = New System.Windows.Forms.LinkLabel()
        Me.MetroButtonLicense = New MetroFramework.Controls.MetroButton()
        Me.MetroStyleManager1 = New MetroFramework.Components.MetroStyleManager(Me._components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me._components)
        Me.TimerSplash = New System.Windows.Forms.Timer(Me._components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.OpenFileDialogExcel = New System.Windows.Forms.OpenFileDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.MetroTabControl1.SuspendLayout()
        Me.TabPageWelcome.SuspendLayout()
        Me.TabPageEqip.SuspendLayout()
        Me.TabPagePiping.SuspendLayout()
        Me.TabPagePSV.SuspendLayout()
        Me.TabPageTools.SuspendLayout()
        Me.TabPageOptions.SuspendLayout()
        Me.TabPageHelp.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DimensionamientoToolStripMenuItem, Me.GadgetsToolStripMenuItem, Me.SafetyToolStripMenuItem, Me.HerramientasToolStripMenuItem, Me.OpcionesToolStripMenuItem, Me.AyudaToolStripMenuItem})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'DimensionamientoToolStripMenuItem
        '
        Me.DimensionamientoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SepSizeToolStripMenuItem, Me.CompPowerToolStripMenuItem, Me.PumpPowerToolStripMenuItem, Me.VesselSizeToolStripMenuItem, Me.ExpSizeToolStripMenuItem, Me.ToolStripSeparator2, Me.SalirToolStripMenuItem})
        Me.DimensionamientoToolStripMenuItem.Name = "DimensionamientoToolStripMenuItem"
        resources.ApplyResources(Me.DimensionamientoToolStripMenuItem, "DimensionamientoToolStripMenuItem")
        '
        'SepSizeToolStripMenuItem
        '
        Me.SepSizeToolStripMenuItem.Name = "SepSizeToolStripMenuItem"
        resources.ApplyResources(Me.SepSizeToolStripMenuItem, "SepSizeToolStripMenuItem")
        '
        'CompPowerToolStripMenuItem
        '
        Me.CompPowerToolStripMenuItem.Name = "CompPowerToolStripMenuItem"
        resources.ApplyResources(Me.CompPowerToolStripMenuItem, "CompPowerToolStripMenuItem")
        '
        'PumpPowerToolStripMenuItem
        '
        Me.PumpPowerToolStripMenuItem.Name = "PumpPowerToolStripMenuItem"
        resources.ApplyResources(Me.PumpPowerToolStripMenuItem, "PumpPowerToolStripMenuItem")
        '
        'VesselSizeToolStripMenuItem
        '
        Me.VesselSizeToolStripMenuItem.Name = "VesselSizeToolStripMenuItem"
        resources.ApplyResources(Me.VesselSizeToolStripMenuItem, "VesselSizeToolStripMenuItem")
        '
        'ExpSizeToolStripMenuItem
        '
        Me.ExpSizeToolStripMenuItem.Name = "ExpSizeToolStripMenuItem"
        resources.ApplyResources(Me.ExpSizeToolStripMenuItem, "ExpSizeToolStripMenuItem")
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'SalirToolStripMenuItem
        '
        Me.SalirToolStripMenuItem.Name = "SalirToolStripMenuItem"
        resources.ApplyResources(Me.SalirToolStripMenuItem, "SalirToolStripMenuItem")
        '
        'GadgetsToolStripMenuItem
        '
        Me.GadgetsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GasDropToolStripMenuItem, Me.LiqDropToolStripMenuItem, Me.TwoSizeToolStripMenuItem, Me.PumpNPSHToolStripMenuItem, Me.GasValveToolStripMenuItem, Me.LiqValveToolStripMenuItem})
        Me.GadgetsToolStripMenuItem.Name = "GadgetsToolStripMenuItem"
        resources.ApplyResources(Me.GadgetsToolStripMenuItem, "GadgetsToolStripMenuItem")
        '
        'GasDropToolStripMenuItem
        '
        Me.GasDropToolStripMenuItem.Name = "GasDropToolStripMenuItem"
        resources.ApplyResources(Me.GasDropToolStripMenuItem, "GasDropToolStripMenuItem")
        '
        'LiqDropToolStripMenuItem
        '
        Me.LiqDropToolStripMenuItem.Name = "LiqDropToolStripMenuItem"
        resources.ApplyResources(Me.LiqDropToolStripMenuItem, "LiqDropToolStripMenuItem")
        '
        'TwoSizeToolStripMenuItem
        '
        Me.TwoSizeToolStripMenuItem.Name = "TwoSizeToolStripMenuItem"
        resources.ApplyResources(Me.TwoSizeToolStripMenuItem, "TwoSizeToolStripMenuItem")
        '
        'PumpNPSHToolStripMenuItem
        '
        Me.PumpNPSHToolStripMenuItem.Name = "PumpNPSHToolStripMenuItem"
        resources.ApplyResources(Me.PumpNPSHToolStripMenuItem, "PumpNPSHToolStripMenuItem")
        '
        'GasValveToolStripMenuItem
        '
        Me.GasValveToolStripMenuItem.Name = "GasValveToolStripMenuItem"
        resources.ApplyResources(Me.GasValveToolStripMenuItem, "GasValveToolStripMenuItem")
        '
        'LiqValveToolStripMenuItem
        '
        Me.LiqValveToolStripMenuItem.Name = "LiqValveToolStripMenuItem"
        resources.ApplyResources(Me.LiqValveToolStripMenuItem, "LiqValveToolStripMenuItem")
        '
        'SafetyToolStripMenuItem
        '
        Me.SafetyToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HeaderRateToolStripMenuItem, Me.GasPSVToolStripMenuItem, Me.LiqPSVToolStripMenuItem, Me.SteamPSVToolStripMenuItem})
        Me.SafetyToolStripMenuItem.Name = "SafetyToolStripMenuItem"
        resources.ApplyResources(Me.SafetyToolStripMenuItem, "SafetyToolStripMenuItem")
        '
        'HeaderRateToolStripMenuItem
        '
        Me.HeaderRateToolStripMenuItem.Name = "HeaderRateToolStripMenuItem"
        resources.ApplyResources(Me.HeaderRateToolStripMenuItem, "HeaderRateToolStripMenuItem")
        '
        'GasPSVToolStripMenuItem
        '
        Me.GasPSVToolStripMenuItem.Name = "GasPSVToolStripMenuItem"
        resources.ApplyResources(Me.GasPSVToolStripMenuItem, "GasPSVToolStripMenuItem")
        '
        'LiqPSVToolStripMenuItem
        '
        Me.LiqPSVToolStripMenuItem.Name = "LiqPSVToolStripMenuItem"
        resources.ApplyResources(Me.LiqPSVToolStripMenuItem, "LiqPSVToolStripMenuItem")
        '
        'SteamPSVToolStripMenuItem
        '
        Me.SteamPSVToolStripMenuItem.Name = "SteamPSVToolStripMenuItem"
        resources.ApplyResources(Me.SteamPSVToolStripMenuItem, "SteamPSVToolStripMenuItem")
        '
        'HerramientasToolStripMenuItem
        '
        Me.HerramientasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConverseToolStripMenuItem, Me.InterpolToolStripMenuItem, Me.SteamPropertiesToolStripMenuItem, Me.ScheduleToolStripMenuItem})
        Me.HerramientasToolStripMenuItem.Name = "HerramientasToolStripMenuItem"
        resources.ApplyResources(Me.HerramientasToolStripMenuItem, "HerramientasToolStripMenuItem")
        '
        'ConverseToolStripMenuItem
        '
        Me.ConverseToolStripMenuItem.Name = "ConverseToolStripMenuItem"
        resources.ApplyResources(Me.ConverseToolStripMenuItem, "ConverseToolStripMenuItem")
        '
        'InterpolToolStripMenuItem
        '
        Me.InterpolToolStripMenuItem.Name = "InterpolToolStripMenuItem"
        resources.ApplyResources(Me.InterpolToolStripMenuItem, "InterpolToolStripMenuItem")
        '
        'SteamPropertiesToolStripMenuItem
        '
        Me.SteamPropertiesToolStripMenuItem.Name = "SteamPropertiesToolStripMenuItem"
        resources.ApplyResources(Me.SteamPropertiesToolStripMenuItem, "SteamPropertiesToolStripMenuItem")
        '
        'ScheduleToolStripMenuItem
        '
        Me.ScheduleToolStripMenuItem.Name = "ScheduleToolStripMenuItem"
        resources.ApplyResources(Me.ScheduleToolStripMenuItem, "ScheduleToolStripMenuItem")
        '
        'OpcionesToolStripMenuItem
        '
        Me.OpcionesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UnidadesToolStripMenuItem, Me.IterationToleranceToolStripMenuItem, Me.TemplatesPathsToolStripMenuItem, Me.LanguageToolStripMenuItem, Me.ToolStripSeparator4, Me.ShowIndependentWindowsToolStripMenuItem, Me.MinimizeToSystemTrayToolStripMenuItem})
        Me.OpcionesToolStripMenuItem.Name = "OpcionesToolStripMenuItem"
        resources.ApplyResources(Me.OpcionesToolStripMenuItem, "OpcionesToolStripMenuItem")
        '
        'UnidadesToolStripMenuItem
        '
        Me.UnidadesToolStripMenuItem.Name = "UnidadesToolStripMenuItem"
        resources.ApplyResources(Me.UnidadesToolStripMenuItem, "UnidadesToolStripMenuItem")
        '
        'IterationToleranceToolStripMenuItem
        '
        Me.IterationToleranceToolStripMenuItem.Name = "IterationToleranceToolStripMenuItem"
        resources.ApplyResources(Me.IterationToleranceToolStripMenuItem, "IterationToleranceToolStripMenuItem")
        '
        'TemplatesPathsToolStripMenuItem
        '
        Me.TemplatesPathsToolStripMenuItem.Name = "TemplatesPathsToolStripMenuItem"
        resources.ApplyResources(Me.TemplatesPathsToolStripMenuItem, "TemplatesPathsToolStripMenuItem")
        '
        'LanguageToolStripMenuItem
        '
        Me.LanguageToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnglishToolStripMenuItem, Me.EspanolToolStripMenuItem, Me.PortuguesToolStripMenuItem})
        Me.LanguageToolStripMenuItem.Name = "LanguageToolStripMenuItem"
        resources.ApplyResources(Me.LanguageToolStripMenuItem, "LanguageToolStripMenuItem")
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        Me.EnglishToolStripMenuItem.Tag = "en"
        Me.EnglishToolStripMenuItem.Text = "English"
        '
        'EspanolToolStripMenuItem
        '
        Me.EspanolToolStripMenuItem.Name = "EspanolToolStripMenuItem"
        Me.EspanolToolStripMenuItem.Tag = "es"
        Me.EspanolToolStripMenuItem.Text = "Español"
        '
        'PortuguesToolStripMenuItem
        '
        Me.PortuguesToolStripMenuItem.Name = "PortuguesToolStripMenuItem"
        Me.PortuguesToolStripMenuItem.Tag = "pt"
        Me.PortuguesToolStripMenuItem.Text = "Português (Brasil)"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'ShowIndependentWindowsToolStripMenuItem
        '
        Me.ShowIndependentWindowsToolStripMenuItem.CheckOnClick = True
        Me.ShowIndependentWindowsToolStripMenuItem.Name = "ShowIndependentWindowsToolStripMenuItem"
        resources.ApplyResources(Me.ShowIndependentWindowsToolStripMenuItem, "ShowIndependentWindowsToolStripMenuItem")
        '
        'MinimizeToSystemTrayToolStripMenuItem
        '
        Me.MinimizeToSystemTrayToolStripMenuItem.CheckOnClick = True
        Me.MinimizeToSystemTrayToolStripMenuItem.Name = "MinimizeToSystemTrayToolStripMenuItem"
        resources.ApplyResources(Me.MinimizeToSystemTrayToolStripMenuItem, "MinimizeToSystemTrayToolStripMenuItem")
        '
        'AyudaToolStripMenuItem
        '
        Me.AyudaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem, Me.LicenseToolStripMenuItem, Me.ToolStripSeparator3, Me.VisitWebPageToolStripMenuItem, Me.DonationsToolStripMenuItem, Me.AcercaDeToolStripMenuItem})
        Me.AyudaToolStripMenuItem.Name = "AyudaToolStripMenuItem"
        resources.ApplyResources(Me.AyudaToolStripMenuItem, "AyudaToolStripMenuItem")
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        resources.ApplyResources(Me.HelpToolStripMenuItem, "HelpToolStripMenuItem")
        '
        'LicenseToolStripMenuItem
        '
        Me.LicenseToolStripMenuItem.Name = "LicenseToolStripMenuItem"
        resources.ApplyResources(Me.LicenseToolStripMenuItem, "LicenseToolStripMenuItem")
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'VisitWebPageToolStripMenuItem
        '
        Me.VisitWebPageToolStripMenuItem.Name = "VisitWebPageToolStripMenuItem"
        resources.ApplyResources(Me.VisitWebPageToolStripMenuItem, "VisitWebPageToolStripMenuItem")
        '
        'DonationsToolStripMenuItem
        '
        Me.DonationsToolStripMenuItem.Name = "DonationsToolStripMenuItem"
        resources.ApplyResources(Me.DonationsToolStripMenuItem, "DonationsToolStripMenuItem")
        '
        'AcercaDeToolStripMenuItem
        '
        Me.AcercaDeToolStripMenuItem.Name = "AcercaDeToolStripMenuItem"
        resources.ApplyResources(Me.AcercaDeToolStripMenuItem, "AcercaDeToolStripMenuItem")
        '
        'MetroTabControl1
        '
        Me.MetroTabControl1.Controls.Add(Me.TabPageWelcome)
        Me.MetroTabControl1.Controls.Add(Me.TabPageEqip)
        Me.MetroTabControl1.Controls.Add(Me.TabPagePiping)
        Me.MetroTabControl1.Controls.Add(Me.TabPagePSV)
        Me.MetroTabControl1.Controls.Add(Me.TabPageTools)
        Me.MetroTabControl1.Controls.Add(Me.TabPageOptions)
        Me.MetroTabControl1.Controls.Add(Me.TabPageHelp)
        resources.ApplyResources(Me.MetroTabControl1, "MetroTabControl1")
        Me.MetroTabControl1.Name = "MetroTabControl1"
        Me.MetroTabControl1.SelectedIndex = 0
        '
        'TabPageWelcome
        '
        Me.TabPageWelcome.Controls.Add(Me.MetroLabelBelvitia)
        Me.TabPageWelcome.Controls.Add(Me.GroupBox1)
        resources.ApplyResources(Me.TabPageWelcome, "TabPageWelcome")
        Me.TabPageWelcome.Name = "TabPageWelcome"
        Me.TabPageWelcome.UseVisualStyleBackColor = True
        '
        'TabPageEqip
        '
        Me.TabPageEqip.Controls.Add(Me.MetroButtonSepRate)
        Me.TabPageEqip.Controls.Add(Me.MetroLabelSepRate)
        Me.TabPageEqip.Controls.Add(Me.MetroButtonCompPower)
        Me.TabPageEqip.Controls.Add(Me.MetroLabelCompPower)
        Me.TabPageEqip.Controls.Add(Me.MetroButtonPumpPower)
        Me.TabPageEqip.Controls.Add(Me.MetroLabelPumpPower)
        Me.TabPageEqip.Controls.Add(Me.MetroButtonVesselSize)
        Me.TabPageEqip.Controls.Add(Me.MetroLabelVesselSize)
        Me.TabPageEqip.Controls.Add(Me.MetroButtonExpSize)
        Me.TabPageEqip.Controls.Add(Me.MetroLabelExpSize)
        resources.ApplyResources(Me.TabPageEqip, "TabPageEqip")
        Me.TabPageEqip.Name = "TabPageEqip"
        Me.TabPageEqip.UseVisualStyleBackColor = True
        '
        'TabPagePiping
        '
        Me.TabPagePiping.Controls.Add(Me.MetroButtonGasDrop)
        Me.TabPagePiping.Controls.Add(Me.MetroLabelGasDrop)
        Me.TabPagePiping.Controls.Add(Me.MetroButtonLiqDrop)
        Me.TabPagePiping.Controls.Add(Me.MetroLabelLiqDrop)
        Me.TabPagePiping.Controls.Add(Me.MetroButtonTwoSize)
        Me.TabPagePiping.Controls.Add(Me.MetroLabelTwoSize)
        Me.TabPagePiping.Controls.Add(Me.MetroButtonPumpNPSH)
        Me.TabPagePiping.Controls.Add(Me.MetroLabelPumpNPSH)
        Me.TabPagePiping.Controls.Add(Me.MetroButtonGasValve)
        Me.TabPagePiping.Controls.Add(Me.MetroLabelGasValve)
        Me.TabPagePiping.Controls.Add(Me.MetroButtonLiqValve)
        Me.TabPagePiping.Controls.Add(Me.MetroLabelLiqValve)
        resources.ApplyResources(Me.TabPagePiping, "TabPagePiping")
        Me.TabPagePiping.Name = "TabPagePiping"
        Me.TabPagePiping.UseVisualStyleBackColor = True
        '
        'TabPagePSV
        '
        Me.TabPagePSV.Controls.Add(Me.MetroButtonHeaderRate)
        Me.TabPagePSV.Controls.Add(Me.MetroLabelHeaderRate)
        Me.TabPagePSV.Controls.Add(Me.MetroButtonGasPSV)
        Me.TabPagePSV.Controls.Add(Me.MetroLabelGasPSV)
        Me.TabPagePSV.Controls.Add(Me.MetroButtonLiqPSV)
        Me.TabPagePSV.Controls.Add(Me.MetroLabelLiqPSV)
        Me.TabPagePSV.Controls.Add(Me.MetroButtonSteamPSV)
        Me.TabPagePSV.Controls.Add(Me.MetroLabelSteamPSV)
        resources.ApplyResources(Me.TabPagePSV, "TabPagePSV")
        Me.TabPagePSV.Name = "TabPagePSV"
        Me.TabPagePSV.UseVisualStyleBackColor = True
        '
        'TabPageTools
        '
        Me.TabPageTools.Controls.Add(Me.MetroButtonUnitConv)
        Me.TabPageTools.Controls.Add(Me.MetroLabelUnitConv)
        Me.TabPageTools.Controls.Add(Me.MetroButtonInterpol)
        Me.TabPageTools.Controls.Add(Me.MetroLabelInterpol)
        Me.TabPageTools.Controls.Add(Me.MetroButtonSteamTable)
        Me.TabPageTools.Controls.Add(Me.MetroLabelSteamTable)
        Me.TabPageTools.Controls.Add(Me.MetroButtonTypicalPiping)
        Me.TabPageTools.Controls.Add(Me.MetroLabelTypicalPiping)
        resources.ApplyResources(Me.TabPageTools, "TabPageTools")
        Me.TabPageTools.Name = "TabPageTools"
        Me.TabPageTools.UseVisualStyleBackColor = True
        '
        'TabPageOptions
        '
        Me.TabPageOptions.Controls.Add(Me.MetroLabelDefUnits)
        Me.TabPageOptions.Controls.Add(Me.MetroButtonDefUnits)
        Me.TabPageOptions.Controls.Add(Me.MetroLabelIterToler)
        Me.TabPageOptions.Controls.Add(Me.MetroButtonIterTol)
        Me.TabPageOptions.Controls.Add(Me.MetroLabelTemplLoc)
        Me.TabPageOptions.Controls.Add(Me.MetroButtonTemplLoc)
        Me.TabPageOptions.Controls.Add(Me.MetroLabelLang)
        Me.TabPageOptions.Controls.Add(Me.MetroListViewLang)
        Me.TabPageOptions.Controls.Add(Me.MetroLabelColor)
        Me.TabPageOptions.Controls.Add(Me.MetroTileLime)
        Me.TabPageOptions.Controls.Add(Me.MetroTileGreen)
        Me.TabPageOptions.Controls.Add(Me.MetroTileBlue)
        Me.TabPageOptions.Controls.Add(Me.MetroTileTeal)
        Me.TabPageOptions.Controls.Add(Me.MetroTileYellow)
        Me.TabPageOptions.Controls.Add(Me.MetroTileOrange)
        Me.TabPageOptions.Controls.Add(Me.MetroTileRed)
        Me.TabPageOptions.Controls.Add(Me.MetroTilePurple)
        Me.TabPageOptions.Controls.Add(Me.MetroTileBrown)
        Me.TabPageOptions.Controls.Add(Me.MetroLabelMetroUI)
        Me.TabPageOptions.Controls.Add(Me.MetroToggleMetroUI)
        Me.TabPageOptions.Controls.Add(Me.MetroLabelMetroUITip)
        Me.TabPageOptions.Controls.Add(Me.MetroLabelMinSysTray)
        Me.TabPageOptions.Controls.Add(Me.MetroToggleMinSysTray)
        Me.TabPageOptions.Controls.Add(Me.MetroLabelMinSysTrayTip)
        resources.ApplyResources(Me.TabPageOptions, "TabPageOptions")
        Me.TabPageOptions.Name = "TabPageOptions"
        Me.TabPageOptions.UseVisualStyleBackColor = True
        '
        'TabPageHelp
        '
        Me.TabPageHelp.Controls.Add(Me.LabelLegales)
        Me.TabPageHelp.Controls.Add(Me.LabelCopy1)
        Me.TabPageHelp.Controls.Add(Me.LabelCopy2)
        Me.TabPageHelp.Controls.Add(Me.LabelCopy3)
        Me.TabPageHelp.Controls.Add(Me.LabelCopy4)
        Me.TabPageHelp.Controls.Add(Me.LinkLabelWebsite)
        Me.TabPageHelp.Controls.Add(Me.LinkLabelMail)
        Me.TabPageHelp.Controls.Add(Me.MetroButtonLicense)
        resources.ApplyResources(Me.TabPageHelp, "TabPageHelp")
        Me.TabPageHelp.Name = "TabPageHelp"
        Me.TabPageHelp.UseVisualStyleBackColor = True
        '
        'MetroLabelBelvitia
        '
        resources.ApplyResources(Me.MetroLabelBelvitia, "MetroLabelBelvitia")
        Me.MetroLabelBelvitia.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!)
        Me.MetroLabelBelvitia.Name = "MetroLabelBelvitia"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBoxP)
        Me.GroupBox1.Controls.Add(Me.ComboBoxP)
        Me.GroupBox1.Controls.Add(Me.TextBoxQ)
        Me.GroupBox1.Controls.Add(Me.ComboBoxQ)
        Me.GroupBox1.Controls.Add(Me.TextBoxSG)
        Me.GroupBox1.Controls.Add(Me.LabelSG)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'TextBoxP
        '
        resources.ApplyResources(Me.TextBoxP, "TextBoxP")
        Me.TextBoxP.Name = "TextBoxP"
        '
        'ComboBoxP
        '
        Me.ComboBoxP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxP, "ComboBoxP")
        Me.ComboBoxP.Name = "ComboBoxP"
        '
        'TextBoxQ
        '
        resources.ApplyResources(Me.TextBoxQ, "TextBoxQ")
        Me.TextBoxQ.Name = "TextBoxQ"
        '
        'ComboBoxQ
        '
        Me.ComboBoxQ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBoxQ, "ComboBoxQ")
        Me.ComboBoxQ.Name = "ComboBoxQ"
        '
        'TextBoxSG
        '
        resources.ApplyResources(Me.TextBoxSG, "TextBoxSG")
        Me.TextBoxSG.Name = "TextBoxSG"
        '
        'LabelSG
        '
        resources.ApplyResources(Me.LabelSG, "LabelSG")
        Me.LabelSG.Name = "LabelSG"
        '
        'MetroButtonSepRate
        '
        resources.ApplyResources(Me.MetroButtonSepRate, "MetroButtonSepRate")
        Me.MetroButtonSepRate.Name = "MetroButtonSepRate"
        '
        'MetroLabelSepRate
        '
        resources.ApplyResources(Me.MetroLabelSepRate, "MetroLabelSepRate")
        Me.MetroLabelSepRate.Name = "MetroLabelSepRate"
        '
        'MetroButtonCompPower
        '
        resources.ApplyResources(Me.MetroButtonCompPower, "MetroButtonCompPower")
        Me.MetroButtonCompPower.Name = "MetroButtonCompPower"
        '
        'MetroLabelCompPower
        '
        resources.ApplyResources(Me.MetroLabelCompPower, "MetroLabelCompPower")
        Me.MetroLabelCompPower.Name = "MetroLabelCompPower"
        '
        'MetroButtonPumpPower
        '
        resources.ApplyResources(Me.MetroButtonPumpPower, "MetroButtonPumpPower")
        Me.MetroButtonPumpPower.Name = "MetroButtonPumpPower"
        '
        'MetroLabelPumpPower
        '
        resources.ApplyResources(Me.MetroLabelPumpPower, "MetroLabelPumpPower")
        Me.MetroLabelPumpPower.Name = "MetroLabelPumpPower"
        '
        'MetroButtonVesselSize
        '
        resources.ApplyResources(Me.MetroButtonVesselSize, "MetroButtonVesselSize")
        Me.MetroButtonVesselSize.Name = "MetroButtonVesselSize"
        '
        'MetroLabelVesselSize
        '
        resources.ApplyResources(Me.MetroLabelVesselSize, "MetroLabelVesselSize")
        Me.MetroLabelVesselSize.Name = "MetroLabelVesselSize"
        '
        'MetroButtonExpSize
        '
        resources.ApplyResources(Me.MetroButtonExpSize, "MetroButtonExpSize")
        Me.MetroButtonExpSize.Name = "MetroButtonExpSize"
        '
        'MetroLabelExpSize
        '
        resources.ApplyResources(Me.MetroLabelExpSize, "MetroLabelExpSize")
        Me.MetroLabelExpSize.Name = "MetroLabelExpSize"
        '
        'MetroButtonGasDrop
        '
        resources.ApplyResources(Me.MetroButtonGasDrop, "MetroButtonGasDrop")
        Me.MetroButtonGasDrop.Name = "MetroButtonGasDrop"
        '
        'MetroLabelGasDrop
        '
        resources.ApplyResources(Me.MetroLabelGasDrop, "MetroLabelGasDrop")
        Me.MetroLabelGasDrop.Name = "MetroLabelGasDrop"
        '
        'MetroButtonLiqDrop
        '
        resources.ApplyResources(Me.MetroButtonLiqDrop, "MetroButtonLiqDrop")
        Me.MetroButtonLiqDrop.Name = "MetroButtonLiqDrop"
        '
        'MetroLabelLiqDrop
        '
        resources.ApplyResources(Me.MetroLabelLiqDrop, "MetroLabelLiqDrop")
        Me.MetroLabelLiqDrop.Name = "MetroLabelLiqDrop"
        '
        'MetroButtonTwoSize
        '
        resources.ApplyResources(Me.MetroButtonTwoSize, "MetroButtonTwoSize")
        Me.MetroButtonTwoSize.Name = "MetroButtonTwoSize"
        '
        'MetroLabelTwoSize
        '
        resources.ApplyResources(Me.MetroLabelTwoSize, "MetroLabelTwoSize")
        Me.MetroLabelTwoSize.Name = "MetroLabelTwoSize"
        '
        'MetroButtonPumpNPSH
        '
        resources.ApplyResources(Me.MetroButtonPumpNPSH, "MetroButtonPumpNPSH")
        Me.MetroButtonPumpNPSH.Name = "MetroButtonPumpNPSH"
        '
        'MetroLabelPumpNPSH
        '
        resources.ApplyResources(Me.MetroLabelPumpNPSH, "MetroLabelPumpNPSH")
        Me.MetroLabelPumpNPSH.Name = "MetroLabelPumpNPSH"
        '
        'MetroButtonGasValve
        '
        resources.ApplyResources(Me.MetroButtonGasValve, "MetroButtonGasValve")
        Me.MetroButtonGasValve.Name = "MetroButtonGasValve"
        '
        'MetroLabelGasValve
        '
        resources.ApplyResources(Me.MetroLabelGasValve, "MetroLabelGasValve")
        Me.MetroLabelGasValve.Name = "MetroLabelGasValve"
        '
        'MetroButtonLiqValve
        '
        resources.ApplyResources(Me.MetroButtonLiqValve, "MetroButtonLiqValve")
        Me.MetroButtonLiqValve.Name = "MetroButtonLiqValve"
        '
        'MetroLabelLiqValve
        '
        resources.ApplyResources(Me.MetroLabelLiqValve, "MetroLabelLiqValve")
        Me.MetroLabelLiqValve.Name = "MetroLabelLiqValve"
        '
        'MetroButtonHeaderRate
        '
        resources.ApplyResources(Me.MetroButtonHeaderRate, "MetroButtonHeaderRate")
        Me.MetroButtonHeaderRate.Name = "MetroButtonHeaderRate"
        '
        'MetroLabelHeaderRate
        '
        resources.ApplyResources(Me.MetroLabelHeaderRate, "MetroLabelHeaderRate")
        Me.MetroLabelHeaderRate.Name = "MetroLabelHeaderRate"
        '
        'MetroButtonGasPSV
        '
        resources.ApplyResources(Me.MetroButtonGasPSV, "MetroButtonGasPSV")
        Me.MetroButtonGasPSV.Name = "MetroButtonGasPSV"
        '
        'MetroLabelGasPSV
        '
        resources.ApplyResources(Me.MetroLabelGasPSV, "MetroLabelGasPSV")
        Me.MetroLabelGasPSV.Name = "MetroLabelGasPSV"
        '
        'MetroButtonLiqPSV
        '
        resources.ApplyResources(Me.MetroButtonLiqPSV, "MetroButtonLiqPSV")
        Me.MetroButtonLiqPSV.Name = "MetroButtonLiqPSV"
        '
        'MetroLabelLiqPSV
        '
        resources.ApplyResources(Me.MetroLabelLiqPSV, "MetroLabelLiqPSV")
        Me.MetroLabelLiqPSV.Name = "MetroLabelLiqPSV"
        '
        'MetroButtonSteamPSV
        '
        resources.ApplyResources(Me.MetroButtonSteamPSV, "MetroButtonSteamPSV")
        Me.MetroButtonSteamPSV.Name = "MetroButtonSteamPSV"
        '
        'MetroLabelSteamPSV
        '
        resources.ApplyResources(Me.MetroLabelSteamPSV, "MetroLabelSteamPSV")
        Me.MetroLabelSteamPSV.Name = "MetroLabelSteamPSV"
        '
        'MetroButtonUnitConv
        '
        resources.ApplyResources(Me.MetroButtonUnitConv, "MetroButtonUnitConv")
        Me.MetroButtonUnitConv.Name = "MetroButtonUnitConv"
        '
        'MetroLabelUnitConv
        '
        resources.ApplyResources(Me.MetroLabelUnitConv, "MetroLabelUnitConv")
        Me.MetroLabelUnitConv.Name = "MetroLabelUnitConv"
        '
        'MetroButtonInterpol
        '
        resources.ApplyResources(Me.MetroButtonInterpol, "MetroButtonInterpol")
        Me.MetroButtonInterpol.Name = "MetroButtonInterpol"
        '
        'MetroLabelInterpol
        '
        resources.ApplyResources(Me.MetroLabelInterpol, "MetroLabelInterpol")
        Me.MetroLabelInterpol.Name = "MetroLabelInterpol"
        '
        'MetroButtonSteamTable
        '
        resources.ApplyResources(Me.MetroButtonSteamTable, "MetroButtonSteamTable")
        Me.MetroButtonSteamTable.Name = "MetroButtonSteamTable"
        '
        'MetroLabelSteamTable
        '
        resources.ApplyResources(Me.MetroLabelSteamTable, "MetroLabelSteamTable")
        Me.MetroLabelSteamTable.Name = "MetroLabelSteamTable"
        '
        'MetroButtonTypicalPiping
        '
        resources.ApplyResources(Me.MetroButtonTypicalPiping, "MetroButtonTypicalPiping")
        Me.MetroButtonTypicalPiping.Name = "MetroButtonTypicalPiping"
        '
        'MetroLabelTypicalPiping
        '
        resources.ApplyResources(Me.MetroLabelTypicalPiping, "MetroLabelTypicalPiping")
        Me.MetroLabelTypicalPiping.Name = "MetroLabelTypicalPiping"
        '
        'MetroLabelDefUnits
        '
        resources.ApplyResources(Me.MetroLabelDefUnits, "MetroLabelDefUnits")
        Me.MetroLabelDefUnits.Name = "MetroLabelDefUnits"
        '
        'MetroButtonDefUnits
        '
        resources.ApplyResources(Me.MetroButtonDefUnits, "MetroButtonDefUnits")
        Me.MetroButtonDefUnits.Name = "MetroButtonDefUnits"
        '
        'MetroLabelIterToler
        '
        resources.ApplyResources(Me.MetroLabelIterToler, "MetroLabelIterToler")
        Me.MetroLabelIterToler.Name = "MetroLabelIterToler"
        '
        'MetroButtonIterTol
        '
        resources.ApplyResources(Me.MetroButtonIterTol, "MetroButtonIterTol")
        Me.MetroButtonIterTol.Name = "MetroButtonIterTol"
        '
        'MetroLabelTemplLoc
        '
        resources.ApplyResources(Me.MetroLabelTemplLoc, "MetroLabelTemplLoc")
        Me.MetroLabelTemplLoc.Name = "MetroLabelTemplLoc"
        '
        'MetroButtonTemplLoc
        '
        resources.ApplyResources(Me.MetroButtonTemplLoc, "MetroButtonTemplLoc")
        Me.MetroButtonTemplLoc.Name = "MetroButtonTemplLoc"
        '
        'MetroLabelLang
        '
        resources.ApplyResources(Me.MetroLabelLang, "MetroLabelLang")
        Me.MetroLabelLang.Name = "MetroLabelLang"
        '
        'MetroListViewLang
        '
        Me.MetroListViewLang.HideSelection = False
        Me.MetroListViewLang.Items.AddRange(New System.Windows.Forms.ListViewItem() {New System.Windows.Forms.ListViewItem("English"), New System.Windows.Forms.ListViewItem("Español"), New System.Windows.Forms.ListViewItem("Português (Brasil)")})
        Me.MetroListViewLang.MultiSelect = False
        Me.MetroListViewLang.View = System.Windows.Forms.View.List
        resources.ApplyResources(Me.MetroListViewLang, "MetroListViewLang")
        Me.MetroListViewLang.Name = "MetroListViewLang"
        '
        'MetroLabelColor
        '
        resources.ApplyResources(Me.MetroLabelColor, "MetroLabelColor")
        Me.MetroLabelColor.Name = "MetroLabelColor"
        '
        'MetroTileLime
        '
        resources.ApplyResources(Me.MetroTileLime, "MetroTileLime")
        Me.MetroTileLime.Name = "MetroTileLime"
        Me.MetroTileLime.Style = MetroFramework.MetroColorStyle.Lime
        Me.MetroTileLime.Tag = "1"
        '
        'MetroTileGreen
        '
        resources.ApplyResources(Me.MetroTileGreen, "MetroTileGreen")
        Me.MetroTileGreen.Name = "MetroTileGreen"
        Me.MetroTileGreen.Style = MetroFramework.MetroColorStyle.Green
        Me.MetroTileGreen.Tag = "2"
        '
        'MetroTileBlue
        '
        resources.ApplyResources(Me.MetroTileBlue, "MetroTileBlue")
        Me.MetroTileBlue.Name = "MetroTileBlue"
        Me.MetroTileBlue.Style = MetroFramework.MetroColorStyle.Blue
        Me.MetroTileBlue.Tag = "3"
        '
        'MetroTileTeal
        '
        resources.ApplyResources(Me.MetroTileTeal, "MetroTileTeal")
        Me.MetroTileTeal.Name = "MetroTileTeal"
        Me.MetroTileTeal.Style = MetroFramework.MetroColorStyle.Teal
        Me.MetroTileTeal.Tag = "4"
        '
        'MetroTileYellow
        '
        resources.ApplyResources(Me.MetroTileYellow, "MetroTileYellow")
        Me.MetroTileYellow.Name = "MetroTileYellow"
        Me.MetroTileYellow.Style = MetroFramework.MetroColorStyle.Yellow
        Me.MetroTileYellow.Tag = "5"
        '
        'MetroTileOrange
        '
        resources.ApplyResources(Me.MetroTileOrange, "MetroTileOrange")
        Me.MetroTileOrange.Name = "MetroTileOrange"
        Me.MetroTileOrange.Style = MetroFramework.MetroColorStyle.Orange
        Me.MetroTileOrange.Tag = "6"
        '
        'MetroTileRed
        '
        resources.ApplyResources(Me.MetroTileRed, "MetroTileRed")
        Me.MetroTileRed.Name = "MetroTileRed"
        Me.MetroTileRed.Style = MetroFramework.MetroColorStyle.Red
        Me.MetroTileRed.Tag = "7"
        '
        'MetroTilePurple
        '
        resources.ApplyResources(Me.MetroTilePurple, "MetroTilePurple")
        Me.MetroTilePurple.Name = "MetroTilePurple"
        Me.MetroTilePurple.Style = MetroFramework.MetroColorStyle.Purple
        Me.MetroTilePurple.Tag = "8"
        '
        'MetroTileBrown
        '
        resources.ApplyResources(Me.MetroTileBrown, "MetroTileBrown")
        Me.MetroTileBrown.Name = "MetroTileBrown"
        Me.MetroTileBrown.Style = MetroFramework.MetroColorStyle.Brown
        Me.MetroTileBrown.Tag = "9"
        '
        'MetroLabelMetroUI
        '
        resources.ApplyResources(Me.MetroLabelMetroUI, "MetroLabelMetroUI")
        Me.MetroLabelMetroUI.Name = "MetroLabelMetroUI"
        '
        'MetroToggleMetroUI
        '
        resources.ApplyResources(Me.MetroToggleMetroUI, "MetroToggleMetroUI")
        Me.MetroToggleMetroUI.Name = "MetroToggleMetroUI"
        '
        'MetroLabelMetroUITip
        '
        resources.ApplyResources(Me.MetroLabelMetroUITip, "MetroLabelMetroUITip")
        Me.MetroLabelMetroUITip.Name = "MetroLabelMetroUITip"
        '
        'MetroLabelMinSysTray
        '
        resources.ApplyResources(Me.MetroLabelMinSysTray, "MetroLabelMinSysTray")
        Me.MetroLabelMinSysTray.Name = "MetroLabelMinSysTray"
        '
        'MetroToggleMinSysTray
        '
        resources.ApplyResources(Me.MetroToggleMinSysTray, "MetroToggleMinSysTray")
        Me.MetroToggleMinSysTray.Name = "MetroToggleMinSysTray"
        '
        'MetroLabelMinSysTrayTip
        '
        resources.ApplyResources(Me.MetroLabelMinSysTrayTip, "MetroLabelMinSysTrayTip")
        Me.MetroLabelMinSysTrayTip.Name = "MetroLabelMinSysTrayTip"
        '
        'LabelLegales
        '
        resources.ApplyResources(Me.LabelLegales, "LabelLegales")
        Me.LabelLegales.Name = "LabelLegales"
        '
        'LabelCopy1
        '
        resources.ApplyResources(Me.LabelCopy1, "LabelCopy1")
        Me.LabelCopy1.Name = "LabelCopy1"
        '
        'LabelCopy2
        '
        resources.ApplyResources(Me.LabelCopy2, "LabelCopy2")
        Me.LabelCopy2.Name = "LabelCopy2"
        '
        'LabelCopy3
        '
        resources.ApplyResources(Me.LabelCopy3, "LabelCopy3")
        Me.LabelCopy3.Name = "LabelCopy3"
        '
        'LabelCopy4
        '
        resources.ApplyResources(Me.LabelCopy4, "LabelCopy4")
        Me.LabelCopy4.Name = "LabelCopy4"
        '
        'LinkLabelWebsite
        '
        resources.ApplyResources(Me.LinkLabelWebsite, "LinkLabelWebsite")
        Me.LinkLabelWebsite.Name = "LinkLabelWebsite"
        '
        'LinkLabelMail
        '
        resources.ApplyResources(Me.LinkLabelMail, "LinkLabelMail")
        Me.LinkLabelMail.Name = "LinkLabelMail"
        '
        'MetroButtonLicense
        '
        resources.ApplyResources(Me.MetroButtonLicense, "MetroButtonLicense")
        Me.MetroButtonLicense.Name = "MetroButtonLicense"
        '
        'MetroStyleManager1
        '
        Me.MetroStyleManager1.Owner = Me
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = System.Drawing.SystemIcons.Application
        resources.ApplyResources(Me.NotifyIcon1, "NotifyIcon1")
        '
        'TimerSplash
        '
        Me.TimerSplash.Enabled = True
        Me.TimerSplash.Interval = 3000
        '
        'OpenFileDialogExcel
        '
        Me.OpenFileDialogExcel.FileName = ""
        resources.ApplyResources(Me.OpenFileDialogExcel, "OpenFileDialogExcel")
        '
        '_Root
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MetroTabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "_Root"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPageHelp.ResumeLayout(False)
        Me.TabPageHelp.PerformLayout()
        Me.TabPageOptions.ResumeLayout(False)
        Me.TabPageOptions.PerformLayout()
        Me.TabPageTools.ResumeLayout(False)
        Me.TabPageTools.PerformLayout()
        Me.TabPagePSV.ResumeLayout(False)
        Me.TabPagePSV.PerformLayout()
        Me.TabPagePiping.ResumeLayout(False)
        Me.TabPagePiping.PerformLayout()
        Me.TabPageEqip.ResumeLayout(False)
        Me.TabPageEqip.PerformLayout()
        Me.TabPageWelcome.ResumeLayout(False)
        Me.TabPageWelcome.PerformLayout()
        Me.MetroTabControl1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
