' Validates and fills in defaults for tPrikazSC records. Init registers three rules, each bound to
' a property by name. NovyZaznam stamps the three dates with the current time and numbers the
' record one above the highest existing PrikazCislo. It also picks a type with either of two
' codes, then hands off to the base implementation.
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors

Public Class tPrikazSCValidator
	Inherits ValidatorBase

	Public Sub New()
		MyBase.New()
	End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaPrikazCislo(), Me)
        PridajPravidlo(New ValidaciaDatumVystavenia(), Me)
        PridajPravidlo(New ValidaciaDatumCesty(), Me)
    End Sub

    Public Overrides Function NovyZaznam(BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
        Dim v = CType(BussinessObjekt, tPrikazSC)
        v.PrikazZaciatok = Now
        v.PrikazKoniec = Now
        v.PrikazVydanie = Now
        If BussinessObjekt IsNot Nothing Then
            Using uow As New UnitOfWorkEcoSun(BussinessObjekt.oAplikaciaData)
                ' Read through a separate unit of work; if the aggregate yields Nothing, CInt
                ' gives 0, so the first record gets 1, and a maximum of 41 gives 42.
                Dim iMaxPrikazCislo = CInt(uow.Evaluate(Of tPrikazSC)(CriteriaOperator.Parse("Max(PrikazCislo)"), Nothing))
                v.PrikazCislo = iMaxPrikazCislo + 1
                ' Searched in the record's own unit of work so the assigned type belongs to its
                ' session; whichever match is found first is used.
                Dim oTypPrikaz = v.Uow.FindObject(Of tTypSC)(CriteriaOperator.Parse("[TypSCKod] = ? Or [TypSCKod] = ?", "TUZ", "TSC"))
                v.PrikazTyp = oTypPrikaz
            End Using
        End If
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Public Class ValidaciaPrikazCislo
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            'odkazovacia property = meno objektovej vlastnosti
            Me.PropertyName = "PRIKAZCISLO"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Číslo nesmie byť záporné"
            Me.TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor)
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            ' Resets message and severity on every call, since the zero branch switches TypChyby
            ' to Warning and a later negative number must report as critical again.
            NastavDefaultChybu()
            Dim vObjekt As tPrikazSC
            vObjekt = BussinessObjekt
            ' Excluding the record's own Oid keeps an already saved record from matching itself.
            Dim exist = vObjekt.Session.FindObject(
                Of tPrikazSC)(
                    CriteriaOperator.Parse("PrikazCislo=? and Oid<>?", vObjekt.PrikazCislo, vObjekt.Oid))
            If exist IsNot Nothing Then
                Me.Sprava = "Duplicitné číslo príkazu"
                Return False
            End If

            ' Negative numbers fail with the default message set above.
            If vObjekt.PrikazCislo < 0 Then
                Return False
            End If

            If vObjekt.PrikazCislo = 0 Then
                Me.TypChyby = DXErrorProvider.ErrorType.Warning
                Me.Sprava = "Číslo príkazu by nemalo byť nula"
                Return False
            End If
            Return True
        End Function

    End Class

    Public Class ValidaciaDatumVystavenia
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            Me.PropertyName = "PRIKAZVYDANIE"
        End Sub


    End Class

    Public Class ValidaciaDatumCesty
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            Me.PropertyName = "PRIKAZZACIATOK"
        End Sub


    End Class

End Class
