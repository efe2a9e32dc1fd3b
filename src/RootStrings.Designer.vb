'''<summary>
'''  Clase de recurso fuertemente tipado, para buscar cadenas traducidas, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Class RootStrings
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Friend Sub New()
        MyBase.New
    End Sub
    
    '''<summary>
    '''  Devuelve la instancia de ResourceManager almacenada en caché utilizada por esta clase.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Friend Shared Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Belvitia._Root_Strings", GetType(RootStrings).Assembly)
            resourceMan = temp
        End If
        Return resourceMan
    End Function
    
    '''<summary>
    '''  Reemplaza la propiedad CurrentUICulture del subproceso actual para todas las
    '''  búsquedas de recursos mediante esta clase de recurso fuertemente tipado.
    '''</summary>
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Friend Shared Function GetCulture() As Global.System.Globalization.CultureInfo
        Return resourceCulture
    End Function
    
    <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Friend Shared Sub SetCulture(ByVal value As Global.System.Globalization.CultureInfo)
        resourceCulture = value
    End Sub
    
    Friend Shared Function GetHelpUnavailable() As String
        Return GetResourceManager().GetString("AyudaNoDisp", resourceCulture)
    End Function
    
    Friend Shared Function GetUnderConstruction() As String
        Return GetResourceManager().GetString("BajoConstruccion", resourceCulture)
    End Function
    
    Friend Shared Function GetLanguageChange() As String
        Return GetResourceManager().GetString("CambioDeIdioma", resourceCulture)
    End Function
    
    Friend Shared Function GetNoLicense() As String
        Return GetResourceManager().GetString("NoLicense", resourceCulture)
    End Function
    
    Friend Shared Function GetNoPdf() As String
        Return GetResourceManager().GetString("NoPDF", resourceCulture)
    End Function
    
    Friend Shared Function GetBetaVersion() As String
        Return GetResourceManager().GetString("VersionBeta", resourceCulture)
    End Function
    
    Friend Shared Function GetExpiredVersion1() As String
        Return GetResourceManager().GetString("VersionVencida1", resourceCulture)
    End Function
    
    Friend Shared Function GetExpiredVersion2() As String
        Return GetResourceManager().GetString("VersionVencida2", resourceCulture)
    End Function
    
    Friend Shared Function GetOldVersion() As String
        Return GetResourceManager().GetString("VersionVieja", resourceCulture)
    End Function
End Class
