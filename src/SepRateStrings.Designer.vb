Option Strict On
Option Explicit On


'''<summary>
'''  Clase de recurso fuertemente tipado, para buscar cadenas traducidas, etc.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Friend Class SepRateStrings

    Private Shared resourceMan As Global.System.Resources.ResourceManager

    Private Shared resourceCulture As Global.System.Globalization.CultureInfo

    Friend Sub New()
    End Sub

    '''<summary>
    '''  Devuelve la instancia de ResourceManager almacenada en caché utilizada por esta clase.
    '''</summary>
    Friend Shared Function GetResourceManager() As Global.System.Resources.ResourceManager
        If Object.ReferenceEquals(resourceMan, Nothing) Then
            Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("Belvitia.SepRate_Strings", GetType(SepRateStrings).Assembly)
            resourceMan = temp
        End If
        Return resourceMan
    End Function

    Friend Shared Function GetCulture() As Global.System.Globalization.CultureInfo
        Return resourceCulture
    End Function

    '''<summary>
    '''  Reemplaza la propiedad CurrentUICulture del subproceso actual para todas las
    '''  búsquedas de recursos mediante esta clase de recurso fuertemente tipado.
    '''</summary>
    Friend Shared Sub SetCulture(ByVal value As Global.System.Globalization.CultureInfo)
        resourceCulture = value
    End Sub

    Friend Shared Function GetWindowTitle() As String
        Return GetResourceManager().GetString("_WindowTitle", resourceCulture)
    End Function

    Friend Shared Function GetErrorAbrirCase() As String
        Return GetResourceManager().GetString("ErrorAbrirCase", resourceCulture)
    End Function

    Friend Shared Function GetErrorAutoCompleteZ() As String
        Return GetResourceManager().GetString("ErrorAutoCompleteZ", resourceCulture)
    End Function

    Friend Shared Function GetErrorDb() As String
        Return GetResourceManager().GetString("ErrorDb", resourceCulture)
    End Function

    Friend Shared Function GetErrorDpVt() As String
        Return GetResourceManager().GetString("ErrorDpVt", resourceCulture)
    End Function

    Friend Shared Function GetErrorHe() As String
        Return GetResourceManager().GetString("ErrorHe", resourceCulture)
    End Function

    Friend Shared Function GetErrorHllMenorNll() As String
        Return GetResourceManager().GetString("ErrorHLLmenorNLL", resourceCulture)
    End Function

    Friend Shared Function GetErrorIhllMenorInll() As String
        Return GetResourceManager().GetString("ErrorIHLLmenorINLL", resourceCulture)
    End Function

    Friend Shared Function GetErrorInll() As String
        Return GetResourceManager().GetString("ErrorINLL", resourceCulture)
    End Function

    Friend Shared Function GetErrorInllMajNll() As String
        Return GetResourceManager().GetString("ErrorINLLmajNLL", resourceCulture)
    End Function

    Friend Shared Function GetErrorInllMenorIlll() As String
        Return GetResourceManager().GetString("ErrorINLLmenorILLL", resourceCulture)
    End Function

    Friend Shared Function GetErrorK() As String
        Return GetResourceManager().GetString("Errork", resourceCulture)
    End Function

    Friend Shared Function GetErrorMuG() As String
        Return GetResourceManager().GetString("ErrorMuG", resourceCulture)
    End Function

    Friend Shared Function GetErrorMuH() As String
        Return GetResourceManager().GetString("ErrorMuH", resourceCulture)
    End Function

    Friend Shared Function GetErrorMuL() As String
        Return GetResourceManager().GetString("ErrorMuL", resourceCulture)
    End Function

    Friend Shared Function GetErrorNll() As String
        Return GetResourceManager().GetString("ErrorNLL", resourceCulture)
    End Function

    Friend Shared Function GetErrorNllMajD() As String
        Return GetResourceManager().GetString("ErrorNLLmajD", resourceCulture)
    End Function

    Friend Shared Function GetErrorNllMajH() As String
        Return GetResourceManager().GetString("ErrorNLLmajH", resourceCulture)
    End Function

    Friend Shared Function GetErrorNllMenorLll() As String
        Return GetResourceManager().GetString("ErrorNLLmenorLLL", resourceCulture)
    End Function

    Friend Shared Function GetErrorRe() As String
        Return GetResourceManager().GetString("ErrorRe", resourceCulture)
    End Function

    Friend Shared Function GetErrorRhoH() As String
        Return GetResourceManager().GetString("ErrorRhoH", resourceCulture)
    End Function

    Friend Shared Function GetErrorRhoL() As String
        Return GetResourceManager().GetString("ErrorRhoL", resourceCulture)
    End Function

    Friend Shared Function GetErrorRhoLh() As String
        Return GetResourceManager().GetString("ErrorRhoLH", resourceCulture)
    End Function

    Friend Shared Function GetErrorTauH() As String
        Return GetResourceManager().GetString("ErrorTauH", resourceCulture)
    End Function

    Friend Shared Function GetErrorTauL() As String
        Return GetResourceManager().GetString("ErrorTauL", resourceCulture)
    End Function

    Friend Shared Function GetIntHorizontal() As String
        Return GetResourceManager().GetString("IntHorizontal", resourceCulture)
    End Function

    Friend Shared Function GetIntNinguno() As String
        Return GetResourceManager().GetString("IntNinguno", resourceCulture)
    End Function

    Friend Shared Function GetIntVertical() As String
        Return GetResourceManager().GetString("IntVertical", resourceCulture)
    End Function

    Friend Shared Function GetLabelH() As String
        Return GetResourceManager().GetString("LabelH", resourceCulture)
    End Function

    Friend Shared Function GetLabelHe() As String
        Return GetResourceManager().GetString("LabelHe", resourceCulture)
    End Function

    Friend Shared Function GetLabelHft() As String
        Return GetResourceManager().GetString("LabelHft", resourceCulture)
    End Function

    Friend Shared Function GetLabelL() As String
        Return GetResourceManager().GetString("LabelL", resourceCulture)
    End Function

    Friend Shared Function GetLabelLe() As String
        Return GetResourceManager().GetString("LabelLe", resourceCulture)
    End Function

    Friend Shared Function GetLabelLft() As String
        Return GetResourceManager().GetString("LabelLft", resourceCulture)
    End Function

    Friend Shared Function GetModoDiseno() As String
        Return GetResourceManager().GetString("ModoDiseno", resourceCulture)
    End Function

    Friend Shared Function GetModoRating() As String
        Return GetResourceManager().GetString("ModoRating", resourceCulture)
    End Function

    Friend Shared Function GetMsgAlto() As String
        Return GetResourceManager().GetString("MsgAlto", resourceCulture)
    End Function

    Friend Shared Function GetMsgConexionEntrada() As String
        Return GetResourceManager().GetString("MsgConexionEntrada", resourceCulture)
    End Function

    Friend Shared Function GetMsgConexionSalidaLiq() As String
        Return GetResourceManager().GetString("MsgConexionSalidaLiq", resourceCulture)
    End Function

    Friend Shared Function GetMsgFin() As String
        Return GetResourceManager().GetString("MsgFin", resourceCulture)
    End Function

    Friend Shared Function GetMsgIniciando() As String
        Return GetResourceManager().GetString("MsgIniciando", resourceCulture)
    End Function

    Friend Shared Function GetString1() As String
        Return GetResourceManager().GetString("String1", resourceCulture)
    End Function

    Friend Shared Function GetStringArrancoAsist() As String
        Return GetResourceManager().GetString("StringArrancoAsist", resourceCulture)
    End Function

    Friend Shared Function GetStringCargarCaso() As String
        Return GetResourceManager().GetString("StringCargarCaso", resourceCulture)
    End Function

    Friend Shared Function GetStringCargarCasoTitle() As String
        Return GetResourceManager().GetString("StringCargarCasoTitle", resourceCulture)
    End Function

    Friend Shared Function GetStringDensGas() As String
        Return GetResourceManager().GetString("StringDensGas", resourceCulture)
    End Function

    Friend Shared Function GetStringVt() As String
        Return GetResourceManager().GetString("StringVt", resourceCulture)
    End Function

    Friend Shared Function GetStringVtadop() As String
        Return GetResourceManager().GetString("StringVtadop", resourceCulture)
    End Function

    Friend Shared Function GetStringVtermOutput() As String
        Return GetResourceManager().GetString("StringVtermOutput", resourceCulture)
    End Function

    Friend Shared Function GetTipoHor2F() As String
        Return GetResourceManager().GetString("TipoHor2F", resourceCulture)
    End Function

    Friend Shared Function GetTipoHor3F() As String
        Return GetResourceManager().GetString("TipoHor3F", resourceCulture)
    End Function

    Friend Shared Function GetTipoVert2F() As String
        Return GetResourceManager().GetString("TipoVert2F", resourceCulture)
    End Function

    Friend Shared Function GetTipoVert3F() As String
        Return GetResourceManager().GetString("TipoVert3F", resourceCulture)
    End Function
End Class
