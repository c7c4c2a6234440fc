' Registers rules that fill in and check a tTarifaPravo object's date, Ukon, tariff value,
' VycislVeciVyjadrenie and DphSadzba. The defaults are spread across rules: the date rule also
' fills Ukon and PocOsob. The VycislVeciVyjadrenie rule fills its reference both in
' NastavDefaultHodnotu and again inside Validacia, so validating an object can change it. The
' date, Ukon and tariff checks run only on objects with pending changes, while the
' VycislVeciVyjadrenie and DphSadzba checks run on every EditMod call. Each rule keeps its own
' Sprava and TypChyby.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

#Region "Validatory"
Public Class tTarifaPravoValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaDatum, Me)
        ' ValidaciaUkon has no default step of its own. Ukon is filled in by ValidaciaDatum's
        ' NastavDefaultHodnotu.
        Me.PridajPravidlo(New ValidaciaUkon, Me)
        Me.PridajPravidlo(New ValidaciaTarifHodnota, Me)
        Me.PridajPravidlo(New ValidaciaVycislVeciVyjadrenie, Me)
        Me.PridajPravidlo(New ValidaciaDPHSadzba, Me)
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
            Dim oBussinessObject = CType(BussinessObjekt, tTarifaPravo)
            If oBussinessObject.VycislVeciVyjadrenie Is Nothing Then
                ' The default is the tHodnotuVeciVyjadreniePravo with a fixed Kod, looked up in
                ' this object's own session.
                oBussinessObject.VycislVeciVyjadrenie = CType(CType(oBussinessObject.Session, UnitOfWorkEcoSun).FindObject(GetType(tHodnotuVeciVyjadreniePravo), CriteriaOperator.Parse("[Kod] = ? ", "HN01")), tHodnotuVeciVyjadreniePravo)
            End If
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            If Not BussinessObjekt.EditMod Then Return True

            Dim oBussinessObject = CType(BussinessObjekt, tTarifaPravo)
            Dim valid As Boolean = True

            ' Validation mutates the object here. A row with PocOsob 0 leaves this check with
            ' PocOsob 1, while any other value is kept as is.
            If oBussinessObject.PocOsob = 0 Then oBussinessObject.PocOsob = 1
            NastavDefaultChybu()
            ' Repeats the default lookup, so an object that never went through
            ' NastavDefaultHodnotu still gets the record before the check. The rule fails only
            ' when the session holds no record with that Kod.
            If oBussinessObject.VycislVeciVyjadrenie Is Nothing Then
                oBussinessObject.VycislVeciVyjadrenie = CType(CType(oBussinessObject.Session, UnitOfWorkEcoSun).FindObject(GetType(tHodnotuVeciVyjadreniePravo), CriteriaOperator.Parse("[Kod] = ? ", "HN01")), tHodnotuVeciVyjadreniePravo)
            End If
            If oBussinessObject.VycislVeciVyjadrenie Is Nothing Then
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                valid = False
                ' Returns at once so TypChyby stays Critical for the missing reference.
                Return valid
            End If

            ' Reached only when the reference is set, either by the user, by the default step, or
            ' by the lookup just above.
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            valid = True

            Return valid

        End Function
    End Class


    Public Class ValidaciaDPHSadzba
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "DPHSadzba!"
        End Sub


        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Vyberte sadzbu dph."
            ' The default severity is Warning. Validacia raises it to Critical when DphSadzba is
            ' Nothing, and a present rate returns True with this default severity still set.
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Checked on every EditMod call, regardless of MaZmeny.
            If Not BussinessObjekt.EditMod Then Return True

            Dim oBussinessObject = CType(BussinessObjekt, tTarifaPravo)
            Dim valid As Boolean = True

            NastavDefaultChybu()
            ' DphSadzba is the only thing inspected. No default rate is looked up, unlike the
            ' other references in this validator.
            If oBussinessObject.DphSadzba Is Nothing Then
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                valid = False
            End If
            Return valid

        End Function
    End Class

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
            Dim oBussinessObject = CType(BussinessObjekt, tTarifaPravo)
            ' Datum counts as missing when it is DBNull, not a date, or Nothing, and it then takes
            ' Now().
            If oBussinessObject.Datum.Equals(DBNull.Value) Or Not IsDate(oBussinessObject.Datum) Or oBussinessObject.Datum = Nothing Then
                oBussinessObject.Datum = Now()
            End If
            ' Ukon is filled in here, in the date rule, with the tUkonSluzbyPravo that has a fixed
            ' Kod. ValidaciaUkon later fails on changed objects if this lookup found nothing.
            If oBussinessObject.Ukon Is Nothing Then
                oBussinessObject.Ukon = CType(CType(oBussinessObject.Session, UnitOfWorkEcoSun).FindObject(GetType(tUkonSluzbyPravo), CriteriaOperator.Parse("[Kod] = ? ", "U01")), tUkonSluzbyPravo)
            End If
            ' PocOsob 0 becomes 1, the same adjustment that ValidaciaVycislVeciVyjadrenie makes
            ' during Validacia.
            If oBussinessObject.PocOsob = 0 Then oBussinessObject.PocOsob = 1
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            If Not BussinessObjekt.EditMod Then Return True

            Dim oBussinessObject = CType(BussinessObjekt, tTarifaPravo)
            Dim valid As Boolean = True

            If oBussinessObject.MaZmeny Then
                NastavDefaultChybu()
                ' A valid date clears TypChyby to None, so an earlier Critical result for Datum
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

    Public Class ValidaciaUkon
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "Ukon!"
        End Sub


        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Pro_tPravnikTable_UkonByMalBytVybrany
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            If Not BussinessObjekt.EditMod Then Return True

            Dim valid As Boolean = True
            Dim oBussinessObject = CType(BussinessObjekt, tTarifaPravo)
            ' Ukon is checked only on objects with pending changes. Unchanged objects return True
            ' and keep the previous severity.
            If oBussinessObject.MaZmeny Then
                NastavDefaultChybu()
                If oBussinessObject.Ukon Is Nothing Then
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

    Public Class ValidaciaTarifHodnota
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "TarifHodnota"
        End Sub


        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = My.Resources.Pro_tPravnikTable_TarifnaHodnotaByNamalBytNula
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            If Not BussinessObjekt.EditMod Then Return True

            Dim valid As Boolean = True
            Dim oBussinessObject = CType(BussinessObjekt, tTarifaPravo)
            ' Checked only when MaZmeny is set. A TarifHodnota of exactly 0 sets TypChyby to
            ' Critical with the default message, and any other value sets it to None.
            If oBussinessObject.MaZmeny Then
                NastavDefaultChybu()
                If oBussinessObject.TarifHodnota = 0 Then
                    Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                    valid = True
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
