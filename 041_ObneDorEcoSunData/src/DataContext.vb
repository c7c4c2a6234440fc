' Declares two XPO business classes that share one property pattern. Every property returns a
' private backing field and writes it through the base SetPropertyValue, which receives the
' property name with each assignment. tTlacakSaldoSumarnaStatistika is a row that is never stored.
' It carries report header text, an as-of date and a due date, days past due, amounts split into
' lateness bands, and five captions for the band columns. tNastaveniaJuGlobal is a stored settings
' record. It holds three accounting document kinds and several switches that its descriptions tie
' to the cash book and to SEPA import. Captions come from the EcoSunDataRes resources, keyed
' through the type named in each DXDisplayName; the inline Slovak text is the fallback.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports linq2db
Imports DevExpress.Office.Model
Imports DevExpress.Office.History
Imports DevExpress.XtraRichEdit.Model
Imports ObneDor.Fw.Security
Imports ObneDor.EcoSun.Formulare
Imports ObneDor.EcoSun.Faktury
Imports FinstatApi
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils
Imports System.Runtime
Imports DevExpress.CodeParser
Imports System.Web
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.CodeParser.Diagnostics
Imports DevExpress.Diagram.Core
Imports ObneDor.EcoSun.Dbf
Imports ObneDor.EcoSun.Xml
Imports DevExpress.DirectX.NativeInterop.Direct2D
Imports System.Net.NetworkInformation

