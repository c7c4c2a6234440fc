' Registers one rule for tVydavKlientPravo objects that fills in Datum and VydavKlientPrav and
' checks Datum. When VydavKlientPrav is empty, it is set to the tVydavkyPravo found by a fixed
' Kod, and that record's NavrhHodnota is copied into Hodnota, so a suggested amount arrives with
' the default record. Validacia runs only in EditMod on objects with pending changes. It returns
' False with Critical when Datum is DBNull, not a date, or Nothing.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

#Region "Validatory"
Public Class tVydavKlientValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaDatum, Me)
    End Sub

    Public Class ValidaciaDatum
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "Datum"
        End Sub


        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Pro_tDennyPlanValidator_DatumNesmieBytPrazdny
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)
            MyBase.NastavDefaultHodnotu(BussinessObjekt)
            Dim oBussinessObject = CType(BussinessObjekt, tVydavKlientPravo)
            If oBussinessObject.Datum.Equals(DBNull.Value) Or Not IsDate(oBussinessObject.Datum) Or oBussinessObject.Datum = Nothing Then
                ' Now() includes the time of day, so the defaulted Datum is the exact moment the
                ' default was applied.
                oBussinessObject.Datum = Now()
            End If
            If oBussinessObject.VydavKlientPrav Is Nothing Then
                oBussinessObject.VydavKlientPrav = CType(CType(oBussinessObject.Session, UnitOfWorkEcoSun).FindObject(GetType(tVydavkyPravo), CriteriaOperator.Parse("[Kod] = ? ", "V01")), tVydavkyPravo)
                ' Hodnota follows the record only when this default is applied. An already chosen
                ' VydavKlientPrav keeps whatever Hodnota the object has.
                oBussinessObject.Hodnota = oBussinessObject.VydavKlientPrav.NavrhHodnota
            End If
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            If Not BussinessObjekt.EditMod Then Return True

            Dim oBussinessObject = CType(BussinessObjekt, tVydavKlientPravo)
            Dim valid As Boolean = True

            ' Unchanged objects return True without a check and keep the severity from the
            ' previous run.
            If oBussinessObject.MaZmeny Then
                NastavDefaultChybu()
                ' With a valid date, TypChyby is cleared to None, so an earlier Critical result
                ' does not linger.
                If oBussinessObject.Datum.Equals(DBNull.Value) Or Not IsDate(oBussinessObject.Datum) Or oBussinessObject.Datum = Nothing Then
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    valid = False
                Else
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                    valid = True
                End If
            End If
            Return valid

        End Function
    End Class
End Class
#End Region
