' Checks a tVycisleniePravo record for a date and a selected AktualneKonanie, and fills default
' values on a new record. Both Validacia methods pass immediately when the object is not in
' EditMod. NastavDefaultHodnotu sets the dates, the person count and a default
' VycislVeciVyjadrenie.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base


Public Class tVycisleniePravoValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        MyBase.PridajPravidlo(New ValidaciaDatum, Me)
        MyBase.PridajPravidlo(New ValidaciaAktualneKonanie, Me)
    End Sub

    Class ValidaciaDatum
        Inherits ValidacnePravidlo
        Sub New()
            MyBase.New
            Me.PropertyName = "Datum"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Pro_tDennyPlanValidator_DatumNesmieBytPrazdny
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ''' <summary>
        ''' The base defaults run first. Only unset fields are then overwritten, so values already
        ''' entered are kept.
        ''' </summary>
        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)
            MyBase.NastavDefaultHodnotu(BussinessObjekt)
            Dim ukon As tVycisleniePravo
            ukon = CType(BussinessObjekt, tVycisleniePravo)
            ' An unset Date holds Date.MinValue, which is the case this condition catches. Now
            ' then supplies both the current date and time.
            If ukon.Datum.Equals(System.DBNull.Value) Or Not IsDate(ukon.Datum) Or ukon.Datum = Date.MinValue Then ukon.Datum = Now
            If ukon.DatumTlace.Equals(System.DBNull.Value) Or Not IsDate(ukon.DatumTlace) Or ukon.DatumTlace = Date.MinValue Then ukon.DatumTlace = Now
            ' A zero person count becomes 1, and any other value, including a negative one, is
            ' left unchanged.
            If ukon.PocOsob = 0 Then ukon.PocOsob = 1
            If ukon.VycislVeciVyjadrenie Is Nothing Then
                ' The lookup runs in the record's own session by Kod "HN01". If no such row
                ' exists, FindObject returns Nothing and the field stays empty.
                ukon.VycislVeciVyjadrenie = CType(CType(ukon.Session, UnitOfWorkEcoSun).FindObject(GetType(tHodnotuVeciVyjadreniePravo), DevExpress.Data.Filtering.CriteriaOperator.Parse("[Kod] = ? ", New Object() {"HN01"})), tHodnotuVeciVyjadreniePravo)
            End If

        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' Outside edit mode the date is never checked and the rule passes.
            If Not BussinessObjekt.EditMod Then Return True
            Dim ukon As tVycisleniePravo
            ukon = CType(BussinessObjekt, tVycisleniePravo)

            Dim ok As Boolean = True
            Me.NastavDefaultChybu()
            If ukon.Datum.Equals(System.DBNull.Value) Or Not IsDate(ukon.Datum) Or ukon.Datum = Date.MinValue Then
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                ok = False
            Else
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                ok = True
            End If

            Return ok
        End Function
    End Class
    Class ValidaciaAktualneKonanie
        Inherits ValidacnePravidlo
        Sub New()
            MyBase.New
            Me.PropertyName = "AktualneKonanie!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Vyberte  konanie."
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            If Not BussinessObjekt.EditMod Then Return True
            Dim ukon As tVycisleniePravo
            ukon = CType(BussinessObjekt, tVycisleniePravo)

            Dim ok As Boolean = True
            Me.NastavDefaultChybu()
            ' NastavDefaultChybu sets Critical, but a missing konanie is lowered to Warning while
            ' the rule still returns False.
            If Not ukon.AktualneKonanie Is Nothing Then

                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                ok = True
            Else
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                ok = False
            End If

            Return ok
        End Function
    End Class
End Class
