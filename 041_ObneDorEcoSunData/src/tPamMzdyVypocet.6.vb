' Payroll calculation members for one monthly wage record, built on the XPO persistent object
' base. Stored counters and coefficients are written through SetPropertyValue so that XPO tracks
' the change. Many read-only totals are XPO persistent aliases: an expression over other
' properties, read back through EvaluateAlias. The absence flags and the BPD social and sickness
' amounts instead query related records through the record's unit of work. These queries need
' PracPomer to be set, and the absence flags also need the application's current year and period.
Imports System
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System.ComponentModel
Imports DevExpress.Xpo.Metadata

Partial Public Class tPamMzdyVypocet
    Inherits XpoEcoSun

#Region "Vypocet"

    ''' <summary>
    ''' Stored property whose setter goes through SetPropertyValue, which records the change for XPO
    ''' and raises change notification; the string passed must match the property name, the same as
    ''' in every other setter here.
    ''' </summary>
    Public Property DniNemPoistZaPPSpolu As Integer
        Get
            Return _DniNemPoistZaPPSpolu
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("DniNemPoistZaPPSpolu", _DniNemPoistZaPPSpolu, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored day count, kept in its own backing field and written by the calculation or the user
    ''' like the other stored counters.
    ''' </summary>
    Public Property DniZdravotnePoistenie As Integer
        Get
            Return _dniZdravotnePoistenie
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("DniZdravotnePoistenie", _dniZdravotnePoistenie, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored decimal coefficient; it follows the same SetPropertyValue pattern and has no rounding
    ''' or range check of its own.
    ''' </summary>
    Public Property PrepRocMaxDniPlateneVolno As Decimal
        Get
            Return _PrepRocMaxDniPlateneVolno
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PrepRocMaxDniPlateneVolno", _PrepRocMaxDniPlateneVolno, value)
        End Set
    End Property


    ''' <summary>
    ''' Prepočítaný koeficient maximálnych dní počas roka, za ktoré poskytne zamestnávateľ SCR
    ''' </summary>
    Public Property PrepRocMaxDniSCR As Decimal
        Get
            Return _PrepRocMaxDniSCR
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PrepRocMaxDniSCR", _PrepRocMaxDniSCR, value)
        End Set
    End Property
    ''' <summary>
    ''' Alternative to PrepRocMaxDniSCR; PomocneMaxDniSCR returns this value instead when the
    ''' employment parameters mark a single parent.
    ''' </summary>
    Public Property PrepRocMaxDniSCR14dni As Decimal
        Get
            Return _PrepRocMaxDniSCR14dni
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PrepRocMaxDniSCR14dni", _PrepRocMaxDniSCR14dni, value)
        End Set
    End Property

    ''' <summary>
    ''' Hidden helper chosen per employment: with no parameters record it falls back to the standard
    ''' SCR coefficient, otherwise OsamelyRodic decides between the 14-day and the standard value.
    ''' </summary>
    <ShowInGrid(FwData.InGrid.Hidden)>
    Public ReadOnly Property PomocneMaxDniSCR As Decimal
        Get
            ' PracPomer itself is dereferenced, so it must be assigned before this is read; only a
            ' missing Parametre is handled.
            If Me.PracPomer.Parametre Is Nothing Then Return Me.PrepRocMaxDniSCR
            ' IIf evaluates both branches before choosing, which is harmless here because both are
            ' plain field reads; the Object result is converted back to Decimal on return.
            Return IIf(Me.PracPomer.Parametre.OsamelyRodic, Me.PrepRocMaxDniSCR14dni, PrepRocMaxDniSCR)
        End Get
    End Property

    ''' <summary>
    ''' Wraps the helper in a persistent alias so the chosen coefficient can take part in criteria
    ''' and grid columns; EvaluateAlias evaluates the expression against this object.
    ''' </summary>
    <PersistentAlias("PomocneMaxDniSCR")>
    Public ReadOnly Property PrepMaxDniSCRZaRok As Decimal
        Get
            Return EvaluateAlias("PrepMaxDniSCRZaRok")
        End Get
    End Property

    ''' <summary>
    ''' DXDisplayName looks the caption up in the EcoSunDataRes resources under the given key and
    ''' shows the last argument when no resource exists; ShowInGrid sets the column's visibility.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NadcasHodEvidencia", "Nadčas. hod. evidencia")>
    <ShowInGrid(FwData.InGrid.Always)>
    Public Property NadcasHodEvidencia As Decimal
        Get
            Return _NadcasHodEvidencia
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("NadcasHodEvidencia", _NadcasHodEvidencia, value)
        End Set
    End Property


    ''' <summary>
    ''' Výpočet časti zamestnanka do sp, zs, ip, UP
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VzOspZamestnanec", "VZ OSP zamestnanec")>
    <ShowInGrid(FwData.InGrid.Always)>
    Public Property VzOspZamestnanec As Decimal
        Get
            ' Employee share of the assessment base, stored by the calculation and not derived
            ' from other properties here.
            Return _vzOspZamestnanec
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("VzOspZamestnanec", _vzOspZamestnanec, value)
        End Set
    End Property

    ''' <summary>
    ''' Stored amount with no alias; whatever the calculation writes is shown as is.
    ''' </summary>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "ZamesSutazZdanena", "Zamestnanecká súťaž zdanené")>
    <ShowInGrid(FwData.InGrid.Always)>
    Public Property ZamesSutazZdanena As Decimal
        Get
            Return _zamesSutazZdanena
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("ZamesSutazZdanena", _zamesSutazZdanena, value)
        End Set
    End Property

    <PersistentAlias("ZrazkySpolu + Stravne + OstatneZrazky")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "ZrazkyZamestnanca", "Zrážky zamestnanca")>
    <ShowInGrid(FwData.InGrid.Always)>
    Public ReadOnly Property ZrazkyZamestnanca As Decimal
        Get
            ' Sum of deductions, meal allowance and other deductions, rounded to cents away from
            ' zero: a raw 10.125 becomes 10.13, where the default banker's rounding would give
            ' 10.12.
            Return Math.Round(CDec(EvaluateAlias("ZrazkyZamestnanca")), 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    <PersistentAlias("ZdravotnePoistenieZamestnavatel+
                    NpOdvodZamestnavatel+
                    SpOdvodZamestnavatel+
                    IpOdvodZamestnavatel+
                    PvnOdvodZamestnavatel+
                    GpOdvodZamestnavatel+
                    UpOdvodZamestnavatel+
                    RfsOdvodZamestnavatel+
                    IsNull(PfpOdvodZamestnavatel,0)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PoistneZamestnavatelSpolu", "Poistné zamestnávateľ")>
    <ShowInGrid(FwData.InGrid.Always)>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public ReadOnly Property PoistneZamestnavatelSpolu As Decimal
        Get
            ' Employer total is health insurance plus every employer social contribution; only the
            ' PFP term is wrapped in IsNull, so a missing PFP amount counts as 0. A new
            ' contribution type must be added both here and to SocialnePoistneSpoluZtel.
            Return EvaluateAlias("PoistneZamestnavatelSpolu")
        End Get
    End Property

    <PersistentAlias("NpOdvodZamestnavatel+
                    SpOdvodZamestnavatel+
                    IpOdvodZamestnavatel+
                    PvnOdvodZamestnavatel+
                    GpOdvodZamestnavatel+
                    UpOdvodZamestnavatel+
                    RfsOdvodZamestnavatel+
                    IsNull(PfpOdvodZamestnavatel,0)")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "SocialnePoistneSpoluZtel", "Sociálne poistné zamestnávateľ")>
    <ShowInGrid(FwData.InGrid.Never)>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public ReadOnly Property SocialnePoistneSpoluZtel As Decimal
        Get
            ' Same terms as PoistneZamestnavatelSpolu without the health insurance part, so the
            ' difference of the two gives the employer health contribution.
            Return EvaluateAlias("SocialnePoistneSpoluZtel")
        End Get
    End Property

    ''' <summary>
    ''' Hidden in grids; it is true only for a month spent wholly on maternity absence.
    ''' </summary>
    <ShowInGrid(FwData.InGrid.Never)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "MaterskaDovolenka", "Materská dovolenka")>
    Public ReadOnly Property MaterskaDovolenka As Boolean
        Get
            'Materská dovolenka žena dostáva 75% priemerného zárobku od ôsmeho týždňa pred pôrodom do 28. týždňa po pôrode,
            'pri viacerých nasledujúcich dieťa- tak od ôsmeho týždňa pred pôrodom do 37. týždňa po pôrode.
            Dim obdOd = New DateTime(CInt(CType(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok), CType(Uow.AplikaciaData, AplikaciaBase).ROT.Obdobie, 1)
            ' Last day of the application's current month: first day of the next month minus one
            ' day, so month 2 ends on day 29 in a leap year and on day 28 otherwise.
            Dim obdDo As Date = obdOd.AddMonths(1).AddDays(-1)
            ' Counts maternity absences that overlap the month: they start on or before its last
            ' day and end on or after its first day, or have no end yet. The positional ?
            ' parameters bind in order: employment Oid, month end, month start, absence type.
            Dim iPocet = CInt(Uow.Evaluate(GetType(tPamNepritomnost), CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}.{NameOf(XPObjectBase.Oid)}=? And {NameOf(tPamNepritomnost.ObdobieOd)}<=? And ({NameOf(tPamNepritomnost.ObdobieDo)} >=? Or Isnull({NameOf(tPamNepritomnost.ObdobieDo)})) And {NameOf(tPamNepritomnost.DruhNepritomnosti)}=?", Me.PracPomer.Oid, obdOd, obdDo, enumDruhNepritomnosti.Materské)))
            Dim bRes As Boolean = False
            ' A matching absence alone is not enough; any vacation or worked hours in this record
            ' leave the flag False, so a month with partial work is not treated as full leave.
            If iPocet > 0 AndAlso Me.PocetHodinDovolenka = 0 AndAlso Me.OdpracovaneHodiny = 0 Then bRes = True
            Return bRes
        End Get
    End Property

    <ShowInGrid(FwData.InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "RodicovskaDovolenka", "Rodičovská dovolenka")>
    Public ReadOnly Property RodicovskaDovolenka As Boolean
        Get
            ' Month window taken from the application's current year and period, not from this
            ' record's Rok and Mesiac (contrast Datum).
            Dim obdOd = New DateTime(CInt(CType(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok), CType(Uow.AplikaciaData, AplikaciaBase).ROT.Obdobie, 1)
            Dim obdDo As Date = obdOd.AddMonths(1).AddDays(-1)
            ' Same overlap count as MaterskaDovolenka for parental leave; this query compares the
            ' PracPomer object directly instead of its Oid and filters the same employment.
            Dim iPocet = CInt(Uow.Evaluate(GetType(tPamNepritomnost), CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}=? And {NameOf(tPamNepritomnost.ObdobieOd)}<=? And ({NameOf(tPamNepritomnost.ObdobieDo)} >=? Or Isnull({NameOf(tPamNepritomnost.ObdobieDo)})) And {NameOf(tPamNepritomnost.DruhNepritomnosti)}=?", Me.PracPomer, obdOd, obdDo, enumDruhNepritomnosti.Rodičovská_dovolenka)))
            Dim bRes As Boolean = False
            ' True only when parental leave overlaps the month and the record has no vacation or
            ' worked hours.
            If iPocet > 0 AndAlso Me.PocetHodinDovolenka = 0 AndAlso Me.OdpracovaneHodiny = 0 Then bRes = True
            Return bRes
        End Get
    End Property

    <ShowInGrid(FwData.InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "OdnatieSlobody", "Odňatie slobody")>
    Public ReadOnly Property OdnatieSlobody As Boolean
        Get
            Dim obdOd = New DateTime(CInt(CType(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok), CType(Uow.AplikaciaData, AplikaciaBase).ROT.Obdobie, 1)
            Dim obdDo As Date = obdOd.AddMonths(1).AddDays(-1)
            ' Overlap count for custody and imprisonment absences, using the same open-ended rule
            ' for a missing ObdobieDo.
            Dim iPocet = CInt(Uow.Evaluate(GetType(tPamNepritomnost), CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}=? And {NameOf(tPamNepritomnost.ObdobieOd)}<=? And ({NameOf(tPamNepritomnost.ObdobieDo)} >=? Or Isnull({NameOf(tPamNepritomnost.ObdobieDo)})) And {NameOf(tPamNepritomnost.DruhNepritomnosti)}=?", Me.PracPomer, obdOd, obdDo, enumDruhNepritomnosti.Väzba_a_odňatie_slobody)))
            Dim bRes As Boolean = False
            ' The flag needs both zero vacation hours and zero worked hours in addition to a
            ' matching absence.
            If iPocet > 0 AndAlso Me.PocetHodinDovolenka = 0 AndAlso Me.OdpracovaneHodiny = 0 Then bRes = True
            Return bRes
        End Get
    End Property


    <ShowInGrid(FwData.InGrid.Always)>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VykonFunkcie", "Výkon funkcie")>
    Public ReadOnly Property VykonFunkcie As Boolean
        Get
            Dim obdOd = New DateTime(CInt(CType(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok), CType(Uow.AplikaciaData, AplikaciaBase).ROT.Obdobie, 1)
            Dim obdDo As Date = obdOd.AddMonths(1).AddDays(-1)
            ' Overlap count for absences spent performing a function, using the same filter as the
            ' other absence flags.
            Dim iPocet = CInt(Uow.Evaluate(GetType(tPamNepritomnost), CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse($"{NameOf(tPamNepritomnost.PracPomer)}=? And {NameOf(tPamNepritomnost.ObdobieOd)}<=? And ({NameOf(tPamNepritomnost.ObdobieDo)} >=? Or Isnull({NameOf(tPamNepritomnost.ObdobieDo)})) And {NameOf(tPamNepritomnost.DruhNepritomnosti)}=?", Me.PracPomer, obdOd, obdDo, enumDruhNepritomnosti.Výkon_funkcie)))
            Dim bRes As Boolean = False
            ' The same all-month rule as the other absence flags: an overlapping absence and no
            ' vacation or worked hours.
            If iPocet > 0 AndAlso Me.PocetHodinDovolenka = 0 AndAlso Me.OdpracovaneHodiny = 0 Then bRes = True
            Return bRes
        End Get
    End Property


    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PodnikStipendium", "Podnikové štipendium")>
    <PersistentAlias("M790")>
    <ShowInGrid(FwData.InGrid.Never)>
    Public ReadOnly Property PodnikStipendium As Decimal
        Get
            ' Single-name alias: it exposes M790 under a readable name, so grids and criteria can
            ' use it and it follows that property's value.
            Return EvaluateAlias("PodnikStipendium")
        End Get
    End Property


    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "OdmenaDualneVzdelanie", "Odmena duálne vzdelanie")>
    <PersistentAlias("M792")>
    <ShowInGrid(FwData.InGrid.Never)>
    Public ReadOnly Property OdmenaDualneVzdelanie As Decimal
        Get
            ' Reads M792 through the alias, following the same single-property alias pattern as
            ' PodnikStipendium.
            Return EvaluateAlias("OdmenaDualneVzdelanie")
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PrispevokSOLLATRAZoSP", "Príspevok do SOLLATRA")>
    <ShowInGrid(FwData.InGrid.Always)>
    <GroupField("Doplnkové poistenie DDS a SOLLATRA")>
    Public Property PrispevokSOLLATRAZoSP As Decimal
        Get
            ' Stored contribution amount; GroupField puts it in the same grid group as
            ' PrispevokNaZivPoi.
            Return _prispevokSOLLATRAZoSP
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PrispevokSOLLATRAZoSP", _prispevokSOLLATRAZoSP, value)
        End Set
    End Property


    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "Spolu", "Spolu HM + náhr.príjmu")>
    <PersistentAlias("HrubaMzda+M1_136")>
    <ShowInGrid(FwData.InGrid.Never)>
    Public ReadOnly Property Spolu As Decimal
        Get
            ' Gross wage plus M1_136, evaluated through the alias whenever it is read and never
            ' stored.
            Return EvaluateAlias("Spolu")
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "Datum", "Dátum")>
    <ShowInGrid(FwData.InGrid.Never)>
    Public ReadOnly Property Datum As Date
        Get
            ' Last day of this record's own Rok and Mesiac; Mesiac outside 1 to 12 makes the Date
            ' constructor throw. For example, Mesiac 4 gives day 30.
            Dim dtDatum As New Date(Me.Rok, Me.Mesiac, 1)
            dtDatum = dtDatum.AddMonths(1)
            dtDatum = dtDatum.AddDays(-1)
            Return dtDatum
        End Get
    End Property

    <PersistentAlias("M182")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PohotovostnaSluzba", "Pohotovostná služba")>
    <ShowInGrid(FwData.InGrid.Always)>
    Public ReadOnly Property PohotovostnaSluzba As Decimal
        Get
            ' Like the other single-name aliases in this region, M182 is shown under a readable
            ' caption and stays in step with the underlying value.
            Return EvaluateAlias("PohotovostnaSluzba")
        End Get
    End Property

    <PersistentAlias("M190")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "FinancnyPrispevok", "Finančný príspevok")>
    <ShowInGrid(FwData.InGrid.Always)>
    Public ReadOnly Property FinancnyPrispevok As Decimal
        Get
            ' Alias of M190, always visible in grids.
            Return EvaluateAlias("FinancnyPrispevok")
        End Get
    End Property

    <PersistentAlias("M2001")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "SFNepenaznePlnenie", "SF nepeňažné plnenie")>
    <ShowInGrid(FwData.InGrid.Always)>
    Public ReadOnly Property SFNepenaznePlnenie As Decimal
        Get
            ' Alias of M2001, the non-cash social fund benefit.
            Return EvaluateAlias("SFNepenaznePlnenie")
        End Get
    End Property

    <PersistentAlias("M172")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "ZlepsovacieNavrhy", "Zlepšovacie návrhy")>
    <ShowInGrid(FwData.InGrid.Always)>
    Public ReadOnly Property ZlepsovacieNavrhy As Decimal
        Get
            ' Alias of M172, read through EvaluateAlias.
            Return EvaluateAlias("ZlepsovacieNavrhy")
        End Get
    End Property

    <PersistentAlias("M1750")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "Jubileum", "Jubileum")>
    <ShowInGrid(FwData.InGrid.Always)>
    Public ReadOnly Property Jubileum As Decimal
        Get
            ' Alias of M1750.
            Return EvaluateAlias("Jubileum")
        End Get
    End Property

    <PersistentAlias("M1870")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DohodaBCPC", "Dohoda o BČ/PČ")>
    <ShowInGrid(FwData.InGrid.Always)>
    Public ReadOnly Property DohodaBCPC As Decimal
        Get
            ' Alias of M1870, the amount paid under that agreement type.
            Return EvaluateAlias("DohodaBCPC")
        End Get
    End Property

    <PersistentAlias("M178")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DohodaVP", "Dohoda o VP")>
    <ShowInGrid(FwData.InGrid.Always)>
    Public ReadOnly Property DohodaVP As Decimal
        Get
            ' Alias of M178.
            Return EvaluateAlias("DohodaVP")
        End Get
    End Property

    <PersistentAlias("M2_188")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NepenaznePlnenieVZ", "Nepeňažné plnenie VZ")>
    <ShowInGrid(FwData.InGrid.Always)>
    Public ReadOnly Property NepenaznePlnenieVZ As Decimal
        Get
            ' Alias of M2_188, non-cash benefits counted in the assessment base.
            Return EvaluateAlias("NepenaznePlnenieVZ")
        End Get
    End Property

    <PersistentAlias("M2_195")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "CestovneNahrZdanene", "Cestovné náhrady zdanené")>
    <ShowInGrid(FwData.InGrid.Always)>
    Public ReadOnly Property CestovneNahrZdanene As Decimal
        Get
            ' Alias of M2_195, the taxed share of travel allowances.
            Return EvaluateAlias("CestovneNahrZdanene")
        End Get
    End Property

    <PersistentAlias("M173")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "RocneOdmeny", "Ročné odmeny")>
    <ShowInGrid(FwData.InGrid.Always)>
    Public ReadOnly Property RocneOdmeny As Decimal
        Get
            ' Alias of M173, annual bonuses.
            Return EvaluateAlias("RocneOdmeny")
        End Get
    End Property

    <PersistentAlias("M168")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "Odchodne", "Odchodné")>
    <ShowInGrid(FwData.InGrid.Always)>
    Public ReadOnly Property Odchodne As Decimal
        Get
            ' Alias of M168.
            Return EvaluateAlias("Odchodne")
        End Get
    End Property

    <PersistentAlias("M176")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "Odstupne", "Odstupné")>
    <ShowInGrid(FwData.InGrid.Always)>
    Public ReadOnly Property Odstupne As Decimal
        Get
            ' Alias of M176.
            Return EvaluateAlias("Odstupne")
        End Get
    End Property

    <PersistentAlias("M2_20115")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PremiaPritomnostna", "Prémia prítomnostná")>
    <ShowInGrid(FwData.InGrid.Always)>
    Public ReadOnly Property PremiaPritomnostna As Decimal
        Get
            ' Alias of M2_20115.
            Return EvaluateAlias("PremiaPritomnostna")
        End Get
    End Property

    <PersistentAlias("M2_177")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "OdmenaKonatel", "Odmena konateľ")>
    <ShowInGrid(FwData.InGrid.Always)>
    Public ReadOnly Property OdmenaKonatel As Decimal
        Get
            ' Alias of M2_177.
            Return EvaluateAlias("OdmenaKonatel")
        End Get
    End Property

    <PersistentAlias("MZPztel")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PrispevokNaZivPoi", "Príspevok na ŽP")>
    <ShowInGrid(FwData.InGrid.Never)>
    <GroupField("Doplnkové poistenie DDS a SOLLATRA")>
    Public ReadOnly Property PrispevokNaZivPoi() As Decimal
        Get
            ' Alias of MZPztel, hidden in grids but grouped with the SOLLATRA contribution.
            Return EvaluateAlias("PrispevokNaZivPoi")
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "TvorbaSF", "Tvorba SF zamestnávateľ")>
    <ShowInGrid(FwData.InGrid.Never)>
    Public ReadOnly Property TvorbaSF As Decimal
        Get
            ' Percentage from the global payroll settings; the ?. chain yields Nothing when
            ' settings are missing, and .Value on the next line then throws, so the settings must
            ' exist before this is read.
            Dim aVyskaSocFondu As Decimal? = CType(Me.oAplikaciaData, AplikaciaDataEcosun).Nastavenia?.GlobalPam?.VyskaSocFondu
            ' Rate times base divided by 100, rounded to cents away from zero: rate 1.5 with base
            ' 1234.56 gives 18.5184, which becomes 18.52.
            Return Math.Round((aVyskaSocFondu.Value * Me.ZakladSocialnehoFondu) / 100, 2, MidpointRounding.AwayFromZero)
        End Get
    End Property

    <PersistentAlias("M170")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "NariadeneVolno", "Nariadené voľno")>
    <ShowInGrid(FwData.InGrid.Never)>
    Public ReadOnly Property NariadeneVolno As Decimal
        Get
            ' Alias of M170, the amount for ordered leave.
            Return EvaluateAlias("NariadeneVolno")
        End Get
    End Property


    <PersistentAlias("M183")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "HodNariadeneVolno", "Hod. nariadené voľno")>
    <ShowInGrid(FwData.InGrid.Never)>
    Public ReadOnly Property HodNariadeneVolno As Decimal
        Get
            ' Alias of M183, the hours for ordered leave, paired with NariadeneVolno.
            Return EvaluateAlias("HodNariadeneVolno")
        End Get
    End Property

    <PersistentAlias("M2_8012")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "VratPoistSPminuleRoky", "Vrát.poist.SP min. roky")>
    <ShowInGrid(FwData.InGrid.Always)>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public ReadOnly Property VratPoistSPminuleRoky As Decimal
        Get
            ' Alias of M2_8012, social insurance returned for previous years.
            Return EvaluateAlias("VratPoistSPminuleRoky")
        End Get
    End Property


    <PersistentAlias("M2_807")>
    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "BPD_ZPzamestnavatel", "ZP BPD zamestnávateľ")>
    <ShowInGrid(FwData.InGrid.Always)>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public ReadOnly Property BPD_ZPzamestnavatel As Decimal
        Get
            ' Alias of M2_807; unlike the NP and SP counterparts below it is read from this record
            ' rather than queried.
            Return EvaluateAlias("BPD_ZPzamestnavatel")
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "BPD_NPzamestnavatel", "NP BPD zamestnávateľ")>
    <ShowInGrid(FwData.InGrid.Always)>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public ReadOnly Property BPD_NPzamestnavatel As Decimal
        Get
            ' Sums the amounts of M2_808 wage items for the same employment and month number
            ' through the unit of work. With no matching item the sum is Nothing, which CDec turns
            ' into 0.
            Dim dSuma As Decimal = CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse("Sum(Ciastka)"), CriteriaOperator.Parse("PracovnyPomer.Oid=? And MzdovaPolozka.Kod IN ('M2_808') And Mesiac=?", Me.PracPomer.Oid, Me.Mesiac)))
            Return dSuma
        End Get
    End Property

    <DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "BPD_SPzamestnavatel", "SP BPD zamestnávateľ")>
    <ShowInGrid(FwData.InGrid.Always)>
    <GroupField("Zdravotné a sociálne poistenie")>
    Public ReadOnly Property BPD_SPzamestnavatel As Decimal
        Get
            ' Same query as BPD_NPzamestnavatel for code M2_816, also returning 0 when no item
            ' matches.
            Dim dSuma As Decimal = CDec(Uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse("Sum(Ciastka)"), CriteriaOperator.Parse("PracovnyPomer.Oid=? And MzdovaPolozka.Kod IN ('M2_816') And Mesiac=?", Me.PracPomer.Oid, Me.Mesiac)))
            Return dSuma
        End Get
    End Property

#End Region

End Class
