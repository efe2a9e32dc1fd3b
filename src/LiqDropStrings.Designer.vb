Option Strict On
Option Explicit On


'''<summary>
'''  Clase de recurso fuertemente tipado, para buscar cadenas traducidas, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Friend Class LiqDropStrings

    Private Shared resourceMan As Global.System.Resources.ResourceManager

    Private Shared resourceCulture As Global.System.Globalization.CultureInfo

    Friend Sub New()
    End Sub

    '''<summary>
    '''  Devuelve la instancia de ResourceManager almacenada en caché utilizada por esta clase.
    '''</summary>
    Friend Shared Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Belvitia.LiqDrop_Strings", GetType(LiqDropStrings).Assembly)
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

    Friend Shared Function GetErrorP1P2H() As String
        Return GetResourceManager().GetString("ErrorP1P2H", resourceCulture)
    End Function

    Friend Shared Function GetErrorTransicion() As String
        Return GetResourceManager().GetString("ErrorTransicion", resourceCulture)
    End Function

    Friend Shared Function GetMetodoCaudal() As String
        Return GetResourceManager().GetString("MetodoCaudal", resourceCulture)
    End Function

    Friend Shared Function GetMetodoDiametro() As String
        Return GetResourceManager().GetString("MetodoDiametro", resourceCulture)
    End Function

    Friend Shared Function GetMetodoPin() As String
        Return GetResourceManager().GetString("MetodoPin", resourceCulture)
    End Function

    Friend Shared Function GetMetodoPout() As String
        Return GetResourceManager().GetString("MetodoPout", resourceCulture)
    End Function

    Friend Shared Function GetStringLaminar() As String
        Return GetResourceManager().GetString("StringLaminar", resourceCulture)
    End Function

    Friend Shared Function GetStringTrans() As String
        Return GetResourceManager().GetString("StringTrans", resourceCulture)
    End Function

    Friend Shared Function GetStringTurb() As String
        Return GetResourceManager().GetString("StringTurb", resourceCulture)
    End Function
End Class
