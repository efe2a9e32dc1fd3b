' Placeholder until the separator issue writes these.
Partial Public Class SepRate
    Public Sub VerificacionDatos(ByVal flag As Boolean)
    End Sub
    Public Function Terminal_Velocity(ByVal Dd As Double, ByVal Rhol As Double, ByVal Rhog As Double, ByVal GasViscosity As Double, ByVal list As ListView) As Double
    End Function
End Class
