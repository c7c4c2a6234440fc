' Validates parameter items and parameter groups through one rule each, registered in Init. Each
' rule resets its message to the default, fails when the name field is empty, then fails with the
' duplicate-code resource text when the name is already used. Items must be unique only within
' their own group, while group names must be unique across all groups. A passing rule sets
' TypChyby to None.
Imports ObneDor.Fw.Data

Public Class tParameterPolozkaValidator
    Inherits ValidatorBase

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        ' Registers the single rule; the base validator runs it against
        ' tParameterPolozka.Parameter.
        PridajPravidlo(New ValidaciaNazov, Me)
    End Sub

    Public Class ValidaciaNazov
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = NameOf(tParameterPolozka.Parameter)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Názov musí byť vyplnený"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' Resets message and error type, so text from an earlier failed run cannot carry over.
            NastavDefaultChybu()
            Dim obj = CType(BussinessObjekt, tParameterPolozka)

            ' An empty Parameter fails with the default "name must be filled" message still in
            ' place.
            If Not DataSpolFun.MaHodnotu(obj.Parameter) Then
                Return False
            End If

            ' The criteria limit the duplicate check to rows of the same Skupina, so one Parameter
            ' value may repeat in different groups.
            If BussinessObjekt.ValidaciaDuplicityStlpca(NameOf(tParameterPolozka.Parameter), DevExpress.Data.Filtering.CriteriaOperator.Parse($"{NameOf(tParameterPolozka.Skupina)}=?", obj.Skupina), False, Nothing) = False Then
                Sprava = My.Resources.Resources.Duplicitný_kód
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            ' Clearing the error type marks the property valid in the error provider.
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True

        End Function
    End Class
End Class

Public Class tParameterSkupinaValidator
    Inherits ValidatorBase

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaNazov, Me)
    End Sub

    Public Class ValidaciaNazov
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = NameOf(tParameterSkupina.Nazov)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Názov musí byť vyplnený"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim obj = CType(BussinessObjekt, tParameterSkupina)
            If Not DataSpolFun.MaHodnotu(obj.Nazov) Then
                Return False
            End If

            ' Passing Nothing as criteria checks Nazov against every group, not a subset.
            If BussinessObjekt.ValidaciaDuplicityStlpca(NameOf(tParameterSkupina.Nazov), Nothing, False, Nothing) = False Then
                Sprava = My.Resources.Resources.Duplicitný_kód
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True

        End Function
    End Class
End Class
