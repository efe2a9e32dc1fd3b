Option Strict On
Option Explicit On

Imports System

'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Class PrintStrings
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    Friend Sub New()
    End Sub
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Friend Shared Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Belvitia._Print_Strings", GetType(PrintStrings).Assembly)
            resourceMan = temp
        End If
        Return resourceMan
    End Function
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Friend Shared Function GetCulture() As Global.System.Globalization.CultureInfo
        Return resourceCulture
    End Function
    
    Friend Shared Sub SetCulture(ByVal value As Global.System.Globalization.CultureInfo)
        resourceCulture = value
    End Sub
    
    Friend Shared ReadOnly Property _MetCal() As String
        Get
            Return GetResourceManager().GetString("_MetCal", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _P() As String
        Get
            Return GetResourceManager().GetString("_P", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _PCO() As String
        Get
            Return GetResourceManager().GetString("_PCO", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _PCODPar() As String
        Get
            Return GetResourceManager().GetString("_PCODPar", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _PCORes() As String
        Get
            Return GetResourceManager().GetString("_PCORes", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property _Res() As String
        Get
            Return GetResourceManager().GetString("_Res", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property CP_Titulo() As String
        Get
            Return GetResourceManager().GetString("CP_Titulo", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GD_Titulo() As String
        Get
            Return GetResourceManager().GetString("GD_Titulo", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property GP_Titulo() As String
        Get
            Return GetResourceManager().GetString("GP_Titulo", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LD_Titulo() As String
        Get
            Return GetResourceManager().GetString("LD_Titulo", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property LP_Titulo() As String
        Get
            Return GetResourceManager().GetString("LP_Titulo", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property PN_Bomba() As String
        Get
            Return GetResourceManager().GetString("PN_Bomba", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property PN_Caneria() As String
        Get
            Return GetResourceManager().GetString("PN_Caneria", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property PN_Titulo() As String
        Get
            Return GetResourceManager().GetString("PN_Titulo", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SP_Titulo() As String
        Get
            Return GetResourceManager().GetString("SP_Titulo", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SR_Tipo() As String
        Get
            Return GetResourceManager().GetString("SR_Tipo", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property SR_Titulo() As String
        Get
            Return GetResourceManager().GetString("SR_Titulo", resourceCulture)
        End Get
    End Property
End Class
