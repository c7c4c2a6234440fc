' Holds a persisted XPO record for a travel order whose legs, expenses and advances are turned
' into settlement rows and daily meal-allowance rows when Prepocet runs. Prepocet calls
' AktualizujPrikaz, which first deletes the existing settlement and daily rows. It then computes
' vehicle and fuel reimbursement per leg and the meal allowance: domestic bands by hours, or
' country segments with foreign daily rates. Expense and advance rows follow, and per-currency
' total rows are appended last. Every settlement amount passes through DoplnRiadokVyuctovania,
' which merges amounts sharing a code into one row of CestaVyuctovanie, so the delete-first order
' matters. Persistent aliases provide derived totals, and the nested FieldsClass offers typed
' property paths for building criteria.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
<Aplikacia(eAplikaciaTyp.Doklady)>
<NazovTabulky("Príkaz na SC", "Príkazy na SC")>
Public Class tPrikazSC
    Inherits XpoEcoSun
    ''' <summary>
    ''' One value shared by all instances of the type. NonPersistent keeps XPO from mapping it to a
    ''' column. Shadows hides the base class member of the same name, so tPrikazSC.EditForm holds
    ''' its own value.
    ''' </summary>
    <NonPersistent>
    Public Shared Shadows EditForm As Type
#Region " Business Properties "
    ''' <summary>
    ''' Builds the object in the given unit of work. The new validator is passed through
    ''' ValidatorGlobal.PridajValidator, and whatever that returns is handed to InitValidator on the
    ''' base.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        MyBase.InitValidator(ValidatorGlobal.PridajValidator(New tPrikazSCValidator))
    End Sub

    ''' <summary>
    ''' Read-only and worked out on every get from the application's global settings, so it reflects
    ''' the settings at the time of the call rather than a stored value. Prepocet checks it for
    ''' emptiness, and the settlement code uses it to separate home-currency amounts from foreign
    ''' ones.
    ''' </summary>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "DomacaMena", "Domaca mena")>
    Public ReadOnly Property DomacaMena As String
        Get
            ' Fallback used when the global settings hold no home currency object; when one is
            ' set, its KodMeny replaces this value whatever it contains.
            Dim kodMeny As String = "EUR"
            If CType(MyBase.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.DomacaMena IsNot Nothing Then
                kodMeny = CType(MyBase.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.DomacaMena.KodMeny
            End If
            Return kodMeny
        End Get
    End Property

    ''' <summary>
    ''' Computed like DomacaMena: the Skratka2 code of the home country from global settings,
    ''' falling back to SK. Code across the class compares a Stat's Skratka2 with this string to
    ''' decide whether a place counts as the home country.
    ''' </summary>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "DomaciStat", "DomaciStat")>
    Public ReadOnly Property DomaciStat As String
        Get
            Dim skratka As String = "SK"
            If CType(MyBase.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.DomaciStat IsNot Nothing Then
                skratka = CType(MyBase.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.DomaciStat.Skratka2
            End If
            Return skratka
        End Get
    End Property


    ''' <summary>
    ''' Selects the meal calculation path: the meal methods load the tTypSC whose Oid matches this
    ''' reference and test its TypSCKod.
    ''' </summary>
    Private _prikazTyp As tTypSC
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "PrikazTyp", "Typ príkazu")>
    Public Property PrikazTyp As tTypSC
        Get
            Return _prikazTyp
        End Get
        Set(value As tTypSC)
            ' SetPropertyValue assigns the backing field by reference and raises XPO's change
            ' notification, so the object is marked modified. Every setter below follows this
            ' pattern. The name string passed in must match the property for change tracking to
            ' report the right member.
            MyBase.SetPropertyValue("PrikazTyp", _prikazTyp, value)
        End Set
    End Property

    Private _prikazCislo As Integer
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "PrikazCislo", "Číslo príkazu")>
    Public Property PrikazCislo As Integer
        Get
            Return _prikazCislo
        End Get
        Set(value As Integer)
            MyBase.SetPropertyValue("PrikazCislo", _prikazCislo, value)
        End Set
    End Property

    Private _prikazZamestnanec As tOsoba
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "PrikazZamestnanec", "Zamestnanec")>
    <Persistent("Zamestnanec")>
    Public Property PrikazZamestnanec As tOsoba
        Get
            Return _prikazZamestnanec
        End Get
        Set(value As tOsoba)
            MyBase.SetPropertyValue("PrikazZamestnanec", _prikazZamestnanec, value)
        End Set
    End Property

    Private _prikazZaciatok As DateTime
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "PrikazZaciatok", "Začiatok SC")>
    Public Property PrikazZaciatok As DateTime
        Get
            Return _prikazZaciatok
        End Get
        Set(value As DateTime)
            MyBase.SetPropertyValue("PrikazZaciatok", _prikazZaciatok, value)
        End Set
    End Property

    Private _prikazZaciatokMiesto As tMesto
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "PrikazZaciatokMiesto", "Nástup na SC")>
    Public Property PrikazZaciatokMiesto As tMesto
        Get
            Return _prikazZaciatokMiesto
        End Get
        Set(value As tMesto)
            MyBase.SetPropertyValue("PrikazZaciatokMiesto", _prikazZaciatokMiesto, value)
        End Set
    End Property

    Private _cielCesty As String
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "CielCesty", "Cieľ SC")>
    Public Property CielCesty As String
        Get
            Return _cielCesty
        End Get
        Set(value As String)
            MyBase.SetPropertyValue("CielCesty", _cielCesty, value)
        End Set
    End Property

    Private _prikazKoniecMiesto As tMesto
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "PrikazKoniecMiesto", "Ukončenie SC")>
    Public Property PrikazKoniecMiesto As tMesto
        Get
            Return _prikazKoniecMiesto
        End Get
        Set(value As tMesto)
            MyBase.SetPropertyValue("PrikazKoniecMiesto", _prikazKoniecMiesto, value)
        End Set
    End Property

    Private _prikazKoniec As DateTime
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "PrikazKoniec", "Koniec SC")>
    Public Property PrikazKoniec As DateTime
        Get
            Return _prikazKoniec
        End Get
        Set(value As DateTime)
            ' Only the date part is stored: a value of 17:45 on some day is saved as midnight of
            ' that day, unlike PrikazZaciatok, which keeps its time.
            MyBase.SetPropertyValue("PrikazKoniec", _prikazKoniec, value.Date)
        End Set
    End Property

    Private _prikazUcel As tUcelSC
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "PrikazUcel", "Účel SC")>
    Public Property PrikazUcel As tUcelSC
        Get
            Return _prikazUcel
        End Get
        Set(value As tUcelSC)
            MyBase.SetPropertyValue("PrikazUcel", _prikazUcel, value)
        End Set
    End Property

    Private _prikazStravne As Boolean
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "PrikazStravne", "Poskytnuté stravné")>
    Public Property PrikazStravne As Boolean
        Get
            Return _prikazStravne
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue("PrikazStravne", _prikazStravne, value)
        End Set
    End Property

    ''' <summary>
    ''' The only one of these boolean flags that this class reads: when true, the computed domestic
    ''' meal allowance still fills StravneSkVypocitane and the daily rows, but gets no settlement
    ''' row.
    ''' </summary>
    Private _prikazStravovanieCele As Boolean
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "PrikazStravovanieCele", "Poskytnuté celé stravovanie")>
    Public Property PrikazStravovanieCele As Boolean
        Get
            Return _prikazStravovanieCele
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue("PrikazStravovanieCele", _prikazStravovanieCele, value)
        End Set
    End Property

    Private _prikazStravovanieCiastocne As Boolean
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "PrikazStravovanieCiastocne", "Posk. čiast. stravovanie")>
    Public Property PrikazStravovanieCiastocne As Boolean
        Get
            Return _prikazStravovanieCiastocne
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue("PrikazStravovanieCiastocne", _prikazStravovanieCiastocne, value)
        End Set
    End Property

    Private _prikazUbytovanie As Boolean
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "PrikazUbytovanie", "Posk. ubytovanie")>
    Public Property PrikazUbytovanie As Boolean
        Get
            Return _prikazUbytovanie
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue("PrikazUbytovanie", _prikazUbytovanie, value)
        End Set
    End Property

    Private _prikazCestovne As Boolean
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "PrikazCestovne", "Poskyt cestovné")>
    Public Property PrikazCestovne As Boolean
        Get
            Return _prikazCestovne
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue("PrikazCestovne", _prikazCestovne, value)
        End Set
    End Property

    Private _prikazVreckove As Boolean
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "PrikazVreckove", "Poskytnuté vreckové")>
    Public Property PrikazVreckove As Boolean
        Get
            Return _prikazVreckove
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue("PrikazVreckove", _prikazVreckove, value)
        End Set
    End Property

    Private _prikazPoistenie As Boolean
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "PrikazPoistenie", "Poskytnuté poistenie")>
    Public Property PrikazPoistenie As Boolean
        Get
            Return _prikazPoistenie
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue("PrikazPoistenie", _prikazPoistenie, value)
        End Set
    End Property

    Private _prikazVedlajsie As Boolean
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "PrikazVedlajsie", "Posk. vedľ. výdavky")>
    Public Property PrikazVedlajsie As Boolean
        Get
            Return _prikazVedlajsie
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue("PrikazVedlajsie", _prikazVedlajsie, value)
        End Set
    End Property

    Private _prikazVydanie As DateTime
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "PrikazVydanie", "Dátum vydania")>
    Public Property PrikazVydanie As DateTime
        Get
            Return _prikazVydanie
        End Get
        Set(value As DateTime)
            MyBase.SetPropertyValue("PrikazVydanie", _prikazVydanie, value)
        End Set
    End Property

    Private _prikazVyslal As String
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "PrikazVyslal", "Zodpovedný vedúci")>
    Public Property PrikazVyslal As String
        Get
            Return _prikazVyslal
        End Get
        Set(value As String)
            MyBase.SetPropertyValue("PrikazVyslal", _prikazVyslal, value)
        End Set
    End Property

    Private _prikazDoprava As tSposobCestovania
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "PrikazDoprava", "Spôsob cestovania")>
    Public Property PrikazDoprava As tSposobCestovania
        Get
            Return _prikazDoprava
        End Get
        Set(value As tSposobCestovania)
            MyBase.SetPropertyValue("PrikazDoprava", _prikazDoprava, value)
        End Set
    End Property

    ''' <summary>
    ''' The vehicle calculation reads each leg's SCVozidlo, not this property.
    ''' </summary>
    Private _prikazVozidlo As tMotoroveVozidlo
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "PrikazVozidlo", "Motorové vozidlo")>
    Public Property PrikazVozidlo As tMotoroveVozidlo
        Get
            Return _prikazVozidlo
        End Get
        Set(value As tMotoroveVozidlo)
            MyBase.SetPropertyValue("PrikazVozidlo", _prikazVozidlo, value)
        End Set
    End Property

    Private _spravaZoSC As String
    ''' <summary>
    ''' Unlimited size maps the text to an unbounded column, so long reports are not cut at the
    ''' default string length.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "SpravaZoSC", "Správa")>
    Public Property SpravaZoSC As String
        Get
            Return _spravaZoSC
        End Get
        Set(value As String)
            MyBase.SetPropertyValue("SpravaZoSC", _spravaZoSC, value)
        End Set
    End Property

    ''' <summary>
    ''' Set by PrepocetKilometrov to the sum of leg reimbursements, or to 0, and added into
    ''' NahladyTuzemske.
    ''' </summary>
    Private _nahradaVlastneVozidlo As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "NahradaVlastneVozidlo", "Náhrada za vl. vozidlo")>
    Public Property NahradaVlastneVozidlo As Decimal
        Get
            Return _nahradaVlastneVozidlo
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue("NahradaVlastneVozidlo", _nahradaVlastneVozidlo, value)
        End Set
    End Property

    ''' <summary>
    ''' Set by PrepocetKilometrov to the city plus out-of-city fuel amounts, or to 0, and added into
    ''' NahladyTuzemske.
    ''' </summary>
    Private _phmVlastneVozidlo As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "PhmVlastneVozidlo", "Náhrada za PHM")>
    Public Property PhmVlastneVozidlo As Decimal
        Get
            Return _phmVlastneVozidlo
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue("PhmVlastneVozidlo", _phmVlastneVozidlo, value)
        End Set
    End Property

    ''' <summary>
    ''' Each call of PrepocetStravnehoNaSluzovnejCesteTuzemske overwrites this value. When
    ''' NahradyNaStravuVzahranici calls that method once per home-country segment, this property
    ''' keeps the last segment's amount, while the STRAVNE TUZEMSKE settlement row accumulates all
    ''' of them.
    ''' </summary>
    Private _stravneSkVypocitane As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "StravneSkVypocitane", "Vypočítané stravné")>
    Public Property StravneSkVypocitane As Decimal
        Get
            Return _stravneSkVypocitane
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue("StravneSkVypocitane", _stravneSkVypocitane, value)
        End Set
    End Property

    Private _stravneSkZnizeneDovod As String
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "StravneSkZnizeneDovod", "Dôvod zníženia stravného")>
    Public Property StravneSkZnizeneDovod As String
        Get
            Return _stravneSkZnizeneDovod
        End Get
        Set(value As String)
            MyBase.SetPropertyValue("StravneSkZnizeneDovod", _stravneSkZnizeneDovod, value)
        End Set
    End Property

    ''' <summary>
    ''' Subtracted from StravneSkVypocitane by the StravneTuzemske alias; StravneSkZnizeneDovod
    ''' holds the matching reason text.
    ''' </summary>
    Private _stravneSkZnizene As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "StravneSkZnizene", "Čiastka zníženia stravného")>
    Public Property StravneSkZnizene As Decimal
        Get
            Return _stravneSkZnizene
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue("StravneSkZnizene", _stravneSkZnizene, value)
        End Set
    End Property

    ''' <summary>
    ''' The alias is an XPO expression that can be used in queries and is evaluated in memory
    ''' through EvaluateAlias; for example, 19.10 computed minus a 5.00 reduction gives 14.10.
    ''' </summary>
    <PersistentAlias("StravneSkVypocitane - StravneSkZnizene")>
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "StravneTuzemske", "Stravné")>
    Public ReadOnly Property StravneTuzemske As Decimal
        Get
            Return DirectCast(EvaluateAlias(NameOf(StravneTuzemske)), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' AktualizujZalohy overwrites this with the sum of advances paid in the home currency;
    ''' foreign-currency advances appear only as settlement rows.
    ''' </summary>
    Private _zalohaTuzemska As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "ZalohaTuzemska", "Záloha")>
    Public Property ZalohaTuzemska As Decimal
        Get
            Return _zalohaTuzemska
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue("ZalohaTuzemska", _zalohaTuzemska, value)
        End Set
    End Property

    ''' <summary>
    ''' AktualizujVydavky overwrites this with the sum of expenses in the home currency;
    ''' foreign-currency expenses appear only as settlement rows.
    ''' </summary>
    Private _vydavokVedlaTuzemsky As Decimal
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "VydavokVedlaTuzemsky", "Vedľajšie výdavky")>
    Public Property VydavokVedlaTuzemsky As Decimal
        Get
            Return _vydavokVedlaTuzemsky
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue("VydavokVedlaTuzemsky", _vydavokVedlaTuzemsky, value)
        End Set
    End Property

    ''' <summary>
    ''' Net home-currency balance: meal allowance plus vehicle and fuel reimbursements plus
    ''' home-currency expenses, minus home-currency advances. For example, 14.10 + 37.50 + 15.36 +
    ''' 8.00 - 50.00 = 24.96; a negative result means the advances exceed the costs.
    ''' </summary>
    <PersistentAlias("StravneTuzemske + NahradaVlastneVozidlo + PhmVlastneVozidlo + VydavokVedlaTuzemsky - ZalohaTuzemska")>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "dxc", "dxc")>
    Public ReadOnly Property NahladyTuzemske As Decimal
        Get
            Return DirectCast(EvaluateAlias(NameOf(NahladyTuzemske)), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Earliest departure among the legs in SluzobnaCesta, computed by an XPO aggregate; the
    ''' foreign meal logic uses it as the trip start.
    ''' </summary>
    <PersistentAlias("[SluzobnaCesta].Min(SCOdchod)")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "OdchodNaSC", "Odchod na SC")>
    Public ReadOnly Property OdchodNaSC As Date
        Get
            ' EvaluateAlias returns Object, which is converted implicitly to Date; a Nothing
            ' result becomes Date.MinValue.
            Return EvaluateAlias(NameOf(OdchodNaSC))
        End Get
    End Property

    ''' <summary>
    ''' Built from the latest departure (Max of SCOdchod) among the legs, not from SCPrichod, so it
    ''' is the start time of the last leg. The 12-hour and same-date tests in the meal calculation
    ''' compare against this value.
    ''' </summary>
    <PersistentAlias("[SluzobnaCesta].Max(SCOdchod)")>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "PrichodZoSC", "Príchod na SC")>
    Public ReadOnly Property PrichodZoSC As Date
        Get
            Return EvaluateAlias(NameOf(PrichodZoSC))
        End Get
    End Property

    ''' <summary>
    ''' Free text kept next to the tMesto references PrikazZaciatokMiesto and PrikazKoniecMiesto;
    ''' none of the calculations in this class read it.
    ''' </summary>
    Private _nastupSC As String
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "NastupSC", "Nástup SC")>
    Public Property NastupSC As String
        Get
            Return _nastupSC
        End Get
        Set(value As String)
            MyBase.SetPropertyValue("NastupSC", _nastupSC, value)
        End Set
    End Property
    Private _cielSC As String
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "CielSC", "Cieľ SC")>
    Public Property CielSC As String
        Get
            Return _cielSC
        End Get
        Set(value As String)
            MyBase.SetPropertyValue("CielSC", _cielSC, value)
        End Set
    End Property
    Private _koniecSC As String
    <ShowInGrid>
    <DXDisplayName(GetType(tPrikazSC), "EcoSunDataRes", "KoniecSC", "Koniec SC")>
    Public Property KoniecSC As String
        Get
            Return _koniecSC
        End Get
        Set(value As String)
            MyBase.SetPropertyValue("KoniecSC", _koniecSC, value)
        End Set
    End Property


    ''' <summary>
    ''' Returns an empty string, so this type adds no text through the base class's LogString.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return ""
        End Get
    End Property
    ''' <summary>
    ''' Entry point for recalculation. It runs only when both the home country and home currency
    ''' codes are non-empty, since the branches below compare against them and look up tStat and
    ''' tMena records by them.
    ''' </summary>
    Public Overrides Sub Prepocet()
        If Not String.IsNullOrEmpty(DomaciStat) AndAlso Not String.IsNullOrEmpty(DomacaMena) Then AktualizujPrikaz()
    End Sub
    ''' <summary>
    ''' Order matters. AktualizujVyuctovanie clears old rows and adds vehicle and meal amounts, and
    ''' expenses and advances are merged in next. AktualizujSucty runs last because its per-currency
    ''' totals must see every row added before it.
    ''' </summary>
    Public Sub AktualizujPrikaz()

        AktualizujVyuctovanie()
        AktualizujVydavky()
        AktualizujZalohy()
        AktualizujSucty()

    End Sub
    ''' <summary>
    ''' Adds one total row per block of equal currency to CestaVyuctovanie. Rows are sorted by
    ''' currency code, and each amount joins a running subtotal. When the next row has another
    ''' currency, or the row is the last, the subtotal is stored at that index and reset. With
    ''' sorted rows A 10, A 5, B 7, index 1 gets A 15 and index 2 gets B 7. Totals are written only
    ''' after the loop, so they are not counted in the same pass.
    ''' </summary>
    Public Sub AktualizujSucty()
        Dim s As New SortingCollection
        s.Add(New SortProperty("VyuctovanieMena.KodMeny", DevExpress.Xpo.DB.SortingDirection.Ascending))
        Dim currentvyuct As tVyuctovanieCesty
        Dim nextvyuct As tVyuctovanieCesty
        Me.CestaVyuctovanie.Sorting = s
        ' Untyped two-dimensional Object array with Count + 1 rows and columns 0 to 7. Columns 1
        ' to 7 hold the arguments later passed to DoplnRiadokVyuctovania. A row stays Nothing in
        ' column 1 unless a currency block ends at that index.
        Dim sumasData(CestaVyuctovanie.Count, 7)
        Dim subtotal As Decimal = 0
        For i = 0 To CestaVyuctovanie.Count - 1
            currentvyuct = CType(CestaVyuctovanie.Object(i), tVyuctovanieCesty)
            ' For the last row the next row is the row itself, so the currency comparison is true
            ' and the final block is closed by the last-index check below.
            If i < CestaVyuctovanie.Count - 1 Then nextvyuct = CType(CestaVyuctovanie.Object(i + 1), tVyuctovanieCesty) Else nextvyuct = CType(CestaVyuctovanie.Object(i), tVyuctovanieCesty)
            ' If the current row or its successor has no currency, the method returns before the
            ' write loop, so no total rows are added at all.
            If IsNothing(currentvyuct.VyuctovanieMena) Or IsNothing(nextvyuct.VyuctovanieMena) Then Return
            ' Same currency as the next row: only accumulate, unless this is the last row, which
            ' closes the final block.
            If currentvyuct.VyuctovanieMena.KodMeny = nextvyuct.VyuctovanieMena.KodMeny Then
                subtotal += currentvyuct.VyuctovanieCiastka
                If i = CestaVyuctovanie.Count - 1 Then
                    sumasData(i, 1) = "Suma nákladov na SC v mene " & currentvyuct.VyuctovanieMena.KodMeny
                    sumasData(i, 2) = subtotal
                    sumasData(i, 3) = currentvyuct.VyuctovanieMena.KodMeny
                    ' The total row's code is the block's last row code plus " SUM". It differs
                    ' from the plain codes, so DoplnRiadokVyuctovania creates a fresh row instead
                    ' of adding to an existing one.
                    sumasData(i, 4) = currentvyuct.VyuctovanieKod & " SUM"
                    sumasData(i, 5) = 0
                    sumasData(i, 6) = "   "
                    sumasData(i, 7) = True
                End If
            Else
                ' The currency changes after this row: add the row, store the block total at this
                ' index and reset the subtotal for the next currency.
                subtotal += currentvyuct.VyuctovanieCiastka
                sumasData(i, 1) = "Suma nákladov na SC v mene " & currentvyuct.VyuctovanieMena.KodMeny
                sumasData(i, 2) = subtotal
                sumasData(i, 3) = currentvyuct.VyuctovanieMena.KodMeny
                sumasData(i, 4) = currentvyuct.VyuctovanieKod & " SUM"
                sumasData(i, 5) = 0
                sumasData(i, 6) = "   "
                sumasData(i, 7) = True
                subtotal = 0
            End If
        Next
        ' Runs up to Count inclusive, matching the array's upper bound; only indexes where a block
        ' ended carry data.
        For i As Integer = 0 To CestaVyuctovanie.Count
            If sumasData(i, 1) IsNot Nothing Then DoplnRiadokVyuctovania(sumasData(i, 1).ToString(), sumasData(i, 2), sumasData(i, 3).ToString(), sumasData(i, 4).ToString, sumasData(i, 5), sumasData(i, 6).ToString(), sumasData(i, 7))
        Next
    End Sub
    ''' <summary>
    ''' Home-currency expenses are summed into VydavokVedlaTuzemsky and one VYDAVKYSK row. Each
    ''' foreign expense is passed on with the code VYDAVKY plus its currency code, so all expenses
    ''' of one currency merge into a single row. Two expenses of 10 and 15 in one foreign currency
    ''' give one row of 25.
    ''' </summary>
    Public Sub AktualizujVydavky()
        Dim sumaVydavkovTuzema As Decimal = 0
        For Each vydavok As tVedlajsieVydavky In VydavokCesta
            ' Each expense is expected to carry a currency, since VydavokMena.KodMeny is read
            ' directly.
            If vydavok.VydavokMena.KodMeny = DomacaMena Then sumaVydavkovTuzema += vydavok.VydavokVyska Else DoplnRiadokVyuctovania("Vedľajšie výdavky v mene " & vydavok.VydavokMena.KodMeny, vydavok.VydavokVyska, vydavok.VydavokMena.KodMeny, "VYDAVKY" & vydavok.VydavokMena.KodMeny)
        Next
        VydavokVedlaTuzemsky = sumaVydavkovTuzema
        ' The home-currency row is added only when the sum is non-zero.
        If VydavokVedlaTuzemsky <> 0 Then DoplnRiadokVyuctovania("Vedľajšie výdavky v tuzemsku", sumaVydavkovTuzema, DomacaMena, "VYDAVKYSK")
    End Sub
    ''' <summary>
    ''' Works like AktualizujVydavky for advances, but amounts enter the settlement negated because
    ''' they reduce what is still owed. An advance of 200 becomes a row of -200 under ZALOHY plus
    ''' its currency code, or under ZALOHYSK for the home currency. ZalohaTuzemska keeps the
    ''' positive home sum, which NahladyTuzemske subtracts.
    ''' </summary>
    Public Sub AktualizujZalohy()
        Dim sumaZaloh As Decimal = 0
        For Each zaloha As tZalohaSC In ZalohaSC
            If zaloha.ZalohaMena.KodMeny = DomacaMena Then sumaZaloh += zaloha.ZalohaCiastka Else DoplnRiadokVyuctovania("Vyplatené zálohy na SC v mene " & zaloha.ZalohaMena.KodMeny, zaloha.ZalohaCiastka * -1, zaloha.ZalohaMena.KodMeny, "ZALOHY" & zaloha.ZalohaMena.KodMeny)
        Next
        ZalohaTuzemska = sumaZaloh
        If ZalohaTuzemska <> 0 Then DoplnRiadokVyuctovania("Vyplatené zálohy na SC v tuzemskej mene", sumaZaloh * -1, DomacaMena, "ZALOHYSK")
    End Sub

    ''' <summary>
    ''' Deletes every settlement row and every daily row of this order before recomputing.
    ''' DoplnRiadokVyuctovania adds onto an existing row with the same code, so without this step
    ''' each run would add new amounts to old ones and duplicate the daily rows. Vehicle costs are
    ''' computed before the meal allowance.
    ''' </summary>
    Public Sub AktualizujVyuctovanie()
        Dim vyuctovanie As XPCollectionSun = CestaVyuctovanie
        ' Session.Delete on the collection deletes the objects it holds; the same collection then
        ' receives the new rows from DoplnRiadokVyuctovania.
        vyuctovanie.Session.Delete(vyuctovanie)
        Dim dni As XPCollectionSun = DniZahranicna
        dni.Session.Delete(dni)
        PrepocetKilometrov()
        PrepocetStravnehoNaSluzovnejCesteGoogle()
    End Sub
    ''' <summary>
    ''' Handles each leg whose vehicle is not official and has reimbursement enabled. It looks up
    ''' the per-km rate and fuel price valid on the leg's departure date, stores the leg's amounts
    ''' and sums them. Afterwards it adds up to three home-currency settlement rows and sets
    ''' NahradaVlastneVozidlo and PhmVlastneVozidlo.
    ''' </summary>
    Public Sub PrepocetKilometrov()
        Dim nahradySpolu As Decimal = 0
        Dim phmSpoluVozidloMesto As Decimal = 0
        Dim phmSpoluVozidloMimo As Decimal = 0
        Dim kmSpolu As Decimal = 0
        Dim kmSpoluMesto As Decimal = 0
        Dim kmSpoluMimo As Decimal = 0
        For Each sluzobnaCesta As tSluzobnaCesta In Me.SluzobnaCesta
            If Not sluzobnaCesta.SCVozidlo Is Nothing Then
                ' Both conditions are evaluated because And does not short-circuit. A leg fails
                ' this test when the vehicle is official or reimbursement is switched off for it.
                If Not sluzobnaCesta.SCVozidlo.VozidloSluzobne And sluzobnaCesta.SCVozidlo.VozidloNahradaPocitat Then
                    Dim drvOid As Guid = sluzobnaCesta.SCVozidlo.VozidloDruh.Oid
                    Dim ppOid As Guid = sluzobnaCesta.SCVozidlo.VozidloPalivo.Oid
                    ' Selects rates for this vehicle kind with NahradaPlatiOd on or before the
                    ' departure date, newest first, so item 0 is the rate in force that day. With
                    ' no match, the per-km part is left out for this leg.
                    Dim nahrada As New Fw.Data.XPCollectionSun(Of tNahradaVozidlo)(Me.Uow, CriteriaOperator.Parse("NahradaDruh.Oid = ? AND NahradaPlatiOd <= ?", drvOid, sluzobnaCesta.SCOdchod.Date), New SortProperty("NahradaPlatiOd", DevExpress.Xpo.DB.SortingDirection.Descending))
                    ' Selects fuel prices for the vehicle's fuel type the same way: the newest
                    ' PalivoCenaPlatiOd not after the departure date comes first. With no match,
                    ' this leg gets no fuel amount.
                    Dim palivoCena As New Fw.Data.XPCollectionSun(Of tCenaPaliva)(Me.Uow, CriteriaOperator.Parse("PalivoDruh.Oid = ? AND PalivoCenaPlatiOd <= ?", ppOid, sluzobnaCesta.SCOdchod.Date), New SortProperty("PalivoCenaPlatiOd", DevExpress.Xpo.DB.SortingDirection.Descending))
                    If nahrada.Count > 0 Then
                        ' For example, 150 km at 0.25 per km gives 37.50. Rounding is to two
                        ' places with halves going away from zero, so 0.125 becomes 0.13.
                        sluzobnaCesta.SCNahradaVlastneVozidlo = Math.Round(sluzobnaCesta.SCPocetKM * nahrada(0).NahradaVyska, 2, MidpointRounding.AwayFromZero)
                        nahradySpolu += sluzobnaCesta.SCNahradaVlastneVozidlo
                        ' Kilometres are summed only for legs that found a rate, so the km
                        ' quantity on the row matches the amount.
                        kmSpolu += sluzobnaCesta.SCPocetKM
                    End If
                    If palivoCena.Count > 0 Then
                        ' City kilometres are charged at city consumption and the rest at average
                        ' consumption, both per 100 km. For 150 km with 30 in the city,
                        ' consumption 8 and 6 and a price of 1.60: 0.3 × 8 × 1.60 = 3.84 and 1.2 ×
                        ' 6 × 1.60 = 11.52, so the leg amount is 15.36.
                        Dim KmMesto As Decimal = sluzobnaCesta.SCPocetKMMesto
                        Dim kmMimoMesta As Decimal = sluzobnaCesta.SCPocetKM - KmMesto
                        kmSpoluMesto += KmMesto
                        kmSpoluMimo += kmMimoMesta
                        Dim sumaMesto As Decimal = (KmMesto / 100) * sluzobnaCesta.SCVozidlo.VozidloSpotrebaMesto
                        Dim sumaMimo As Decimal = (kmMimoMesta / 100) * sluzobnaCesta.SCVozidlo.VozidloSpotrebaPriemer
                        phmSpoluVozidloMesto += Math.Round(sumaMesto * palivoCena(0).PalivoCenaVyska, 2, MidpointRounding.AwayFromZero)
                        phmSpoluVozidloMimo += Math.Round(sumaMimo * palivoCena(0).PalivoCenaVyska, 2, MidpointRounding.AwayFromZero)
                        ' Each part is rounded on its own before adding, matching the two totals
                        ' accumulated above, so the leg amount equals the sum of its rounded
                        ' parts.
                        sluzobnaCesta.SCPhmVlastneVozidlo = Math.Round(sumaMesto * palivoCena(0).PalivoCenaVyska, 2, MidpointRounding.AwayFromZero) + Math.Round(sumaMimo * palivoCena(0).PalivoCenaVyska, 2, MidpointRounding.AwayFromZero)
                    End If
                Else
                    ' Official vehicle or no reimbursement: the leg's own amounts are zeroed, and
                    ' so are the totals on the order that the leg's Prikaz points to.
                    sluzobnaCesta.SCPhmVlastneVozidlo = 0
                    sluzobnaCesta.SCNahradaVlastneVozidlo = 0
                    sluzobnaCesta.Prikaz.NahradaVlastneVozidlo = 0
                    sluzobnaCesta.Prikaz.PhmVlastneVozidlo = 0
                End If
            Else
                ' Leg without a vehicle: only the order totals are zeroed; the leg's own amounts
                ' are left as they are.
                sluzobnaCesta.Prikaz.NahradaVlastneVozidlo = 0
                sluzobnaCesta.Prikaz.PhmVlastneVozidlo = 0
            End If

        Next
        ' For this order, the totals set here replace any zeroing done in the loop. The codes
        ' VLASTNE VOZIDLO 1 to 3 keep the three rows apart in DoplnRiadokVyuctovania, and the km
        ' total goes into the quantity with the unit km.
        If nahradySpolu > 0 Then
            DoplnRiadokVyuctovania("Náhrada za použitie vlastného vozidla na SC", nahradySpolu, DomacaMena, "VLASTNE VOZIDLO 1", kmSpolu, "km")
            NahradaVlastneVozidlo = nahradySpolu
        Else
            NahradaVlastneVozidlo = 0
        End If
        If phmSpoluVozidloMesto > 0 Then DoplnRiadokVyuctovania("Náhrada za PHM v meste vlastným vozidlom na SC", phmSpoluVozidloMesto, DomacaMena, "VLASTNE VOZIDLO 2", kmSpoluMesto, "km")
        If phmSpoluVozidloMimo > 0 Then DoplnRiadokVyuctovania("Náhrada za PHM mimo mesta vlastným vozidlom na SC", phmSpoluVozidloMimo, DomacaMena, "VLASTNE VOZIDLO 3", kmSpoluMimo, "km")
        ' The sum of both fuel parts, or 0 when neither is positive.
        If phmSpoluVozidloMesto > 0 Or phmSpoluVozidloMimo > 0 Then
            PhmVlastneVozidlo = phmSpoluVozidloMesto + phmSpoluVozidloMimo
        Else
            PhmVlastneVozidlo = 0
        End If
    End Sub
    ''' <summary>
    ''' Domestic meal allowance for one time span. The span is split by calendar day, and each day
    ''' is priced by VyhladajStravneTuzemske from its hours. A daily row is written per day with the
    ''' amount and the home currency, and the total goes to StravneSkVypocitane and to the STRAVNE
    ''' TUZEMSKE settlement row.
    ''' </summary>
    Private Sub PrepocetStravnehoNaSluzovnejCesteTuzemske(startCesty As Date, koniecCesty As Date)
        ' Counts calendar days between the two dates and ignores times, so 23:00 to 01:00 the next
        ' day gives 1.
        Dim PocetDniSC As Integer = CInt(DateDiff(DateInterval.Day, startCesty.Date, koniecCesty.Date))
        ' The home country and currency records are looked up by code. Item 0 of each is read
        ' below without a count check, so both records have to exist.
        Dim domaciStatKolekcia As New Fw.Data.XPCollectionSun(Of tStat)(Me.Uow, CriteriaOperator.Parse(String.Format("{0}=?", "Skratka2"), DomaciStat))
        Dim domacaMenaKolekcia As New Fw.Data.XPCollectionSun(Of tMena)(Me.Uow, CriteriaOperator.Parse(String.Format("{0}=?", "KodMeny"), DomacaMena))
        Select Case PocetDniSC
            ' Same day: exact elapsed hours are used, so 07:30 to 16:00 gives 8.5.
            Case 0
                Dim hodinCesta As Decimal = CDec((koniecCesty - startCesty).TotalHours)
                StravneSkVypocitane = Math.Round(VyhladajStravneTuzemske(startCesty, hodinCesta), 2, MidpointRounding.AwayFromZero)
                ZapisRiadkuTuzemskaStrava(Me, startCesty.Date, hodinCesta, StravneSkVypocitane, domaciStatKolekcia(0), domacaMenaKolekcia(0))
            Case 1
                ' Next-day end: the first day counts 24 minus the start hour and the second day
                ' counts the end hour, with minutes ignored; 14:40 to 09:50 gives 10 and 9 hours.
                ' Each day's amount is rounded before adding.
                Dim hodinCestaPrvyDen As Decimal = CDec(24 - startCesty.Hour)
                Dim hodinCestaDruhyDen As Decimal = CDec(koniecCesty.Hour)
                Dim nahradaStravneCestaPrvyDen = Math.Round(VyhladajStravneTuzemske(startCesty, hodinCestaPrvyDen), 2, MidpointRounding.AwayFromZero)
                Dim nahradaStravneCestaDruhyDen = Math.Round(VyhladajStravneTuzemske(koniecCesty, hodinCestaDruhyDen), 2, MidpointRounding.AwayFromZero)
                StravneSkVypocitane = nahradaStravneCestaPrvyDen + nahradaStravneCestaDruhyDen
                ZapisRiadkuTuzemskaStrava(Me, startCesty.Date, hodinCestaPrvyDen, nahradaStravneCestaPrvyDen, domaciStatKolekcia(0), domacaMenaKolekcia(0))
                ZapisRiadkuTuzemskaStrava(Me, koniecCesty.Date, hodinCestaDruhyDen, nahradaStravneCestaDruhyDen, domaciStatKolekcia(0), domacaMenaKolekcia(0))
            ' Two or more calendar days: the first and last days are counted as in case 1, and
            ' every day between at 24 hours. From 08:00 on day 1 to 18:00 on day 4 this gives 16
            ' h, two full days and 18 h. Here the day amounts are not rounded one by one; only the
            ' total is.
            Case Else
                Dim hodinCestaPrvyDen As Decimal = CDec(24 - startCesty.Hour)
                Dim nahradaStravneCestaPrvyDen = VyhladajStravneTuzemske(startCesty, hodinCestaPrvyDen)
                ZapisRiadkuTuzemskaStrava(Me, startCesty.Date, hodinCestaPrvyDen, nahradaStravneCestaPrvyDen, domaciStatKolekcia(0), domacaMenaKolekcia(0))
                Dim hodinCestaDruhyDen As Decimal = CDec(koniecCesty.Hour)
                Dim nahradaStravneCestaDruhyDen = VyhladajStravneTuzemske(koniecCesty, hodinCestaDruhyDen)

                ' Number of days strictly between the first and last; middle day i is the start
                ' plus i days.
                Dim stredneDni As Decimal = CDec(PocetDniSC - 1)
                Dim nahradaStravneCestaStrednyDen As Decimal = 0
                Dim nahradaStravneCestaSkutDen As Decimal = 0
                For i = 1 To stredneDni
                    Dim dayToCheck = startCesty.AddDays(i)
                    ' Middle days are priced at their own date, so a rate that takes effect during
                    ' the trip applies from its date onward.
                    nahradaStravneCestaSkutDen = VyhladajStravneTuzemske(dayToCheck, 24)
                    ZapisRiadkuTuzemskaStrava(Me, dayToCheck.Date, 24, nahradaStravneCestaSkutDen, domaciStatKolekcia(0), domacaMenaKolekcia(0))
                    nahradaStravneCestaStrednyDen += nahradaStravneCestaSkutDen
                    nahradaStravneCestaSkutDen = 0
                Next
                ZapisRiadkuTuzemskaStrava(Me, koniecCesty.Date, hodinCestaDruhyDen, nahradaStravneCestaDruhyDen, domaciStatKolekcia(0), domacaMenaKolekcia(0))
                StravneSkVypocitane = Math.Round(nahradaStravneCestaPrvyDen + nahradaStravneCestaDruhyDen + nahradaStravneCestaStrednyDen, 2, MidpointRounding.AwayFromZero)
        End Select
        ' No settlement row when the amount is zero or when full board (PrikazStravovanieCele) is
        ' set; StravneSkVypocitane and the daily rows are still written.
        If StravneSkVypocitane <> 0 And Not PrikazStravovanieCele Then DoplnRiadokVyuctovania("Vypočítané tuzemské stravné", StravneSkVypocitane, DomacaMena, "STRAVNE TUZEMSKE")
    End Sub
    ''' <summary>
    ''' Chooses between the domestic and the foreign meal calculation from the order type and the
    ''' leg times, then prices the foreign daily rows. This is the variant AktualizujVyuctovanie
    ''' calls. With no tTypSC matching PrikazTyp, nothing is computed.
    ''' </summary>
    Public Sub PrepocetStravnehoNaSluzovnejCesteGoogle()
        Dim odchodPrveTuzemskeSC As Date = Date.MaxValue
        Dim prichodPoslednehoTuzemskehoSC As Date = Date.MinValue
        Dim lTyp As New Fw.Data.XPCollectionSun(Of tTypSC)(Me.Uow, CriteriaOperator.Parse("Oid = ?", PrikazTyp))
        If lTyp.Count > 0 Then
            ' Types with code TSC or TUZ take the domestic path for the whole span from the first
            ' departure to the last arrival.
            If lTyp(0).TypSCKod = "TSC" OrElse lTyp(0).TypSCKod = "TUZ" Then
                'vypocet stravneho na tuzemskej ceste
                Dim s As New SortingCollection
                s.Add(New SortProperty(tSluzobnaCesta.Fields.SCOdchod.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
                SluzobnaCesta.Sorting = s
                ' Legs are sorted by departure, so the last leg visited supplies the arrival. The
                ' first-departure test compares dates only and starts from Date.MaxValue, so it
                ' captures the first leg's departure time.
                For Each x As tSluzobnaCesta In SluzobnaCesta
                    If odchodPrveTuzemskeSC.Date > x.SCOdchod.Date Then odchodPrveTuzemskeSC = x.SCOdchod
                    prichodPoslednehoTuzemskehoSC = x.SCPrichod
                Next
                ' In Visual Basic, #12:00:00 AM# is Date.MinValue. With no legs the arrival stays
                ' at that value and no calculation runs.
                If odchodPrveTuzemskeSC > #12:00:00 AM# And prichodPoslednehoTuzemskehoSC > #12:00:00 AM# Then PrepocetStravnehoNaSluzovnejCesteTuzemske(odchodPrveTuzemskeSC, prichodPoslednehoTuzemskehoSC)
            Else

                Dim statik As New Fw.Data.XPCollectionSun(Of tStat)(Me.Uow, CriteriaOperator.Parse(String.Format("{0}=?", "Skratka2"), DomaciStat))

                Dim s2 As New SortingCollection
                s2.Add(New SortProperty("SCOdchod", DevExpress.Xpo.DB.SortingDirection.Ascending))
                SluzobnaCesta.Sorting = s2
                ' A trip of under 12 hours from first to last departure is priced entirely as
                ' domestic.
                If DateDiff(DateInterval.Hour, OdchodNaSC, PrichodZoSC) < 12 Then
                    PrepocetStravnehoNaSluzovnejCesteTuzemske(OdchodNaSC, PrichodZoSC)
                Else
                    ' Same-date trips of 12 hours or more consider only legs starting outside the
                    ' home country. If those span under 12 hours, or there are none (both times
                    ' stay at Date.MinValue, a span of 0), the whole trip is priced as domestic;
                    ' otherwise it is split into country segments.
                    If OdchodNaSC.Date = PrichodZoSC.Date Then

                        Dim prvyOdchod As Date = Date.MinValue
                        Dim prvyPrichod As Date = Date.MinValue

                        For Each x As tSluzobnaCesta In SluzobnaCesta
                            If x.SCStatOd.Skratka2 = DomaciStat Then Continue For
                            If prvyOdchod = Date.MinValue Then prvyOdchod = x.SCOdchod
                            If prvyPrichod < x.SCPrichod Then prvyPrichod = x.SCPrichod
                        Next
                        If DateDiff(DateInterval.Hour, prvyOdchod, prvyPrichod) < 12 Then
                            PrepocetStravnehoNaSluzovnejCesteTuzemske(OdchodNaSC, PrichodZoSC)
                        Else
                            ' The two locals still hold Date.MaxValue and Date.MinValue here;
                            ' NahradyNaStravuVzahranici replaces them ByRef with the earliest
                            ' departure and latest arrival.
                            NahradyNaStravuVzahranici(odchodPrveTuzemskeSC, prichodPoslednehoTuzemskehoSC, statik)
                        End If
                    Else
                        NahradyNaStravuVzahranici(odchodPrveTuzemskeSC, prichodPoslednehoTuzemskehoSC, statik)
                    End If
                End If

                ' Daily rows are sorted by date and, within a date, by hours descending, so the
                ' longest stay of each day comes first.
                Dim s3 As New SortingCollection
                s3.Add(New SortProperty(tDniZahranicnaSC.Fields.Datum.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
                s3.Add(New SortProperty(tDniZahranicnaSC.Fields.Hodin.PropertyName, DevExpress.Xpo.DB.SortingDirection.Descending))
                DniZahranicna.Sorting = s3
                Dim datumHl As Date = Date.MinValue
                If DniZahranicna.Count > 0 Then datumHl = CType(DniZahranicna.Object(0), tDniZahranicnaSC).Datum
                Dim hodinDnu As Decimal = 0
                Dim hlPocDni As Integer = 0
                Dim pocLim As Integer = 0
                ' Prices foreign rows. For each date only the first two rows are considered, and a
                ' date is capped at two units: a row of up to 12 hours counts one unit and a
                ' longer row two. With foreign rows of 14 h and 6 h, only the 14-hour row is
                ' priced; with 10 h and 8 h, both are. Home-country rows take one of the two
                ' places but no unit, and get no foreign amount.
                For Each x As tDniZahranicnaSC In DniZahranicna
                    If datumHl = Date.MinValue Then datumHl = x.Datum
                    ' A new date starts: the counters start over.
                    If datumHl <> x.Datum Then
                        datumHl = x.Datum
                        hlPocDni = 0
                        hodinDnu = 0
                        pocLim = 0
                    End If
                    hodinDnu += x.Hodin
                    pocLim += 1
                    ' A third or later row of the same date is skipped entirely.
                    If pocLim > 2 Then Continue For
                    If hlPocDni < 2 Then
                        If x.Stat.Skratka2 <> DomaciStat Then

                            If x.Hodin <= 12 Then
                                hlPocDni += 1
                            Else
                                If x.Hodin > 12 Then hlPocDni += 2
                            End If
                            Dim mena As String = "   "
                            ' The country's daily rate for that date is scaled by the row's
                            ' percentage, so a rate of 45 at 50 percent gives 22.50. The currency
                            ' code comes back through the ByRef argument. When no rate exists, the
                            ' three-space default stays, the amount is 0 and no settlement row is
                            ' added.
                            x.DennaDavka = Math.Round(VyhladajStravneZahranicie(x.Datum, x.Stat, mena) / 100 * x.PercentoDennej, 2, MidpointRounding.AwayFromZero)
                            ' The row's currency is set to the tMena found by that code.
                            Dim lTyp2 As tMena = Uow.FindObject(Of tMena)(CriteriaOperator.Parse(String.Format("{0}=?", "KodMeny"), mena))
                            x.Mena = lTyp2
                            ' Foreign amounts merge into one settlement row per currency through
                            ' the code ZAHRSTRAVA plus the currency code.
                            If x.DennaDavka <> 0 Then DoplnRiadokVyuctovania("Stravné v zahraničí " & mena, x.DennaDavka, mena, "ZAHRSTRAVA" & mena)
                        End If
                    End If
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Performs the same steps as PrepocetStravnehoNaSluzovnejCesteGoogle; AktualizujVyuctovanie
    ''' calls that method, not this one.
    ''' </summary>
    Public Sub PrepocetStravnehoNaSluzovnejCeste()
        Dim odchodPrveTuzemskeSC As Date = Date.MaxValue
        Dim prichodPoslednehoTuzemskehoSC As Date = Date.MinValue
        Dim lTyp As New Fw.Data.XPCollectionSun(Of tTypSC)(Me.Uow, CriteriaOperator.Parse("Oid = ?", PrikazTyp))
        If lTyp.Count > 0 Then
            If lTyp(0).TypSCKod = "TSC" OrElse lTyp(0).TypSCKod = "TUZ" Then
                'vypocet stravneho na tuzemskej ceste
                Dim s As New SortingCollection
                s.Add(New SortProperty(tSluzobnaCesta.Fields.SCOdchod.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
                SluzobnaCesta.Sorting = s
                For Each x As tSluzobnaCesta In SluzobnaCesta
                    If odchodPrveTuzemskeSC.Date > x.SCOdchod.Date Then odchodPrveTuzemskeSC = x.SCOdchod
                    prichodPoslednehoTuzemskehoSC = x.SCPrichod
                Next
                If odchodPrveTuzemskeSC > #12:00:00 AM# And prichodPoslednehoTuzemskehoSC > #12:00:00 AM# Then PrepocetStravnehoNaSluzovnejCesteTuzemske(odchodPrveTuzemskeSC, prichodPoslednehoTuzemskehoSC)
            Else

                Dim statik As New Fw.Data.XPCollectionSun(Of tStat)(Me.Uow, CriteriaOperator.Parse(String.Format("{0}=?", "Skratka2"), DomaciStat))

                Dim s2 As New SortingCollection
                s2.Add(New SortProperty("SCOdchod", DevExpress.Xpo.DB.SortingDirection.Ascending))
                SluzobnaCesta.Sorting = s2
                If DateDiff(DateInterval.Hour, OdchodNaSC, PrichodZoSC) < 12 Then
                    PrepocetStravnehoNaSluzovnejCesteTuzemske(OdchodNaSC, PrichodZoSC)
                Else
                    If OdchodNaSC.Date = PrichodZoSC.Date Then

                        Dim prvyOdchod As Date = Date.MinValue
                        Dim prvyPrichod As Date = Date.MinValue

                        For Each x As tSluzobnaCesta In SluzobnaCesta
                            If x.SCStatOd.Skratka2 = DomaciStat Then Continue For
                            If prvyOdchod = Date.MinValue Then prvyOdchod = x.SCOdchod
                            If prvyPrichod < x.SCPrichod Then prvyPrichod = x.SCPrichod
                        Next
                        If DateDiff(DateInterval.Hour, prvyOdchod, prvyPrichod) < 12 Then
                            PrepocetStravnehoNaSluzovnejCesteTuzemske(OdchodNaSC, PrichodZoSC)
                        Else
                            NahradyNaStravuVzahranici(odchodPrveTuzemskeSC, prichodPoslednehoTuzemskehoSC, statik)
                        End If
                    Else
                        NahradyNaStravuVzahranici(odchodPrveTuzemskeSC, prichodPoslednehoTuzemskehoSC, statik)
                    End If
                End If

                Dim s3 As New SortingCollection
                s3.Add(New SortProperty(tDniZahranicnaSC.Fields.Datum.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
                s3.Add(New SortProperty(tDniZahranicnaSC.Fields.Hodin.PropertyName, DevExpress.Xpo.DB.SortingDirection.Descending))
                DniZahranicna.Sorting = s3
                Dim datumHl As Date = Date.MinValue
                If DniZahranicna.Count > 0 Then datumHl = CType(DniZahranicna.Object(0), tDniZahranicnaSC).Datum
                Dim hodinDnu As Decimal = 0
                Dim hlPocDni As Integer = 0
                Dim pocLim As Integer = 0
                For Each x As tDniZahranicnaSC In DniZahranicna
                    If datumHl = Date.MinValue Then datumHl = x.Datum
                    If datumHl <> x.Datum Then
                        datumHl = x.Datum
                        hlPocDni = 0
                        hodinDnu = 0
                        pocLim = 0
                    End If
                    hodinDnu += x.Hodin
                    pocLim += 1
                    If pocLim > 2 Then Continue For
                    If hlPocDni < 2 Then
                        If x.Stat.Skratka2 <> DomaciStat Then

                            If x.Hodin <= 12 Then
                                hlPocDni += 1
                            Else
                                If x.Hodin > 12 Then hlPocDni += 2
                            End If
                            Dim mena As String = "   "
                            x.DennaDavka = Math.Round(VyhladajStravneZahranicie(x.Datum, x.Stat, mena) / 100 * x.PercentoDennej, 2, MidpointRounding.AwayFromZero)
                            Dim lTyp2 As tMena = Uow.FindObject(Of tMena)(CriteriaOperator.Parse(String.Format("{0}=?", "KodMeny"), mena))
                            x.Mena = lTyp2
                            If x.DennaDavka <> 0 Then DoplnRiadokVyuctovania("Stravné v zahraničí " & mena, x.DennaDavka, mena, "ZAHRSTRAVA" & mena)
                        End If
                    End If
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Splits the legs, already sorted by departure, into time segments that each belong to one
    ''' country. Home-country segments are then priced with the domestic calculation, and daily rows
    ''' are written for foreign ones. The first leg, the middle legs and the last leg are cut in
    ''' different ways, using the border-crossing time SCPrechodHranice when it is set. startCesty
    ''' and koniecCesty are widened ByRef to the earliest departure and the latest arrival.
    ''' </summary>
    Private Sub NahradyNaStravuVzahranici(ByRef startCesty As Date, ByRef koniecCesty As Date, ByRef statik As Fw.Data.XPCollectionSun(Of tStat))


        Dim zoznamZahranicnychCiest As New List(Of Zahranicie)
        For i As Integer = 0 To SluzobnaCesta.Count - 1
            Dim currentCes As tSluzobnaCesta = CType(SluzobnaCesta.Object(i), tSluzobnaCesta)
            Dim nextCes As tSluzobnaCesta
            If i < SluzobnaCesta.Count - 1 Then
                nextCes = CType(SluzobnaCesta.Object(i + 1), tSluzobnaCesta)
            Else
                ' The last leg uses itself as its successor. A single leg therefore fails the
                ' first-leg test, since its departure is not earlier than its own, and is handled
                ' by the last-leg branch.
                nextCes = CType(SluzobnaCesta.Object(i), tSluzobnaCesta)
            End If

            ' Seconds are cut from the widened bounds, so 08:15:42 becomes 08:15:00.
            If startCesty.Date > currentCes.SCOdchod.Date Then startCesty = currentCes.SCOdchod.AddSeconds(currentCes.SCOdchod.Second * -1)
            If koniecCesty.Date < currentCes.SCPrichod.Date Then koniecCesty = currentCes.SCPrichod.AddSeconds(currentCes.SCPrichod.Second * -1)
            'ak 1. cesta a statOd<>statDo
            If i = 0 AndAlso currentCes.SCStatOd.Oid <> currentCes.SCStatDo.Oid AndAlso currentCes.SCOdchod.Date < nextCes.SCOdchod.Date Then
                ' ak 1. cesta trvala viac ako 1 den tak sa prechadza na dalsie cesty
                For j = 0 To CInt(DateDiff(DateInterval.Day, currentCes.SCOdchod.Date, nextCes.SCOdchod.Date)) - 1
                    ' First leg that crosses countries and departs on an earlier date than the
                    ' next leg: one pass per calendar day up to the day before the next departure.
                    ' When the first leg stays in one country, or the next leg departs on the same
                    ' date, it adds no segment here.
                    If j = 0 Then
                        'prvy den kedze ide najprv do zahranicia treba vydelit pocet hodin v Sk a zahranici
                        Dim zahranicny As New Zahranicie With {
                            .DatumOD = currentCes.SCOdchod
                        }
                        ' Border time known: from departure to the border in the origin country,
                        ' then from one second after the border to the day's last second in the
                        ' destination country.
                        If currentCes.SCPrechodHranice <> Date.MinValue Then
                            zahranicny.DatumDO = currentCes.SCPrechodHranice
                            zahranicny.Stat = currentCes.SCStatOd
                            DoplneZahranicie(zoznamZahranicnychCiest, zahranicny)

                            zahranicny = New Zahranicie With {
                                .DatumOD = currentCes.SCPrechodHranice.AddSeconds(1),
                                .DatumDO = currentCes.SCPrechodHranice.Date.AddDays(1).AddSeconds(-1),
                                .Stat = currentCes.SCStatDo
                            }
                            ' Passing 1 makes DoplneZahranicie count 23:59:59 as the next
                            ' midnight, so a segment reaching the end of a day is measured to the
                            ' full hour.
                            DoplneZahranicie(zoznamZahranicnychCiest, zahranicny, 1)
                        Else
                            ' Without a border time, the segment runs from departure to the last
                            ' second of the arrival's date, all in the destination country.
                            zahranicny.DatumDO = currentCes.SCPrichod.Date.AddDays(1).AddSeconds(-1)
                            zahranicny.Stat = currentCes.SCStatDo
                            DoplneZahranicie(zoznamZahranicnychCiest, zahranicny, 1)
                        End If

                    Else
                        ' Later days: from midnight to 23:59:59 of the departure date plus j, in
                        ' the destination country.
                        Dim zahranicny As New Zahranicie With {
                            .DatumOD = currentCes.SCOdchod.AddDays(j).Date,
                            .DatumDO = currentCes.SCOdchod.AddDays(j).Date.AddDays(1).AddSeconds(-1),
                            .Stat = currentCes.SCStatDo
                        }
                        DoplneZahranicie(zoznamZahranicnychCiest, zahranicny, 1)
                    End If
                Next
            ElseIf i > 0 AndAlso i < SluzobnaCesta.Count - 1 Then
                'ak sa jedna o usekovu cestu tak prechadza na dalsie podmienky
                For j = 0 To CInt(DateDiff(DateInterval.Day, currentCes.SCOdchod, nextCes.SCOdchod))
                    ' Middle legs: j runs from 0 to the number of whole days between this
                    ' departure and the next, inclusive, measured on full times rather than dates.
                    ' Day 0 is split at the border when a border time and border country are set
                    ' and that country differs from the destination. A leg that stays in one
                    ' country gives a full day in that country; otherwise day 0 adds nothing.
                    ' Later days are full days in the destination country.
                    If j = 0 Then
                        'pre prvu cestu operator if
                        If currentCes.SCPrechodHranice <> Date.MinValue AndAlso Not IsNothing(currentCes.HranicPrechodStat) AndAlso currentCes.HranicPrechodStat.Oid <> currentCes.SCStatDo.Oid Then
                            ' The origin part runs from midnight of the departure date, not from
                            ' the departure time, up to the border.
                            Dim zahranicny As New Zahranicie With {
                                .DatumOD = currentCes.SCOdchod.Date,
                                .DatumDO = currentCes.SCPrechodHranice,
                                .Stat = currentCes.SCStatOd
                            }
                            DoplneZahranicie(zoznamZahranicnychCiest, zahranicny, 1)

                            zahranicny = New Zahranicie With {
                                .DatumOD = currentCes.SCPrechodHranice,
                                .DatumDO = currentCes.SCPrechodHranice.Date.AddDays(1).AddSeconds(-1),
                                .Stat = currentCes.SCStatDo
                            }
                            DoplneZahranicie(zoznamZahranicnychCiest, zahranicny, 1)
                        ElseIf currentCes.SCStatOd.Oid = currentCes.SCStatDo.Oid Then
                            Dim zahranicny As New Zahranicie With {
                                .DatumOD = currentCes.SCOdchod.Date,
                                .DatumDO = currentCes.SCOdchod.Date.AddDays(1).AddSeconds(-1),
                                .Stat = currentCes.SCStatOd
                            }
                            DoplneZahranicie(zoznamZahranicnychCiest, zahranicny, 1)
                        End If
                    Else
                        Dim zahranicny As New Zahranicie With {
                            .DatumOD = currentCes.SCOdchod.AddDays(j).Date,
                            .DatumDO = currentCes.SCOdchod.AddDays(j).Date.AddDays(1).AddSeconds(-1),
                            .Stat = currentCes.SCStatDo
                        }
                        DoplneZahranicie(zoznamZahranicnychCiest, zahranicny, 1)
                    End If
                Next
            ElseIf i = SluzobnaCesta.Count - 1 Then
                ' Last leg: with differing countries and a known border time, the origin country
                ' runs from midnight of the departure date to the border, then the destination
                ' country from one second after the border to arrival. Otherwise one segment runs
                ' from midnight of the departure date to arrival in the origin country. These
                ' segments use no extra second.
                If currentCes.SCStatOd.Oid <> currentCes.SCStatDo.Oid AndAlso currentCes.SCPrechodHranice <> Date.MinValue Then
                    'prechod hranice
                    Dim zahranicny As New Zahranicie With {
                        .DatumOD = currentCes.SCOdchod.Date,
                        .DatumDO = currentCes.SCPrechodHranice,
                        .Stat = currentCes.SCStatOd
                    }
                    DoplneZahranicie(zoznamZahranicnychCiest, zahranicny)

                    zahranicny = New Zahranicie With {
                        .DatumOD = currentCes.SCPrechodHranice.AddSeconds(1),
                        .DatumDO = currentCes.SCPrichod,
                        .Stat = currentCes.SCStatDo
                    }
                    DoplneZahranicie(zoznamZahranicnychCiest, zahranicny)
                Else
                    Dim zahranicny As New Zahranicie With {
                           .DatumOD = currentCes.SCOdchod.Date,
                           .DatumDO = currentCes.SCPrichod,
                           .Stat = currentCes.SCStatOd
                       }
                    DoplneZahranicie(zoznamZahranicnychCiest, zahranicny)
                End If
            End If
        Next

        ' Segments in the home country, or without a country, get the domestic allowance for their
        ' own span. Foreign segments get daily rows that the caller prices later. Each domestic
        ' call rewrites StravneSkVypocitane and adds onto the STRAVNE TUZEMSKE row.
        For Each zahr As Zahranicie In zoznamZahranicnychCiest
            If zahr.Stat Is Nothing OrElse zahr.Stat.Skratka2 = DomaciStat OrElse zahr.Stat Is Nothing Then
                PrepocetStravnehoNaSluzovnejCesteTuzemske(zahr.DatumOD, zahr.DatumDO)
            End If
            If (zahr.Stat IsNot Nothing AndAlso zahr.Stat.Skratka2 <> DomaciStat) Then ZapisatRiadokDni(Me, zahr.DatumOD, zahr.DatumDO, zahr.Stat)
        Next
    End Sub
    ''' <summary>
    ''' Stores the segment's hours, counted from midnight of its start date to its end plus
    ''' in_sekund, then appends the segment. A segment from 10:00 to 23:59:59 with in_sekund 1 ends
    ''' at the next midnight and gives 24 hours; with 0 it gives 23.
    ''' </summary>
    Private Sub DoplneZahranicie(ByRef in_lZahranicie As List(Of Zahranicie), in_RiadZahr As Zahranicie, Optional in_sekund As Integer = 0)
        in_RiadZahr.PocetHodin = DateDiff(DateInterval.Hour, in_RiadZahr.DatumOD.Date, in_RiadZahr.DatumDO.AddSeconds(in_sekund))
        in_lZahranicie.Add(in_RiadZahr)
    End Sub
    ''' <summary>
    ''' Writes foreign daily rows for one span, each with a percentage of the daily rate: 100 for 12
    ''' hours or more, 50 below. The day count is whole elapsed 24-hour periods, not calendar days,
    ''' and rows with 0 hours are skipped. No amounts are set here; the caller's loop prices the
    ''' rows afterwards.
    ''' </summary>
    Public Sub ZapisatRiadokDni(prikaz As tPrikazSC, casod As Date, casdo As Date, stat As tStat)

        Dim pocDni As Decimal = Int(CDec((casdo - casod).TotalDays))
        Select Case pocDni
            ' Under 24 hours elapsed: one row dated at the start with the exact hours, even when
            ' the span crosses midnight.
            Case 0
                Dim hodin As Decimal = CDec((casdo - casod).TotalHours)
                If hodin > 0 Then ZapisRiadku(prikaz, casod, hodin, stat,
                                          IIf(hodin >= 12, 100, 50))
            ' From 24 to under 48 hours: the start day gets 24 minus the start hour and the end
            ' day gets the end hour. From 20:00 on day 1 to 10:00 on day 3, this gives 4 h and 10
            ' h, and day 2 gets no row.
            Case 1

                Dim hodinPrvyDen As Decimal = CDec(24 - casod.Hour)
                If hodinPrvyDen > 0 Then
                    ZapisRiadku(prikaz, casod, hodinPrvyDen, stat, IIf(hodinPrvyDen >= 12, 100, 50))
                End If
                Dim hodinDruhyDen As Decimal = CDec(casdo.Hour)
                If hodinDruhyDen > 0 Then
                    ZapisRiadku(prikaz, casdo, hodinDruhyDen, stat, IIf(hodinDruhyDen >= 12, 100, 50))
                End If

            ' From 20:00 on day 1 to 10:00 on day 4 is 2.58 days, so 2. That gives 4 h at 50, days
            ' 2 and 3 at 24 h and 100, and 10 h at 50. The loop stops early once it reaches the
            ' end date.
            Case Else
                Dim hodinPrvyDen As Decimal = CDec(24 - casod.Hour)
                If hodinPrvyDen > 0 Then

                    ZapisRiadku(prikaz, casod, hodinPrvyDen, stat, IIf(hodinPrvyDen >= 12, 100, 50))
                End If
                Dim prvostredneDni As Decimal = pocDni - 1
                For i As Decimal = 0 To prvostredneDni
                    Dim dayToCheck = casod.AddDays(i + 1)
                    If dayToCheck.Date = casdo.Date Then Exit For

                    ZapisRiadku(prikaz, dayToCheck, 24, stat, 100)

                Next
                Dim hodinPosledny As Decimal = CDec(casdo.Hour)
                If hodinPosledny > 0 Then
                    ZapisRiadku(prikaz, casdo, hodinPosledny, stat, IIf(hodinPosledny >= 12, 100, 50))
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Writes a daily row for a home-country day with the amount already computed and the home
    ''' currency, and saves it in the order's unit of work. The foreign pricing loop later meets
    ''' these rows but leaves home-country rows unpriced.
    ''' </summary>
    Public Sub ZapisRiadkuTuzemskaStrava(prikaz As tPrikazSC, datum As Date, hodin As Decimal, dennestravne As Decimal,
                        stat As tStat, nasaMena As tMena)
        Dim obj = New tDniZahranicnaSC(Uow) With {
            .Prikaz = prikaz,
            .Datum = datum.Date,
            .Hodin = hodin,
            .Stat = stat,
            .Mena = nasaMena,
            .DennaDavka = dennestravne
        }
        obj.Save()
    End Sub

    ''' <summary>
    ''' Writes a foreign daily row with hours and percentage only; DennaDavka and Mena are filled in
    ''' later by the pricing loop. The date is cut to midnight so that rows of one day group
    ''' together when sorted.
    ''' </summary>
    Public Sub ZapisRiadku(prikaz As tPrikazSC, datum As Date, hodin As Decimal,
                        stat As tStat, Optional percento As Decimal = 100)
        Dim obj = New tDniZahranicnaSC(Uow) With {
            .Prikaz = prikaz,
            .Datum = datum.Date,
            .Hodin = hodin,
            .Stat = stat,
            .PercentoDennej = percento
        }
        obj.Save()
    End Sub

    ''' <summary>
    ''' Finds the domestic rate band whose StravaCasOd to StravaCasDo range contains the hours, with
    ''' both edges inclusive, and whose StravaDatumOd is on or before the date. The newest band
    ''' comes first, and its amount is returned. When no band matches, the result is 0.
    ''' </summary>
    Public Function VyhladajStravneTuzemske(datum As Date, hodin As Decimal) As Decimal
        Dim lTyp As New Fw.Data.XPCollectionSun(Of tStravaSk)(
         Uow, CriteriaOperator.Parse(String.Format("{0} <= ? And {1} <= ? And {2} >= ?", "StravaDatumOd",
                                                "StravaCasOd",
                                                "StravaCasDo"), datum.Date, hodin, hodin),
         New SortProperty(String.Format("{0}", "StravaDatumOd"), DevExpress.Xpo.DB.SortingDirection.Descending))

        Dim nahradaStravney As Decimal = 0

        If lTyp IsNot Nothing AndAlso lTyp.Count > 0 Then nahradaStravney = lTyp(0).StravaVyska
        Return nahradaStravney

    End Function
    ''' <summary>
    ''' Returns the country's foreign daily rate valid on the date, taking the record with the
    ''' latest StravneZahrDatumOd not after it, and writes its currency code into lMena. With no
    ''' record it returns 0 and leaves lMena as the caller set it.
    ''' </summary>
    Public Function VyhladajStravneZahranicie(datum As Date, stat As tStat, ByRef lMena As String) As Decimal


        ' vyhladanie vysky stravneho podla datumu a statu
        Dim lTyp As New Fw.Data.XPCollectionSun(Of tStravaZahranicie)(
                                    Uow, CriteriaOperator.Parse(String.Format("{0} <= ? AND {1} = ?",
                                    "StravneZahrDatumOd",
                                    "StravneStat"), datum.Date, stat),
                                    New SortProperty(String.Format("{0}",
                                    "StravneZahrDatumOd"),
                                    DevExpress.Xpo.DB.SortingDirection.Descending))

        Dim nahradaStravney As Decimal = 0


        If lTyp.Count > 0 Then
            nahradaStravney = lTyp(0).StravneZahrVyska
            lMena = lTyp(0).StravneMena.KodMeny
        End If

        Return nahradaStravney
    End Function
    ''' <summary>
    ''' Adds an amount to the settlement row identified by lKodVyuct and creates the row on first
    ''' use. When a row with that code exists, only its amount grows; the description, currency,
    ''' quantity, unit and sum flag keep the values from the first call. Two calls with the same
    ''' code and amounts of 10 and 15 leave one row of 25.
    ''' </summary>
    Public Sub DoplnRiadokVyuctovania(ByVal lPopis As String, ByVal lHodnota As Decimal, lMena As String, Optional lKodVyuct As String = " ", Optional lMnozstvo As Decimal = 0, Optional lMJ As String = "   ", Optional lsumaRiadok As Boolean = False)
        With CestaVyuctovanie
            ' The filter is temporary and is cleared at the end, so other code that iterates
            ' CestaVyuctovanie, such as AktualizujSucty, sees every row.
            .Filter = CriteriaOperator.Parse("VyuctovanieKod = ?", lKodVyuct)
            Dim vyuctPrepravnenaklady As tVyuctovanieCesty
            If .Count > 0 Then
                vyuctPrepravnenaklady = .Object(0)
                vyuctPrepravnenaklady.VyuctovanieCiastka += lHodnota
            Else
                vyuctPrepravnenaklady = New tVyuctovanieCesty(Me.Session) With {
                    .VyuctovanieKod = lKodVyuct,
                    .VyuctovaniePopis = lPopis,
                    .VyuctovanieCiastka = lHodnota,
                    .SumaRiadok = lsumaRiadok
                    }
                ' The currency is looked up by code. When nothing matches, the new row has no
                ' currency, and AktualizujSucty then returns without adding totals.
                Dim lTyp As tMena = Uow.FindObject(Of tMena)(CriteriaOperator.Parse(String.Format("{0}=?", "KodMeny"), lMena))
                If lTyp IsNot Nothing Then
                    vyuctPrepravnenaklady.VyuctovanieMena = lTyp
                End If

                vyuctPrepravnenaklady.VyuctovanieMnozstvo = lMnozstvo
                vyuctPrepravnenaklady.VyuctovanieMJ = lMJ
                ' Adding to the association collection links the new row to this order.
                .Add(vyuctPrepravnenaklady)

            End If
            .Filter = Nothing
        End With
    End Sub


#End Region

#Region " Associations "
    ''' <summary>
    ''' Aggregated makes XPO treat the advances as parts of the order, deleted together with it.
    ''' GetCollection returns the collection for the association named in the attribute.
    ''' AktualizujZalohy reads it.
    ''' </summary>
    <Association("prikaz-zaloha", GetType(tZalohaSC)), Aggregated>
    Public Overridable ReadOnly Property ZalohaSC() As XPCollectionSun
        Get
            Return GetCollection("ZalohaSC")
        End Get
    End Property

    <Association("prikaz-spolucestujuci", GetType(tSpolucestujuci)), Aggregated>
    Public Overridable ReadOnly Property Spolucestujuci() As XPCollectionSun
        Get
            Return GetCollection("Spolucestujuci")
        End Get
    End Property

    ''' <summary>
    ''' Expenses of the order, aggregated like the advances; AktualizujVydavky reads it.
    ''' </summary>
    <Association("prikaz-vydavky", GetType(tVedlajsieVydavky)), Aggregated>
    Public Overridable ReadOnly Property VydavokCesta() As XPCollectionSun
        Get
            Return GetCollection("VydavokCesta")
        End Get
    End Property

    ''' <summary>
    ''' Legs of the order. The vehicle, meal and segment logic all iterate it, and the meal code
    ''' sets its Sorting to departure order before reading items by index.
    ''' </summary>
    <Association("prikaz-cesta", GetType(tSluzobnaCesta)), Aggregated>
    Public Overridable ReadOnly Property SluzobnaCesta() As XPCollectionSun
        Get
            Return GetCollection("SluzobnaCesta")
        End Get
    End Property

    ''' <summary>
    ''' Settlement rows written through DoplnRiadokVyuctovania, cleared by AktualizujVyuctovanie and
    ''' totalled per currency by AktualizujSucty.
    ''' </summary>
    <Association("vyuctovanie-prikaz", GetType(tVyuctovanieCesty)), Aggregated>
    Public Overridable ReadOnly Property CestaVyuctovanie() As XPCollectionSun
        Get
            Return GetCollection("CestaVyuctovanie")
        End Get
    End Property

    ''' <summary>
    ''' Daily rows written by ZapisRiadku and ZapisRiadkuTuzemskaStrava, cleared by
    ''' AktualizujVyuctovanie and priced in the meal calculation.
    ''' </summary>
    <Association("prikaz-dnizahranicna", GetType(tDniZahranicnaSC)), Aggregated>
    Public Overridable ReadOnly Property DniZahranicna() As XPCollectionSun
        Get
            Return GetCollection("DniZahranicna")
        End Get
    End Property

#End Region

#Region " Fields "
    ''' <summary>
    ''' Created on first access and then reused for the type.
    ''' </summary>
    Private Shared _Fields As FieldsClass
    Public Shared Shadows ReadOnly Property Fields As FieldsClass
        Get
            If Object.ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Typed builders for XPO criteria. Each member returns an OperandProperty, or the FieldsClass
    ''' of a referenced type, for its property path. The meal code uses tSluzobnaCesta.Fields and
    ''' tDniZahranicnaSC.Fields the same way to get property names for sorting.
    ''' </summary>
    Public Shadows Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' Name constants used by several members below; members without a constant pass the name
        ''' as a literal.
        ''' </summary>
        Public Const lDomacaMenaFieldName As String = "lDomacaMena"
        Public Const lDomaciStatFieldName As String = "lDomaciStat"
        Public Const CielCestyFieldName As String = "CielCesty"
        Public Const PrikazVyslalFieldName As String = "PrikazVyslal"
        Public Const SpravaZoSCFieldName As String = "SpravaZoSC"
        Public Const StravneSkZnizeneDovodFieldName As String = "StravneSkZnizeneDovod"
        Public Const ZalohaSCFieldName As String = "ZalohaSC"
        Public Const SpolucestujuciFieldName As String = "Spolucestujuci"
        Public Const VydavokCestaFieldName As String = "VydavokCesta"
        Public Const SluzobnaCestaFieldName As String = "SluzobnaCesta"
        Public Const CestaVyuctovanieFieldName As String = "CestaVyuctovanie"
        Public Const DniZahranicnaFieldName As String = "DniZahranicna"
        Public Const LogStringFieldName As String = "LogString"

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' With a property name, GetNestedName prefixes each path with it, so the fields of a
        ''' referenced type resolve to paths below that reference.
        ''' </summary>
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property lDomacaMena As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(lDomacaMenaFieldName))
            End Get
        End Property

        Public ReadOnly Property lDomaciStat As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(lDomaciStatFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Reference properties return the referenced type's FieldsClass, so a criterion can
        ''' continue into that type's own fields.
        ''' </summary>
        Public ReadOnly Property PrikazTyp As tTypSC.FieldsClass
            Get
                Return New tTypSC.FieldsClass(GetNestedName("PrikazTyp"))
            End Get
        End Property

        Public ReadOnly Property PrikazCislo As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PrikazCislo"))
            End Get
        End Property

        Public ReadOnly Property PrikazZamestnanec As tKmen.FieldsClass
            Get
                Return New tKmen.FieldsClass(GetNestedName("PrikazZamestnanec"))
            End Get
        End Property

        Public ReadOnly Property PrikazZaciatok As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PrikazZaciatok"))
            End Get
        End Property

        Public ReadOnly Property PrikazZaciatokMiesto As tMesto.FieldsClass
            Get
                Return New tMesto.FieldsClass(GetNestedName("PrikazZaciatokMiesto"))
            End Get
        End Property

        Public ReadOnly Property CielCesty As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CielCestyFieldName))
            End Get
        End Property

        Public ReadOnly Property PrikazKoniecMiesto As tMesto.FieldsClass
            Get
                Return New tMesto.FieldsClass(GetNestedName("PrikazKoniecMiesto"))
            End Get
        End Property

        Public ReadOnly Property PrikazKoniec As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PrikazKoniec"))
            End Get
        End Property

        Public ReadOnly Property PrikazUcel As tUcelSC.FieldsClass
            Get
                Return New tUcelSC.FieldsClass(GetNestedName("PrikazUcel"))
            End Get
        End Property

        Public ReadOnly Property PrikazStravne As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PrikazStravne"))
            End Get
        End Property

        Public ReadOnly Property PrikazStravovanieCele As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PrikazStravovanieCele"))
            End Get
        End Property

        Public ReadOnly Property PrikazStravovanieCiastocne As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PrikazStravovanieCiastocne"))
            End Get
        End Property

        Public ReadOnly Property PrikazUbytovanie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PrikazUbytovanie"))
            End Get
        End Property

        Public ReadOnly Property PrikazCestovne As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PrikazCestovne"))
            End Get
        End Property

        Public ReadOnly Property PrikazVreckove As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PrikazVreckove"))
            End Get
        End Property

        Public ReadOnly Property PrikazPoistenie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PrikazPoistenie"))
            End Get
        End Property

        Public ReadOnly Property PrikazVedlajsie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PrikazVedlajsie"))
            End Get
        End Property

        Public ReadOnly Property PrikazVydanie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PrikazVydanie"))
            End Get
        End Property

        Public ReadOnly Property PrikazVyslal As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PrikazVyslalFieldName))
            End Get
        End Property

        Public ReadOnly Property PrikazDoprava As tSposobCestovania.FieldsClass
            Get
                Return New tSposobCestovania.FieldsClass(GetNestedName("PrikazDoprava"))
            End Get
        End Property

        Public ReadOnly Property PrikazVozidlo As tMotoroveVozidlo.FieldsClass
            Get
                Return New tMotoroveVozidlo.FieldsClass(GetNestedName("PrikazVozidlo"))
            End Get
        End Property

        Public ReadOnly Property SpravaZoSC As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(SpravaZoSCFieldName))
            End Get
        End Property

        Public ReadOnly Property NahradaVlastneVozidlo As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("NahradaVlastneVozidlo"))
            End Get
        End Property

        Public ReadOnly Property PhmVlastneVozidlo As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("PhmVlastneVozidlo"))
            End Get
        End Property

        Public ReadOnly Property StravneSkVypocitane As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("StravneSkVypocitane"))
            End Get
        End Property

        Public ReadOnly Property StravneSkZnizeneDovod As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(StravneSkZnizeneDovodFieldName))
            End Get
        End Property

        Public ReadOnly Property StravneSkZnizene As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("StravneSkZnizene"))
            End Get
        End Property

        Public ReadOnly Property StravneTuzemske As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("StravneTuzemske"))
            End Get
        End Property

        Public ReadOnly Property ZalohaTuzemska As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("ZalohaTuzemska"))
            End Get
        End Property

        Public ReadOnly Property VydavokVedlaTuzemsky As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("VydavokVedlaTuzemsky"))
            End Get
        End Property

        ''' <summary>
        ''' NahladyTuzemske is a persistent alias, so a criterion built on this operand refers to
        ''' the alias expression rather than to a stored column.
        ''' </summary>
        Public ReadOnly Property NahladyTuzemske As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("NahladyTuzemske"))
            End Get
        End Property

        Public ReadOnly Property ZalohaSC As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(ZalohaSCFieldName))
            End Get
        End Property

        Public ReadOnly Property Spolucestujuci As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(SpolucestujuciFieldName))
            End Get
        End Property

        Public ReadOnly Property VydavokCesta As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VydavokCestaFieldName))
            End Get
        End Property

        Public ReadOnly Property SluzobnaCesta As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(SluzobnaCestaFieldName))
            End Get
        End Property

        Public ReadOnly Property CestaVyuctovanie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(CestaVyuctovanieFieldName))
            End Get
        End Property

        Public ReadOnly Property DniZahranicna As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DniZahranicnaFieldName))
            End Get
        End Property

        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
    End Class
#End Region

End Class
