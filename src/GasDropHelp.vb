''' <summary>
''' Help dialog for the gas pressure drop equations, opened by GasDrop.LabelDeltaP_Click; no
''' control raises that handler, and the dialog's content is not part of the program.
''' </summary>
Public Class GasDropHelp
    Inherits System.Windows.Forms.Form
End Class
