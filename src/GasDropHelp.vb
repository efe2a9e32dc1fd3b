''' <summary>
''' Help dialog for the gas pressure drop equations; GasDrop.LabelDeltaP_Click opens it.
''' </summary>
Public Class GasDropHelp
    Inherits System.Windows.Forms.Form
End Class
