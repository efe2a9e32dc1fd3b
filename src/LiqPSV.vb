' Placeholder until the calculator is written (its own issue).
Public Class LiqPSV
    Inherits System.Windows.Forms.Form
    Public Sub CargoArchivo(ByVal file As String)
    End Sub
End Class
