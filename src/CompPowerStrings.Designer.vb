Option Strict On
Option Explicit On

Imports System

'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Class CompPowerStrings
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    Friend Sub New()
    End Sub
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Friend Shared Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Belvitia.CompPower_Strings", GetType(CompPowerStrings).Assembly)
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
    
    Friend Shared ReadOnly Property ErrorCpCv() As String
        Get
            Return GetResourceManager().GetString("ErrorCpCv", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ErrorDPis() As String
        Get
            Return GetResourceManager().GetString("ErrorDPis", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ErrorEff() As String
        Get
            Return GetResourceManager().GetString("ErrorEff", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ErrorFaltanDatos() As String
        Get
            Return GetResourceManager().GetString("ErrorFaltanDatos", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ErrorPd() As String
        Get
            Return GetResourceManager().GetString("ErrorPd", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ErrorPs() As String
        Get
            Return GetResourceManager().GetString("ErrorPs", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ErrorPsPd() As String
        Get
            Return GetResourceManager().GetString("ErrorPsPd", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ErrorQg() As String
        Get
            Return GetResourceManager().GetString("ErrorQg", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ErrorSG() As String
        Get
            Return GetResourceManager().GetString("ErrorSG", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ErrorTis() As String
        Get
            Return GetResourceManager().GetString("ErrorTis", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property ErrorTs() As String
        Get
            Return GetResourceManager().GetString("ErrorTs", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property StringBrkPwr() As String
        Get
            Return GetResourceManager().GetString("StringBrkPwr", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property StringCalculando() As String
        Get
            Return GetResourceManager().GetString("StringCalculando", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property StringCompr() As String
        Get
            Return GetResourceManager().GetString("StringCompr", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property StringEtapa() As String
        Get
            Return GetResourceManager().GetString("StringEtapa", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property StringEtapas() As String
        Get
            Return GetResourceManager().GetString("StringEtapas", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property StringFinalizado() As String
        Get
            Return GetResourceManager().GetString("StringFinalizado", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property StringIncrStages() As String
        Get
            Return GetResourceManager().GetString("StringIncrStages", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property StringIS() As String
        Get
            Return GetResourceManager().GetString("StringIS", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property StringNmax() As String
        Get
            Return GetResourceManager().GetString("StringNmax", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property StringPdaic() As String
        Get
            Return GetResourceManager().GetString("StringPdaic", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property StringPdbic() As String
        Get
            Return GetResourceManager().GetString("StringPdbic", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property StringT150() As String
        Get
            Return GetResourceManager().GetString("StringT150", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property StringTdbic() As String
        Get
            Return GetResourceManager().GetString("StringTdbic", resourceCulture)
        End Get
    End Property
End Class
