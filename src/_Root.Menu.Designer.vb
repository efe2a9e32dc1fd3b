Partial Class _Root
    Inherits MetroFramework.Forms.MetroForm

    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents DimensionamientoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SepSizeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HerramientasToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AyudaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AcercaDeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel

    Friend WithEvents SalirToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OpcionesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UnidadesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ConverseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents InterpolToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents IterationToleranceToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GadgetsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GasDropToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LiqDropToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PumpPowerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CompPowerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents VesselSizeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ScheduleToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LanguageToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EnglishToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PumpNPSHToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TwoSizeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents ExpSizeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SafetyToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GasPSVToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LiqPSVToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OpenFileDialogExcel As OpenFileDialog
    Friend WithEvents HeaderRateToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SteamPropertiesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SteamPSVToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TimerSplash As Timer
    Friend WithEvents DonationsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TemplatesPathsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LiqValveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GasValveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LicenseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents VisitWebPageToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NotifyIcon1 As NotifyIcon
    Friend WithEvents MinimizeToSystemTrayToolStripMenuItem As ToolStripMenuItem
End Class
