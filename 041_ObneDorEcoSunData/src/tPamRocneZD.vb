' Holds one per-year record tied to a tPamKmen and stores it through XPO, with ShowInGrid and
' DXDisplayName attributes on most members for display. Most figures are plain stored values
' written through SetPropertyValue. The rest are computed on every read, either from
' PersistentAlias expressions over the aggregated tPamRocneZDPrijmy and tPamRocneZDDeti rows, or
' from Uow.Evaluate queries over tPamRocneZDPrijmy rows whose Rok is one less than the application
' year. The computed values form a chain: the income sums give UhrnPrijmov, subtracting Poistne
' gives ZakladDane01, and adding SumaNaZdravotnika gives ZakladDane, which NCZD and
' StarobneDochSpor then read. Reading PocetMesiacov runs MesiaceDbCast5, which can also fill
' PocetMesiacovDetiBonus and PocetDeti when they are still zero.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports System.ComponentModel.DataAnnotations
Imports ObneDor.Fw.Win
Imports System.ComponentModel
Imports DevExpress.Data.Filtering

''' <summary>
''' Persistent XPO class derived from XpoEcoSun. Stored properties keep their values in the private
''' fields below. Read-only properties cache nothing and recompute from child rows or queries each
''' time they are read, so their results follow any change to those rows.
''' </summary>
<NazovTabulky("Ročné ZD", "Ročné ZD"), TypTabulky(TypTabulkyAttribute.Ciselnik.Vseobecne), Aplikacia(Fw.Base.eAplikaciaTyp.PAM)>
Public Class tPamRocneZD
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared and marked NonPersistent, like GridForm and Platnost below. One value serves every
    ''' instance in the process, and no column is mapped for it.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

    <NonPersistent>
    Public Shared Platnost As Object

    ''' <summary>
    ''' Backing fields for the stored properties. They are written only through SetPropertyValue in
    ''' the setters, so XPO sees each change and marks the object as modified; assigning a field
    ''' directly would skip that tracking.
    ''' </summary>
    Private _rok As Integer
    Private _zamestnanec As tPamKmen
    Private _ziadostNaRZD As Boolean
    Private _vykonatRZD As Boolean
    Private _datumVykonaniaRZD As Date
    Private _datumDoruceniaRZD As Date
    Private _vyrovnatDanNaPP As tPamPracovnyPomer
    Private _sumaNaZdravotnika As Decimal
    Private _znizenieNaDanovnika As Decimal
    Private _uzamkniNaDanovnika As Boolean
    Private _prijemNaManzelku As Decimal
    Private _pocetMesManzelOdpoc As Decimal
    Private _znizenieNaManzelku As Decimal
    Private _kupelnaStarostlivost As Decimal
    Private _kupelnaStarostRodina As Decimal
    Private _zdanitelnaMzda As Decimal
    Private _dan As Decimal
    Private _zakladDanePreZamPremiu As Decimal
    Private _pocetMesPreZamPremiu As Integer
    Private _zamestnaneckaPremia As Decimal
    Private _zamPremiaNesprVyplatena As Decimal
    Private _narokNaDBonus As Decimal
    Private _narokNaDBonusZamok As Boolean
    Private _narokNaDbPovodny As Decimal
    Private _narokNaDbNovy As Decimal
    Private _dBonusNaVyplatenie As Decimal
    Private _dBonusNaVyplZnizODan As Decimal
    Private _dBonusNaVybratie As Decimal
    ''' <summary>
    ''' These four fields are Double while the other money fields are Decimal, so values moving
    ''' between the two groups are converted between binary floating point and decimal.
    ''' </summary>
    Private _danZnizenaODanBonus As Double
    Private _narokNaBonusNaUroky As Double
    Private _bonusNaZaplUroky As Double
    Private _danZnizOBonusy As Double
    Private _nedoplatokDane As Decimal
    Private _preplatokDane As Decimal
    Private _danNaUhradu As Decimal
    Private _danovyPreplatok As Decimal
    Private _zamtelVyberieSumu As Decimal
    Private _zamtelVyplatiSumu As Decimal
    Private _pocetDeti As Integer
    Private _pocetMesiacovDetiBonus As Integer
    Private _poukazuje2Percenta As Boolean

    ''' <summary>
    ''' XPO needs this session constructor to create and load instances. The unit of work passed
    ''' here is the Uow that the query-based getters use later.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "Rok", "Rok")>
    Public Property Rok As Integer
        Get
            Return _rok
        End Get
        Set(value As Integer)
            ' SetPropertyValue stores the value under the name "Rok" and raises the change
            ' notification. The name string must match the property name, or bindings and change
            ' tracking will follow the wrong member.
            SetPropertyValue(Of Integer)("Rok", _rok, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "Zamestnanec", "Zamestnanec")>
    Public Property Zamestnanec As tPamKmen
        Get
            Return _zamestnanec
        End Get
        Set(value As tPamKmen)
            ' Reference to the tPamKmen record. NCZD passes it to DajNCZD, and PocetMesiacov
            ' passes it to MesiaceDbCast5, which reads its Oid and Rodina, so both need it to be
            ' set.
            SetPropertyValue(Of tPamKmen)("Zamestnanec", _zamestnanec, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "ZiadostNaRZD", "Žiadosť na RZD")>
    Public Property ZiadostNaRZD As Boolean
        Get
            Return _ziadostNaRZD
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("ZiadostNaRZD", _ziadostNaRZD, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "VykonatRZD", "Vykonať RZD")>
    Public Property VykonatRZD As Boolean
        Get
            Return _vykonatRZD
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("VykonatRZD", _vykonatRZD, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "DatumVykonaniaRZD", "Dátum vykonania RZD")>
    Public Property DatumVykonaniaRZD As Date
        Get
            Return _datumVykonaniaRZD
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("DatumVykonaniaRZD", _datumVykonaniaRZD, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "DatumDoruceniaRZD", "Dátum doručenia RZD")>
    Public Property DatumDoruceniaRZD As Date
        Get
            Return _datumDoruceniaRZD
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("DatumDoruceniaRZD", _datumDoruceniaRZD, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "VyrovnatDanNaPP", "Vyrovnanie dane na PP")>
    Public Property VyrovnatDanNaPP As tPamPracovnyPomer
        Get
            Return _vyrovnatDanNaPP
        End Get
        Set(value As tPamPracovnyPomer)
            ' Reference to one tPamPracovnyPomer, stored like the other references and not read by
            ' any computation in this class.
            SetPropertyValue(Of tPamPracovnyPomer)("VyrovnatDanNaPP", _vyrovnatDanNaPP, value)
        End Set
    End Property

    ''' <summary>
    ''' Adds Prijem_a to the part of Prijem02 above 200 and the part of Prijem03 above 2000; a sum
    ''' at or below its threshold adds nothing. Example: Prijem_a 10000, Prijem02 250, Prijem03 1500
    ''' gives 10000 + 50 + 0 = 10050.
    ''' </summary>
    <PersistentAlias("Prijem_a + iif(Prijem02 > 200, Prijem02 - 200, 0) + iif(Prijem03 > 2000, Prijem03 - 2000, 0)"), ShowInGrid(InGrid.Skryt), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "UhrnPrijmov", "Úhrn Príjmov")>
    Public ReadOnly Property UhrnPrijmov As Decimal
        Get
            ' EvaluateAlias evaluates the PersistentAlias expression against this object on each
            ' call, so the result follows the current child rows.
            Return EvaluateAlias("UhrnPrijmov")
        End Get
    End Property

    <PersistentAlias("[<tPamRocneZDPrijmy>][^.Oid = RocneZD].Sum(Prijem)"), ShowInGrid(InGrid.Skryt), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "Prijem_a", "Príjem - A")>
    Public ReadOnly Property Prijem_a As Decimal
        Get
            Dim xp As Decimal

            ' Returns 0 without evaluating the alias when PocetZaznamovPrijmu is 0. The other
            ' guarded aliases below follow the same pattern, so a record with no Prijmy rows shows
            ' zeros instead of running the aggregate.
            If PocetZaznamovPrijmu = 0 Then
                Return 0
            Else
                xp = EvaluateAlias("Prijem_a")
            End If

            Return xp
        End Get
    End Property

    ''' <summary>
    ''' Sum of Prijem02 across the linked tPamRocneZDPrijmy rows. UhrnPrijmov adds only the part of
    ''' this total that exceeds 200, not the whole sum.
    ''' </summary>
    <PersistentAlias("[<tPamRocneZDPrijmy>][^.Oid = RocneZD].Sum(Prijem02)"), ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "Prijem02", "Prijem do 200")>
    Public ReadOnly Property Prijem02 As Decimal
        Get
            Dim xp As Decimal

            If PocetZaznamovPrijmu = 0 Then
                Return 0
            Else
                xp = EvaluateAlias("Prijem02")
            End If

            Return xp
        End Get
    End Property

    ''' <summary>
    ''' Sum of Prijem03 across the linked rows. UhrnPrijmov adds only the part of this total that
    ''' exceeds 2000.
    ''' </summary>
    <PersistentAlias("[<tPamRocneZDPrijmy>][^.Oid = RocneZD].Sum(Prijem03)"), ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "Prijem03", "Prijem do 2000")>
    Public ReadOnly Property Prijem03 As Decimal
        Get
            Dim xp As Decimal

            If PocetZaznamovPrijmu = 0 Then
                Return 0
            Else
                xp = EvaluateAlias("Prijem03")
            End If

            Return xp
        End Get
    End Property

    ''' <summary>
    ''' Sum of PrijemDohoda across the linked rows. No other expression in this class includes it,
    ''' so it does not flow into UhrnPrijmov or ZakladDane.
    ''' </summary>
    <PersistentAlias("[<tPamRocneZDPrijmy>][^.Oid = RocneZD].Sum(PrijemDohoda)"), ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PrijemDohoda", "Úhrn z dohôd")>
    Public ReadOnly Property PrijemDohoda As Decimal
        Get
            Dim xp As Decimal

            If PocetZaznamovPrijmu = 0 Then
                Return 0
            Else
                xp = EvaluateAlias("PrijemDohoda")
            End If

            Return xp
        End Get
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "Poistne", "Poistné")>
    Public ReadOnly Property Poistne As Decimal
        Get
            Dim dlPoistne As Decimal
            dlPoistne = 0
            ' Sums the Poistne field of tPamRocneZDPrijmy rows whose RocneZD has this Oid and
            ' whose Rok equals the application year minus one. It does not filter on this record's
            ' own Rok. The field and column names come from NameOf, so renaming these properties
            ' also changes the query.
            dlPoistne = Uow.Evaluate(GetType(tPamRocneZDPrijmy), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(Poistne))), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=?", "RocneZD", NameOf(Oid), NameOf(Rok)), Oid, CInt(Uow.AplikaciaData.ROT.AppRok.Rok) - 1))
            Return dlPoistne
        End Get
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "Socialne", "Sociálne poistenie")>
    Public ReadOnly Property Socialne As Decimal
        Get
            Dim dlSocialne As Decimal
            dlSocialne = 0
            ' Same query shape as Poistne, summing the Socialne field with the same year filter.
            dlSocialne = Uow.Evaluate(GetType(tPamRocneZDPrijmy), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(Socialne))), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=?", "RocneZD", NameOf(Oid), NameOf(Rok)), Oid, CInt(Uow.AplikaciaData.ROT.AppRok.Rok) - 1))
            Return dlSocialne
        End Get
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "Zdravotne", "Zdravotné poistenie")>
    Public ReadOnly Property Zdravotne As Decimal
        Get
            Dim dlZdravotne As Decimal
            dlZdravotne = 0
            ' Same query shape as Poistne, summing the Zdravotne field with the same year filter.
            dlZdravotne = Uow.Evaluate(GetType(tPamRocneZDPrijmy), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(Zdravotne))), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=?", "RocneZD", NameOf(Oid), NameOf(Rok)), Oid, CInt(Uow.AplikaciaData.ROT.AppRok.Rok) - 1))
            Return dlZdravotne
        End Get
    End Property

    ''' <summary>
    ''' UhrnPrijmov minus Poistne. Example: UhrnPrijmov 10050 and Poistne 1400 give 8650. The result
    ''' can be negative if Poistne exceeds the income.
    ''' </summary>
    <PersistentAlias("UhrnPrijmov-Poistne"), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "ZakladDane01", "Základ dane (01)"), ShowInGrid(InGrid.Zobraz)>
    Public ReadOnly Property ZakladDane01 As Decimal
        Get
            Return EvaluateAlias("ZakladDane01")
        End Get
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "SumaNaZdravotnika", "Suma na zdravotnika")>
    Public Property SumaNaZdravotnika As Decimal
        Get
            Return _sumaNaZdravotnika
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("SumaNaZdravotnika", _sumaNaZdravotnika, value)
        End Set
    End Property

    ''' <summary>
    ''' Adds the stored SumaNaZdravotnika to ZakladDane01. Example: 8650 + 300 = 8950.
    ''' StarobneDochSpor and NCZD both read this value.
    ''' </summary>
    <PersistentAlias("ZakladDane01+SumaNaZdravotnika"), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "ZakladDane", "Základ dane"), ShowInGrid(InGrid.Zobraz)>
    Public ReadOnly Property ZakladDane As Decimal
        Get
            Return EvaluateAlias("ZakladDane")
        End Get
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "NCZD", "NČZD")>
    Public ReadOnly Property NCZD As Decimal
        Get
            ' Delegates to DajNCZD on every read, passing the stored Rok, the computed ZakladDane
            ' and the Zamestnanec reference. Any change to the income rows or to SumaNaZdravotnika
            ' changes its input.
            Return DatoveFunkciePAM.DajNCZD(Rok, ZakladDane, Zamestnanec)
        End Get
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "ZnizenieNaDanovnika", "Znizenie dane na daňovníka")>
    Public Property ZnizenieNaDanovnika As Decimal
        Get
            Return _znizenieNaDanovnika
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("ZnizenieNaDanovnika", _znizenieNaDanovnika, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "UzamkniNaDanovnika", "Uzamknutie NČZD")>
    Public Property UzamkniNaDanovnika As Boolean
        Get
            Return _uzamkniNaDanovnika
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("UzamkniNaDanovnika", _uzamkniNaDanovnika, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "PrijemNaManzelku", "Príjem na maznželku(la)")>
    Public Property PrijemNaManzelku As Decimal
        Get
            Return _prijemNaManzelku
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PrijemNaManzelku", _prijemNaManzelku, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "PocetMesManzelOdpoc", "Poč.mes. príjem manželky(la)")>
    Public Property PocetMesManzelOdpoc As Decimal
        Get
            Return _pocetMesManzelOdpoc
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PocetMesManzelOdpoc", _pocetMesManzelOdpoc, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "ZnizenieNaManzelku", "Znizenie dane na manžela(ku)"), ShowInGrid(InGrid.Zobraz)>
    Public Property ZnizenieNaManzelku As Decimal
        Get
            Return _znizenieNaManzelku
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("ZnizenieNaManzelku", _znizenieNaManzelku, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Skryt), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "StarobneDochSpor", "Príspevky na SDS")>
    Public ReadOnly Property StarobneDochSpor As Decimal
        Get
            Dim dlSDS As Decimal
            dlSDS = 0
            ' Queries only when the application year minus one is before 2018; in every later year
            ' the property returns 0. The query repeats the Poistne filter and sums the
            ' StarobneDochSpor field.
            If CInt(Uow.AplikaciaData.ROT.AppRok.Rok) - 1 < 2018 Then
                dlSDS = Uow.Evaluate(GetType(tPamRocneZDPrijmy), CriteriaOperator.Parse(String.Format("Sum({0})", NameOf(StarobneDochSpor))), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=?", "RocneZD", NameOf(Oid), NameOf(Rok)), Oid, CInt(Uow.AplikaciaData.ROT.AppRok.Rok) - 1))
                ' Two percent of ZakladDane, rounded up to the next cent. Example: ZakladDane
                ' 5000.004 gives 10000.008, ceiling 10001, divided by 100 gives 100.01.
                Dim maxNazak As Decimal = Math.Ceiling(ZakladDane * 2) / 100

                ' Both caps apply only when this record's Rok is 2016. The sum is limited first to
                ' 102.96 and then to maxNazak, so the smaller of the two wins. For any other Rok
                ' the raw sum is returned unchanged.
                Select Case Rok
                    Case 2016
                        If dlSDS > 102.96D Then
                            dlSDS = 102.96D
                        End If

                        If dlSDS > maxNazak Then
                            dlSDS = maxNazak
                        End If
                End Select
            End If

            Return dlSDS
        End Get
    End Property

    ''' <summary>
    ''' Caps Dds at 180. Example: Dds 250 gives 180, and Dds 120 stays 120.
    ''' </summary>
    <PersistentAlias("iif(Dds>180,180,Dds)"), ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "DoplnkoveDochSpor", "Príspevky na DDS")>
    Public ReadOnly Property DoplnkoveDochSpor As Decimal
        Get
            Return EvaluateAlias("DoplnkoveDochSpor")
        End Get
    End Property

    ''' <summary>
    ''' Sum of DoplnkoveDochSpor across the linked rows, before the cap that DoplnkoveDochSpor
    ''' applies.
    ''' </summary>
    <PersistentAlias("[<tPamRocneZDPrijmy>][^.Oid = RocneZD].Sum(DoplnkoveDochSpor)"), ShowInGrid(InGrid.Skryt), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "Dds", "DDS")>
    Public ReadOnly Property Dds As Decimal
        Get
            Dim xp As Decimal

            If PocetZaznamovPrijmu = 0 Then
                Return 0
            Else
                xp = EvaluateAlias("Dds")
            End If

            Return xp
        End Get
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "KupelnaStarostlivost", "Prísp.na kúpeľ. starost.")>
    Public Property KupelnaStarostlivost As Decimal
        Get
            Return _kupelnaStarostlivost
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("KupelnaStarostlivost", _kupelnaStarostlivost, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "KupelnaStarostRodina", "Prísp.na kúp.star.rodina")>
    Public Property KupelnaStarostRodina As Decimal
        Get
            Return _kupelnaStarostRodina
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("KupelnaStarostRodina", _kupelnaStarostRodina, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "PrispevokNaByvanie", "Príspevok na bývanie")>
    Public ReadOnly Property PrispevokNaByvanie As Decimal
        Get
            Dim dlByvanie As Decimal
            dlByvanie = 0
            ' Sums the PlnenieNaUbytovanie field of the rows, using the same RocneZD and year
            ' filter as Poistne.
            dlByvanie = Uow.Evaluate(GetType(tPamRocneZDPrijmy), CriteriaOperator.Parse(String.Format("Sum({0})", "PlnenieNaUbytovanie")), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=?", "RocneZD", NameOf(Oid), NameOf(Rok)), Oid, CInt(Uow.AplikaciaData.ROT.AppRok.Rok) - 1))
            ' Caps the sum at 60. Example: 75 gives 60, and 40 stays 40.
            If dlByvanie > 60 Then
                dlByvanie = 60
            End If

            Return dlByvanie
        End Get
    End Property

    ''' <summary>
    ''' Adds the two stored reductions and the two stored KupelnaStarostlivost values to the three
    ''' computed amounts StarobneDochSpor, DoplnkoveDochSpor and PrispevokNaByvanie, so reading it
    ''' triggers their queries and caps.
    ''' </summary>
    <PersistentAlias("ZnizenieNaDanovnika+ZnizenieNaManzelku+StarobneDochSpor+DoplnkoveDochSpor+KupelnaStarostlivost+KupelnaStarostRodina+PrispevokNaByvanie"), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "ZnizenieDaneSpolu", "Zníženie zákl. dane spolu"), ShowInGrid(InGrid.Zobraz)>
    Public ReadOnly Property ZnizenieDaneSpolu As Decimal
        Get
            Return EvaluateAlias("ZnizenieDaneSpolu")
        End Get
    End Property

    <DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "ZdanitelnaMzda", "Zdaniteľná mzda"), ShowInGrid(InGrid.Zobraz)>
    Public Property ZdanitelnaMzda As Decimal
        Get
            Return _zdanitelnaMzda
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("ZdanitelnaMzda", _zdanitelnaMzda, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "Dan", "Daň")>
    Public Property Dan As Decimal
        Get
            Return _dan
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("Dan", _dan, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "ZakladDanePreZamPremiu", "Základ dane pre zam. prémiu")>
    Public Property ZakladDanePreZamPremiu As Decimal
        Get
            Return _zakladDanePreZamPremiu
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("ZakladDanePreZamPremiu", _zakladDanePreZamPremiu, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "PocetMesPreZamPremiu", "Počet mes. pre zam. prémiu")>
    Public Property PocetMesPreZamPremiu As Integer
        Get
            Return _pocetMesPreZamPremiu
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("PocetMesPreZamPremiu", _pocetMesPreZamPremiu, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "ZamestnaneckaPremia", "Zamestnanecká prémia")>
    Public Property ZamestnaneckaPremia As Decimal
        Get
            Return _zamestnaneckaPremia
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("ZamestnaneckaPremia", _zamestnaneckaPremia, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "ZamPremiaNesprVyplatena", "Zam. prémia nesprávne vypl.")>
    Public Property ZamPremiaNesprVyplatena As Decimal
        Get
            Return _zamPremiaNesprVyplatena
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("ZamPremiaNesprVyplatena", _zamPremiaNesprVyplatena, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "NarokNaDBonus", "Nárok na DB")>
    Public Property NarokNaDBonus As Decimal
        Get
            Return _narokNaDBonus
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("NarokNaDBonus", _narokNaDBonus, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "NarokNaDBonusZamok", "Nárok na DB zadaný ručne")>
    Public Property NarokNaDBonusZamok As Boolean
        Get
            Return _narokNaDBonusZamok
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("NarokNaDBonusZamok", _narokNaDBonusZamok, value)
        End Set
    End Property

    Public Property NarokNaDbPovodny As Decimal
        Get
            Return _narokNaDbPovodny
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("NarokNaDbPovodny", _narokNaDbPovodny, value)
        End Set
    End Property

    Public Property NarokNaDbNovy As Decimal
        Get
            Return _narokNaDbNovy
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("NarokNaDbNovy", _narokNaDbNovy, value)
        End Set
    End Property

    ''' <summary>
    ''' Sum of DanovyBonus across the linked rows, gated on PocetZaznamovPrijmu like the other
    ''' income sums.
    ''' </summary>
    <PersistentAlias("[<tPamRocneZDPrijmy>][^.Oid = RocneZD].Sum(DanovyBonus)"), ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "DBonusVyplateny", "DB priznaný a vyplatený")>
    Public ReadOnly Property DBonusVyplateny As Decimal
        Get
            Dim xp As Decimal

            If PocetZaznamovPrijmu = 0 Then
                Return 0
            Else
                xp = EvaluateAlias("DBonusVyplateny")
            End If

            Return xp
        End Get
    End Property

    ''' <summary>
    ''' For each row, adds the six fields DbJul through DbDecember, then sums those totals across
    ''' all rows. Example: two rows each with 50 in those six months give 2 × 300 = 600.
    ''' </summary>
    <PersistentAlias("[<tPamRocneZDPrijmy>][^.Oid = RocneZD].Sum(DbJul+DbAugust+DbSeptember+DbOktober+DbNovember+DbDecember)"), ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "VyplatenyDbNovy", "Vyplateny DB OD 07/2022")>
    Public ReadOnly Property VyplatenyDbNovy As Decimal
        Get
            Dim xp As Decimal

            If PocetZaznamovPrijmu = 0 Then
                Return 0
            Else
                xp = EvaluateAlias("VyplatenyDbNovy")
            End If

            Return xp
        End Get
    End Property

    ''' <summary>
    ''' Same as VyplatenyDbNovy but covers all twelve fields from DbJanuar to DbDecember for each
    ''' row.
    ''' </summary>
    <PersistentAlias("[<tPamRocneZDPrijmy>][^.Oid = RocneZD].Sum(DbJanuar+DbFebruar+DbMarec+DbApril+DbMaj+DbJun+DbJul+DbAugust+DbSeptember+DbOktober+DbNovember+DbDecember)"), ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "VyplatenyDbNovyCelyRok", "Vyplateny DB OD 07/2022")>
    Public ReadOnly Property VyplatenyDbNovyCelyRok As Decimal
        Get
            Dim xp As Decimal

            If PocetZaznamovPrijmu = 0 Then
                Return 0
            Else
                xp = EvaluateAlias("VyplatenyDbNovyCelyRok")
            End If

            Return xp
        End Get
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "DBonusNaVyplatenie", "DB na vyplatenie")>
    Public Property DBonusNaVyplatenie As Decimal
        Get
            Return _dBonusNaVyplatenie
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("DBonusNaVyplatenie", _dBonusNaVyplatenie, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "DBonusNaVyplZnizODan", "DB na vyplatenie zníž. o daň")>
    Public Property DBonusNaVyplZnizODan As Decimal
        Get
            Return _dBonusNaVyplZnizODan
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("DBonusNaVyplZnizODan", _dBonusNaVyplZnizODan, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "DBonusNaVybratie", "DB na vypbratie")>
    Public Property DBonusNaVybratie As Decimal
        Get
            Return _dBonusNaVybratie
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("DBonusNaVybratie", _dBonusNaVybratie, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "DanZnizenaODanBonus", "Dan znížená o DB")>
    Public Property DanZnizenaODanBonus As Double
        Get
            Return _danZnizenaODanBonus
        End Get
        Set(value As Double)
            SetPropertyValue(Of Double)("DanZnizenaODanBonus", _danZnizenaODanBonus, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "NarokNaBonusNaUroky", "Narok na bonus na zapl.úroky")>
    Public Property NarokNaBonusNaUroky As Double
        Get
            Return _narokNaBonusNaUroky
        End Get
        Set(value As Double)
            SetPropertyValue(Of Double)("NarokNaBonusNaUroky", _narokNaBonusNaUroky, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "BonusNaZaplUroky", "Bonus na zapl.úroky")>
    Public Property BonusNaZaplUroky As Double
        Get
            Return _bonusNaZaplUroky
        End Get
        Set(value As Double)
            SetPropertyValue(Of Double)("BonusNaZaplUroky", _bonusNaZaplUroky, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "DanZnizOBonusy", "Daň zníž.o bonusy")>
    Public Property DanZnizOBonusy As Double
        Get
            Return _danZnizOBonusy
        End Get
        Set(value As Double)
            SetPropertyValue(Of Double)("DanZnizOBonusy", _danZnizOBonusy, value)
        End Set
    End Property

    ''' <summary>
    ''' Sum of PreddavokDan across the linked rows.
    ''' </summary>
    <PersistentAlias("[<tPamRocneZDPrijmy>][^.Oid = RocneZD].Sum(PreddavokDan)"), ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "UhrnPreddavkovNaDan", "Úhrn preddavkov na daň")>
    Public ReadOnly Property UhrnPreddavkovNaDan As Decimal
        Get
            Dim xp As Decimal

            If PocetZaznamovPrijmu = 0 Then
                Return 0
            Else
                xp = EvaluateAlias("UhrnPreddavkovNaDan")
            End If

            Return xp
        End Get
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "NedoplatokDane", "Nedoplatok dane")>
    Public Property NedoplatokDane As Decimal
        Get
            Return _nedoplatokDane
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("NedoplatokDane", _nedoplatokDane, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "PreplatokDane", "Preplatok dane")>
    Public Property PreplatokDane As Decimal
        Get
            Return _preplatokDane
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("PreplatokDane", _preplatokDane, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "DanNaUhradu", "Daň na úhradu")>
    Public Property DanNaUhradu As Decimal
        Get
            Return _danNaUhradu
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("DanNaUhradu", _danNaUhradu, value)
        End Set
    End Property

    ''' <summary>
    ''' PreplatokDane minus DanNaUhradu, so a positive result comes from PreplatokDane and a
    ''' negative one from DanNaUhradu. Example: 120 − 0 = 120, and 0 − 45 = −45.
    ''' </summary>
    <PersistentAlias("PreplatokDane-DanNaUhradu"), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "VysledokRZD", "Výsledok RZD"), ShowInGrid(InGrid.Zobraz)>
    Public ReadOnly Property VysledokRZD As Decimal
        Get
            Return EvaluateAlias("VysledokRZD")
        End Get
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "DanovyPreplatok", "Daňový preplatok")>
    Public Property DanovyPreplatok As Decimal
        Get
            Return _danovyPreplatok
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("DanovyPreplatok", _danovyPreplatok, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "ZamtelVyberieSumu", "Zamestnávateľ vyberie sumu")>
    Public Property ZamtelVyberieSumu As Decimal
        Get
            Return _zamtelVyberieSumu
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("ZamtelVyberieSumu", _zamtelVyberieSumu, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "ZamtelVyplatiSumu", "Zamestnávateľ vyplatí sumu")>
    Public Property ZamtelVyplatiSumu As Decimal
        Get
            Return _zamtelVyplatiSumu
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)("ZamtelVyplatiSumu", _zamtelVyplatiSumu, value)
        End Set
    End Property

    ''' <summary>
    ''' Like Prijem_a but sums Prijem only from rows whose MojaOrganizacia is True, leaving out
    ''' income rows from other sources.
    ''' </summary>
    <PersistentAlias("[<tPamRocneZDPrijmy>][^.Oid = RocneZD And MojaOrganizacia = True].Sum(Prijem)"), ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamMzdyVypocet), "EcoSunDataRes", "PrijmyZamestnavatel", "Príjmy zamestnavatel")>
    Public ReadOnly Property PrijmyZamestnavatel As Decimal
        Get
            Dim xp As Decimal

            If PocetZaznamovPrijmu = 0 Then
                Return 0
            Else
                xp = EvaluateAlias("PrijmyZamestnavatel")
            End If

            Return xp
        End Get
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "PocetDeti", "Počet detí")>
    Public Property PocetDeti As Integer
        Get
            Return _pocetDeti
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("PocetDeti", _pocetDeti, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "PocetMesiacov", "Počet mesiacov")>
    Public ReadOnly Property PocetMesiacov As Integer
        Get
            ' Calls MesiaceDbCast5 each time the property is read. Besides returning the month
            ' count, that call can write PocetMesiacovDetiBonus and PocetDeti, so merely showing
            ' this column may mark the object as modified.
            Dim res As Integer = MesiaceDbCast5(Uow, Zamestnanec, Rok)

            Return res
        End Get
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "PocetMesiacovDetiBonus", "Počet mesiacov pre DB")>
    Public Property PocetMesiacovDetiBonus As Integer
        Get
            Return _pocetMesiacovDetiBonus
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("PocetMesiacovDetiBonus", _pocetMesiacovDetiBonus, value)
        End Set
    End Property

    ''' <summary>
    ''' The getter returns Prijmy.Count, the number of rows in the aggregated income collection, and
    ''' reading it loads that collection. Every guarded alias in this class checks this value before
    ''' evaluating.
    ''' </summary>
    <PersistentAlias("[<tPamRocneZDDeti>][^.Oid = RocneZD].Count()"), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "PocetZaznamovPrijmu", "Počet záznamov príjmu"), ShowInGrid(InGrid.Zrusit)>
    Public ReadOnly Property PocetZaznamovPrijmu As Integer
        Get
            Return Prijmy.Count
        End Get
    End Property

    ''' <summary>
    ''' Sums PocetMesiacovDetiBonus over the tPamRocneZDDeti rows. The gate checks the income-row
    ''' count, so a record with child rows but no Prijmy rows returns 0.
    ''' </summary>
    <PersistentAlias("[<tPamRocneZDDeti>][^.Oid = RocneZD].Sum(PocetMesiacovDetiBonus)"), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "PocetMesiacovDetiHlas", "PocetMesiacovDetiHlas"), ShowInGrid(InGrid.Zobraz)>
    Public ReadOnly Property PocetMesiacovDetiHlas As Decimal
        Get
            Dim xp As Decimal

            If PocetZaznamovPrijmu = 0 Then
                Return 0
            Else
                xp = EvaluateAlias("PocetMesiacovDetiHlas")
            End If

            Return xp
        End Get
    End Property

    ''' <summary>
    ''' Takes the Max of the OdoslanePotvrdenie flags over the rows and returns False when no income
    ''' rows exist.
    ''' </summary>
    <PersistentAlias("[<tPamRocneZDPrijmy>][^.Oid = RocneZD].Max(OdoslanePotvrdenie)"), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "OdoslPotvrdenie", "Odoslané potvrdenie"), ShowInGrid(InGrid.Zobraz)>
    Public ReadOnly Property OdoslPotvrdenie As Boolean
        Get
            If PocetZaznamovPrijmu = 0 Then
                Return False
            Else
                Return EvaluateAlias("OdoslPotvrdenie")
            End If

        End Get
    End Property

    <MemberDesignTimeVisibility(True)>
    <VisibleForReport>
    Public ReadOnly Property PeciatkaPodpis As Byte()
        Get
            ' Uses the current user's PodpisObrazok when both the user and the image are present.
            ' Otherwise it falls back to the global PeciatkaFirmy setting.
            If oAplikaciaData.AktualnyUzivatel IsNot Nothing Then
                If oAplikaciaData.AktualnyUzivatel.PodpisObrazok IsNot Nothing Then

                    Return oAplikaciaData.AktualnyUzivatel.PodpisObrazok
                End If
            End If
            ' The cast throws InvalidCastException if oAplikaciaData is not an
            ' AplikaciaDataEcosun.
            Return CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.PeciatkaFirmy
        End Get
    End Property

    <ShowInGrid(InGrid.Zobraz), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "Poukazuje2Percenta", "Poukazuje 2%")>
    Public Property Poukazuje2Percenta As Boolean
        Get
            Return _poukazuje2Percenta
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("Poukazuje2Percenta", _poukazuje2Percenta, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Aggregated association to tPamRocneZDPrijmy, which XPO treats as owned: the rows are deleted
    ''' with this record. All the income aliases above read through this link.
    ''' </summary>
    <Aggregated, DevExpress.Xpo.Association("RocneZD-RocneZDPrijmy", GetType(tPamRocneZDPrijmy)), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "Prijmy", "Príjmy")>
    Public ReadOnly Property Prijmy As XPCollectionSun
        Get
            Return CType(GetCollection("Prijmy"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Aggregated association to tPamRocneZDDeti through "RocneZD-RocneZDDetiBonus";
    ''' PocetMesiacovDetiHlas sums over these rows.
    ''' </summary>
    <Aggregated, DevExpress.Xpo.Association("RocneZD-RocneZDDetiBonus", GetType(tPamRocneZDDeti)), DXDisplayName(GetType(tPamRocneZD), "EcoSunDataRes", "DetiDB", "Deti pre RZD")>
    Public ReadOnly Property DetiDB As XPCollectionSun
        Get
            Return CType(GetCollection("DetiDB"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Counts child-months within in_Rok for the employee's Rodina entries of type Dieťa and
    ''' returns the total. Each month a child's bonus range covers adds one, so two children
    ''' covering all of March add 2. It also counts children with a range and may fill
    ''' PocetMesiacovDetiBonus and PocetDeti. in_Zamestnanec must not be Nothing, because its Oid is
    ''' read without a check.
    ''' </summary>
    Public Function MesiaceDbCast5(in_Uow As UnitOfWorkSun, in_Zamestnanec As tPamKmen, in_Rok As Integer) As Integer
        Dim lrUow As UnitOfWorkEcoSun = Nothing
        ' Reuses the given unit of work when in_Rok matches the application year; the cast throws
        ' if it is not a UnitOfWorkEcoSun. For any other year it builds a unit of work for that
        ' year, so the employee and family data come from that year's data.
        If CInt(in_Uow.AplikaciaData.ROT.AppRok.Rok) = in_Rok Then
            lrUow = CType(in_Uow, UnitOfWorkEcoSun)
        Else
            lrUow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(in_Uow.AplikaciaData, in_Rok, Fw.Base.eAplikaciaTyp.PAM, "1")
        End If

        Dim sumaMesiacov As Integer = 0
        Dim zam As tPamKmen = Nothing
        ' Looks up the employee again by Oid inside lrUow, so the family rows iterated below
        ' belong to the chosen year's unit of work, not the caller's.
        zam = CType(lrUow.FindObject(GetType(tPamKmen), New BinaryOperator($"{NameOf(tPamKmen.Oid)}", in_Zamestnanec.Oid)), tPamKmen)
        ' Returns 0 if the employee is missing in that unit of work, or if the passed employee's
        ' own Rodina is empty. Note that the second check reads in_Zamestnanec, not the object
        ' just found.
        If zam Is Nothing OrElse in_Zamestnanec.Rodina.Count = 0 Then Return sumaMesiacov

        ' One counter per month, with index 0 for January. The loop below sets every slot to 0
        ' before counting, so the literal values do not matter.
        Dim mesiace = {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12}
        For i = 0 To 11 Step 1
            mesiace(i) = 0
        Next
        ' Bounds of the calendar year in_Rok, used to clip each child's bonus range.
        Dim DatumOd As Date = New Date(in_Rok, 1, 1).Date
        Dim DatumDo As Date = New Date(in_Rok, 12, 31).Date
        Dim nasielSa As Integer = 0

        For Each rodina As tPamRodina In zam.Rodina
            Dim MesiacOd As Integer = 0
            Dim MesiacDo As Integer = 0

            ' Only rows of type Dieťa set MesiacOd and MesiacDo. Other rows leave both at 0 and
            ' are skipped by the check further down.
            If rodina.TypOsoby = enumTypOsoby.Dieťa Then
                ' Dieta
                If rodina.BonusOd > DatumDo Then Continue For
                ' Skips children whose bonus starts after the year or ends before it. In VB, a
                ' Date compared with Nothing tests for the default Date value, so an unset BonusDo
                ' skips this check.
                If rodina.BonusDo <> Nothing AndAlso rodina.BonusDo < DatumOd Then Continue For
                ' Skips a child when both BonusOd and BonusDo are unset.
                If rodina.BonusDo = Nothing AndAlso rodina.BonusOd = Nothing Then Continue For
                ' A start before January 1 counts from January. An unset BonusOd holds the default
                ' Date, which is also before January 1, so it counts from January too.
                If rodina.BonusOd < DatumOd Then
                    MesiacOd = 1
                Else
                    MesiacOd = rodina.BonusOd.Month
                End If

                ' An unset end date or one after December 31 counts through December. Example:
                ' BonusOd 15 March and no BonusDo in the same year gives months 3 to 12, which is
                ' 10 months.
                If rodina.BonusDo = Nothing OrElse rodina.BonusDo > DatumDo Then
                    MesiacDo = 12
                Else
                    MesiacDo = rodina.BonusDo.Month
                End If
            End If

            ' Adds one to each month from MesiacOd to MesiacDo and counts the child in nasielSa.
            ' If BonusDo falls in an earlier month than BonusOd, the loop adds nothing but the
            ' child is still counted.
            If MesiacOd > 0 AndAlso MesiacDo > 0 Then
                For k = MesiacOd To MesiacDo Step 1
                    mesiace(k - 1) += 1
                Next
                nasielSa = nasielSa + 1
            End If
        Next

        ' Total child-months. Example: one child from March (10) plus one child covering the whole
        ' year (12) gives 22.
        For j = 0 To 11 Step 1
            sumaMesiacov += mesiace(j)
        Next

        ' Writes back only into zero or empty fields: PocetMesiacovDetiBonus takes a non-zero
        ' total, and PocetDeti takes the number of children counted. Values already entered are
        ' never overwritten here.
        If PocetMesiacovDetiBonus = 0 AndAlso sumaMesiacov <> 0 Then PocetMesiacovDetiBonus = sumaMesiacov
        If PocetDeti = 0 Then PocetDeti = nasielSa
        Return sumaMesiacov
    End Function

End Class
