' Validates an address object through two rules added in Init: an empty Mesto is a critical error
' unless the object is being deleted, while an empty Ulica is only a warning. Each rule resets its
' message and severity at the start of Validacia and lowers the severity to None when the check
' passes.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Public Class tAdresaValidator
    Inherits ValidatorBase

#Region "New Methods"

    Public Overrides Sub Init()
        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaMesto, Me)
        Me.PridajPravidlo(New ValidaciaUlica, Me)

    End Sub

    Public Class ValidaciaMesto
        Inherits ValidacnePravidlo

        Sub New()
            Me.PropertyName = tAdresa.Fields.Mesto.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Resources.Mesto_musí_byť_vyplnené
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim pom As tAdresa = CType(BussinessObjekt, tAdresa)
            ' Deleted addresses skip the city check, so removing an address that has no city still
            ' passes.
            If String.IsNullOrEmpty(pom.Mesto) And Not BussinessObjekt.IsDeleted Then Return False
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function

    End Class

    Public Class ValidaciaUlica
        Inherits ValidacnePravidlo

        Sub New()
            Me.PropertyName = tAdresa.Fields.Ulica.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Resources.Ulica_by_mala_byť_vyplnená
            Me.TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()
            Dim pom As tAdresa = CType(BussinessObjekt, tAdresa)
            ' Unlike the city rule, this check ignores IsDeleted, so a deleted address without a
            ' street still gets the warning.
            If String.IsNullOrEmpty(pom.Ulica) Then Return False
            Me.TypChyby = ErrorType.None
            Return True
        End Function

    End Class

#End Region

End Class
