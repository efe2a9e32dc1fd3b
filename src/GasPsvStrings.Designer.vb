Option Strict On
Option Explicit On

Imports System

'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Class GasPsvStrings
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    Friend Sub New()
    End Sub
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Friend Shared Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Belvitia.GasPSV_Strings", GetType(GasPsvStrings).Assembly)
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
    
    Friend Shared ReadOnly Property ErrorBalanceada50Pset() As String
        Get
            Return GetResourceManager().GetString("ErrorBalanceada50Pset", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ErrorConvencional10Pset() As String
        Get
            Return GetResourceManager().GetString("ErrorConvencional10Pset", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ErrorGasRatio() As String
        Get
            Return GetResourceManager().GetString("ErrorGasRatio", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ErrorKbNulo() As String
        Get
            Return GetResourceManager().GetString("ErrorKbNulo", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ErrorMuchoCaudal() As String
        Get
            Return GetResourceManager().GetString("ErrorMuchoCaudal", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property StringAdvertenciaAPI() As String
        Get
            Return GetResourceManager().GetString("StringAdvertenciaAPI", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property StringKb() As String
        Get
            Return GetResourceManager().GetString("StringKb", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property StringPbPsetMayor05() As String
        Get
            Return GetResourceManager().GetString("StringPbPsetMayor05", resourceCulture)
        End Get
    End Property
End Class
