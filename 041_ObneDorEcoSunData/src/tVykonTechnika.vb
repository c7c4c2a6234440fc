' Defines the data objects for technicians' work records: a header object holding a date range,
' per-day work rows and stored summary rows. Both child kinds link back to the header through
' named XPO associations, and the header's collections are marked aggregated, so the children
' belong to it. Each per-day row works out two display texts from its equipment kind and whichever
' classification reference fits that kind. A separate non-persistent class carries summary values
' for a report, and a small shared entry point hands equipment code-list import to another module.
Imports DevExpress.Xpo
Imports DevExpress.Printing.Core.PdfExport.Metafile
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Web
Imports FinstatApi
Imports System.ComponentModel
Imports ObneDor.Fw.Base.eAplikaciaTyp
Imports LinqToDB

''' <summary>
''' Header object for one technician work record between DatumOd and DatumDo. It owns its per-day
''' rows and summary rows through the two aggregated collections below.
''' </summary>
<Aplikacia(eAplikaciaTyp.VytvaryVykony)>
<NazovTabulky("Výkon technika", "Výkony technikov")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tVykonTechnika
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared, so one value applies to every instance of the class, and NonPersistent keeps it out
    ''' of the database mapping. It holds form types by Type rather than as instances.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type

    ''' <summary>
    ''' The constructor takes the application's unit of work, so the object is created inside that
    ''' session and saved with it.
    ''' </summary>
    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


    <DXDisplayName(GetType(tVykonTechnikaPoDnoch), "EcoSunDataRes", "DatumOd", "Dátum od")>
    <ShowInGrid(InGrid.Ano)>
    Property DatumOd As DateTime

    <DXDisplayName(GetType(tVykonTechnikaPoDnoch), "EcoSunDataRes", "DatumDo", "Dátum do")>
    <ShowInGrid(InGrid.Ano)>
    Property DatumDo As DateTime

    ''' <summary>
    ''' Returns an empty string, so these records give no text of their own to whatever reads
    ''' LogString.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' The association name must match the one on tVykonTechnikaPoDnoch.VykonTechnika exactly, or
    ''' XPO cannot pair the two ends. Aggregated makes the day rows part of the header, so XPO
    ''' deletes them together with it.
    ''' </summary>
    <DXDisplayName(GetType(tVykonTechnika), "EcoSunDataRes", "PracePoDnoch", "Práce po dňoch")>
    <Association("VykonTechnika-PracePoDnoch", GetType(tVykonTechnikaPoDnoch))>
    <Aggregated()>
    ReadOnly Property PracePoDnoch As XPCollectionSun
        Get
            ' XPO builds the associated collection from the property name. The cast assumes the
            ' session's collection type is XPCollectionSun.
            Return CType(GetCollection(NameOf(PracePoDnoch)), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Paired with tVykonTechnikaSumare.VykonTechnika under the name "VykonTechnika-SumarePrace".
    ''' The summary rows are aggregated in the same way as the day rows.
    ''' </summary>
    <DXDisplayName(GetType(tVykonTechnika), "EcoSunDataRes", "SumarePrace", "Sumáre práce")>
    <Association("VykonTechnika-SumarePrace", GetType(tVykonTechnikaSumare))>
    <Aggregated ()>
    ReadOnly Property SumarePrace As XPCollectionSun
        Get
            Return CType(GetCollection(NameOf(SumarePrace)), XPCollectionSun)
        End Get
    End Property

End Class
''' <summary>
''' One row per day of a technician's work: who did it, for which organization, site and device,
''' what kind of work and how many pieces were inspected. It also stores hour totals and rates,
''' which this class keeps but does not compute.
''' </summary>
<Aplikacia(eAplikaciaTyp.VytvaryVykony)>
<NazovTabulky("Výkon technika po dňoch", "Výkony technikov po dňoch")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tVykonTechnikaPoDnoch
    Inherits XpoEcoSun

    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <DXDisplayName(GetType(tVykonTechnikaPoDnoch), "EcoSunDataRes", "Vykonal", "Zamestnanec")>
    Public Property Vykonal As tOsoba

    <DXDisplayName(GetType(tVykonTechnikaPoDnoch), "EcoSunDataRes", "Organizacia", "Organizácia")>
    Public Property Organizacia As tOrganizacia

    <DXDisplayName(GetType(tVykonTechnikaPoDnoch), "EcoSunDataRes", "Prevadzka", "Prevádzka")>
    Public Property Prevadzka As tPrevadzka


    <DXDisplayName(GetType(tVykonTechnikaPoDnoch), "EcoSunDataRes", "Zariadenie", "Zariadenie")>
    Public Property Zariadenie As tZariadenie

    ''' <summary>
    ''' Chooses which classification reference DruhZariadeniaText reads, and which plural heading
    ''' DruhVtzText returns.
    ''' </summary>
    <DXDisplayName(GetType(tVykonTechnikaPoDnoch), "EcoSunDataRes", "DruhVtz", "Druh VTZ")>
    <Persistent()>
    <ShowInGrid(InGrid.Nie)>
    Property DruhVtz As EnumDruhVTZ

    ''' <summary>
    ''' Computed on each read and never stored; it turns DruhVtz into an upper-case plural group
    ''' heading.
    ''' </summary>
    <DXDisplayName(GetType(tVykonTechnikaPoDnoch), "EcoSunDataRes", "DruhVtzText", "Druh VTZ - množné číslo")>
    <ShowInGrid(InGrid.Nie)>
    <MemberDesignTimeVisibility()>
    <NonPersistent>
    ReadOnly Property DruhVtzText As String
        Get
            Dim lret As String

            ' Each enum value gets a fixed heading. For example, Hydrant gives "HYDRANTY" and
            ' Uzavery gives "POŽIARNE UZÁVERY".
            Select Case DruhVtz
                Case EnumDruhVTZ.Dráha
                    lret = "ZARIADENIA DRÁHY"
                Case EnumDruhVTZ.Elektrické
                    lret = "ELEKTRICKÉ ZARIADENIA"
                Case EnumDruhVTZ.Hydrant
                    lret = "HYDRANTY"
                Case EnumDruhVTZ.Nezaradené
                    lret = "NEZARADENÉ ZARIADENIA"
                Case EnumDruhVTZ.PHP
                    lret = "PHP ZARIADENIA"
                Case EnumDruhVTZ.Plynové
                    lret = "PLYNOVÉ ZARIADENIA"
                Case EnumDruhVTZ.Tlakové
                    lret = "TLAKOVÉ ZARIADENIA"
                Case EnumDruhVTZ.Uzavery
                    lret = "POŽIARNE UZÁVERY"
                Case EnumDruhVTZ.Nadrz
                    lret = "POŽIARNA NÁDRŽ"
                Case EnumDruhVTZ.Zdvíhacie
                    lret = "ZDVÍHACIE ZARIADENIA"
                ' Any value not listed above gets the same text as Nezaradené, so the property
                ' never returns an empty or null string.
                Case Else
                    lret = "NEZARADENÉ ZARIADENIA"
            End Select

            Return lret
        End Get
    End Property

    ''' <summary>
    ''' Read only when DruhVtz is Elektrické, where its enum member name becomes the device-kind
    ''' text.
    ''' </summary>
    Property TypZariadeniaElektricke As EnumTypCiselnika
    <Persistent>
    <DXDisplayName(GetType(tVykonTechnikaPoDnoch), "EcoSunDataRes", "DruhZariadeniaUzaver", "Druh zariadenia")>
    <ShowInGrid(InGrid.Ano)>
    Property DruhZariadeniaUzaver As tDruhZariadeniaUzavery

    <Persistent>
    <DXDisplayName(GetType(tVykonTechnikaPoDnoch), "EcoSunDataRes", "DruhZariadenia", "Druh zariadenia")>
    <ShowInGrid(InGrid.Ano)>
    Property DruhZariadenia As tDruhZariadenia

    <Persistent>
    <DXDisplayName(GetType(tVykonTechnikaPoDnoch), "EcoSunDataRes", "Skupina", "Skupina")>
    <ShowInGrid(InGrid.Ano)>
    Property Skupina As tSkupinaVtz

    ''' <summary>
    ''' Computed text naming the device kind. Its source depends on DruhVtz: the group code from
    ''' Skupina for most kinds, the enum name for electrical devices, and Popis of DruhZariadenia or
    ''' DruhZariadeniaUzaver for PHP and closures.
    ''' </summary>
    <DXDisplayName(GetType(tVykonTechnikaPoDnoch), "EcoSunDataRes", "DruhZariadeniaText", "Druh zariadenia")>
    <ShowInGrid(InGrid.Nie)>
    <MemberDesignTimeVisibility()>
    <NonPersistent>
    ReadOnly Property DruhZariadeniaText As String
        Get
            ' Starts as an empty string. A DruhVtz value with no Case below, such as Nadrz,
            ' returns this empty text.
            Dim lret = String.Empty

            Select Case DruhVtz
                Case EnumDruhVTZ.Dráha
                    ' Skupina is read without a null check here and in the other Skupina cases, so
                    ' it must be set whenever DruhVtz selects one of them. If it is not, the
                    ' getter throws NullReferenceException.
                    lret = Skupina.SkupinaKod
                Case EnumDruhVTZ.Elektrické
                    ' ToString on an enum gives the member name, not a localized caption.
                    lret = TypZariadeniaElektricke.ToString
                Case EnumDruhVTZ.Hydrant
                    lret = Skupina.SkupinaKod
                Case EnumDruhVTZ.Nezaradené
                    lret = Skupina.SkupinaKod
                Case EnumDruhVTZ.PHP
                    ' For PHP rows DruhZariadenia must be set, because Popis is read directly.
                    lret = DruhZariadenia.Popis
                Case EnumDruhVTZ.Plynové
                    lret = Skupina.SkupinaKod
                Case EnumDruhVTZ.Tlakové
                    lret = Skupina.SkupinaKod
                Case EnumDruhVTZ.Uzavery
                    ' The null-conditional operator makes this case return Nothing, not an error,
                    ' when no closure kind is assigned.
                    lret = DruhZariadeniaUzaver?.Popis
                Case EnumDruhVTZ.Zdvíhacie
                    lret = Skupina.SkupinaKod
            End Select

            Return lret
        End Get
    End Property

    <DXDisplayName(GetType(tVykonTechnikaPoDnoch), "EcoSunDataRes", "Datum", "Dátum")>
    <ShowInGrid(InGrid.Ano)>
    Property Datum As DateTime

    <DXDisplayName(GetType(tVykonTechnikaPoDnoch), "EcoSunDataRes", "DatumText", "Dátum v textovej podobe")>
    <ShowInGrid(InGrid.Ano)>
    Property DatumText As String

    <DXDisplayName(GetType(tVykonTechnikaPoDnoch), "EcoSunDataRes", "Praca", "Výkaz práce")>
    Property Praca As tPraca

    <DXDisplayName(GetType(tVykonTechnikaPoDnoch), "EcoSunDataRes", "OdpracovaneSpolu", "Spolu odpracovaný čas")>
    <ShowInGrid(InGrid.Ano)>
    Property OdpracovaneSpolu As Decimal

    <DXDisplayName(GetType(tVykonTechnikaPoDnoch), "EcoSunDataRes", "DatumZaciatok", "Dátum začiatku")>
    <ShowInGrid(InGrid.Ano)>
    Property DatumZaciatok As DateTime

    <DXDisplayName(GetType(tVykonTechnikaPoDnoch), "EcoSunDataRes", "DatumKoniec", "Dátum konca")>
    <ShowInGrid(InGrid.Ano)>
    Property DatumKoniec As DateTime

    <DXDisplayName(GetType(tVykonTechnikaPoDnoch), "EcoSunDataRes", "DruhPrace", "Druh práce")>
    Property DruhPrace As tDruhPrace

    <DXDisplayName(GetType(tVykonTechnikaPoDnoch), "EcoSunDataRes", "PocetRevidovanychKusov", "Počet revidovaných kusov")>
    Property PocetRevidovanychKusov As Integer

    <DXDisplayName(GetType(tVykonTechnikaPoDnoch), "EcoSunDataRes", "PrvaPrehliadka", "Prvá prehliadka")>
    <ShowInGrid(InGrid.Ano)>
    Property PrvaPrehliadka As Boolean
    <DXDisplayName(GetType(tVykonTechnikaPoDnoch), "EcoSunDataRes", "PocetHod1Ks", "Počet hodín na 1 kus")>
    <ShowInGrid(InGrid.Ano)>
    Property PocetHod1Ks As Decimal

    <DXDisplayName(GetType(tVykonTechnikaPoDnoch), "EcoSunDataRes", "PocetKsZaHod", "Počet kusov za hodinu")>
    <ShowInGrid(InGrid.Ano)>
    Property PocetKsZaHod As Decimal

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' The back-reference end of the "VykonTechnika-PracePoDnoch" association. Setting it adds the
    ''' row to the header's PracePoDnoch collection.
    ''' </summary>
    <Association("VykonTechnika-PracePoDnoch", GetType(tVykonTechnika))>
    Property VykonTechnika As tVykonTechnika
End Class
''' <summary>
'''  Tato trieda zachytáva dáta pre report aplikácie
''' </summary>
<NonPersistent()>
<Aplikacia(eAplikaciaTyp.VytvaryVykony)>
Public Class tVykonTechnikaSumar
    Inherits XPLiteObject

    ''' <summary>
    ''' These backing fields exist because the properties go through SetPropertyValue, which needs a
    ''' field to compare and update.
    ''' </summary>
    Private _druhVtzText As String
    Private _druhZariadeniaText As String
    Private _druhPraceText As String
    Private _pocetRevidovanychKusov As Integer
    Private _OdpracovaneSpolu As Decimal
    Private _PocetHod1Ks As Decimal
    Private _PocetKsZaHod As Decimal

    ''' <summary>
    ''' Two constructors let the object be created from a plain XPO Session or from the
    ''' application's unit of work. The class is NonPersistent, so it is never written to a table in
    ''' either case.
    ''' </summary>
    Sub New(lSession As Session)
        MyBase.New(lSession)
    End Sub
    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


    <DXDisplayName(GetType(tVykonTechnikaSumar), "EcoSunDataRes", "DruhVtzText", "Druh VTZ - množné číslo")>
    <ShowInGrid(InGrid.Ano)>
    Property DruhVtzText As String
        Get
            Return _druhVtzText
        End Get
        Set(value As String)
            ' SetPropertyValue assigns the field and raises XPO's property-changed notification,
            ' so bound report or grid controls see the new value. The string name must match the
            ' property name for that notification to be correct.
            SetPropertyValue("DruhVtzText", _druhVtzText, value)
        End Set
    End Property

    <DXDisplayName(GetType(tVykonTechnikaSumar), "EcoSunDataRes", "DruhZariadeniaText", "Druh zariadenia")>
    <ShowInGrid(InGrid.Ano)>
    Property DruhZariadeniaText As String
        Get
            Return _druhZariadeniaText
        End Get
        Set(value As String)
            SetPropertyValue("DruhZariadeniaText", _druhZariadeniaText, value)
        End Set
    End Property

    <DXDisplayName(GetType(tVykonTechnikaSumar), "EcoSunDataRes", "DruhPraceText", "Druh práce")>
    <ShowInGrid(InGrid.Ano)>
    Property DruhPraceText As String
        Get
            Return _druhPraceText
        End Get
        Set(value As String)
            SetPropertyValue("DruhPraceText", _druhPraceText, value)
        End Set
    End Property

    <DXDisplayName(GetType(tVykonTechnikaSumar), "EcoSunDataRes", "PocetRevidovanychKusov", "Počet revidovaných kusov")>
    Property PocetRevidovanychKusov As Integer
        Get
            Return _pocetRevidovanychKusov
        End Get
        Set(value As Integer)
            ' This is the only property in the class without ShowInGrid(InGrid.Ano), so it is kept
            ' but not offered as a grid column.
            SetPropertyValue("PocetRevidovanychKusov", _pocetRevidovanychKusov, value)
        End Set
    End Property

    <DXDisplayName(GetType(tVykonTechnikaSumar), "EcoSunDataRes", "OdpracovaneSpolu", "Spolu odpracovaný čas")>
    <ShowInGrid(InGrid.Ano)>
    Property OdpracovaneSpolu As Decimal
        Get
            Return _OdpracovaneSpolu
        End Get
        Set(value As Decimal)
            SetPropertyValue("OdpracovaneSpolu", _OdpracovaneSpolu, value)
        End Set
    End Property

    <DXDisplayName(GetType(tVykonTechnikaSumar), "EcoSunDataRes", "PocetHod1Ks", "Počet hodín na 1 kus")>
    <ShowInGrid(InGrid.Ano)>
    Property PocetHod1Ks As Decimal
        Get
            Return _PocetHod1Ks
        End Get
        Set(value As Decimal)
            SetPropertyValue("PocetHod1Ks", _PocetHod1Ks, value)
        End Set
    End Property

    <DXDisplayName(GetType(tVykonTechnikaSumar), "EcoSunDataRes", "PocetKsZaHod", "Počet kusov za hodinu")>
    <ShowInGrid(InGrid.Ano)>
    Property PocetKsZaHod As Decimal
        Get
            Return _PocetKsZaHod
        End Get
        Set(value As Decimal)
            SetPropertyValue("PocetKsZaHod", _PocetKsZaHod, value)
        End Set
    End Property


End Class
''' <summary>
''' Stored summary rows for a header record. Unlike tVykonTechnikaSumar, it is persisted and also
''' keeps DruhVtz and PrvaPrehliadka. The summary values are plain stored properties that this class
''' does not compute.
''' </summary>
<Aplikacia(eAplikaciaTyp.VytvaryVykony)>
<NazovTabulky("Výkon technika sumáre", "Výkony technikov sumáre")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tVykonTechnikaSumare
    Inherits XpoEcoSun

    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Stored but hidden from the grid, while the text columns next to it are visible. Here
    ''' DruhVtzText is an ordinary stored value, not computed from DruhVtz as on the per-day rows.
    ''' </summary>
    <DXDisplayName(GetType(tVykonTechnikaSumare), "EcoSunDataRes", "DruhVtz", "Druh VTZ")>
    <Persistent()>
    <ShowInGrid(InGrid.Nie)>
    Property DruhVtz As EnumDruhVTZ

    <DXDisplayName(GetType(tVykonTechnikaSumare), "EcoSunDataRes", "DruhVtzText", "Druh VTZ - množné číslo")>
    <ShowInGrid(InGrid.Ano)>
    Property DruhVtzText As String

    <DXDisplayName(GetType(tVykonTechnikaSumare), "EcoSunDataRes", "DruhZariadeniaText", "Druh zariadenia")>
    <ShowInGrid(InGrid.Ano)>
    Property DruhZariadeniaText As String

    <DXDisplayName(GetType(tVykonTechnikaSumare), "EcoSunDataRes", "DruhPraceText", "Druh práce")>
    <ShowInGrid(InGrid.Ano)>
    Property DruhPraceText As String

    <ShowInGrid(InGrid.Ano)>
    <DXDisplayName(GetType(tVykonTechnikaSumare), "EcoSunDataRes", "PrvaPrehliadka", "Prvá prehliadka")>
    Property PrvaPrehliadka As Boolean

    <DXDisplayName(GetType(tVykonTechnikaSumare), "EcoSunDataRes", "PocetRevidovanychKusov", "Počet revidovaných kusov")>
    Property PocetRevidovanychKusov As Integer

    <DXDisplayName(GetType(tVykonTechnikaSumare), "EcoSunDataRes", "OdpracovaneSpolu", "Spolu odpracovaný čas")>
    <ShowInGrid(InGrid.Ano)>
    Property OdpracovaneSpolu As Decimal

    <DXDisplayName(GetType(tVykonTechnikaSumare), "EcoSunDataRes", "PocetHod1Ks", "Počet hodín na 1 kus")>
    <ShowInGrid(InGrid.Ano)>
    Property PocetHod1Ks As Decimal

    <DXDisplayName(GetType(tVykonTechnikaSumare), "EcoSunDataRes", "PocetKsZaHod", "Počet kusov za hodinu")>
    <ShowInGrid(InGrid.Ano)>
    Property PocetKsZaHod As Decimal

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' The back-reference end of "VykonTechnika-SumarePrace", so setting it places the row in the
    ''' header's SumarePrace collection.
    ''' </summary>
    <Association("VykonTechnika-SumarePrace", GetType(tVykonTechnika))>
    Property VykonTechnika As tVykonTechnika
End Class

''' <summary>
''' Shared entry point for preparing the equipment code-list data of this module.
''' </summary>
Public Class InicializaciaVTZ
    ''' <summary>
    ''' Passes both arguments unchanged to DatoveFunkcieVtz.ImportCiselnikovVTZ. The lenRocne value,
    ''' of type eRocneKonverzie, goes through as given, and this method adds no logic of its own.
    ''' </summary>
    Shared Sub VytvorData(lAplikaciaData As AplikaciaData, lenRocne As eRocneKonverzie)
        DatoveFunkcieVtz.ImportCiselnikovVTZ(lAplikaciaData, lenRocne)
    End Sub
End Class
