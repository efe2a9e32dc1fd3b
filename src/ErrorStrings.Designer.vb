'''<summary>
'''  Clase de recurso fuertemente tipado, para buscar cadenas traducidas, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Class ErrorStrings
    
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
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Belvitia._Error_Strings", GetType(ErrorStrings).Assembly)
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
    
    Friend Shared Function GetMissingData() As String
        Return GetResourceManager().GetString("_FaltanDatos", resourceCulture)
    End Function
    
    Friend Shared Function GetOpenCase() As String
        Return GetResourceManager().GetString("AbrirCaso", resourceCulture)
    End Function
    
    Friend Shared Function GetSymbolC() As String
        Return GetResourceManager().GetString("C", resourceCulture)
    End Function
    
    Friend Shared Function GetSymbolCpCv() As String
        Return GetResourceManager().GetString("CpCv", resourceCulture)
    End Function
    
    Friend Shared Function GetSymbolD() As String
        Return GetResourceManager().GetString("D", resourceCulture)
    End Function
    
    Friend Shared Function GetSymbolDp() As String
        Return GetResourceManager().GetString("DP", resourceCulture)
    End Function
    
    Friend Shared Function GetEfficiency() As String
        Return GetResourceManager().GetString("Eficiencia", resourceCulture)
    End Function
    
    Friend Shared Function GetSymbolH() As String
        Return GetResourceManager().GetString("H", resourceCulture)
    End Function
    
    Friend Shared Function GetSymbolHll() As String
        Return GetResourceManager().GetString("HLL", resourceCulture)
    End Function
    
    Friend Shared Function GetSymbolIhll() As String
        Return GetResourceManager().GetString("IHLL", resourceCulture)
    End Function
    
    Friend Shared Function GetSymbolIlll() As String
        Return GetResourceManager().GetString("ILLL", resourceCulture)
    End Function
    
    Friend Shared Function GetSymbolKsh() As String
        Return GetResourceManager().GetString("Ksh", resourceCulture)
    End Function
    
    Friend Shared Function GetSymbolL() As String
        Return GetResourceManager().GetString("L", resourceCulture)
    End Function
    
    Friend Shared Function GetSymbolLll() As String
        Return GetResourceManager().GetString("LLL", resourceCulture)
    End Function
    
    Friend Shared Function GetSymbolMa() As String
        Return GetResourceManager().GetString("Ma", resourceCulture)
    End Function
    
    Friend Shared Function GetSymbolMu() As String
        Return GetResourceManager().GetString("Mu", resourceCulture)
    End Function
    
    Friend Shared Function GetPumpCount() As String
        Return GetResourceManager().GetString("Nbombas", resourceCulture)
    End Function
    
    Friend Shared Function GetSymbolP() As String
        Return GetResourceManager().GetString("P", resourceCulture)
    End Function
    
    Friend Shared Function GetSymbolP1LessP2() As String
        Return GetResourceManager().GetString("P1MenorP2", resourceCulture)
    End Function
    
    Friend Shared Function GetSymbolPatm() As String
        Return GetResourceManager().GetString("Patm", resourceCulture)
    End Function
    
    Friend Shared Function GetSymbolPv() As String
        Return GetResourceManager().GetString("Pv", resourceCulture)
    End Function
    
    Friend Shared Function GetSymbolQ() As String
        Return GetResourceManager().GetString("Q", resourceCulture)
    End Function
    
    Friend Shared Function GetSymbolRho() As String
        Return GetResourceManager().GetString("Rho", resourceCulture)
    End Function
    
    Friend Shared Function GetSymbolSg() As String
        Return GetResourceManager().GetString("SG", resourceCulture)
    End Function
    
    Friend Shared Function GetSymbolT() As String
        Return GetResourceManager().GetString("T", resourceCulture)
    End Function
    
    Friend Shared Function GetSymbolT2() As String
        Return GetResourceManager().GetString("t2", resourceCulture)
    End Function
    
    Friend Shared Function GetSymbolV() As String
        Return GetResourceManager().GetString("V", resourceCulture)
    End Function
    
    Friend Shared Function GetSymbolW() As String
        Return GetResourceManager().GetString("W", resourceCulture)
    End Function
    
    Friend Shared Function GetSymbolZ() As String
        Return GetResourceManager().GetString("Z", resourceCulture)
    End Function
End Class
