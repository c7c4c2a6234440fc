' Defines the validation rules for employee records (tPamKmen) and the hook that runs when such a
' record is created. Init registers the nested rule objects with the base validator. Most rules
' follow one pattern: the constructor names the checked property, NastavDefaultChybu resets Sprava
' and TypChyby, and Validacia calls that reset first, then overwrites the message and severity on
' a specific failure. Several rules pass at once when the employee's ValidujPam flag is False. The
' health-state rule loads the employee's two latest parameter records into ListZdravStavy values
' and compares them, so it can tell whether the health state changed.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data
Imports System.Linq
Public Class tPamKmenValidator
    Inherits ValidatorBase

    ''' <summary>
    ''' The base Init runs first, then the rules are registered in this order; the last two are the
    ''' delete rule and the OSC rule that works through tKmen.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaRodneCislo(), Me)
        Me.PridajPravidlo(New ValidaciaPriezviskoZamestnanca(), Me)
        Me.PridajPravidlo(New ValidaciaMenoZamestnanca(), Me)
        Me.PridajPravidlo(New ValidaciaMiestoNarodeniaZamestnanca(), Me)
        Me.PridajPravidlo(New ValidaciaDatumNarodeniaZamestnanca(), Me)
        Me.PridajPravidlo(New ValidaciaSocialnaPoistovnaZamestnanca(), Me)
        Me.PridajPravidlo(New ValidaciaZdravotnyStavOd(), Me)
        Me.PridajPravidlo(New ValidaciaZdravotnaPoistovna(), Me)
        Me.PridajPravidlo(New ValidaciaDeleteZamestnanec, Me)
        Me.PridajPravidlo(New ValidaciaOSC(), Me)
    End Sub

    ''' <summary>
    ''' Assigns the configured own organization to the new employee before the base creation logic
    ''' runs; if no own organization is configured, Organizacia is left as it is.
    ''' </summary>
    Public Overrides Function NovyZaznam(BussinessObjekt As XPObjectObneDor) As Boolean
        Dim emp = CType(BussinessObjekt, tPamKmen)
        Using uow As New UnitOfWorkEcoSun(BussinessObjekt.oAplikaciaData)
            If DirectCast(BussinessObjekt.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia IsNot Nothing Then
                Dim Oid = DirectCast(BussinessObjekt.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid
                ' The organization is fetched again by Oid in the employee's own Session rather
                ' than taken from the settings object, because XPO requires that a referenced
                ' object belongs to the same session as the object that references it.
                Dim vlastna_organizacia As tOrganizacia = BussinessObjekt.Session.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid=?", Oid))
                emp.Organizacia = vlastna_organizacia

            End If
        End Using
        emp = Nothing
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    ''' <summary>
    ''' Delete rule with Warning severity: it first applies the base delete check, then refuses
    ''' deletion for an employee who still has employment relations.
    ''' </summary>
    Public Class ValidaciaDeleteZamestnanec : Inherits ValidaciaDelete
        Public Sub New()
            Sprava = "Záznam mesmie byť vymazaný!"
            Me.TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' When the base check fails, the message is replaced with the permission text before
            ' returning False.
            Dim uspech As Boolean = MyBase.Validacia(BussinessObjekt)
            If uspech = False Then
                Sprava = "Nemáte oprávnenie na výmaz zamestnanca"
                Return False
            End If

            Dim emp = CType(BussinessObjekt, tPamKmen)
            ' A single remaining employment relation (PracovnePomery) is enough to block the
            ' delete; Sprava keeps whatever text it holds at this point.
            If emp.PracovnePomery.Count > 0 Then
                Return False
            End If

            Return True
        End Function
    End Class

    ''' <summary>
    ''' OSC rule expressed directly on tPamKmen: it fills in the next free number on assignment and
    ''' rejects duplicate, negative or zero values, all with Critical severity.
    ''' </summary>
    Public Class ValidaciaOscZamastnanca : Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "OSC"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Osobné číslo by malo byť zadané!"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)
            If BussinessObjekt IsNot Nothing Then
                Dim emp = CType(BussinessObjekt, tPamKmen)
                Using uow = New UnitOfWorkEcoSun(BussinessObjekt.oAplikaciaData)
                    ' Max(OSC) is evaluated over every tPamKmen in a separate unit of work, so it
                    ' counts stored rows rather than unsaved changes in the caller's session. For
                    ' example, a highest stored OSC of 41 gives 42; if the evaluation yields
                    ' Nothing, CInt turns it into 0 and the result is 1.
                    Dim maxOSC = CInt(uow.Evaluate(Of tPamKmen)(CriteriaOperator.Parse("Max(OSC)"), Nothing))
                    emp.OSC = maxOSC + 1
                End Using
                emp = Nothing
            End If
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim emp = CType(BussinessObjekt, tPamKmen)
            ' The duplicate search excludes the record itself by Oid, so re-validating an
            ' unchanged record does not match its own row.
            Dim duplicitneOSC As tPamKmen = emp.Session.FindObject(Of tPamKmen)(CriteriaOperator.Parse("OSC=? and Oid<>?", emp.OSC, emp.Oid))
            If Not duplicitneOSC Is Nothing Then
                TypChyby = ErrorType.Critical
                Sprava = "Duplicitné osobné číslo"
                Return False
            End If

            ' The duplicate check runs first. A zero OSC that another record also holds is
            ' therefore reported as a duplicate, not as missing.
            If emp.OSC < 0 Then
                TypChyby = ErrorType.Critical
                Sprava = "Záporné osobné číslo!"
                Return False
            ElseIf emp.OSC = 0 Then
                TypChyby = ErrorType.Critical
                Sprava = "Osobné číslo nie je zadané!"
                Return False
            End If

            Return True
        End Function
    End Class

    ''' <summary>
    ''' Birth-number rule: it checks for duplicates and then checks the format through the shared
    ''' KontrolaRodnehoCisla routine.
    ''' </summary>
    Public Class ValidaciaRodneCislo : Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "RodneCislo"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Rodné číslo musí byť zadané!"
            TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
            Dim emp = CType(BussinessObjekt, tPamKmen)
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim emp = CType(BussinessObjekt, tPamKmen)

            ' With ValidujPam off, this check and the other checks guarded by the same flag pass
            ' without inspecting any data.
            If emp.ValidujPam = False Then
                Return True
            End If

            ' A duplicate birth number only raises a Warning, unlike a malformed one, which is
            ' Critical.
            Dim duplicitneRC As tPamKmen = emp.Session.FindObject(Of tPamKmen)(CriteriaOperator.Parse("RodneCislo=? and Oid<>?", emp.RodneCislo, emp.Oid))
            If Not duplicitneRC Is Nothing Then
                TypChyby = ErrorType.Warning
                Sprava = "Duplicitné rodné číslo"
                Return False
            End If

            ' Return codes are mapped as follows: -1 means an incorrect number (Critical), -2
            ' means none was entered (Warning), and 0 means it cannot be checked (Critical). Any
            ' other value passes.
            Dim rc As Integer = DataSpolfunEcoSun.KontrolaRodnehoCisla(emp.RodneCislo)
            If rc = -1 Then
                TypChyby = ErrorType.Critical
                Sprava = "Nekorektné rodné číslo!"
                Return False
            ElseIf rc = -2 Then
                TypChyby = ErrorType.Warning
                Sprava = "Rodné číslo nie je zadané!"
                Return False
            ElseIf rc = 0 Then
                TypChyby = ErrorType.Critical
                Sprava = "Nekontrolovateľné rodné číslo!"
                Return False
            End If


            Return True
        End Function
    End Class

    Public Class ValidaciaPriezviskoZamestnanca : Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "Priezvisko"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Priezvisko musí byť zadané!"
            TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
            Dim emp = CType(BussinessObjekt, tPamKmen)
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim emp = CType(BussinessObjekt, tPamKmen)

            ' IsNullOrEmpty lets a surname made only of spaces pass; only Nothing or an empty
            ' string fails.
            If String.IsNullOrEmpty(emp.Priezvisko) Then
                TypChyby = ErrorType.Warning
                Sprava = "Priezvisko nie je zadané!"
                Return False
            End If


            Return True
        End Function
    End Class

    Public Class ValidaciaMenoZamestnanca : Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "Meno"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Meno musí byť zadané!"
            TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
            Dim emp = CType(BussinessObjekt, tPamKmen)
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim emp = CType(BussinessObjekt, tPamKmen)

            ' Same test as the surname rule: Nothing or an empty first name fails with a Warning,
            ' and whitespace is accepted.
            If String.IsNullOrEmpty(emp.Meno) Then
                TypChyby = ErrorType.Warning
                Sprava = "Meno nie je zadané!"
                Return False
            End If


            Return True
        End Function
    End Class
    Public Class ValidaciaMiestoNarodeniaZamestnanca : Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "MiestoNarodenia!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Miesto narodenia musí byť zadané!"
            TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
            Dim emp = CType(BussinessObjekt, tPamKmen)
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim emp = CType(BussinessObjekt, tPamKmen)

            If emp.ValidujPam = False Then
                Return True
            End If

            ' Only a missing reference fails; the referenced place itself is not inspected.
            If emp.MiestoNarodenia Is Nothing Then
                TypChyby = ErrorType.Warning
                Sprava = "Miesto narodenia nie je zadané!"
                Return False
            End If

            Return True
        End Function
    End Class

    Public Class ValidaciaDatumNarodeniaZamestnanca : Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "DatumNarodenia"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dátum narodenia musí byť zadaný!"
            TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
            Dim emp = CType(BussinessObjekt, tPamKmen)
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim emp = CType(BussinessObjekt, tPamKmen)

            If emp.ValidujPam = False Then
                Return True
            End If

            ' #12:00:00 AM# is the default Date value, the same as Date.MinValue, and is treated
            ' here as "no birth date entered".
            If emp.DatumNarodenia = #12:00:00 AM# Then
                TypChyby = ErrorType.Warning
                Sprava = "Dátum narodenia nie je zadaný!"
                Return False
            End If

            Return True
        End Function
    End Class

    Public Class ValidaciaSocialnaPoistovnaZamestnanca : Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "SocPoistovna!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Sociálna poisťovňa musí byť zadaná!"
            TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
            Dim emp = CType(BussinessObjekt, tPamKmen)
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim emp = CType(BussinessObjekt, tPamKmen)

            If emp.ValidujPam = False Then
                Return True
            End If

            ' Only a missing social insurer reference fails, with Warning severity.
            If emp.SocPoistovna Is Nothing Then
                TypChyby = ErrorType.Warning
                Sprava = "Sociálna poisťovňa nie je zadaná!"
                Return False
            End If

            Return True
        End Function
    End Class


    ''' <summary>
    ''' Validates the date from which the health state applies; the property name is taken from the
    ''' parameters type's field metadata, not from a literal.
    ''' </summary>
    Public Class ValidaciaZdravotnyStavOd : Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = tPamKmenParametre.Fields.ZdravotnyStavOd.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dátum, od ktorého platí zdravotný stav, musí byť zadaný!"
            TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()

            Dim zamestnanec = CType(BussinessObjekt, tPamKmen)

            Dim parametre = zamestnanec.PamKmenParametre

            ' The ValidujPam flag is read from the parameters' parent employee, so the check is
            ' skipped on the same condition as the other employee checks.
            If parametre.Rodic.ValidujPam = False Then
                Return True
            End If

            ' A missing date combined with good health is not an error: the date is defaulted to
            ' the birth date, which writes to the parameters object, and the rule passes.
            If parametre.ZdravotnyStavOd = #12:00:00 AM# AndAlso parametre.ZdravotnyStav = enumZdravotnyStav.Dobrý_zdravotný_stav Then
                parametre.ZdravotnyStavOd = zamestnanec.DatumNarodenia
                Return True
            End If

            ' A missing date with any other health state fails with the default Warning message.
            If parametre.ZdravotnyStavOd = #12:00:00 AM# Then
                Return False
            Else
                Dim datumNadobudnutiaPlatnostiDeklarovanychOdvodov As Date = Date.MinValue
                Dim zoznamVsetkychZdravStavov As List(Of ListZdravStavy) = Nothing
                Using uow As New UnitOfWorkEcoSun(zamestnanec.oAplikaciaData)

                    ' Query for the earliest PlatnostOd among the health-insurer contribution
                    ' records, which marks when declared contributions start to apply.
                    Dim zdpoi = From a In (New XPQuery(Of tZdravPoistovnaOdvody)(uow)) Order By a.PlatnostOd Select a.PlatnostOd Take 1

                    ' The bound is the first day of the month after the current processing period.
                    ' For Obdobie 12, AddMonths rolls over into January of the following year, so
                    ' every record of the whole period falls before it.
                    Dim obdobieDo As Date = New Date(CInt(uow.AplikaciaData.ROT.AppRok.Rok), uow.AplikaciaData.ROT.Obdobie, 1).AddMonths(1)
                    ' Takes at most the employee's two newest parameter records that start before
                    ' the bound, newest first, reading stored data through the separate unit of
                    ' work.
                    Dim zdravStavy = From a In (New XPQuery(Of tPamKmenParametre)(uow))
                                     Where a.Rodic.Oid = zamestnanec.Oid AndAlso a.Od < obdobieDo
                                     Order By a.Od Descending
                                     Select New ListZdravStavy() With {.Rodic = a.Rodic.Oid, .ZdravotnyStavOd = a.ZdravotnyStavOd} Take 2
                    zoznamVsetkychZdravStavov = zdravStavy.ToList()

                    ' At least one contribution record must exist, because the first element of
                    ' the list is indexed directly.
                    datumNadobudnutiaPlatnostiDeklarovanychOdvodov = zdpoi.ToList()(0)
                End Using

                ' A change counts only when two records exist, both have a non-default date, and
                ' the two differ. Rodic is the same in both, so Equals effectively compares the
                ' dates. For example, the dates 1 March and 1 January count as a change; if either
                ' date is default, nothing counts.
                Dim bolaZmenaZdrav As Boolean = If(IsNothing(zoznamVsetkychZdravStavov), False, If((zoznamVsetkychZdravStavov.Count > 1 AndAlso zoznamVsetkychZdravStavov(0).ZdravotnyStavOd <> New Date AndAlso zoznamVsetkychZdravStavov(1).ZdravotnyStavOd <> New Date), Not zoznamVsetkychZdravStavov(0).Equals(zoznamVsetkychZdravStavov(1)), False))

                If bolaZmenaZdrav = True Then
                    ' For records that already exist, a changed health state may not date from
                    ' before the start of declared contributions; new records are exempt.
                    If zamestnanec.NovyZaznam = False AndAlso datumNadobudnutiaPlatnostiDeklarovanychOdvodov > parametre.ZdravotnyStavOd Then
                        Sprava = "Dátum zmeny zdravotného stavu nemôže byť starší ako začiatok spracovania miezd týmto programom!"
                        Return False
                    End If
                End If
                ' Severity is cleared on success, so the Warning set by the reset is not left
                ' active.
                Me.TypChyby = ErrorType.None
                Return True
            End If


        End Function

    End Class

    ''' <summary>
    ''' Health-insurer rule: the property name also comes from the parameters field metadata, and
    ''' the check reads the employee's PamKmenParametre.
    ''' </summary>
    Public Class ValidaciaZdravotnaPoistovna : Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = tPamKmenParametre.Fields.ZdravotnaPoist.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Zdravotná poisťovňa musí byť zadaná!"
            TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim a = CType(BussinessObjekt, tPamKmen).PamKmenParametre

            If a.Rodic.ValidujPam = False Then
                Return True
            End If

            ' A missing insurer fails with the default Warning message; on success the severity is
            ' cleared to None.
            If IsNothing(a.ZdravotnaPoist) Then
                Return False
            End If
            TypChyby = ErrorType.None
            Return True

        End Function
    End Class

    ''' <summary>
    ''' OSC rule that works through tKmen casts. It supplies the next free number as the default
    ''' value and rejects duplicates, negatives and zero, each with its own severity.
    ''' </summary>
    Public Class ValidaciaOSC : Inherits ValidacnePravidlo
        Public Sub New()
            PropertyName = "OSC"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "OSČ nesmie byť záporné"
            TypChyby = ErrorType.Warning
        End Sub

        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt IsNot Nothing Then
                Dim kmen = CType(BussinessObjekt, tKmen)
                Using uow = New UnitOfWorkEcoSun(BussinessObjekt.oAplikaciaData)
                    ' Same max-plus-one scheme as the tPamKmen rule, but evaluated over every
                    ' tKmen row. A highest value of 9 yields 10.
                    Dim maxOSC = CInt(uow.Evaluate(Of tKmen)(CriteriaOperator.Parse("Max(OSC)"), Nothing))
                    kmen.OSC = maxOSC + 1
                End Using
                kmen = Nothing
            End If
        End Sub

        Public Overrides Sub PriradHodnoty(BussinessObjekt As XPObjectObneDor, oldValue As Object, newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
            Dim kmen = CType(BussinessObjekt, tKmen)

        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim kmen = CType(BussinessObjekt, tKmen)

            ' Here a duplicate is only a Warning, whereas the tPamKmen-specific rule treats it as
            ' Critical.
            Dim duplicitneOSC As tKmen = kmen.Session.FindObject(Of tKmen)(CriteriaOperator.Parse("OSC=? and Oid<>?", kmen.OSC, kmen.Oid))
            If Not duplicitneOSC Is Nothing Then
                TypChyby = ErrorType.Warning
                Sprava = "Duplicitné OSČ"
                Return False
            End If

            ' A negative value fails with the default message and Warning severity, which the
            ' reset at the start of Validacia left in place.
            If kmen.OSC < 0 Then
                Return False
            ElseIf kmen.OSC = 0 Then
                TypChyby = ErrorType.Critical
                Sprava = "OSČ by nemalo byť nula"
                Return False
            End If

            Return True
        End Function
    End Class
End Class
''' <summary>
''' Value type used as the query projection for the health-state comparison; its Equals compares
''' Rodic and ZdravotnyStavOd field by field.
''' </summary>
Public Structure ListZdravStavy
    Public Property Rodic As Guid
    Public Property ZdravotnyStavOd As Date
End Structure
