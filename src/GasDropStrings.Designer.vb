Option Strict On
Option Explicit On


'''<summary>
'''  Clase de recurso fuertemente tipado, para buscar cadenas traducidas, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Friend Class GasDropStrings

    Private Shared resourceMan As Global.System.Resources.ResourceManager

    Private Shared resourceCulture As Global.System.Globalization.CultureInfo

    Friend Sub New()
    End Sub

    '''<summary>
    '''  Devuelve la instancia de ResourceManager almacenada en caché utilizada por esta clase.
    '''</summary>
    Friend Shared Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Belvitia.GasDrop_Strings", GetType(GasDropStrings).Assembly)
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

    Friend Shared Function GetError2Oliphant() As String
        Return GetResourceManager().GetString("Error2Oliphant", resourceCulture)
    End Function

    Friend Shared Function GetError2PanhandleA() As String
        Return GetResourceManager().GetString("Error2PanhandleA", resourceCulture)
    End Function

    Friend Shared Function GetError2Spitzglass() As String
        Return GetResourceManager().GetString("Error2Spitzglass", resourceCulture)
    End Function

    Friend Shared Function GetErrorChoked() As String
        Return GetResourceManager().GetString("ErrorChoked", resourceCulture)
    End Function

    Friend Shared Function GetErrorOliphant() As String
        Return GetResourceManager().GetString("ErrorOliphant", resourceCulture)
    End Function

    Friend Shared Function GetErrorRug() As String
        Return GetResourceManager().GetString("ErrorRug", resourceCulture)
    End Function

    Friend Shared Function GetErrorSpitzglass() As String
        Return GetResourceManager().GetString("ErrorSpitzglass", resourceCulture)
    End Function

    Friend Shared Function GetErrorVacuum() As String
        Return GetResourceManager().GetString("ErrorVacuum", resourceCulture)
    End Function

    Friend Shared Function GetInputRugosidad() As String
        Return GetResourceManager().GetString("InputRugosidad", resourceCulture)
    End Function

    Friend Shared Function GetStringFlow() As String
        Return GetResourceManager().GetString("StringFlow", resourceCulture)
    End Function

    Friend Shared Function GetStringPin() As String
        Return GetResourceManager().GetString("StringPin", resourceCulture)
    End Function

    Friend Shared Function GetStringPout() As String
        Return GetResourceManager().GetString("StringPout", resourceCulture)
    End Function
End Class
