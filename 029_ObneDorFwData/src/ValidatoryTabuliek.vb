Imports DevExpress.XtraEditors.DXErrorProvider

''' <summary> A value that must be filled in and must not repeat in its table. </summary>
Public Class JedinecnaHodnotaPravidlo
    Inherits ValidacnePravidlo

    Private ReadOnly TextDuplicity As String

    Public Sub New(lPropertyName As String, lTextDuplicity As String)
        MyBase.New()
        PropertyName = lPropertyName
        TextDuplicity = lTextDuplicity
    End Sub

    Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
        Sprava = String.Empty
        TypChyby = ErrorType.None
        Dim hodnota = TryCast(BussinessObjekt.GetMemberValue(PropertyName), String)
        If String.IsNullOrWhiteSpace(hodnota) Then
            Sprava = $"{PropertyName}: hodnota musí byť zadaná"
            TypChyby = ErrorType.Critical
            Return False
        End If
        Return ValidaciaDuplicity(BussinessObjekt, TextDuplicity)
    End Function
End Class

''' <summary> Users: the login name is required and unique. </summary>
Public Class tUzivatelValidator
    Inherits ValidatorBase
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New JedinecnaHodnotaPravidlo("LoginMeno", "Používateľ s týmto prihlasovacím menom už existuje"), Me)
    End Sub
End Class

''' <summary> User groups: the group's name is required and unique. </summary>
Public Class tUzivatelSkupinaValidator
    Inherits ValidatorBase
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New JedinecnaHodnotaPravidlo("LoginMeno", "Skupina s týmto názvom už existuje"), Me)
    End Sub
End Class

''' <summary> Postfixes of pictures: the postfix text is required and unique. </summary>
Public Class tPostfixObrazkyValidator
    Inherits ValidatorBase
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New JedinecnaHodnotaPravidlo("Text", "Tento postfix už existuje"), Me)
    End Sub
End Class
