Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Výkaz práce", "Výkaz prác")>
Public Class tPraca
    Inherits XpoEcoSun

    ''' <summary>
    ''' Each new instance registers a fresh tPracaValidator through ValidatorGlobal.PridajValidator
    ''' and attaches the returned validator with InitValidator.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)

        ' DirectCast needs PridajValidator to return a ValidatorBase at run time; any other type
        ' throws InvalidCastException here.
        Dim v = DirectCast(ValidatorGlobal.PridajValidator(New tPracaValidator), ValidatorBase)
        InitValidator(v)
    End Sub

    ''' <summary>
    ''' Shared slots for the edit form type and grid form type, held once for the whole class rather
    ''' than per record.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type


    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "DruhPrace", "Druh práce")>
    Public Property DruhPrace As tDruhPrace
        Get
            Return _DruhPrace
        End Get
        Set(value As tDruhPrace)
            SetPropertyValue(NameOf(DruhPrace), _DruhPrace, value)
        End Set
    End Property

    ''' <summary>
    ''' OnChanged fills this from the first entry of Vykonal.PracaZaradenie when the global setting
    ''' allows it, and on save its Trieda supplies Sadzba.
    ''' </summary>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "PracaZaradenie", "Pracovné zaradenie")>
    Public Property PracaZaradenie As tPracaZaradenie
        Get
            Return _PracaZaradenie
        End Get
        Set(value As tPracaZaradenie)
            SetPropertyValue(NameOf(PracaZaradenie), _PracaZaradenie, value)
        End Set
    End Property

    ''' <summary>
    ''' Changing the person can auto-fill PracaZaradenie in OnChanged; outside three of the install
    ''' flags, OnSaving also takes Sadzba from this person's first position.
    ''' </summary>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "Pro_tPraca_Vykonal_Vykonal_Caption", "Vykonal")>
    Public Property Vykonal As tOsoba
        Get
            Return _Vykonal
        End Get
        Set(value As tOsoba)
            SetPropertyValue(NameOf(Vykonal), _Vykonal, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "Kontakt", "Kontakt")>
    Public Property Kontakt As String
        Get
            Return _kontakt
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Kontakt), _kontakt, value)
        End Set
    End Property

    <DevExpress.Xpo.DisplayName("CestaVozidlo")>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "CestaVozidlo", "Motorové vozidlo")>
    Public Property CestaVozidlo As tMotoroveVozidlo
        Get
            Return _CestaVozidlo
        End Get
        Set(value As tMotoroveVozidlo)
            SetPropertyValue(NameOf(CestaVozidlo), _CestaVozidlo, value)
        End Set
    End Property


    ''' <summary>
    ''' Decides what a new DatumZaciatok keeps fixed: True keeps TrvanieDT and moves DatumKoniec,
    ''' False keeps DatumKoniec and recomputes TrvanieDT.
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "TypIntervalu", "Typ intervalu")>
    Public Property TypIntervalu As Boolean
        Get
            Return _typIntervalu
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(TypIntervalu), _typIntervalu, value)
        End Set
    End Property

    ''' <summary>
    ''' Travel time in decimal hours; CestaHM shows the same value as hours and minutes.
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "Pro_tPraca_CestaHod_CasNaCesteHod_Caption", "Čas na ceste (Hod.)")>
    Public Property CestaHod As Decimal
        Get
            Return _CestaHod
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(CestaHod), _CestaHod, value)
        End Set
    End Property

    ''' <summary>
    ''' Duration held as a DateTime on the base date 2000-01-01 that PoratajCas writes, so
    ''' 2000-01-01 01:30 means ninety minutes; PoratajCas reads back only its time of day.
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "TrvanieDT", "Trvanie")>
    Public Property TrvanieDT As DateTime
        Get
            Return _trvanieDT
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(TrvanieDT), _trvanieDT, value)
        End Set
    End Property

    <NonPersistent>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "Pro_tPraca_CestaHM_CestaHHMM_Caption", "Cesta HH:MM")>
    Public ReadOnly Property CestaHM As String
        Get
            ' Zero hours show as an empty string rather than 00:00.
            If CestaHod = 0 Then Return String.Empty

            ' Int keeps the whole hours and Right("0" & ..., 2) pads a single digit, so 1.5 gives
            ' "01" and 7.25 gives "07".
            Dim str1 As String = Right("0" & Int(CestaHod).ToString, 2)
            ' The fractional hour times 60, formatted without decimals, gives the minutes: 1.5
            ' gives 0.5 * 60 = 30, so the result is "01:30"; 0.25 hours gives "00:15".
            Dim str2 As String = Right("0" & ((CestaHod - Int(CestaHod)) * 60).ToString("0"), 2)

            Dim result As String = String.Format("{0}:{1}", str1, str2)
            Return result
        End Get
    End Property


    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "CestaKm", "Počet Km")>
    Public Property CestaKm As Integer
        Get
            Return _CestaKm
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(CestaKm), _CestaKm, value)
        End Set
    End Property

    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "NadcasHod", "Práca nadčas (Hod.)")>
    Public Property NadcasHod As Decimal
        Get
            Return _NadcasHod
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(NadcasHod), _NadcasHod, value)
        End Set
    End Property

    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "VikendHod", "Práca cez víkend (Hod.)")>
    Public Property VikendHod As Decimal
        Get
            Return _VikendHod
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(VikendHod), _VikendHod, value)
        End Set
    End Property

    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "FakturovatPracu", "Faktúrovať prácu")>
    Public Property FakturovatPracu As Boolean
        Get
            Return _FakturovatPracu
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(FakturovatPracu), _FakturovatPracu, value)
        End Set
    End Property

    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "FakturovatMaterial", "Faktúrovať materiál")>
    Public Property FakturovatMaterial As Boolean
        Get
            Return _FakturovatMaterial
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(FakturovatMaterial), _FakturovatMaterial, value)
        End Set
    End Property

    ''' <summary>
    ''' Changing it recomputes DatumKoniec or TrvanieDT through OnChanged, and its year and month
    ''' feed the Rok and Kvartal aliases used by every quarter sum.
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "Pro_tPraca_DatumZaciatok_DatumZaciatku_Caption", "Dátum začiatku")>
    Public Property DatumZaciatok As DateTime
        Get
            Return _DatumZaciatok
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(DatumZaciatok), _DatumZaciatok, value)
        End Set
    End Property

    <NonPersistent>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "Pro_tPraca_DatumCasZaciatok_DatumACasZaciatkuBezSekund_Caption", "Dátum a čas začiatku (bez sekúnd)")>
    Public ReadOnly Property DatumCasZaciatok As String
        Get
            Dim result As String
            ' The custom format drops the seconds; ":" is the culture's time separator, so the
            ' text can differ between cultures.
            result = DatumZaciatok.ToString("dd.MM.yyyy HH:mm")

            Return result
        End Get
    End Property


    ''' <summary>
    ''' Set directly, from TrvanieDT by PoratajCas(2), or from OdpracovanyCas when
    ''' OdpracovanyCasNatvrdo is on; a change here recomputes TrvanieDT.
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "Pro_tPraca_DatumKoniec_DatumKonca_Caption", "Dátum konca")>
    Public Property DatumKoniec As DateTime
        Get
            Return _DatumKoniec
        End Get
        Set(value As DateTime)
            SetPropertyValue(NameOf(DatumKoniec), _DatumKoniec, value)
        End Set
    End Property

    <NonPersistent>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "Pro_tPraca_DatumCasKoniec_DatumACasKoncaBezSekund_Caption", "Dátum a čas konca (bez sekúnd)")>
    Public ReadOnly Property DatumCasKoniec As String
        Get
            Dim result As String
            result = DatumKoniec.ToString("dd.MM.yyyy HH:mm")

            Return result
        End Get
    End Property


    ''' <summary>
    ''' Worked hours, which OnSaving derives from the dates unless OdpracovanyCasNatvrdo is set;
    ''' these are the values that the year and quarter aliases sum and that CenaPraceVypocitana
    ''' multiplies.
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tMeranie), "EcoSunDataRes", "Pro_tMeranie_OdpracovanyCas_OdpracovanyCasHod_Caption", "Odpracovaný čas (Hod.)")>
    Public Property OdpracovanyCas As Decimal
        Get
            Return _OdpracovanyCas
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(OdpracovanyCas), _OdpracovanyCas, value)
        End Set
    End Property

    ''' <summary>
    ''' Unlimited size maps the text to a column with no length limit.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "PopisPrace", "Popis práce")>
    Public Property PopisPrace As String
        Get
            Return _PopisPrace
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(PopisPrace), _PopisPrace, value)
        End Set
    End Property

    <Size(SizeAttribute.Unlimited)>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "Material", "Materiál")>
    Public Property Material As String
        Get
            Return _Material
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Material), _Material, value)
        End Set
    End Property

    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "Pro_tPraca_XapiZaznam_ZaznamJeVytvorenyZUstredne_Caption", "Záznam je vytvorený z ústredne")>
    Public Property XapiZaznam As Boolean
        Get
            Return _XapiZaznam
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(XapiZaznam), _XapiZaznam, value)
        End Set
    End Property

    ''' <summary>
    ''' CenaPraceVypocitana multiplies this rate by OdpracovanyCas; depending on the install flags,
    ''' OnSaving overwrites it from PracaZaradenie.Trieda, the user's SadzbaPrace or Vykonal's first
    ''' position.
    ''' </summary>
    <ShowInGrid(InGrid.All)>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "Sadzba", "Sadzba")>
    Public Property Sadzba As Decimal
        Get
            Return _sadzba
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Sadzba), _sadzba, value)
        End Set
    End Property

    ''' <summary>
    ''' OnSaving stamps the current user here only when the record is new.
    ''' </summary>
    <ShowInGrid(InGrid.All)>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "VykonalUzivatel", "Vykonal používateľ")>
    Public Property VykonalUzivatel As tUzivatel
        Get
            Return _vykonalUzivatel
        End Get
        Set(value As tUzivatel)
            SetPropertyValue(NameOf(VykonalUzivatel), _vykonalUzivatel, value)
        End Set
    End Property

    <PersistentAlias("Sadzba*OdpracovanyCas")>
    <ShowInGrid(InGrid.All)>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "CenaPraceVypocitana", "Vypočítaná cena práce")>
    Public ReadOnly Property CenaPraceVypocitana As Decimal
        Get
            ' The alias lets XPO use the product in queries and sorting; EvaluateAlias computes it
            ' for this object, e.g. Sadzba 20 and OdpracovanyCas 1.5 give 30.
            Return EvaluateAlias("CenaPraceVypocitana")
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' The null-conditional calls add an empty piece when Vykonal or Organizacia is
            ' missing, but both separating spaces stay.
            Return Me.DatumZaciatok.ToString("dd.MM.yyyy") & " " & Vykonal?.CeleMenoBezFunkcie & " " & Organizacia?.Nazov
        End Get
    End Property


    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "OdoslanyReport", "Odoslaný report")>
    Public Property OdoslanyReport As Boolean
        Get
            Return _OdoslanyReport
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(OdoslanyReport), _OdoslanyReport, value)
        End Set
    End Property

    <ShowInGrid(InGrid.None)>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "UkoncenaEditacia", "Ukončená editácia")>
    Public Property UkoncenaEditacia As Boolean
        Get
            Return _UkoncenaEditacia
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(UkoncenaEditacia), _UkoncenaEditacia, value)
        End Set
    End Property


    ''' <summary>
    ''' The organization's Kredit, or 0 when there is no organization; the other aliases compare the
    ''' sums of hours with this number.
    ''' </summary>
    <PersistentAlias("Iif(IsNull(Organizacia),0,Organizacia.Kredit)")>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "PocetPredplatenychVyjazdov", "Počet predplatených výjazdov")>
    Public ReadOnly Property PocetPredplatenychVyjazdov As Integer
        Get
            ' The Object from EvaluateAlias is converted to Integer implicitly, which rounds a
            ' fractional value to the nearest integer rather than up.
            Return EvaluateAlias("PocetPredplatenychVyjazdov")
        End Get
    End Property

    ''' <summary>
    ''' Sums OdpracovanyCas over every record of the same organization for one year: the previous
    ''' year while UplynulyKvartal is 4 (January to March), otherwise the current year. The
    ''' Count()&gt;0 test makes an empty set give 0.
    ''' </summary>
    <PersistentAlias("Iif(IsNull(Organizacia),0,Iif(UplynulyKvartal=4,Iif(Organizacia.Prace[Rok=GetYear(Today())-1].Count()>0,Organizacia.Prace[Rok=GetYear(Today())-1].Sum(OdpracovanyCas),0),Iif(Organizacia.Prace[Rok=GetYear(Today())].Count()>0,Organizacia.Prace[Rok=GetYear(Today())].Sum(OdpracovanyCas),0)))")>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "PocetVykonanychVyjazdov", "Počet vykonaných výjazdov od začiatku roka")>
    Public ReadOnly Property PocetVykonanychVyjazdov As Integer
        Get
            ' Math.Ceiling rounds the hour sum up, so 7.25 gives 8. Other aliases that name this
            ' property use its alias expression and so work with the unrounded 7.25.
            Return Convert.ToInt32(Math.Ceiling(CDec(EvaluateAlias("PocetVykonanychVyjazdov"))))
        End Get
    End Property

    ''' <summary>
    ''' With a positive Kredit the result is Kredit minus the yearly sum and can be negative, e.g.
    ''' 10 - 12 = -2; with Kredit 0 it is 0 however many hours were worked.
    ''' </summary>
    <PersistentAlias("Iif(PocetPredplatenychVyjazdov > 0,PocetPredplatenychVyjazdov-PocetVykonanychVyjazdov,0)")>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "PocetZvysnychVyjazdov", "Počet zvyšných výjazdov")>
    Public ReadOnly Property PocetZvysnychVyjazdov As Integer
        Get
            ' The implicit conversion rounds to the nearest integer, not up as the Ceiling getters
            ' do, so 10 - 7.25 = 2.75 becomes 3.
            Return EvaluateAlias("PocetZvysnychVyjazdov")
        End Get
    End Property

    ''' <summary>
    ''' Maps the start month to a quarter: months 1–3 give 1, 4–6 give 2, 7–9 give 3 and 10–12 give
    ''' 4; month 8 fails &gt; 9, passes &gt; 6 and gives 3.
    ''' </summary>
    <PersistentAlias("Iif(GetMonth(DatumZaciatok) > 9,4,Iif(GetMonth(DatumZaciatok) > 6,3,Iif(GetMonth(DatumZaciatok) > 3,2,1)))")>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "Kvartal", "Kvartál")>
    Public ReadOnly Property Kvartal As Integer
        Get
            Return EvaluateAlias("Kvartal")
        End Get
    End Property

    ''' <summary>
    ''' Year of DatumZaciatok, or 0 when the column is null; the quarter sums filter
    ''' Organizacia.Prace on this value together with Kvartal.
    ''' </summary>
    <PersistentAlias("Iif(IsNull(DatumZaciatok),0,GetYear(DatumZaciatok))")>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "ROK", "Rok")>
    Public ReadOnly Property Rok As Integer
        Get
            Return EvaluateAlias("Rok")
        End Get
    End Property

    ''' <summary>
    ''' True only when the start year is exactly the current year minus one; older records and
    ''' current ones give False.
    ''' </summary>
    <PersistentAlias("Iif(GetYear(DatumZaciatok) = (GetYear(Today())-1) And GetYear(DatumZaciatok) < GetYear(Today()),True,False)")>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "JeZMinulehoRoku", "Je z minulého roku")>
    Public ReadOnly Property JeZMinulehoRoku As Boolean
        Get
            Return EvaluateAlias("JeZMinulehoRoku")
        End Get
    End Property

    ''' <summary>
    ''' Hours in quarter 1 of the current year across the organization's records, 0 with no
    ''' organization or no matching records; the next three properties repeat this shape for
    ''' quarters 2 to 4.
    ''' </summary>
    <PersistentAlias("Iif(IsNull(Organizacia),0,Iif(Organizacia.Prace[Kvartal=1 And Rok=GetYear(Today())].Count()>0,Organizacia.Prace[Kvartal=1 And Rok=GetYear(Today())].Sum(OdpracovanyCas),0))")>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "PocetVyjazdov1Q", "Počet výjazdov za 1. kvartál")>
    Public ReadOnly Property PocetVyjazdov1Q As Integer
        Get
            ' The getter rounds up, so 3.1 hours reads as 4; aliases that reference the property
            ' still get 3.1.
            Return Convert.ToInt32(Math.Ceiling(CDec(EvaluateAlias("PocetVyjazdov1Q"))))
        End Get
    End Property

    <PersistentAlias("Iif(IsNull(Organizacia),0,Iif(Organizacia.Prace[Kvartal=2 And Rok=GetYear(Today())].Count()>0,Organizacia.Prace[Kvartal=2 And Rok=GetYear(Today())].Sum(OdpracovanyCas),0))")>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "PocetVyjazdov2Q", "Počet výjazdov za 2. kvartál")>
    Public ReadOnly Property PocetVyjazdov2Q As Integer
        Get
            Return Convert.ToInt32(Math.Ceiling(CDec(EvaluateAlias("PocetVyjazdov2Q"))))
        End Get
    End Property

    <PersistentAlias("Iif(IsNull(Organizacia),0,Iif(Organizacia.Prace[Kvartal=3 And Rok=GetYear(Today())].Count()>0,Organizacia.Prace[Kvartal=3 And Rok=GetYear(Today())].Sum(OdpracovanyCas),0))")>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "PocetVyjazdov3Q", "Počet výjazdov za 3. kvartál")>
    Public ReadOnly Property PocetVyjazdov3Q As Integer
        Get
            Return Convert.ToInt32(Math.Ceiling(CDec(EvaluateAlias("PocetVyjazdov3Q"))))
        End Get
    End Property

    <PersistentAlias("Iif(IsNull(Organizacia),0,Iif(Organizacia.Prace[Kvartal=4 And Rok=GetYear(Today())].Count()>0,Organizacia.Prace[Kvartal=4 And Rok=GetYear(Today())].Sum(OdpracovanyCas),0))")>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "PocetVyjazdov4Q", "Počet výjazdov za 4. kvartál")>
    Public ReadOnly Property PocetVyjazdov4Q As Integer
        Get
            Return Convert.ToInt32(Math.Ceiling(CDec(EvaluateAlias("PocetVyjazdov4Q"))))
        End Get
    End Property

    ''' <summary>
    ''' The same quarter sums for the previous calendar year; PocetVyjazdovNaFA and the
    ''' UplynulyKvartal=4 branches read them.
    ''' </summary>
    <PersistentAlias("Iif(IsNull(Organizacia),0,Iif(Organizacia.Prace[Kvartal=4 And Rok=GetYear(Today())-1].Count()>0,Organizacia.Prace[Kvartal=4 And Rok=GetYear(Today())-1].Sum(OdpracovanyCas),0))")>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "PocetVyjazdov4QMinulehoRoka", "Počet výjazdov za 4. kvartál minulého roka")>
    Public ReadOnly Property PocetVyjazdov4QMinulehoRoka As Integer
        Get
            Return Convert.ToInt32(Math.Ceiling(CDec(EvaluateAlias("PocetVyjazdov4QMinulehoRoka"))))
        End Get
    End Property

    <PersistentAlias("Iif(IsNull(Organizacia),0,Iif(Organizacia.Prace[Kvartal=3 And Rok=GetYear(Today())-1].Count()>0,Organizacia.Prace[Kvartal=3 And Rok=GetYear(Today())-1].Sum(OdpracovanyCas),0))")>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "PocetVyjazdov3QMinulehoRoka", "Počet výjazdov za 3. kvartál minulého roka")>
    Public ReadOnly Property PocetVyjazdov3QMinulehoRoka As Integer
        Get
            Return Convert.ToInt32(Math.Ceiling(CDec(EvaluateAlias("PocetVyjazdov3QMinulehoRoka"))))
        End Get
    End Property

    <PersistentAlias("Iif(IsNull(Organizacia),0,Iif(Organizacia.Prace[Kvartal=2 And Rok=GetYear(Today())-1].Count()>0,Organizacia.Prace[Kvartal=2 And Rok=GetYear(Today())-1].Sum(OdpracovanyCas),0))")>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "PocetVyjazdov2QMinulehoRoka", "Počet výjazdov za 2. kvartál minulého roka")>
    Public ReadOnly Property PocetVyjazdov2QMinulehoRoka As Integer
        Get
            Return Convert.ToInt32(Math.Ceiling(CDec(EvaluateAlias("PocetVyjazdov2QMinulehoRoka"))))
        End Get
    End Property

    <PersistentAlias("Iif(IsNull(Organizacia),0,Iif(Organizacia.Prace[Kvartal=1 And Rok=GetYear(Today())-1].Count()>0,Organizacia.Prace[Kvartal=1 And Rok=GetYear(Today())-1].Sum(OdpracovanyCas),0))")>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "PocetVyjazdov1QMinulehoRoka", "Počet výjazdov za 1. kvartál minulého roka")>
    Public ReadOnly Property PocetVyjazdov1QMinulehoRoka As Integer
        Get
            Return Convert.ToInt32(Math.Ceiling(CDec(EvaluateAlias("PocetVyjazdov1QMinulehoRoka"))))
        End Get
    End Property

    ''' <summary>
    ''' The last fully finished quarter measured from today, not from this record: January–March
    ''' give 4 (of last year), April–June give 1, July–September 2, October–December 3. Month 2
    ''' fails &gt; 9 and &gt; 6, passes &lt; 4 and gives 4; month 5 fails all three tests and gives
    ''' 1.
    ''' </summary>
    <PersistentAlias("Iif(GetMonth(Today()) > 9,3,Iif(GetMonth(Today()) > 6,2,Iif(GetMonth(Today()) < 4,4,1)))")>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "UplynulyKvartal", "Uplynulý kvartál")>
    Public ReadOnly Property UplynulyKvartal As Integer
        Get
            Return EvaluateAlias("UplynulyKvartal")
        End Get
    End Property

    ''' <summary>
    ''' Hours in that finished quarter: last year's quarter 4 when UplynulyKvartal is 4, otherwise
    ''' the current year's matching quarter. UplynulyKvartal only yields 1 to 4, so the final 0 is
    ''' not reached.
    ''' </summary>
    <PersistentAlias("Iif(UplynulyKvartal=4,PocetVyjazdov4QMinulehoRoka,Iif(UplynulyKvartal=3,PocetVyjazdov3Q,Iif(UplynulyKvartal=2,PocetVyjazdov2Q,Iif(UplynulyKvartal=1,PocetVyjazdov1Q,0))))")>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "PocetVykonanychVyjazdovUplynulyQ", "Počet vykonaných výjazdov za uplynulý štvrťrok")>
    Public ReadOnly Property PocetVykonanychVyjazdovUplynulyQ As Integer
        Get
            Return Convert.ToInt32(Math.Ceiling(CDec(EvaluateAlias("PocetVykonanychVyjazdovUplynulyQ"))))
        End Get
    End Property

    ''' <summary>
    ''' Hours worked earlier in the same year, before the finished quarter: Q1+Q2 when it is 3, Q1
    ''' when it is 2, 0 when it is 1. For 4 it takes PocetVykonanychVyjazdov, which in January to
    ''' March is the whole previous year.
    ''' </summary>
    <PersistentAlias("Iif(UplynulyKvartal=4,PocetVykonanychVyjazdov,Iif(UplynulyKvartal=3,PocetVyjazdov1Q+PocetVyjazdov2Q,Iif(UplynulyKvartal=2,PocetVyjazdov1Q,Iif(UplynulyKvartal=1,0,0))))")>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "PocetVykonanychVyjazdovDoUplynulehoQ", "Počet vykonaných výjazdov do uplynulého štvrťroku")>
    Public ReadOnly Property PocetVykonanychVyjazdovDoUplynulehoQ As Integer
        Get
            Return Convert.ToInt32(Math.Ceiling(CDec(EvaluateAlias("PocetVykonanychVyjazdovDoUplynulehoQ"))))
        End Get
    End Property

    ''' <summary>
    ''' Credit left before the finished quarter, never below 0: Kredit 10 with 6 hours earlier gives
    ''' 4, and with 12 hours earlier gives 0.
    ''' </summary>
    <PersistentAlias("Iif((PocetPredplatenychVyjazdov-PocetVykonanychVyjazdovDoUplynulehoQ) > 0,PocetPredplatenychVyjazdov-PocetVykonanychVyjazdovDoUplynulehoQ,0)")>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "PocetZvysnychVyjazdovDoUplynulehoQ", "Počet zvyšných výjazdov do uplynulého štvrťroku")>
    Public ReadOnly Property PocetZvysnychVyjazdovDoUplynulehoQ As Integer
        Get
            Return EvaluateAlias("PocetZvysnychVyjazdovDoUplynulehoQ")
        End Get
    End Property

    ''' <summary>
    ''' How far the finished quarter went past the remaining credit. Remaining 4 with a 6.5-hour
    ''' quarter gives 2.5, which the getter rounds up to 3. Remaining 4 with a 3-hour quarter gives
    ''' 0 because 4 - 3 &gt; 0, and equal values give 0 through the else branch.
    ''' </summary>
    <PersistentAlias("Iif((PocetZvysnychVyjazdovDoUplynulehoQ - PocetVykonanychVyjazdovUplynulyQ) > 0,0,PocetVykonanychVyjazdovUplynulyQ-PocetZvysnychVyjazdovDoUplynulehoQ)")>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "PrekrocenyPocetVyjazdovUplynulyQ", "Prekročený počet výjazdov za uplynulý štvrťrok")>
    Public ReadOnly Property PrekrocenyPocetVyjazdovUplynulyQ As Integer
        Get
            Return Convert.ToInt32(Math.Ceiling(CDec(EvaluateAlias("PrekrocenyPocetVyjazdovUplynulyQ"))))
        End Get
    End Property

    ''' <summary>
    ''' Computed in code rather than as an alias, so unlike the neighbouring properties it has no
    ''' expression XPO can use in criteria.
    ''' </summary>
    <ShowInGrid(InGrid.None)>
    Public ReadOnly Property PocetVyjazdovNaFA As Integer
        Get
            If (Organizacia Is Nothing) Then Return 0
            Dim lPocet As Int32 = 0
            ' Last year's quarters drain the credit in order, and the balance is clamped at 0
            ' after each of the first three, so an overrun in an early quarter is not carried
            ' forward.
            lPocet = CInt(Organizacia.Kredit) - Me.PocetVyjazdov1QMinulehoRoka
            If lPocet < 0 Then lPocet = 0
            lPocet = lPocet - Me.PocetVyjazdov2QMinulehoRoka
            If lPocet < 0 Then lPocet = 0
            lPocet = lPocet - Me.PocetVyjazdov3QMinulehoRoka
            If lPocet < 0 Then lPocet = 0
            lPocet = lPocet - Me.PocetVyjazdov4QMinulehoRoka
            ' After quarter 4 a negative balance is returned as a positive overrun, and anything
            ' else as 0. Kredit 10 with quarters 3, 4, 2, 5 goes 7, 3, 1, then 1 - 5 = -4, giving
            ' 4. Kredit 2 with quarters 5, 3, 1, 4 clamps to 0 and returns 4.
            If lPocet < 0 Then
                lPocet = lPocet * -1
            Else
                lPocet = 0
            End If
            Return lPocet
        End Get
    End Property

    ''' <summary>
    ''' Overrun of the whole yearly sum past Kredit, positive or 0: Kredit 10 with 12.5 hours gives
    ''' 2.5, rounded up to 3. Unlike PocetZvysnychVyjazdov, a Kredit of 0 does not force 0 here, so
    ''' 5 hours give 5.
    ''' </summary>
    <PersistentAlias("Iif((PocetPredplatenychVyjazdov-PocetVykonanychVyjazdov) < 0, -(PocetPredplatenychVyjazdov-PocetVykonanychVyjazdov) ,0)")>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "PocetZvysnychVyjazdovCezRok", "Zvyšný počet výjazdov z minulého roku")>
    Public ReadOnly Property PocetZvysnychVyjazdovCezRok As Integer
        Get
            Return Convert.ToInt32(Math.Ceiling(CDec(EvaluateAlias("PocetZvysnychVyjazdovCezRok"))))
        End Get
    End Property


    ''' <summary>
    ''' The other side of this association is Organizacia.Prace, the collection that every quarter
    ''' alias filters; Persistent fixes the column name. Setting it directly clears Prevadzka,
    ''' Pripad and Uloha in OnChanged.
    ''' </summary>
    <ShowInGrid(InGrid.All)>
    <Persistent("Organizacia")>
    <Association("Organizacia-Prace")>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "Organizacia", "Organizácia")>
    Public Property Organizacia As tOrganizacia
        Get
            Return _Organizacia
        End Get
        Set(value As tOrganizacia)
            SetPropertyValue(NameOf(Organizacia), _Organizacia, value)
        End Set
    End Property

    ''' <summary>
    ''' Filled from Pripad or Uloha by OnChanged; a non-null value set here marks MenilPrevadzku for
    ''' the history counter.
    ''' </summary>
    <Association("Prevadzka-Prace")>
    <DXDisplayName(GetType(tZariadenie), "EcoSunDataRes", "Prevadzka", "Prevádzka")>
    Public Property Prevadzka As tPrevadzka
        Get
            Return Me._prevadzka
        End Get
        Set(ByVal value As tPrevadzka)
            Me.SetPropertyValue(NameOf(Prevadzka), _prevadzka, value)
        End Set
    End Property

    <ShowInGrid(InGrid.All)>
    <Association("Pripad-Prace")>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "Pripad", "Prípad")>
    Public Property Pripad As tPripad
        Get
            Return _Pripad
        End Get
        Set(value As tPripad)
            SetPropertyValue(NameOf(Pripad), _Pripad, value)
        End Set
    End Property

    <Association("Uloha-Prace", GetType(tUloha))>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "Uloha", "Úloha")>
    Public Property Uloha As tUloha
        Get
            Return _Uloha
        End Get
        Set(value As tUloha)
            SetPropertyValue(NameOf(Uloha), _Uloha, value)
        End Set
    End Property


    ''' <summary>
    ''' Like Prevadzka, a change here only sets a history flag and cascades to no other reference.
    ''' </summary>
    <Association("Zariadenie-Prace", GetType(tZariadenie))>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "Zariadenie", "Zariadenie")>
    Public Property Zariadenie As tZariadenie
        Get
            Return Me._Zariadenie
        End Get
        Set(ByVal value As tZariadenie)
            Me.SetPropertyValue(NameOf(Zariadenie), _Zariadenie, value)
        End Set
    End Property


    ''' <summary>
    ''' Aggregated makes XPO treat the attachments as parts of this record, so deleting the record
    ''' deletes them too.
    ''' </summary>
    <Aggregated>
    <Association("Praca-Prilohy", GetType(tPriloha))>
    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "Pro_tPraca_Prilohy_Prilohy_Caption", "Prilohy")>
    Public ReadOnly Property Prilohy As XPCollectionSun
        Get
            Return CType(GetCollection(NameOf(Prilohy)), XPCollectionSun)
        End Get
    End Property


    <DXDisplayName(GetType(tPraca), "EcoSunDataRes", "DruhPoruchy", "Druh poruchy")>
    Public ReadOnly Property DruhPoruchy As tDruhPoruchy
        Get
            ' The type test passes only for tPorucha tasks; any other Uloha, or none, yields
            ' Nothing.
            If TypeOf Uloha Is tPorucha AndAlso Uloha IsNot Nothing Then
                Return DirectCast(Uloha, tPorucha).DruhPoruchy
            End If
            Return Nothing
        End Get
    End Property

