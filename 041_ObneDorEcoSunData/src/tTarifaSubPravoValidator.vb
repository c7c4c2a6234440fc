' Registers a single rule for tTarifaSubPravo objects that makes sure VycislVeciVyjadrenie is set
' and PocOsob is not zero. The defaults are applied inside Validacia rather than in
' NastavDefaultHodnotu. In EditMod, PocOsob 0 becomes 1, and an empty VycislVeciVyjadrenie is
' looked up by a fixed Kod in the object's session. The rule fails as Critical only when that
' lookup finds nothing, and it ignores MaZmeny.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

#Region "Validatory"
Public Class tTarifaSubPravoValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()

        Me.PridajPravidlo(New ValidaciaVycislVeciVyjadrenie, Me)
    End Sub



    Public Class ValidaciaVycislVeciVyjadrenie
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "VycislVeciVyjadrenie!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Pro_tPravnikTable_VycislVeciVyjadrenieNesmieBytPrazdne
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)
            MyBase.NastavDefaultHodnotu(BussinessObjekt)
            Dim oBussinessObject = CType(BussinessObjekt, tTarifaSubPravo)
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Runs on every EditMod call, whether or not the object has pending changes.
            If Not BussinessObjekt.EditMod Then Return True

            Dim oBussinessObject = CType(BussinessObjekt, tTarifaSubPravo)
            Dim valid As Boolean = True

            ' Validation mutates the object here. PocOsob 0 becomes 1, and other values, including
            ' negatives, are kept.
            If oBussinessObject.PocOsob = 0 Then oBussinessObject.PocOsob = 1
            NastavDefaultChybu()
            If oBussinessObject.VycislVeciVyjadrenie Is Nothing Then
                oBussinessObject.VycislVeciVyjadrenie = CType(CType(oBussinessObject.Session, UnitOfWorkEcoSun).FindObject(GetType(tHodnotuVeciVyjadreniePravo), CriteriaOperator.Parse("[Kod] = ? ", "HN01")), tHodnotuVeciVyjadreniePravo)
            End If
            ' Reached only if the session has no tHodnotuVeciVyjadreniePravo with the fixed Kod.
            ' The early return keeps TypChyby Critical.
            If oBussinessObject.VycislVeciVyjadrenie Is Nothing Then
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                valid = False
                Return valid
            End If

            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            valid = True

            Return valid

        End Function
    End Class
End Class
#End Region
