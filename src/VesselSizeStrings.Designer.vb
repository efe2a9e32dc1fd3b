Option Strict On
Option Explicit On

Imports System

'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Class VesselSizeStrings
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    Friend Sub New()
    End Sub
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Friend Shared Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Belvitia.VesselSize_Strings", GetType(VesselSizeStrings).Assembly)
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
    
    Friend Shared ReadOnly Property Error_DH() As String
        Get
            Return GetResourceManager().GetString("Error_DH", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Error_NoJE() As String
        Get
            Return GetResourceManager().GetString("Error_NoJE", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Error_NoMAS() As String
        Get
            Return GetResourceManager().GetString("Error_NoMAS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Error_NoT() As String
        Get
            Return GetResourceManager().GetString("Error_NoT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Error_OutRange() As String
        Get
            Return GetResourceManager().GetString("Error_OutRange", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Error_Psmall() As String
        Get
            Return GetResourceManager().GetString("Error_Psmall", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Head_E() As String
        Get
            Return GetResourceManager().GetString("Head_E", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Head_H() As String
        Get
            Return GetResourceManager().GetString("Head_H", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Head_T() As String
        Get
            Return GetResourceManager().GetString("Head_T", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Mat_CS() As String
        Get
            Return GetResourceManager().GetString("Mat_CS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Mat_SS() As String
        Get
            Return GetResourceManager().GetString("Mat_SS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property StringAdvertenciaASME() As String
        Get
            Return GetResourceManager().GetString("StringAdvertenciaASME", resourceCulture)
        End Get
    End Property
End Class