''' <summary>
''' NonPersistent tells XPO not to map this class to a database table, so instances live only in
''' their unit of work and serve as rows for a printout. The two Aplikacia attributes make it
''' available to both application kinds.
''' </summary>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik), Aplikacia(eAplikaciaTyp.EcoSun), Aplikacia(eAplikaciaTyp.EcoSunPenaznyDennik), NazovTabulky("Pracovná tabuľka pre tlač Saldo sumárnej štatistiky",
  "Pracovná tabuľka pre tlač Saldo sumárnej štatistiky"), NonPersistent>
Public Class tTlacakSaldoSumarnaStatistika
    Inherits XPObjectObneDor

    ''' <summary>
    ''' Agenda list text shown in the report header; its Size attribute below allows up to 350
    ''' characters.
    ''' </summary>
    Private _zoznamAgiendText As String
    Private _organizaciaNazov As String
    Private _kDatumu As Date
    Private _datumSplatnosti As Date
    ''' <summary>
    ''' Stored as Long. Nothing in this class limits its sign or range, and nothing derives it from
    ''' KDatumu and DatumSplatnosti; callers must fill it consistently.
    ''' </summary>
    Private _dniPoSplatnosti As Long
    ''' <summary>
    ''' Predpis is the prescribed amount. The following Decimal fields hold its parts by lateness
    ''' band, as the captions show, and this class never checks that the parts add up to Predpis.
    ''' </summary>
    Private _predpis As Decimal
    Private _doSplatnosti As Decimal
    Private _doHranica1 As Decimal
    Private _doHranica2 As Decimal
    Private _doHranica3 As Decimal
    Private _doHranica4 As Decimal
    Private _nadHranica3 As Decimal
    ''' <summary>
    ''' Text of the delay threshold, limited to 25 characters by the Size attribute on its property.
    ''' </summary>
    Private _hranicaOmesk As String
    ''' <summary>
    ''' Header texts for the five band columns of the printout; each property limits its text to 20
    ''' characters and is shown in the grid.
    ''' </summary>
    Private _nazovStlpca1 As String
    Private _nazovStlpca2 As String
    Private _nazovStlpca3 As String
    Private _nazovStlpca4 As String
    Private _nazovStlpca5 As String

    ''' <summary>
    ''' The unit of work passed in owns the new object, and every SetPropertyValue change is tracked
    ''' in that session.
    ''' </summary>
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Size sets the XPO column length metadata, and ShowInGrid marks the member for grid display.
    ''' The display name is looked up under tTlacakSaldo, so that type's resources supply the
    ''' caption.
    ''' </summary>
    <DevExpress.Xpo.Size(350)>
    <ShowInGrid(InGrid.Ano),
DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "ZoznamAgiendText", "Zoznam agiend")>
    Public Property ZoznamAgiendText As String
        Get
            Return _zoznamAgiendText
        End Get
        Set(value As String)
            ' SetPropertyValue assigns the field by reference and raises the change notification
            ' under the given name. That string must match the property name exactly, or bindings
            ' and listeners see a different member change.
            MyBase.SetPropertyValue(Of String)("ZoznamAgiendText", _zoznamAgiendText, value)
        End Set
    End Property

    <Size(150)>
    <ShowInGrid(InGrid.Ano),
     DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "OrganizaciaNazov", "Názov organizácie")>
    Public Property OrganizaciaNazov As String
        Get
            Return _organizaciaNazov
        End Get
        Set(value As String)
            MyBase.SetPropertyValue(Of String)("OrganizaciaNazov", _organizaciaNazov, value)
        End Set
    End Property

    ''' <summary>
    ''' As-of date of the statistics, used as a report parameter rather than computed here.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "KDatumu", "K dátumu")>
    Public Property KDatumu As Date
        Get
            Return _kDatumu
        End Get
        Set(value As Date)
            MyBase.SetPropertyValue(Of Date)("KDatumu", _kDatumu, value)
        End Set
    End Property


    ''' <summary>
    ''' Indexed asks XPO for an index on this member. The class is NonPersistent, so the attribute
    ''' only has effect if the metadata is used elsewhere.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "DatumSplatnosti", "Dátum splatnosti")>
    <Indexed>
    Public Property DatumSplatnosti As Date
        Get
            Return _datumSplatnosti
        End Get
        Set(value As Date)
            MyBase.SetPropertyValue(Of Date)("DatumSplatnosti", _datumSplatnosti, value)
        End Set
    End Property

    <DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "DniPoSplatnosti", "Dni po splatnosti")>
    Public Property DniPoSplatnosti As Long
        Get
            Return _dniPoSplatnosti
        End Get
        Set(value As Long)
            MyBase.SetPropertyValue(Of Long)("DniPoSplatnosti", _dniPoSplatnosti, value)
        End Set
    End Property

    ''' <summary>
    ''' Total prescribed amount for the row; the band amounts below are set independently of it.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "Predpis", "Predpis")>
    Public Property Predpis As Decimal
        Get
            Return _predpis
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("Predpis", _predpis, value)
        End Set
    End Property

    ''' <summary>
    ''' Part of the amount that is not yet due according to its caption.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "DoSplatnosti", "Do splatnosti")>
    Public Property DoSplatnosti As Decimal
        Get
            Return _doSplatnosti
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("DoSplatnosti", _doSplatnosti, value)
        End Set
    End Property

    ''' <summary>
    ''' The four DoHranica amounts take their captions from "Do HranicaN dní". The day limits behind
    ''' them are not held in this class; the printout's headers come from NazovStlpca1 to
    ''' NazovStlpca5.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "DoHranica1", "Do Hranica1 dní")>
    Public Property DoHranica1 As Decimal
        Get
            Return _doHranica1
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("DoHranica1", _doHranica1, value)
        End Set
    End Property
    <DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "DoHranica2", "Do Hranica2 dní")>
    Public Property DoHranica2 As Decimal
        Get
            Return _doHranica2
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("DoHranica2", _doHranica2, value)
        End Set
    End Property

    <DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "DoHranica3", "Do Hranica3 dní")>
    Public Property DoHranica3 As Decimal
        Get
            Return _doHranica3
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("DoHranica3", _doHranica3, value)
        End Set
    End Property

    <DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "DoHranica4", "Do Hranica4 dní")>
    Public Property DoHranica4 As Decimal
        Get
            Return _doHranica4
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("DoHranica4", _doHranica4, value)
        End Set
    End Property

    ''' <summary>
    ''' Captioned as the amount beyond the third threshold; it is stored separately from DoHranica4,
    ''' and this class keeps no relation between them.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "NadHranica3", "Nad Hranica3 dní")>
    Public Property NadHranica3 As Decimal
        Get
            Return _nadHranica3
        End Get
        Set(value As Decimal)
            MyBase.SetPropertyValue(Of Decimal)("NadHranica3", _nadHranica3, value)
        End Set
    End Property

    ''' <summary>
    ''' Threshold text for the report, stored as free text of at most 25 characters rather than as a
    ''' number.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "HranicaOmesk", "Hranica omeškania")>
    <Size(25)>
    Public Property HranicaOmesk As String
        Get
            Return _hranicaOmesk
        End Get
        Set(value As String)
            MyBase.SetPropertyValue(Of String)("HranicaOmesk", _hranicaOmesk, value)
        End Set
    End Property

    ''' <summary>
    ''' The five caption properties let the caller label the band columns at print time, so headers
    ''' can follow whatever day limits were used to fill the amounts.
    ''' </summary>
    <ShowInGrid(InGrid.Ano),
DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "NazovStlpca1", "Názov stĺpca 1")>
    <Size(20)>
    Public Property NazovStlpca1 As String
        Get
            Return _nazovStlpca1
        End Get
        Set(value As String)
            MyBase.SetPropertyValue(Of String)("NazovStlpca1", _nazovStlpca1, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Ano),
DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "NazovStlpca2", "Názov stĺpca 2")>
    <Size(20)>
    Public Property NazovStlpca2 As String
        Get
            Return _nazovStlpca2
        End Get
        Set(value As String)
            MyBase.SetPropertyValue(Of String)("NazovStlpca2", _nazovStlpca2, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Ano),
DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "NazovStlpca3", "Názov stĺpca 3")>
    <Size(20)>
    Public Property NazovStlpca3 As String
        Get
            Return _nazovStlpca3
        End Get
        Set(value As String)
            MyBase.SetPropertyValue(Of String)("NazovStlpca3", _nazovStlpca3, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Ano),
DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "NazovStlpca4", "Názov stĺpca 4")>
    <Size(20)>
    Public Property NazovStlpca4 As String
        Get
            Return _nazovStlpca4
        End Get
        Set(value As String)
            MyBase.SetPropertyValue(Of String)("NazovStlpca4", _nazovStlpca4, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Ano),
DXDisplayName(GetType(tTlacakSaldo), "EcoSunDataRes", "NazovStlpca5", "Názov stĺpca 5")>
    <Size(20)>
    Public Property NazovStlpca5 As String
        Get
            Return _nazovStlpca5
        End Get
        Set(value As String)
            MyBase.SetPropertyValue(Of String)("NazovStlpca5", _nazovStlpca5, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string, so wherever the base class uses LogString this row adds no text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class

''' <summary>
''' A persistent settings record for the EcoSunJu application, stored under the table name
''' NastaveniaPuGlobal. It is classified as a header-book code list, and ZachovatPriCisteni is set
''' to Ano.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSunJu),
 TypTabulky(TypTabulkyAttribute.Ciselnik.CiselnikHeaderKniha),
 NazovTabulky("NastaveniaPuGlobal", "NastaveniaPuGlobal"),
