'''<summary>
'''  Clase de recurso fuertemente tipado, para buscar cadenas traducidas, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Class CodeStrings
    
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
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Belvitia._Mat_Piping_Strings", GetType(CodeStrings).Assembly)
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
    
    Friend Shared Function GetCodeC() As String
        Return GetResourceManager().GetString("C", resourceCulture)
    End Function
    
    Friend Shared Function GetCodeD() As String
        Return GetResourceManager().GetString("D", resourceCulture)
    End Function
    
    Friend Shared Function GetCodeGre() As String
        Return GetResourceManager().GetString("GRE", resourceCulture)
    End Function
    
    Friend Shared Function GetCodeIc() As String
        Return GetResourceManager().GetString("IC", resourceCulture)
    End Function
    
    Friend Shared Function GetCodeIca() As String
        Return GetResourceManager().GetString("ICA", resourceCulture)
    End Function
    
    Friend Shared Function GetCodeIg() As String
        Return GetResourceManager().GetString("IG", resourceCulture)
    End Function
    
    Friend Shared Function GetCodeS() As String
        Return GetResourceManager().GetString("S", resourceCulture)
    End Function
    
    Friend Shared Function GetCodeSc() As String
        Return GetResourceManager().GetString("SC", resourceCulture)
    End Function
    
    Friend Shared Function GetCodeSr() As String
        Return GetResourceManager().GetString("SR", resourceCulture)
    End Function
    
    Friend Shared Function GetCodeWs() As String
        Return GetResourceManager().GetString("WS", resourceCulture)
    End Function
End Class
