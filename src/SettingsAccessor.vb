#If _MyType <> "Empty" Then

''' <summary>
''' Module used to define the properties that are available in the My.Settings Namespace for Partial Public Modules.
''' </summary>
<Global.Microsoft.VisualBasic.HideModuleName(), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Module SettingsAccessor
    ''' <summary>
    ''' Returns the startup settings object
    ''' </summary>
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
    Friend ReadOnly Property GetSettings() As Global.Belvitia.MySettings
        Get
            ' Hands back MySettings.Default instead of creating settings, so every caller shares
            ' whatever instance that property holds.
            Return Global.Belvitia.MySettings.Default
        End Get
    End Property
End Module

#End If
