' Validates tDefiniciaPrehliadky records with a single rule, registered in Init after the base
' Init, which demands either a definition or an environmental influence value.
Imports ObneDor.Fw.Data

Public Class tDefiniciaPrehliadkyValidator
    Inherits ValidatorBase
    Public Sub New()
    End Sub

    Public Overrides Sub Init()
        Call MyBase.Init()
        Call PridajPravidlo(New ValidaciaDefinicie, Me)
    End Sub
    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Public Class ValidaciaDefinicie
        Inherits ValidacnePravidlo
        Public Sub New()
            ' Errors are reported against Definicia alone, although the rule covers both fields.
            PropertyName = NameOf(tDefiniciaPrehliadky.Definicia) & "!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Definícia alebo Vplyv prostredia musí byť zadané"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lDefiniciaPrehliadky = CType(BussinessObjekt, tDefiniciaPrehliadky)
            ' Fails only when both Definicia and VplyvProstredia are Nothing, and setting either
            ' one passes. The failing path returns before TypChyby is cleared, so the Critical
            ' type from NastavDefaultChybu remains.
            If lDefiniciaPrehliadky.Definicia Is Nothing And lDefiniciaPrehliadky.VplyvProstredia Is Nothing Then Return False
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class
End Class
