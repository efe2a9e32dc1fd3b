'''<summary>
'''  Clase de recurso fuertemente tipado, para buscar cadenas traducidas, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Class CommonStrings
    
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
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Belvitia._Common_Strings", GetType(CommonStrings).Assembly)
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
    
    Friend Shared Function GetExcelMissing() As String
        Return GetResourceManager().GetString("ExcelAusente", resourceCulture)
    End Function
    
    Friend Shared Function GetCriticalFlow() As String
        Return GetResourceManager().GetString("FlujoCritico", resourceCulture)
    End Function
    
    Friend Shared Function GetSubcriticalFlow() As String
        Return GetResourceManager().GetString("FlujoSubcritico", resourceCulture)
    End Function
    
    Friend Shared Function GetHeightLabel() As String
        Return GetResourceManager().GetString("LabelAltura", resourceCulture)
    End Function
    
    Friend Shared Function GetLengthLabel() As String
        Return GetResourceManager().GetString("LabelLongitud", resourceCulture)
    End Function
    
    Friend Shared Function GetRelHdMaxLabel() As String
        Return GetResourceManager().GetString("LabelRelHDMax", resourceCulture)
    End Function
    
    Friend Shared Function GetRelLdMaxLabel() As String
        Return GetResourceManager().GetString("LabelRelLDMax", resourceCulture)
    End Function
    
    Friend Shared Function GetMaterialAc() As String
        Return GetResourceManager().GetString("MaterialAC", resourceCulture)
    End Function
    
    Friend Shared Function GetMaterialAcc() As String
        Return GetResourceManager().GetString("MaterialACC", resourceCulture)
    End Function
    
    Friend Shared Function GetMaterialC() As String
        Return GetResourceManager().GetString("MaterialC", resourceCulture)
    End Function
    
    Friend Shared Function GetMaterialCustom() As String
        Return GetResourceManager().GetString("MaterialCustom", resourceCulture)
    End Function
    
    Friend Shared Function GetMaterialHf() As String
        Return GetResourceManager().GetString("MaterialHF", resourceCulture)
    End Function
    
    Friend Shared Function GetMaterialHg() As String
        Return GetResourceManager().GetString("MaterialHG", resourceCulture)
    End Function
    
    Friend Shared Function GetMsgBoxAttention() As String
        Return GetResourceManager().GetString("MsgBoxAtencion", resourceCulture)
    End Function
    
    Friend Shared Function GetMsgBoxError() As String
        Return GetResourceManager().GetString("MsgBoxError", resourceCulture)
    End Function
    
    Friend Shared Function GetMsgBoxInfo() As String
        Return GetResourceManager().GetString("MsgBoxInfo", resourceCulture)
    End Function
    
    Friend Shared Function GetMsgBoxQuestion() As String
        Return GetResourceManager().GetString("MsgBoxPregunta", resourceCulture)
    End Function
    
    Friend Shared Function GetMsgFinished() As String
        Return GetResourceManager().GetString("MsgFinalizado", resourceCulture)
    End Function
    
    Friend Shared Function GetMsgStarting() As String
        Return GetResourceManager().GetString("MsgIniciando", resourceCulture)
    End Function
    
    Friend Shared Function GetMsgStopped() As String
        Return GetResourceManager().GetString("MsgParado", resourceCulture)
    End Function
    
    Friend Shared Function GetPsvBalanced() As String
        Return GetResourceManager().GetString("PSV_Balanced", resourceCulture)
    End Function
    
    Friend Shared Function GetPsvConventional() As String
        Return GetResourceManager().GetString("PSV_Conventional", resourceCulture)
    End Function
    
    Friend Shared Function GetPsvPilot() As String
        Return GetResourceManager().GetString("PSV_Pilot", resourceCulture)
    End Function
    
    Friend Shared Function GetPsvRd() As String
        Return GetResourceManager().GetString("PSV_RD", resourceCulture)
    End Function
    
    Friend Shared Function GetStringWelcome() As String
        Return GetResourceManager().GetString("StringBienvenido", resourceCulture)
    End Function
    
    Friend Shared Function GetStringLoad() As String
        Return GetResourceManager().GetString("StringCarga", resourceCulture)
    End Function
    
    Friend Shared Function GetStringBcModule() As String
        Return GetResourceManager().GetString("StringModuloBC", resourceCulture)
    End Function
    
    Friend Shared Function GetStringNew() As String
        Return GetResourceManager().GetString("StringNuevo", resourceCulture)
    End Function
    
    Friend Shared Function GetStringNewTitle() As String
        Return GetResourceManager().GetString("StringNuevoTitulo", resourceCulture)
    End Function
End Class