ZachovatPriCisteni(eZachovat.Ano)>
Public Class tNastaveniaJuGlobal

    Inherits XpoEcoSun

    ''' <summary>
    ''' References to tDruhUctDokladu records chosen as the document kinds for the closing batch,
    ''' the opening batch and the asset entries; each may be Nothing until set.
    ''' </summary>
    Private _druhDokladuUzatvDavka As tDruhUctDokladu
    Private _druhDokladuOtvDavka As tDruhUctDokladu
    Private _DruhDokladuPohybMajetok As tDruhUctDokladu
    Private _koeficientUseknutNaStotiny As Boolean
    Private _Odstranit0zVS As Boolean
    Private _sledovatHS As Boolean
    Private _pokladnaPamatatPoslednyDatum As Boolean
    Private _prenasatPohybDoPoznamky As Boolean
    Private _povolitOpravuDphPriUhrade As Boolean
    ''' <summary>
    ''' Selector for the SEPA date; a new object starts at 0 because Integer defaults to zero.
    ''' </summary>
    Private _nastavitDatumSEPA As Integer

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Holding the object reference, rather than a key, lets XPO load and save the related
    ''' tDruhUctDokladu through the session.
    ''' </summary>
    Public Property DruhDokladuUzatvDavka As tDruhUctDokladu
        Get
            Return _druhDokladuUzatvDavka
        End Get
        Set(value As tDruhUctDokladu)
            MyBase.SetPropertyValue(Of tDruhUctDokladu)("DruhDokladuUzatvDavka", _druhDokladuUzatvDavka, value)
        End Set
    End Property
    Public Property DruhDokladuOtvDavka As tDruhUctDokladu
        Get
            Return _druhDokladuOtvDavka
        End Get
        Set(value As tDruhUctDokladu)
            MyBase.SetPropertyValue(Of tDruhUctDokladu)("DruhDokladuOtvDavka", _druhDokladuOtvDavka, value)
        End Set
    End Property
    ''' <summary>
    ''' The backing field has a different name, but XPO and change notifications use only the
    ''' property name passed to SetPropertyValue, so renaming the field changes nothing outside this
    ''' class.
    ''' </summary>
    Public Property DruhDokladuOdpisyMajetok As tDruhUctDokladu
        Get
            Return _DruhDokladuPohybMajetok
        End Get
        Set(value As tDruhUctDokladu)
            MyBase.SetPropertyValue(Of tDruhUctDokladu)("DruhDokladuOdpisyMajetok", _DruhDokladuPohybMajetok, value)
        End Set
    End Property
    Public Property KoeficientUseknutNaStotiny As Boolean
        Get
            Return _koeficientUseknutNaStotiny
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue(Of Boolean)("KoeficientUseknutNaStotiny", _koeficientUseknutNaStotiny, value)
        End Set
    End Property


    ''' <summary>
    ''' The caption and description here are resolved through tNastaveniaPuGlobal rather than this
    ''' class. The Description attribute supplies the tooltip text about stripping leading zeros
    ''' from the variable symbol for bank matching.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaPuGlobal), "EcoSunDataRes", "Odstranit0zVS", "Odstrániť nuly z VS"),
        System.ComponentModel.Description("Odstrániť začiatočné nuly z VS pre párovanie s bankovým výpisom.")>
    Public Property Odstranit0zVS As Boolean
        Get
            Return _Odstranit0zVS
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue(Of Boolean)("Odstranit0zVS", _Odstranit0zVS, value)
        End Set
    End Property

    Public Property SledovatHS As Boolean
        Get
            Return _sledovatHS
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue(Of Boolean)("SledovatHS", _sledovatHS, value)
        End Set
    End Property


    ''' <summary>
    ''' When on, a new cash document is offered the date of the last one entered, as the description
    ''' states; the flag itself only stores the choice.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaPuGlobal), "EcoSunDataRes", "PokladnaPamatatPoslednyDatum", "Ponúkať dátum z posledného pokladničného dokladu"),
        System.ComponentModel.Description("Na novom pokladničnom doklade ponúkať dátum z posledne zadaného pokladničného dokladu")>
    Public Property PokladnaPamatatPoslednyDatum As Boolean
        Get
            Return _pokladnaPamatatPoslednyDatum
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue(Of Boolean)("PokladnaPamatatPoslednyDatum", _pokladnaPamatatPoslednyDatum, value)
        End Set
    End Property

    ''' <summary>
    ''' The resource lookup for this and the following captions is keyed to tNastaveniaJuGlobal.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaJuGlobal), "EcoSunDataRes", "PrenasatPohybDoPoznamky", "V peňažnom denníku prenášať text pohybu do poznámky"),
Description("Pri výbere pohybu v peňažnom denníku, sa prenesie text pohybu do poznámky.")>
    Public Property PrenasatPohybDoPoznamky As Boolean
        Get
            Return _prenasatPohybDoPoznamky
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue(Of Boolean)("PrenasatPohybDoPoznamky", _prenasatPohybDoPoznamky, value)
        End Set
    End Property

    ''' <summary>
    ''' Allows VAT to be adjusted on a payment that is linked to the account balance, according to
    ''' its description; it is off by default.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaJuGlobal), "EcoSunDataRes", "PovolitOpravuDphPriUhrade", "V peňažnom denníku umožniť povoliť úpravu DPH pri úhrade"),
Description("V peňažnom denníku umožniť povoliť úpravu DPH pri úhrade naviazanej na saldo.")>
    Public Property PovolitOpravuDphPriUhrade As Boolean
        Get
            Return _povolitOpravuDphPriUhrade
        End Get
        Set(value As Boolean)
            MyBase.SetPropertyValue(Of Boolean)("PovolitOpravuDphPriUhrade", _povolitOpravuDphPriUhrade, value)
        End Set
    End Property

    ''' <summary>
    ''' Per its caption, 1 selects BookgDt and 2 selects ValDt, the booking date and value date
    ''' elements of an ISO 20022 bank statement. The meaning of 0 and of other values is not defined
    ''' by this class.
    ''' </summary>
    <DXDisplayName(GetType(tNastaveniaJuGlobal), "EcoSunDataRes", "NastavitDatumSEPA", "Nastaviť dátum SEPA: 1-BookgDt, 2-ValDt"),
     Description("Nastaviť dátum SEPA pre importe ")>
    Public Property NastavitDatumSEPA As Integer
        Get
            Return _nastavitDatumSEPA
        End Get
        Set(value As Integer)
            MyBase.SetPropertyValue(Of Integer)("NastavitDatumSEPA", _nastavitDatumSEPA, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string, so this settings record adds no log text through the base
    ''' LogString.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