#Region "Zdroj"
    ''' <summary>
    ''' OidZdroj, Tabulka and RokZdroja together name the source object: its key, its persistent
    ''' class name and the year whose data holds it; Indexed adds a database index on the key.
    ''' </summary>
    <Indexed()>
    Public Property OidZdroj As Guid
        Get
            Return _oidZdroj
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(OidZdroj), _oidZdroj, value)
        End Set
    End Property

    Public Property Tabulka As String
        Get
            Return _tabulka
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Tabulka), _tabulka, value)
        End Set
    End Property

    ''' <summary>
    ''' Year key read by Zdroj and DajRokUow, stored in at most six characters.
    ''' </summary>
    <Size(6)>
    Public Property RokZdroja As String
        Get
            Return _rokZdroja
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(RokZdroja), _rokZdroja, value)
        End Set
    End Property


    Public ReadOnly Property Zdroj As XPObjectObneDor
        Get
            ' Loaded once and cached in _Zdroj. A lookup that finds nothing leaves _Zdroj as
            ' Nothing, so the next read tries again; once an object is cached, later changes to
            ' OidZdroj or Tabulka do not reload it.
            If _Zdroj Is Nothing AndAlso Not String.IsNullOrEmpty(Tabulka) Then
                ' Tabulka is resolved as a class name inside the assembly reported by
                ' My.Application.Info.
                Dim lMenoAssembly As String = My.Application.Info.AssemblyName
                Dim lClassInfo As DevExpress.Xpo.Metadata.XPClassInfo
                ' An empty year, or the year the application data currently runs in, is read from
                ' this record's own unit of work; any other year goes through the separate unit of
                ' work from DajRokUow.
                If RokZdroja.IsEmpty OrElse RokZdroja = Me.Uow.AplikaciaData.ROT.AppRok.Rok Then
                    lClassInfo = Me.Session.GetClassInfo(lMenoAssembly, Tabulka)
                    _Zdroj = DirectCast(Me.Uow.GetObjectByKey(lClassInfo, OidZdroj), XPObjectObneDor)
                Else
                    Dim lUow = DajRokUow()
                    lClassInfo = lUow.GetClassInfo(lMenoAssembly, Tabulka)
                    _Zdroj = DirectCast(lUow.GetObjectByKey(lClassInfo, OidZdroj), XPObjectObneDor)
                End If
            End If
            Return _Zdroj
        End Get
    End Property

    ''' <summary>
    ''' Caches one extra unit of work per source year in the session's PomocnyObjekt, so every
    ''' tPraca in the same session shares them and each year is opened only once.
    ''' </summary>
    Private Function DajRokUow() As UnitOfWorkEcoSun
        Dim lVeritel As Object = DirectCast(Me.Session, UnitOfWorkEcoSun).PomocnyObjekt
        Dim lSlovnik As Dictionary(Of String, UnitOfWorkEcoSun)
        ' When PomocnyObjekt holds nothing, or anything other than this dictionary type, it is
        ' replaced with a new empty dictionary and the previous content is dropped.
        If lVeritel Is Nothing OrElse TypeOf lVeritel IsNot Dictionary(Of String, UnitOfWorkEcoSun) Then
            lSlovnik = New Dictionary(Of String, UnitOfWorkEcoSun)
            DirectCast(Me.Session, UnitOfWorkEcoSun).PomocnyObjekt = lSlovnik
        Else
            lSlovnik = DirectCast(lVeritel, Dictionary(Of String, UnitOfWorkEcoSun))
        End If
        If Not lSlovnik.ContainsKey(RokZdroja) Then
            Dim lZdrojRok As AppRok = Nothing
            Dim lRokUow As UnitOfWorkEcoSun
            ' Years listed in HlavneRoky that are not calendar years are opened by their string
            ' key; every other year goes through CInt, which throws InvalidCastException when
            ' RokZdroja is not numeric.
            If Me.Uow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(RokZdroja, lZdrojRok) AndAlso Not lZdrojRok.JeKalendarny Then
                lRokUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me.Uow.AplikaciaData, RokZdroja, eAplikaciaTyp.EcoSun, "1")
            Else
                lRokUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me.Uow.AplikaciaData, CInt(RokZdroja), eAplikaciaTyp.EcoSun, "1")
            End If
            lSlovnik.Add(RokZdroja, lRokUow)
        End If
        Return lSlovnik.Item(RokZdroja)
    End Function


#End Region

    ''' <summary>
    ''' Created on first use and then reused by every caller.
    ''' </summary>
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Builds typed operands for criteria: nested FieldsClass instances for references and
    ''' OperandProperty for plain values, each named through GetNestedName from the path given to
    ''' the constructor.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Returning the referenced type's FieldsClass lets callers chain into that type's members,
        ''' starting from tPraca.Fields.Organizacia.
        ''' </summary>
        Public ReadOnly Property Organizacia() As tOrganizacia.FieldsClass
            Get
                Return New tOrganizacia.FieldsClass(GetNestedName(NameOf(tPraca.Organizacia)))
            End Get
        End Property

        Public ReadOnly Property Prevadzka() As tPrevadzka.FieldsClass
            Get
                Return New tPrevadzka.FieldsClass(GetNestedName(NameOf(tPraca.Prevadzka)))
            End Get
        End Property

        Public ReadOnly Property DruhPrace() As tDruhPrace.FieldsClass
            Get
                Return New tDruhPrace.FieldsClass(GetNestedName(NameOf(tPraca.DruhPrace)))
            End Get
        End Property

        Public ReadOnly Property Vykonal() As tOsoba.FieldsClass
            Get
                Return New tOsoba.FieldsClass(GetNestedName(NameOf(tPraca.Vykonal)))
            End Get
        End Property


        Public ReadOnly Property CestaVozidlo() As tMotoroveVozidlo.FieldsClass
            Get
                Return New tMotoroveVozidlo.FieldsClass(CStr(GetNestedName(NameOf(tPraca.CestaVozidlo))))
            End Get
        End Property

        Public ReadOnly Property CestaHod() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPraca.CestaHod)))
            End Get
        End Property


        ''' <summary>
        ''' CestaHM has no column and no alias, so unlike the other operands here it has nothing
        ''' behind it that a database query could read.
        ''' </summary>
        Public ReadOnly Property CestaHM() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPraca.CestaHM)))
            End Get
        End Property

        Public ReadOnly Property CestaKm() As OperandProperty
            Get
                Return New OperandProperty(CStr(GetNestedName(NameOf(tPraca.CestaKm))))
            End Get
        End Property

        Public ReadOnly Property NadcasHod() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPraca.NadcasHod)))
            End Get
        End Property

        Public ReadOnly Property VikendHod() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPraca.VikendHod)))
            End Get
        End Property

        Public ReadOnly Property FakturovatPracu() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPraca.FakturovatPracu)))
            End Get
        End Property

        Public ReadOnly Property FakturovatMaterial() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPraca.FakturovatMaterial)))
            End Get
        End Property

        Public ReadOnly Property DatumZaciatok() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPraca.DatumZaciatok)))
            End Get
        End Property

        Public ReadOnly Property DatumKoniec() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPraca.DatumKoniec)))
            End Get
        End Property


        Public ReadOnly Property PopisPrace() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPraca.PopisPrace)))
            End Get
        End Property

        Public ReadOnly Property Material() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPraca.Material)))
            End Get
        End Property

        Public ReadOnly Property XapiZaznam() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(tPraca.XapiZaznam)))
            End Get
        End Property

        ''' <summary>
        ''' A constant, so code can name the LogString operand without creating a FieldsClass.
        ''' </summary>
        Public Const LogStringFieldName As String = "LogString"
        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property

    End Class

    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        ' With application logic switched off, or under one of the install flags, none of the
        ' cascades below run and only the base notification fires.
        If AplikacnaLogikaVypnuta OrElse AplikaciaDataEcoSun.SpolocneAppData.Basler Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Exit Sub
        End If
        If propertyName = NameOf(DatumZaciatok) Then
            ' Boxed DateTime values compare by value, so setting the same moment again does
            ' nothing; TypIntervalu decides which side stays fixed.
            If Not newValue.Equals(oldValue) Then
                If TypIntervalu Then
                    PoratajCas(2)
                Else
                    PoratajCas(1)
                End If
                EndEdit()
            End If
        End If

        If propertyName = NameOf(Pripad) Then
            ' menim blocks re-entry: the Organizacia assignment below raises OnChanged again, and
            ' without the flag the Organizacia branch would clear the Pripad being set.
            If Not menim Then
                menim = True
                ' Only a non-null choice counts toward the usage history that PridajDoHistorie
                ' writes.
                If newValue IsNot Nothing Then MenilPripad = True
                If Pripad IsNot Nothing AndAlso Pripad.Organizacia IsNot Nothing Then
                    Me.Organizacia = Me.Pripad.Organizacia
                Else
                    Me.Organizacia = Nothing
                End If

                If Pripad IsNot Nothing AndAlso Pripad.Prevadzka IsNot Nothing Then
                    Me.Prevadzka = Me.Pripad.Prevadzka
                Else
                    Me.Prevadzka = Nothing
                End If

                ' A Pripad chosen directly drops the Uloha. When Uloha sets Pripad, menim is
                ' already True and this branch is skipped, so the Uloha stays.
                Uloha = Nothing
                EndEdit()
                menim = False
            End If
        End If

        If propertyName = NameOf(Organizacia) Then
            If Not menim Then
                If newValue IsNot Nothing Then MenilOrganizaciu = True
                menim = True
                ' A new Organizacia set outside any cascade clears the three narrower references;
                ' because menim is True, their own branches do nothing while it does so.
                Me.Prevadzka = Nothing
                Me.Pripad = Nothing
                Me.Uloha = Nothing
                EndEdit()
                menim = False
            End If
        End If

        If propertyName = NameOf(Prevadzka) Then
            If newValue IsNot Nothing Then MenilPrevadzku = True
        End If

        If propertyName = NameOf(Zariadenie) Then
            If newValue IsNot Nothing Then MenilZariadenie = True
        End If

        If propertyName = NameOf(Uloha) Then
            If Not menim Then
                menim = True
                If newValue IsNot Nothing Then MenilUlohu = True
                ' A new Uloha copies its Organizacia, Prevadzka and Pripad and clears each one it
                ' lacks, e.g. an Uloha with an Organizacia but no Pripad leaves Pripad as Nothing.
                If Uloha IsNot Nothing AndAlso Uloha.Organizacia IsNot Nothing Then
                    Me.Organizacia = Me.Uloha.Organizacia
                Else
                    Me.Organizacia = Nothing
                End If

                If Uloha IsNot Nothing AndAlso Uloha.Prevadzka IsNot Nothing Then
                    Me.Prevadzka = Me.Uloha.Prevadzka
                Else
                    Me.Prevadzka = Nothing
                End If

                If Uloha IsNot Nothing AndAlso Uloha.Pripad IsNot Nothing Then
                    Me.Pripad = Me.Uloha.Pripad
                Else
                    Me.Pripad = Nothing
                End If
                EndEdit()
                menim = False
            End If
        End If

        If propertyName = NameOf(DatumKoniec) Then
            If Not newValue.Equals(oldValue) Then
                ' A new end keeps the start fixed and recomputes TrvanieDT.
                PoratajCas(1)
                EndEdit()
            End If
        End If

        If propertyName = NameOf(TrvanieDT) Then
            If Not newValue.Equals(oldValue) Then
                ' A new duration keeps the start and moves DatumKoniec. The TrvanieDT written by
                ' PoratajCas(1) also arrives here, but Pocitam makes that nested call return at
                ' once.
                PoratajCas(2)
                EndEdit()
            End If
        End If

        If propertyName = NameOf(Vykonal) Then
            Dim lprvot As Boolean?
            ' llength is Nothing when Vykonal or its PracaZaradenie collection is missing; lprvot
            ' then stays Nothing, which If treats as False.
            Dim llength = Vykonal?.PracaZaradenie?.Count
            lprvot = If(llength Is Nothing, New Boolean?, llength > 0)

            ' The first position is copied only when the person has at least one and the global
            ' setting for automatic filling is on; it replaces any PracaZaradenie chosen earlier.
            If lprvot AndAlso (AplikaciaDataEcoSun.Nastavenia.Global.CrmVykazPraceAutomatickyVyplnatPracovneZaradenieOsoby AndAlso lprvot IsNot Nothing) Then
                PracaZaradenie = DirectCast(Vykonal.PracaZaradenie(0), tPracaZaradenie)
                EndEdit()
            End If
        End If

        ' The base notification runs last, after all dependent properties have been set.
        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

    Protected Overrides Sub OnSaving()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
            Exit Sub
        End If

        ' With OdpracovanyCasNatvrdo the hours drive the dates: 2.5 hours from an 08:00 start give
        ' DatumKoniec 10:30 and, being under 24, TrvanieDT 02:30. Twenty-four hours or more reset
        ' TrvanieDT to DateTime.MinValue, because its time of day cannot hold them.
        If Me.OdpracovanyCasNatvrdo Then
            Me.DatumKoniec = Me.DatumZaciatok.AddHours(Me.OdpracovanyCas)
            If Me.OdpracovanyCas < 24 Then
                PoratajCas(1)
            Else
                TrvanieDT = Nothing
            End If
        Else
            If oAplikaciaData.SpolocneAppData.Basler Then
                ' Under this install flag the hours come from TrvanieDT alone, as minutes since
                ' its midnight, and DatumKoniec collapses onto DatumZaciatok.
                Me.OdpracovanyCas = New Decimal(DateDiff(DateInterval.Minute, TrvanieDT.Date, TrvanieDT))
                Me.DatumKoniec = DatumZaciatok
            Else
                ' Otherwise the minutes between start and end are used; an end before the start
                ' gives a negative count, which the next step turns into 0.
                Me.OdpracovanyCas = New Decimal(DateDiff(DateInterval.Minute, DatumZaciatok, DatumKoniec))
            End If

            If Me.OdpracovanyCas > 0 Then
                ' Minutes become hours rounded to four decimals: 90 gives 1.5 and 100 gives
                ' 1.6667.
                Me.OdpracovanyCas = Decimal.Round(Me.OdpracovanyCas / 60, 4, MidpointRounding.AwayFromZero)
            Else
                Me.OdpracovanyCas = 0
            End If
        End If
        ' History is written on every save for each Menil flag that is still True, before the rate
        ' logic runs.
        PridajDoHistorie()

        ' Under RALRAREX the organization's PrekrocenyKredit is refreshed on every save of a
        ' record linked to it.
        If oAplikaciaData.SpolocneAppData.RALRAREX Then
            ' The quarter aliases need an organization, so without one PrekrocenyKredit is left
            ' untouched.
            If Organizacia IsNot Nothing Then
                AktualizujKredity()
            End If
        End If

        If NovyZaznam Then
            ' The current user of this unit of work is recorded only for new records, so later
            ' edits by other users keep the original value.
            VykonalUzivatel = Me.oAplikaciaData.AktualnyUzivatelFromUnit(Uow)
            If oAplikaciaData.SpolocneAppData.Welnedor Then
                If VykonalUzivatel IsNot Nothing Then Sadzba = VykonalUzivatel.SadzbaPrace
                ' Under Welnedor a new record's hours are recomputed from seconds with six
                ' decimals, replacing the value above. For example, 5400 s gives 1.5.
                Me.OdpracovanyCas = New Decimal(DateDiff(DateInterval.Second, DatumZaciatok, DatumKoniec))
                Me.OdpracovanyCas = If(Me.OdpracovanyCas > 0, Decimal.Round(Me.OdpracovanyCas / 3600, 6, MidpointRounding.AwayFromZero), 0)
            Else
                ' Outside that flag a new record takes its rate from the position's class; the
                ' block that follows repeats the same assignment on every save.
                If PracaZaradenie?.Trieda IsNot Nothing Then
                    Sadzba = PracaZaradenie.Trieda.Sadzba
                End If
            End If
        End If

        ' Outside Welnedor the rate follows the position's class on every save, not just the
        ' first.
        If Not oAplikaciaData.SpolocneAppData.Welnedor Then
            If PracaZaradenie?.Trieda IsNot Nothing Then
                Sadzba = PracaZaradenie.Trieda.Sadzba
            End If

        End If

        ' For installs without Basler, Welnedor or RALRAREX this runs last, so the person's first
        ' position overrides the rate taken from PracaZaradenie.
        If Not oAplikaciaData.SpolocneAppData.Basler AndAlso Not oAplikaciaData.SpolocneAppData.Welnedor AndAlso Not oAplikaciaData.SpolocneAppData.RALRAREX Then
            If Vykonal IsNot Nothing AndAlso Vykonal.PracaZaradenie IsNot Nothing AndAlso Vykonal.PracaZaradenie.Count > 0 Then
                If DirectCast(Vykonal.PracaZaradenie(0), tPracaZaradenie).Trieda IsNot Nothing Then
                    Sadzba = DirectCast(Vykonal.PracaZaradenie(0), tPracaZaradenie).Trieda.Sadzba
                End If
            End If
        End If

        ' The base saving logic runs only after all derived values are in place.
        MyBase.OnSaving()
    End Sub

    Private Sub AktualizujKredity()
        ' Every record of the organization evaluates the same chain, which depends on today's date
        ' through UplynulyKvartal, so the record saved last decides PrekrocenyKredit.
        Organizacia.PrekrocenyKredit = PrekrocenyPocetVyjazdovUplynulyQ
    End Sub

    Private Sub PoratajCas(odkial As Integer)
        ' Pocitam stops the recursion that the TrvanieDT and DatumKoniec assignments would
        ' otherwise start through OnChanged; an odkial other than 1 or 2 does nothing.
        If Pocitam Then Exit Sub
        Pocitam = True
        If odkial = 1 Then
            ' Mode 1 stores end minus start on the base date 2000-01-01: 08:00 to 10:30 gives
            ' 2000-01-01 02:30, and 26 hours give 2000-01-02 02:00. An end not after the start
            ' leaves TrvanieDT unchanged.
            If Me.DatumKoniec > Me.DatumZaciatok Then
                TrvanieDT = New DateTime(2000, 1, 1) + (DatumKoniec - DatumZaciatok)
            End If
        ElseIf odkial = 2 Then
            ' Mode 2 adds only the hour, minute and second of TrvanieDT and ignores its date: a
            ' start of 08:00 with 01:45:00 gives an end of 09:45.
            Dim lTemp As DateTime = DatumZaciatok
            lTemp = lTemp.AddHours(TrvanieDT.Hour)
            lTemp = lTemp.AddMinutes(TrvanieDT.Minute)
            DatumKoniec = lTemp.AddSeconds(TrvanieDT.Second)
        End If
        Pocitam = False
    End Sub

    ''' <summary>
    ''' Re-entry guard for PoratajCas, kept per instance and not stored.
    ''' </summary>
    <NonPersistent>
    Dim Pocitam As Boolean = False

    Private Sub PridajDoHistorie()

        ' For each reference whose Menil flag is set, finds the tPracaHistoria row for the current
        ' user and that reference, creates it when it is missing, then stamps and counts it
        ' through ZvysPocet. The five checks are independent, so one save can touch up to five
        ' rows.
        Dim unio = DirectCast(Session, UnitOfWorkEcoSun)
        Dim Historia As tPracaHistoria = Nothing
        Dim lUzivatel = oAplikaciaData.AktualnyUzivatelFromUnit(unio)
        If MenilOrganizaciu Then
            ' The lookup matches the user and one reference only, and new rows carry just that one
            ' reference, so each row counts one user's use of a single reference.
            Historia = DirectCast(unio.FindObject(GetType(tPracaHistoria), CriteriaOperator.Parse("Uzivatel = ? and Organizacia = ?", lUzivatel, Organizacia)), tPracaHistoria)
            If Historia Is Nothing Then
                Historia = NovaPracaHistoria(unio, lUzivatel)
                Historia.Organizacia = Organizacia
            End If
            ZvysPocet(Historia)
        End If
        If MenilPrevadzku Then
            Historia = DirectCast(unio.FindObject(GetType(tPracaHistoria), CriteriaOperator.Parse("Uzivatel = ? and Prevadzka = ?", lUzivatel, Prevadzka)), tPracaHistoria)
            If Historia Is Nothing Then
                Historia = NovaPracaHistoria(unio, lUzivatel)
                Historia.Prevadzka = Prevadzka
            End If
            ZvysPocet(Historia)
        End If

        If MenilPripad Then
            Historia = DirectCast(unio.FindObject(GetType(tPracaHistoria), CriteriaOperator.Parse("Uzivatel = ? and Pripad = ?", lUzivatel, Pripad)), tPracaHistoria)
            If Historia Is Nothing Then
                Historia = NovaPracaHistoria(unio, lUzivatel)
                Historia.Pripad = Pripad
            End If
            ZvysPocet(Historia)
        End If
        If MenilUlohu Then
            Historia = DirectCast(unio.FindObject(GetType(tPracaHistoria), CriteriaOperator.Parse("Uzivatel = ? and Uloha = ?", lUzivatel, Uloha)), tPracaHistoria)
            If Historia Is Nothing Then
                Historia = NovaPracaHistoria(unio, lUzivatel)
                Historia.Uloha = Uloha
            End If
            ZvysPocet(Historia)
        End If

        If MenilZariadenie Then
            Historia = DirectCast(unio.FindObject(GetType(tPracaHistoria), CriteriaOperator.Parse("Uzivatel = ? and Zariadenie = ?", lUzivatel, Zariadenie)), tPracaHistoria)
            If Historia Is Nothing Then
                Historia = NovaPracaHistoria(unio, lUzivatel)
                Historia.Zariadenie = Zariadenie
            End If
            ZvysPocet(Historia)
        End If
    End Sub

    ''' <summary>
    ''' A new history row starts with only the user set; the caller fills in the one reference it
    ''' stands for.
    ''' </summary>
    Private Function NovaPracaHistoria(unio As UnitOfWorkEcoSun, lUzivatel As tUzivatel) As tPracaHistoria
        Dim nova As New tPracaHistoria(unio)
        nova.Uzivatel = lUzivatel
        Return nova
    End Function

    ''' <summary>
    ''' Each call records the time with Now, adds one to PocetZ and saves the row in the session it
    ''' was found or created in.
    ''' </summary>
    Private Sub ZvysPocet(ltPracaHistoria As tPracaHistoria)
        If ltPracaHistoria Is Nothing Then Exit Sub
        ltPracaHistoria.Datum = Now
        ltPracaHistoria.PocetZ += 1
        ltPracaHistoria.Save()
    End Sub

    ''' <summary>
    ''' Cache behind Zdroj; stays Nothing until a lookup succeeds.
    ''' </summary>
    Dim _Zdroj As XPObjectObneDor = Nothing

#Region "Fields"

    ''' <summary>
    ''' Shared by the Pripad, Organizacia and Uloha branches of OnChanged, so a cascade started by
    ''' one of them silences the others until it finishes.
    ''' </summary>
    <NonPersistent>
    Dim menim As Boolean = False

    Private Shared _Fields As FieldsClass
    Private _pocetVyjazdovNaFA As Integer

    ''' <summary>
    ''' Callers set this before saving so that OdpracovanyCas drives DatumKoniec instead of the
    ''' reverse; the flag is not stored.
    ''' </summary>
    <NonPersistent>
    Public OdpracovanyCasNatvrdo As Boolean = False
    Private _DruhPrace As tDruhPrace
    Private _PracaZaradenie As tPracaZaradenie
    Private _Vykonal As tOsoba
    Private _kontakt As String
    Private _CestaVozidlo As tMotoroveVozidlo
    Private _CestaHod As Decimal
    Private _CestaKm As Integer
    Private _NadcasHod As Decimal
    Private _VikendHod As Decimal
    Private _FakturovatPracu As Boolean
    Private _FakturovatMaterial As Boolean
    Private _DatumZaciatok As DateTime
    Private _DatumKoniec As DateTime
    Private _OdpracovanyCas As Decimal
    Private _PopisPrace As String
    Private _Material As String
    Private _XapiZaznam As Boolean
    ''' <summary>
    ''' The Menil flags are set in OnChanged when a non-null reference is chosen and are read by
    ''' PridajDoHistorie on save; they are not stored, so a record loaded again starts with all of
    ''' them False.
    ''' </summary>
    <NonPersistent>
    Public MenilOrganizaciu As Boolean = False
    Private _Organizacia As tOrganizacia
    <NonPersistent>
    Public MenilPrevadzku As Boolean = False
    Private _prevadzka As tPrevadzka
    <NonPersistent>
    Public MenilPripad As Boolean = False
    Private _Pripad As tPripad
    <NonPersistent>
    Public MenilUlohu As Boolean = False
    Private _Uloha As tUloha
    <NonPersistent>
    Public MenilZariadenie As Boolean = False
    Private _Zariadenie As tZariadenie
    Private _oidZdroj As Guid
    Private _tabulka As String
    Private _rokZdroja As String
    Private _typIntervalu As Boolean
    Private _trvanieDT As DateTime
    Private _sadzba As Decimal
    Private _vykonalUzivatel As tUzivatel
    Private _OdoslanyReport As Boolean
    Private _UkoncenaEditacia As Boolean

#End Region
End Class
