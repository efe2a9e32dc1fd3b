Option Strict On
Option Explicit On


'''<summary>
'''  Clase de recurso fuertemente tipado, para buscar cadenas traducidas, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Friend Class SepRateHysysStrings

    Private Shared resourceMan As Global.System.Resources.ResourceManager

    Private Shared resourceCulture As Global.System.Globalization.CultureInfo

    Friend Sub New()
    End Sub

    '''<summary>
    '''  Devuelve la instancia de ResourceManager almacenada en caché utilizada por esta clase.
    '''</summary>
    Friend Shared Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Belvitia.SepRate_HYSYS_Strings", GetType(SepRateHysysStrings).Assembly)
            resourceMan = temp
        End If
        Return resourceMan
    End Function

    Friend Shared Function GetCulture() As Global.System.Globalization.CultureInfo
        Return resourceCulture
    End Function

    '''<summary>
    '''  Reemplaza la propiedad CurrentUICulture del subproceso actual para todas las
    '''  búsquedas de recursos mediante esta clase de recurso fuertemente tipado.
    '''</summary>
    Friend Shared Sub SetCulture(ByVal value As Global.System.Globalization.CultureInfo)
        resourceCulture = value
    End Sub

    Friend Shared Function GetErrorCorriente() As String
        Return GetResourceManager().GetString("ErrorCorriente", resourceCulture)
    End Function

    Friend Shared Function GetErrorCorrienteInvalida() As String
        Return GetResourceManager().GetString("ErrorCorrienteInvalida", resourceCulture)
    End Function

    Friend Shared Function GetErrorNoBifasica() As String
        Return GetResourceManager().GetString("ErrorNoBifasica", resourceCulture)
    End Function

    Friend Shared Function GetErrorSeleccionarCorriente() As String
        Return GetResourceManager().GetString("ErrorSeleccionarCorriente", resourceCulture)
    End Function

    Friend Shared Function GetStringHysysAbierto() As String
        Return GetResourceManager().GetString("StringHysysAbierto", resourceCulture)
    End Function

    Friend Shared Function GetStringHysysOk() As String
        Return GetResourceManager().GetString("StringHysysOK", resourceCulture)
    End Function

    Friend Shared Function GetStringNoHayHysys() As String
        Return GetResourceManager().GetString("StringNoHayHysys", resourceCulture)
    End Function
End Class
