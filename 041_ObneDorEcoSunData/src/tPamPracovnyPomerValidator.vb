' Validates tPamPracovnyPomer records and prepares new ones. Init registers one rule object per
' checked field, plus a delete rule. NovyZaznam fills a freshly created record with the next free
' number, default kinds and a planning calendar, then passes it to the base. Each nested rule
' binds to one property path through PropertyName, may write a default value in
' NastavDefaultHodnotu, and returns True or False from Validacia, leaving its text in Sprava and
' its severity in TypChyby. Every field rule's Validacia starts with NastavDefaultChybu, so text
' or severity left by an earlier failing run is reset before the check.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering

Public Class tPamPracovnyPomerValidator
    Inherits ValidatorBase

    'Overridable
    Public Overrides Sub Init()

        MyBase.Init()

        ' Each rule is given this validator as its owner. The delete rule at the end is registered
        ' through the same call as the field rules.
        PridajPravidlo(New ValidaciaZamestnanec, Me)
        PridajPravidlo(New ValidaciaCisloPracovnehoPomeru, Me)
        PridajPravidlo(New ValidaciaPracovnyPomerZakon, Me)
        PridajPravidlo(New ValidaciaZaciatokPracovnehoPomeru, Me)
        PridajPravidlo(New ValidaciaDruhZamestnania, Me)
        PridajPravidlo(New ValidaciaTypPracovnehoPomeru, Me)
        PridajPravidlo(New ValidaciaPracovnaFunkciaPomer, Me)
        PridajPravidlo(New ValidaciaDruhRLFO, Me)
        PridajPravidlo(New ValidaciaDruhPracovnehoPomeru, Me)
        PridajPravidlo(New ValidaciaTyzdennyUvazokPodlaZP, Me)
        PridajPravidlo(New ValidaciaSkutocnyTyzdennyUvazok, Me)
        PridajPravidlo(New ValidaciaPlanKalPracovnehoPomeru, Me)
        PridajPravidlo(New ValidaciaDeleteMzdyVypocet, Me)

    End Sub

    ''' <summary>
    ''' Fills defaults on a new record before the base handling runs: the number, the kinds of
    ''' relationship and reward, the start date, fixed enum values and, when the conditions below
    ''' hold, the standard planning calendar.
    ''' </summary>
    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Dim obj As tPamPracovnyPomer = BussinessObjekt
        Using unitOfWork As New UnitOfWorkEcoSun(BussinessObjekt.oAplikaciaData)

            ' Reads Max(Cislo) through a separate unit of work. With no records the result is
            ' Nothing, which VB turns into 0, so the first record gets 1; if the largest stored
            ' number is 41, the new record gets 42.
            Dim maxCislo As Integer = unitOfWork.Evaluate(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Max(Cislo)"), Nothing)
            obj.Cislo = maxCislo + 1

            ' The two kind defaults are written only when Parametre exists.
            If obj.Parametre IsNot Nothing Then
                obj.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný
                obj.Parametre.OdmenovanieDohody = enumDruhOdmenovaniaDohody.Hodinovo_odmeňovaný
            End If

            ' New Date() is Date.MinValue, which equals Nothing for a Date, so the start-date rule
            ' fails until a real start date is entered.
            obj.Zaciatok = New Date()
            obj.NepravidelnyPrijem = False
            obj.PracPomerNaDobu = EnumPracovnyPomerNaDobu.Neurčitú
            obj.TypPracovnehoPomeru = EnumPracovnyPomerTyp.Pracovný_pomer
            Dim planovaciKalendar As tPlanovacieKalendare = Nothing
            ' Looks up the calendar by its description text in the record's own session, so the
            ' reference belongs to the same session as the record.
            planovaciKalendar = BussinessObjekt.Session.FindObject(Of tPlanovacieKalendare)(CriteriaOperator.Parse("PopisKalendara=?", "Základný plánovací kalendár"))
            ' The kind was just set to Mesačne_odmeňovaný, whose name contains neither substring,
            ' so the calendar is assigned whenever it was found. ValidaciaPlanKalPracovnehoPomeru
            ' applies the same substring test to decide when a calendar is required.
            If planovaciKalendar IsNot Nothing AndAlso obj.Parametre.DruhPracovnehoPomeru.ToString.Contains("ohoda") = False AndAlso obj.Parametre.DruhPracovnehoPomeru.ToString.Contains("cvik") = False Then
                obj.Parametre.PlanovaciKalendar = planovaciKalendar
            End If

        End Using
        ' Only the local reference is cleared; the base still receives the object filled above.
        obj = Nothing
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function
    ''' <summary>
    ''' Fails with the critical default message whenever no employee is linked; any linked employee
    ''' passes.
    ''' </summary>
    Public Class ValidaciaZamestnanec
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "Zamestnanec"

        End Sub
        ''' <summary>
        ''' Resets the message and severity to the critical defaults. Validacia calls it first, so a
        ''' message from an earlier failure does not carry over.
        ''' </summary>
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Zamestnanec musí byť zadaný!"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim item = CType(BussinessObjekt, tPamPracovnyPomer)

            If item.Zamestnanec Is Nothing Then Return False
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Rule for the actual weekly hours on Parametre. Its default value is 40.
    ''' </summary>
    Public Class ValidaciaSkutocnyTyzdennyUvazok
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "Parametre.UvazokHodin"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Skutočný úväzok musí byť zadaný!"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt IsNot Nothing Then
                Dim obj As tPamPracovnyPomer = BussinessObjekt
                Using unitOfWork As New UnitOfWorkEcoSun(BussinessObjekt.oAplikaciaData)
                    ' Writes 40 without looking at the current value, so any hours already entered
                    ' are replaced.
                    obj.Parametre.UvazokHodin = 40
                End Using
                obj = Nothing
            End If
        End Sub
        Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)

            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
            Dim obj As tPamPracovnyPomer = BussinessObjekt

        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim obj As tPamPracovnyPomer = BussinessObjekt
            If IsDBNull(obj.Parametre.UvazokHodin) AndAlso obj.Parametre.UvazokHodin = 0 Then
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                Sprava = "Skutočný úväzok musí byť zadaný!"
                Return False
            End If

            Return True
        End Function
    End Class

    ''' <summary>
    ''' Rule for UvazokHodinZP, built like the actual-hours rule: the default is 40 and a zero value
    ''' fails.
    ''' </summary>
    Public Class ValidaciaTyzdennyUvazokPodlaZP
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "Parametre.UvazokHodinZP"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Úväzok podľa ZP musí byť zadaný!"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt IsNot Nothing Then
                Dim obj As tPamPracovnyPomer = BussinessObjekt
                Using unitOfWork As New UnitOfWorkEcoSun(BussinessObjekt.oAplikaciaData)
                    ' Same unconditional write of 40 as in the actual-hours rule.
                    obj.Parametre.UvazokHodinZP = 40
                End Using
                obj = Nothing
            End If
        End Sub
        Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)

            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
            Dim obj As tPamPracovnyPomer = BussinessObjekt

        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim obj As tPamPracovnyPomer = BussinessObjekt
            ' Only zero fails, and it is reported as a Warning instead of the critical default.
            ' Negative values pass.
            If obj.Parametre.UvazokHodinZP = 0 Then
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                Sprava = "Úväzok podľa ZP musí byť zadaný!"
                Return False
            End If
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Requires the kind of employment relationship on Parametre to be set.
    ''' </summary>
    Public Class ValidaciaDruhPracovnehoPomeru
        Inherits ValidacnePravidlo
        Sub New()

            PropertyName = "Parametre.DruhPracovnehoPomeru"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Druh pracovného pomeru musí byť zadaný!"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt IsNot Nothing Then
                Dim obj As tPamPracovnyPomer = BussinessObjekt
                Using unitOfWork As New UnitOfWorkEcoSun(BussinessObjekt.oAplikaciaData)

                    ' Default kind is Mesačne_odmeňovaný, the same value NovyZaznam writes.
                    obj.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru.Mesačne_odmeňovaný
                End Using
                obj = Nothing
            End If
        End Sub
        Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)

            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
            Dim obj As tPamPracovnyPomer = BussinessObjekt

        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim obj As tPamPracovnyPomer = BussinessObjekt
            ' 0 is the enum's default value. Any other member passes, including the default
            ' written above.
            If obj.Parametre.DruhPracovnehoPomeru = 0 Then
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                Sprava = "Pracovný pomer musí byť zadaný!"
                Return False
            End If
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Requires a DruhRLFO reference on Parametre; a missing one fails with the critical message.
    ''' </summary>
    Public Class ValidaciaDruhRLFO
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "Parametre.DruhRLFO"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Druh RLFO musí byť zadaný!"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt IsNot Nothing Then
                Dim obj As tPamPracovnyPomer = BussinessObjekt
                Using unitOfWork As New UnitOfWorkEcoSun(BussinessObjekt.oAplikaciaData)
                    ' Picks the code list entry whose _typZamestnancaSPcislo is 1. If none exists,
                    ' DruhRLFO keeps its current value and Validacia later fails if that value is
                    ' Nothing.
                    Dim druhRLFO As tcisDruhRLFO = BussinessObjekt.Session.FindObject(Of tcisDruhRLFO)(CriteriaOperator.Parse("_typZamestnancaSPcislo=?", 1))
                    If druhRLFO IsNot Nothing Then
                        obj.Parametre.DruhRLFO = druhRLFO
                    End If
                End Using
                obj = Nothing
            End If
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim item = CType(BussinessObjekt, tPamPracovnyPomer)
            If item.Parametre.DruhRLFO Is Nothing Then Return False
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Requires a work function on Parametre.
    ''' </summary>
    Public Class ValidaciaPracovnaFunkciaPomer
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "Parametre.PracovnaFunkcia"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Pracovná funkcia musí byť zadaná!"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt IsNot Nothing Then
                Dim obj As tPamPracovnyPomer = BussinessObjekt
                Using unitOfWork As New UnitOfWorkEcoSun(BussinessObjekt.oAplikaciaData)
                    ' Same lookup pattern using the entry whose Kod is f000; the search runs in
                    ' the record's session so the reference can be stored on it. If nothing is
                    ' found, the field is left unchanged.
                    Dim pracFunkcia As tCisPracFunkciaPam = BussinessObjekt.Session.FindObject(Of tCisPracFunkciaPam)(CriteriaOperator.Parse("Kod=?", "f000"))
                    If pracFunkcia IsNot Nothing Then
                        obj.Parametre.PracovnaFunkcia = pracFunkcia
                    End If
                End Using
                obj = Nothing
            End If
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim item = CType(BussinessObjekt, tPamPracovnyPomer)
            If item.Parametre.PracovnaFunkcia Is Nothing Then Return False
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Checks Cislo for duplicates and for non-positive values, each case with its own message and
    ''' severity.
    ''' </summary>
    Public Class ValidaciaCisloPracovnehoPomeru
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "Cislo"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Číslo musí byť zadané!"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt IsNot Nothing Then
                Dim obj As tPamPracovnyPomer = BussinessObjekt
                Using unitOfWork As New UnitOfWorkEcoSun(BussinessObjekt.oAplikaciaData)
                    ' Same numbering as NovyZaznam: the largest stored Cislo plus 1, or 1 when no
                    ' records exist.
                    Dim maxCislo As Integer = unitOfWork.Evaluate(Of tPamPracovnyPomer)(
                        CriteriaOperator.Parse("Max(Cislo)"), Nothing)
                    obj.Cislo = maxCislo + 1
                End Using
                obj = Nothing
            End If
        End Sub
        Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
            Dim obj As tPamPracovnyPomer = BussinessObjekt
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim obj As tPamPracovnyPomer = BussinessObjekt
            ' Excludes the record itself by Oid, so validating a saved record does not find its
            ' own row. Another record with the same Cislo fails with the critical text Duplicitné
            ' číslo.
            Dim objDuplicita As tPamPracovnyPomer =
                obj.Session.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse("Cislo=? and Oid<>?", obj.Cislo,
                                                                              obj.Oid))
            If objDuplicita IsNot Nothing Then
                Sprava = "Duplicitné číslo"
                Return False
            End If
            ' Negative numbers fail with the critical default message, while zero only warns. For
            ' example, -3 is Critical, 0 is a Warning, and 5 with no duplicate passes. The
            ' duplicate check runs first, so a duplicated 0 is reported as a duplicate.
            If obj.Cislo < 0 Then Return False
            If obj.Cislo = 0 Then
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                Sprava = "Číslo nemôže byť nula"
                Return False
            End If
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Requires a start date and, when an end date is set, requires the start not to be after it.
    ''' </summary>
    Public Class ValidaciaZaciatokPracovnehoPomeru
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "Zaciatok"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dátum začiatku prac. pomeru musí byť zadaný!"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt IsNot Nothing Then
                Dim obj As tPamPracovnyPomer = BussinessObjekt
                Using unitOfWork As New UnitOfWorkEcoSun(BussinessObjekt.oAplikaciaData)

                    ' For a Date, Nothing is Date.MinValue, which Validacia treats as missing, so
                    ' this default leaves the start unset.
                    obj.Zaciatok = Nothing
                End Using
                obj = Nothing
            End If
        End Sub
        Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)

            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
            Dim obj As tPamPracovnyPomer = BussinessObjekt

        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim obj As tPamPracovnyPomer = BussinessObjekt
            ' Date.MinValue compares equal to Nothing, so both an unset start and a MinValue start
            ' fail with the critical message.
            If obj.Zaciatok = Nothing Then Return False
            ' An end date counts only when present and not MinValue. The comparison uses date
            ' parts only, so a start and end on the same day pass, while a start on the 10th with
            ' an end on the 9th of the same month fails.
            If (obj.Koniec IsNot Nothing AndAlso obj.Koniec <> Date.MinValue) AndAlso obj.Zaciatok.Date > obj.Koniec.Value.Date Then
                Sprava = "Dátum začiatku prac. pomeru musí byť menší ako dátum konca prac. pomeru!"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Requires a DruhZamestnania reference on the record itself, not on Parametre.
    ''' </summary>
    Public Class ValidaciaDruhZamestnania
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "DruhZamestnania"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Druh zamestnania musí byť zadaný!"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt IsNot Nothing Then
                Dim obj As tPamPracovnyPomer = BussinessObjekt
                Using unitOfWork As New UnitOfWorkEcoSun(BussinessObjekt.oAplikaciaData)
                    ' Default is the entry whose DruhZamestnania code is 000. If it is not found,
                    ' the reference stays as it was.
                    Dim druhZamestnania As tcisDruhZamestnania = BussinessObjekt.Session.FindObject(Of tcisDruhZamestnania)(CriteriaOperator.Parse("DruhZamestnania=?", "000"))
                    If druhZamestnania IsNot Nothing Then
                        obj.DruhZamestnania = druhZamestnania
                    End If
                End Using
                obj = Nothing
            End If
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim item = CType(BussinessObjekt, tPamPracovnyPomer)
            If item.DruhZamestnania Is Nothing Then Return False
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Its default severity is Information, lower than in the other rules. Validacia raises it to
    ''' Warning when the law is unset.
    ''' </summary>
    Public Class ValidaciaPracovnyPomerZakon
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "PracovnyPomerPodlaZakona"

        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Zákon by mal byť zadaný!"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information
        End Sub
        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt IsNot Nothing Then
                Dim obj As tPamPracovnyPomer = BussinessObjekt
                Using unitOfWork As New UnitOfWorkEcoSun(BussinessObjekt.oAplikaciaData)
                    ' The default Podľa_zakona_311 is non-zero, so a record given this default
                    ' passes Validacia.
                    obj.PracovnyPomerPodlaZakona = EnumPracovnyPomerPodlaZakona.Podľa_zakona_311
                End Using
                obj = Nothing
            End If
        End Sub
        Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)

            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
            Dim obj As tPamPracovnyPomer = BussinessObjekt

        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim obj As tPamPracovnyPomer = BussinessObjekt
            ' Zero is the enum's default value and means no law is chosen.
            If obj.PracovnyPomerPodlaZakona = 0 Then
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                Sprava = "Zákon by mal byť zadaný!"
                Return False
            End If

            Return True
        End Function
    End Class

    ''' <summary>
    ''' Requires TypPracovnehoPomeru to be set; both NovyZaznam and the default below set
    ''' Pracovný_pomer.
    ''' </summary>
    Public Class ValidaciaTypPracovnehoPomeru
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "TypPracovnehoPomeru"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Typ pracovného pomeru musí byť zadaný!"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt IsNot Nothing Then
                Dim obj As tPamPracovnyPomer = BussinessObjekt
                Using unitOfWork As New UnitOfWorkEcoSun(BussinessObjekt.oAplikaciaData)
                    obj.TypPracovnehoPomeru = EnumPracovnyPomerTyp.Pracovný_pomer
                End Using
                obj = Nothing
            End If
        End Sub
        Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)

            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
            Dim obj As tPamPracovnyPomer = BussinessObjekt

        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim obj As tPamPracovnyPomer = BussinessObjekt
            ' The zero check is reported as a Warning, replacing the critical default.
            If obj.TypPracovnehoPomeru = 0 Then
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                Sprava = "Typ pracovného pomeru musí byť zadaný!"
                Return False
            End If

            Return True
        End Function
    End Class
    ''' <summary>
    ''' Requires a planning calendar only for kinds of employment relationship that the substring
    ''' test below does not exempt.
    ''' </summary>
    Public Class ValidaciaPlanKalPracovnehoPomeru
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "PlanovaciKalendar"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Plánovací kalendár musí byť zadaný!"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim obj As tPamPracovnyPomer = BussinessObjekt
            ' A missing calendar fails only when the kind name contains neither substring; kinds
            ' whose name contains either one may have no calendar. A record with
            ' Mesačne_odmeňovaný and no calendar fails with the critical message.
            If IsNothing(obj.Parametre.PlanovaciKalendar) AndAlso obj.Parametre.DruhPracovnehoPomeru.ToString.Contains("ohoda") = False AndAlso obj.Parametre.DruhPracovnehoPomeru.ToString.Contains("cvik") = False Then Return False
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Blocks deleting a relationship that has payroll calculations, on top of the base deletion
    ''' check.
    ''' </summary>
    Public Class ValidaciaDeleteMzdyVypocet
        Inherits ValidaciaDelete
        Sub New()
            ' Message and severity are set once here, in the constructor, not before each call.
            Sprava = "Záznam mesmie byť vymazaný!"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' The base check runs first. If it fails, the message becomes the permission text and
            ' neither payroll check runs.
            Dim valid = MyBase.Validacia(BussinessObjekt)
            If valid = False Then
                Sprava = "Nemáte oprávnenie na výmaz zamestnanca"
                Return False
            End If
            Dim obj As tPamPracovnyPomer = BussinessObjekt
            ' Any item in the record's MzdyVypocet collection blocks deletion, with the
            ' constructor's message.
            If obj.MzdyVypocet.Count > 0 Then
                Return False
            End If
            Dim vypocet As tPamMzdyVypocet
            ' Then searches the session for any tPamMzdyVypocet whose PracPomer equals this Oid.
            ' NameOf produces the text PracPomer, so the criteria follows a rename of that
            ' property. A hit blocks deletion as well.
            vypocet = obj.Session.FindObject(GetType(tPamMzdyVypocet), CriteriaOperator.Parse($"{NameOf(vypocet.PracPomer)}=?", obj.Oid))
            If vypocet IsNot Nothing Then Return False
            Return True
        End Function
    End Class

End Class
