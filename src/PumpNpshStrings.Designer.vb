Option Strict On
Option Explicit On


'''<summary>
'''  Clase de recurso fuertemente tipado, para buscar cadenas traducidas, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Friend Class PumpNpshStrings

    Private Shared resourceMan As Global.System.Resources.ResourceManager

    Private Shared resourceCulture As Global.System.Globalization.CultureInfo

    Friend Sub New()
    End Sub

    '''<summary>
    '''  Devuelve la instancia de ResourceManager almacenada en caché utilizada por esta clase.
    '''</summary>
    Friend Shared Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Belvitia.PumpNPSH_Strings", GetType(PumpNpshStrings).Assembly)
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

    Friend Shared Function GetAnpaNegativo() As String
        Return GetResourceManager().GetString("ANPA_Negativo", resourceCulture)
    End Function

    Friend Shared Function GetLiq14() As String
        Return GetResourceManager().GetString("Liq14", resourceCulture)
    End Function

    Friend Shared Function GetLiq142() As String
        Return GetResourceManager().GetString("Liq142", resourceCulture)
    End Function

    Friend Shared Function GetLiq15() As String
        Return GetResourceManager().GetString("Liq15", resourceCulture)
    End Function

    Friend Shared Function GetLiq20() As String
        Return GetResourceManager().GetString("Liq20", resourceCulture)
    End Function

    Friend Shared Function GetLiq25() As String
        Return GetResourceManager().GetString("Liq25", resourceCulture)
    End Function

    Friend Shared Function GetLiq252() As String
        Return GetResourceManager().GetString("Liq252", resourceCulture)
    End Function

    Friend Shared Function GetMsgInicio() As String
        Return GetResourceManager().GetString("MsgInicio", resourceCulture)
    End Function

    Friend Shared Function GetStringHa1() As String
        Return GetResourceManager().GetString("StringHA1", resourceCulture)
    End Function

    Friend Shared Function GetStringHa2() As String
        Return GetResourceManager().GetString("StringHA2", resourceCulture)
    End Function

    Friend Shared Function GetStringHf1() As String
        Return GetResourceManager().GetString("StringHf1", resourceCulture)
    End Function

    Friend Shared Function GetStringHf2() As String
        Return GetResourceManager().GetString("StringHf2", resourceCulture)
    End Function

    Friend Shared Function GetStringHf3() As String
        Return GetResourceManager().GetString("StringHf3", resourceCulture)
    End Function

    Friend Shared Function GetTipoCentRot() As String
        Return GetResourceManager().GetString("TipoCentRot", resourceCulture)
    End Function

    Friend Shared Function GetTipoRecip12() As String
        Return GetResourceManager().GetString("TipoRecip12", resourceCulture)
    End Function

    Friend Shared Function GetTipoRecip21() As String
        Return GetResourceManager().GetString("TipoRecip21", resourceCulture)
    End Function

    Friend Shared Function GetTipoRecip22() As String
        Return GetResourceManager().GetString("TipoRecip22", resourceCulture)
    End Function

    Friend Shared Function GetTipoRecip31() As String
        Return GetResourceManager().GetString("TipoRecip31", resourceCulture)
    End Function

    Friend Shared Function GetTipoRecip51() As String
        Return GetResourceManager().GetString("TipoRecip51", resourceCulture)
    End Function

    Friend Shared Function GetTipoRecip61() As String
        Return GetResourceManager().GetString("TipoRecip61", resourceCulture)
    End Function
End Class
