Option Strict On
Option Explicit On

Imports System

'''<summary>
'''  A strongly-typed resource class, for looking up localized strings, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Class FittingCatalog
    
    Private Shared resourceMan As Global.System.Resources.ResourceManager
    
    Private Shared resourceCulture As Global.System.Globalization.CultureInfo
    
    Friend Sub New()
    End Sub
    
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
    Friend Shared Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Belvitia._Fittings_k_Strings", GetType(FittingCatalog).Assembly)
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
    
    Friend Shared ReadOnly Property Ajustage_emboiture() As String
        Get
            Return GetResourceManager().GetString("Ajustage_emboiture", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Caoutchouc() As String
        Get
            Return GetResourceManager().GetString("Caoutchouc", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Changement_brusque_de_direction() As String
        Get
            Return GetResourceManager().GetString("Changement_brusque_de_direction", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Clapet_a_soulevement() As String
        Get
            Return GetResourceManager().GetString("Clapet_a_soulevement", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Clapet_de_retenue() As String
        Get
            Return GetResourceManager().GetString("Clapet_de_retenue", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Coude__90_() As String
        Get
            Return GetResourceManager().GetString("Coude__90_", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Coude_de_180() As String
        Get
            Return GetResourceManager().GetString("Coude_de_180", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Cuir() As String
        Get
            Return GetResourceManager().GetString("Cuir", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Diaphragme_brusque__section_s0() As String
        Get
            Return GetResourceManager().GetString("Diaphragme_brusque__section_s0", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Diaphragme_brusque_section_0_s5() As String
        Get
            Return GetResourceManager().GetString("Diaphragme_brusque_section_0_s5", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Diaphragme_brusque_section_s0_LargeS5() As String
        Get
            Return GetResourceManager().GetString("Diaphragme_brusque_section_s0_LargeS5", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Dilatation_franche__cone_() As String
        Get
            Return GetResourceManager().GetString("Dilatation_franche__cone_", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Entree_brisee() As String
        Get
            Return GetResourceManager().GetString("Entree_brisee", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Oriface_en_paroi_epaisse() As String
        Get
            Return GetResourceManager().GetString("Oriface_en_paroi_epaisse", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Orifice_en_paroi_epaisse() As String
        Get
            Return GetResourceManager().GetString("Orifice_en_paroi_epaisse", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Queue_de_Cochon__TE_() As String
        Get
            Return GetResourceManager().GetString("Queue_de_Cochon__TE_", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Retrecissement_brusque() As String
        Get
            Return GetResourceManager().GetString("Retrecissement_brusque", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Teflon() As String
        Get
            Return GetResourceManager().GetString("Teflon", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Tubulure_a_45() As String
        Get
            Return GetResourceManager().GetString("Tubulure_a_45", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Tubulure_entree() As String
        Get
            Return GetResourceManager().GetString("Tubulure_entree", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Tubulure_sortie() As String
        Get
            Return GetResourceManager().GetString("Tubulure_sortie", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Vanne_angle() As String
        Get
            Return GetResourceManager().GetString("Vanne_angle", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Vanne_globe() As String
        Get
            Return GetResourceManager().GetString("Vanne_globe", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Vanne_papillon() As String
        Get
            Return GetResourceManager().GetString("Vanne_papillon", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Vanne_porte() As String
        Get
            Return GetResourceManager().GetString("Vanne_porte", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Virage_a_180() As String
        Get
            Return GetResourceManager().GetString("Virage_a_180", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Virage_a_30() As String
        Get
            Return GetResourceManager().GetString("Virage_a_30", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Virage_a_90() As String
        Get
            Return GetResourceManager().GetString("Virage_a_90", resourceCulture)
        End Get
    End Property
    
    Friend Shared ReadOnly Property Virage_jusque_150() As String
        Get
            Return GetResourceManager().GetString("Virage_jusque_150", resourceCulture)
        End Get
    End Property
End Class
