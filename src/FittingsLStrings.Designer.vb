Option Strict On
Option Explicit On

Imports System

'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Class FittingsLStrings
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    Friend Sub New()
    End Sub
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Friend Shared Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Belvitia._Fittings_L_Strings", GetType(FittingsLStrings).Assembly)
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
    
    Friend Shared ReadOnly Property Codo180() As String
        Get
            Return GetResourceManager().GetString("Codo180", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Codo45Std() As String
        Get
            Return GetResourceManager().GetString("Codo45Std", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Codo90RadioLargo() As String
        Get
            Return GetResourceManager().GetString("Codo90RadioLargo", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Codo90Recto() As String
        Get
            Return GetResourceManager().GetString("Codo90Recto", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Codo90Std() As String
        Get
            Return GetResourceManager().GetString("Codo90Std", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property RetBola() As String
        Get
            Return GetResourceManager().GetString("RetBola", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property RetClap() As String
        Get
            Return GetResourceManager().GetString("RetClap", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property TComoCodo() As String
        Get
            Return GetResourceManager().GetString("TComoCodo", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property TDirecta() As String
        Get
            Return GetResourceManager().GetString("TDirecta", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ValvEsclPR() As String
        Get
            Return GetResourceManager().GetString("ValvEsclPR", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ValvEsclPT() As String
        Get
            Return GetResourceManager().GetString("ValvEsclPT", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ValvEsfPR() As String
        Get
            Return GetResourceManager().GetString("ValvEsfPR", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ValvGloboAngular() As String
        Get
            Return GetResourceManager().GetString("ValvGloboAngular", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ValvGloboRecta() As String
        Get
            Return GetResourceManager().GetString("ValvGloboRecta", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ValvGloboY() As String
        Get
            Return GetResourceManager().GetString("ValvGloboY", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ValvMarip() As String
        Get
            Return GetResourceManager().GetString("ValvMarip", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ValvTapon() As String
        Get
            Return GetResourceManager().GetString("ValvTapon", resourceCulture)
        End Get
    End Property
End Class
