' Registers one rule for tPausalPravo objects that fills in Datum and NahradaPrav and checks
' Datum. NastavDefaultHodnotu replaces a DBNull, non-date or Nothing Datum with the current time.
' It fills an empty NahradaPrav with the tNahradaPravo whose Kod matches a fixed code, without
' touching Hodnota. Validacia runs only in EditMod on objects with pending changes and marks a
' missing Datum as Critical.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

#Region "Validatory"
Public Class tPausalPravoValidator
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
            Dim oBussinessObject = CType(BussinessObjekt, tPausalPravo)
            If oBussinessObject.Datum.Equals(DBNull.Value) Or Not IsDate(oBussinessObject.Datum) Or oBussinessObject.Datum = Nothing Then
                ' Now() includes the time of day, so a defaulted Datum carries the moment the
                ' default was applied, not midnight.
                oBussinessObject.Datum = Now()
            End If
            If oBussinessObject.NahradaPrav Is Nothing Then
                ' If the session holds no record with this Kod, FindObject returns Nothing and
                ' NahradaPrav stays empty.
                oBussinessObject.NahradaPrav = CType(CType(oBussinessObject.Session, UnitOfWorkEcoSun).FindObject(GetType(tNahradaPravo), CriteriaOperator.Parse("[Kod] = ? ", "N01")), tNahradaPravo)
            End If
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            If Not BussinessObjekt.EditMod Then Return True

            Dim oBussinessObject = CType(BussinessObjekt, tPausalPravo)
            Dim valid As Boolean = True

            ' With no pending changes the rule returns True and leaves TypChyby as the previous
            ' run set it.
            If oBussinessObject.MaZmeny Then
                NastavDefaultChybu()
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
