' Models a counter record attached to a tZariadenie, holding its current reading, prices and last
' invoiced readings, together with the catalog of counter types it points to. Unless
' AplikacnaLogikaVypnuta is set, OnChanged derives fields as edits arrive. Picking a type copies
' the type's Fakturovat flag, and a new reading stamps DatumStav when the caller has set
' MenitDatumStav. A price edit raises the private ZmenaCeny flag, which OnSaving reads to record
' the previous price and the change date just before the object is stored, so the two overrides
' depend on each other through that flag.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.FX)>
<NazovTabulky("Počítadlo", "Počítadlá")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Tabulka)>
Public Class tZariadeniePocitadlo
    Inherits XpoEcoSun
    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Shared, non-persistent slots for form types; one value serves every counter and nothing here
    ''' sets them.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type


    ''' <summary>
    ''' Public per-instance switch that is not stored and starts False, so AktualnyStav changes
    ''' leave DatumStav alone until a caller turns it on; for example, setting MenitDatumStav = True
    ''' and then AktualnyStav = 150 makes DatumStav the current time.
    ''' </summary>
    <NonPersistent>
    Public MenitDatumStav As Boolean

    Private _id As String
    ''' <summary>
    ''' XPO maps this string to a column of at most 100 characters.
    ''' </summary>
    <Size(100)>
    Public Property Id As String
        Get
            Return _id
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Id), _id, value)
        End Set
    End Property

    Private _typ As tZariadeniePocitadloTyp
    ''' <summary>
    ''' Assigning a type also copies that type's Fakturovat flag into this counter; see OnChanged.
    ''' </summary>
    Public Property Typ As tZariadeniePocitadloTyp
        Get
            Return _typ
        End Get
        Set(value As tZariadeniePocitadloTyp)
            SetPropertyValue(Of tZariadeniePocitadloTyp)(NameOf(Typ), _typ, value)
        End Set
    End Property


    Private _aktualnyStav As Decimal
    <DXDisplayName(GetType(tZariadeniePocitadlo), "EcoSunDataRes", "AktualnyStav", "Aktuálny stav")>
    Public Property AktualnyStav As Decimal
        Get
            Return _aktualnyStav
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(AktualnyStav), _aktualnyStav, value)
        End Set
    End Property


    Private _fakturovat As Boolean
    <DXDisplayName(GetType(tZariadeniePocitadlo), "EcoSunDataRes", "Fakturovat", "Fakturovať")>
    Public Property Fakturovat As Boolean
        Get
            Return _fakturovat
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Fakturovat), _fakturovat, value)
        End Set
    End Property


    Private _zrusene As Boolean
    <DXDisplayName(GetType(tZariadeniePocitadlo), "EcoSunDataRes", "Zrusene", "Zrušené")>
    Public Property Zrusene As Boolean
        Get
            Return _zrusene
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Zrusene), _zrusene, value)
        End Set
    End Property

    ''' <summary>
    ''' Every change to Cena marks the object so the next save records StaraCena and DatumZmenyCeny,
    ''' unless application logic is switched off.
    ''' </summary>
    Private _cena As Decimal
    Public Property Cena As Decimal
        Get
            Return _cena
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(Cena), _cena, value)
        End Set
    End Property

    ''' <summary>
    ''' Written by OnSaving, not by the Cena setter, so it only moves when a changed Cena is saved.
    ''' </summary>
    Private _StaraCena As Decimal
    <DXDisplayName(GetType(tZariadeniePocitadlo), "EcoSunDataRes", "StaraCena", "Stará cena")>
    Public Property StaraCena As Decimal
        Get
            Return _StaraCena
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(StaraCena), _StaraCena, value)
        End Set
    End Property

    ''' <summary>
    ''' Set only in OnSaving, to the moment a changed Cena is saved.
    ''' </summary>
    Private _datumZmenyCeny As Date
    <DXDisplayName(GetType(tZariadeniePocitadlo), "EcoSunDataRes", "DatumZmenyCeny", "Dátum poslednej zmeny ceny")>
    Public Property DatumZmenyCeny As Date
        Get
            Return _datumZmenyCeny
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)(NameOf(DatumZmenyCeny), _datumZmenyCeny, value)
        End Set
    End Property


    Private _cenaNakup As Decimal
    <DXDisplayName(GetType(tZariadeniePocitadlo), "EcoSunDataRes", "CenaNakup", "Cena nákupná")>
    Public Property CenaNakup As Decimal
        Get
            Return _cenaNakup
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(CenaNakup), _cenaNakup, value)
        End Set
    End Property


    Private _kartaOid As Guid
    <DXDisplayName(GetType(tZariadeniePocitadlo), "EcoSunDataRes", "KartaOid", "Karta Oid")>
    Public Property KartaOid As Guid
        Get
            Return _kartaOid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)(NameOf(KartaOid), _kartaOid, value)
        End Set
    End Property


    Private _MnozstvoNefakturovat As Decimal

    <DXDisplayName(GetType(tZariadeniePocitadlo), "EcoSunDataRes", "MnozstvoNefakturovat", "Množstvo nefakturovať")>
    Public Property MnozstvoNefakturovat As Decimal
        Get
            Return _MnozstvoNefakturovat
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(MnozstvoNefakturovat), _MnozstvoNefakturovat, value)
        End Set
    End Property


    ''' <summary>
    ''' OnChanged stamps this with Now when AktualnyStav changes and MenitDatumStav is True;
    ''' otherwise it changes only when set directly.
    ''' </summary>
    Private _DatumStav As Date
    <DXDisplayName(GetType(tZariadeniePocitadlo), "EcoSunDataRes", "DatumStav", "Dátum stavu počítadla")>
    Public Property DatumStav As Date
        Get
            Return _DatumStav
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)(NameOf(DatumStav), _DatumStav, value)
        End Set
    End Property


    Private _fakturovane As Boolean
    <DXDisplayName(GetType(tZariadeniePocitadlo), "EcoSunDataRes", "Fakturovane", "Fakturované")>
    Public Property Fakturovane As Boolean
        Get
            Return _fakturovane
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Fakturovane), _fakturovane, value)
        End Set
    End Property


    Private _FakturovanyStav As Decimal
    <DXDisplayName(GetType(tZariadeniePocitadlo), "EcoSunDataRes", "FakturovanyStav", "Fakturovaný stav")>
    Public Property FakturovanyStav As Decimal
        Get
            Return _FakturovanyStav
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(FakturovanyStav), _FakturovanyStav, value)
        End Set
    End Property

    Private _FakturovanyStavPred1 As Decimal

    <DXDisplayName(GetType(tZariadeniePocitadlo), "EcoSunDataRes", "FakturovanyStavPred1", "Fakturovaný stav predch.1")>
    Public Property FakturovanyStavPred1 As Decimal
        Get
            Return _FakturovanyStavPred1
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(FakturovanyStavPred1), _FakturovanyStavPred1, value)
        End Set
    End Property


    Private _fakturovanyStavPred2 As Decimal

    <DXDisplayName(GetType(tZariadeniePocitadlo), "EcoSunDataRes", "Pro_tZariadeniePocitadlo_FakturovanyStavPred2", "Fakturovaný stav predch.2")>
    Public Property FakturovanyStavPred2 As Decimal
        Get
            Return _fakturovanyStavPred2
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(FakturovanyStavPred2), _fakturovanyStavPred2, value)
        End Set
    End Property

    Private _FakturovaneMnozstvo As Decimal
    <DXDisplayName(GetType(tZariadeniePocitadlo), "EcoSunDataRes", "FakturovaneMnozstvo", "Fakturované množstvo")>
    Public Property FakturovaneMnozstvo As Decimal
        Get
            Return _FakturovaneMnozstvo
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(FakturovaneMnozstvo), _FakturovaneMnozstvo, value)
        End Set
    End Property


    Private _datumFa As Date

    <DXDisplayName(GetType(tZariadeniePocitadlo), "EcoSunDataRes", "DatumFa", "Dátum FA")>
    Public Property DatumFa As Date
        Get
            Return _datumFa
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)(NameOf(DatumFa), _datumFa, value)
        End Set
    End Property


    Private _cisloFa As Int64
    <DXDisplayName(GetType(tZariadeniePocitadlo), "EcoSunDataRes", "CisloFa", "Číslo FA")>
    Public Property CisloFa As Int64
        Get
            Return _cisloFa
        End Get
        Set(value As Int64)
            SetPropertyValue(Of Int64)(NameOf(CisloFa), _cisloFa, value)
        End Set
    End Property

    Private _historiaFakturacie As String
    ''' <summary>
    ''' Size(-1) lets XPO map this as an unlimited-length text column, unlike the 100-character
    ''' strings above.
    ''' </summary>
    <Size(-1)>
    <DXDisplayName(GetType(tZariadeniePocitadlo), "EcoSunDataRes", "HistoriaFakturacie", "História fakturácie")>
    Public Property HistoriaFakturacie As String
        Get
            Return _historiaFakturacie
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(HistoriaFakturacie), _historiaFakturacie, value)
        End Set
    End Property

    ''' <summary>
    ''' Runs after SetPropertyValue has assigned the field, so properties read here already hold the
    ''' new value.
    ''' </summary>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        ' With application logic switched off, the base notification still goes out, but none of
        ' the derived updates below happen.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
            Exit Sub
        End If

        ' Typ already holds newValue here, so its Fakturovat is copied; clearing Typ to Nothing
        ' keeps the current Fakturovat instead of resetting it.
        If propertyName = NameOf(Typ) AndAlso newValue IsNot Nothing Then
            Fakturovat = Typ.Fakturovat
        End If
        If propertyName = NameOf(AktualnyStav) Then
            ' Assigning DatumStav re-enters OnChanged for DatumStav, which matches none of these
            ' branches, so the call does not loop; the same holds for the Fakturovat assignment
            ' above.
            If MenitDatumStav Then DatumStav = Now
        End If

        ' This only raises the flag; the old price and the change date are written once at save
        ' time rather than on every edit.
        If propertyName = NameOf(Cena) Then
            ZmenaCeny = True
        End If

        ' Called last, so notifications for the derived properties set above go out before the one
        ' for the property that triggered them.
        MyBase.OnChanged(propertyName, oldValue, newValue)
    End Sub

    ''' <summary>
    ''' Turns the ZmenaCeny flag raised in OnChanged into stored values before the base save logic
    ''' runs.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        If ZmenaCeny Then
            ' StaraCena takes whatever GetOldValue reports for Cena, converted to Decimal; both
            ' assignments happen before MyBase.OnSaving, so they are part of the same save.
            StaraCena = GetOldValue(NameOf(Cena))
            DatumZmenyCeny = Now
        End If

        MyBase.OnSaving()
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            ' Nothing when no type is assigned.
            Return Typ?.Nazov
        End Get
    End Property

    ''' <summary>
    ''' Private and in memory only, never stored; it lives as long as this object instance and is
    ''' read only in OnSaving.
    ''' </summary>
    <NonPersistent>
    Private Property ZmenaCeny As Boolean

    Private _zariadenie As tZariadenie
    ''' <summary>
    ''' The type argument tells XPO the element class of this association, and the name must match
    ''' the collection on tZariadenie.
    ''' </summary>
    <Association("Zariadenie-Pocitadla", GetType(tZariadenie))>
    Public Property Zariadenie As tZariadenie
        Get
            Return _zariadenie
        End Get
        Set(value As tZariadenie)
            SetPropertyValue(Of tZariadenie)(NameOf(Zariadenie), _zariadenie, value)
        End Set
    End Property

End Class

''' <summary>
''' Catalog entry for a kind of counter. Assigning a counter's Typ copies only Fakturovat from here;
''' tZariadeniePocitadlo's logic does not copy Cena, CenaNakup or KartaOid.
''' </summary>
<Aplikacia(eAplikaciaTyp.FX)>
<NazovTabulky("Typ počítadla", "Typy počítadiel")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tZariadeniePocitadloTyp
    Inherits XpoEcoSun
    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type


    Private _Nazov As String
    ''' <summary>
    ''' Capped at 100 characters and shown as a grid column; LogString returns it.
    ''' </summary>
    <Size(100)>
    <ShowInGrid()>
    <DXDisplayName(GetType(tZariadeniePocitadlo), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Nazov), _Nazov, value)
        End Set
    End Property

    Private _ExcelStlpec As String
    ''' <summary>
    ''' ExcelStlpec and ExcelStlpec2 carry no Size attribute, so XPO applies its default string
    ''' column length.
    ''' </summary>
    <ShowInGrid()>
    <DXDisplayName(GetType(tZariadeniePocitadlo), "EcoSunDataRes", "ExcelStlpec", "Excel stĺpec")>
    Public Property ExcelStlpec As String
        Get
            Return _ExcelStlpec
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(ExcelStlpec), _ExcelStlpec, value)
        End Set
    End Property

    Private _ExcelStlpec2 As String
    <ShowInGrid()>
    <DXDisplayName(GetType(tZariadeniePocitadlo), "EcoSunDataRes", "ExcelStlpec2", "Excel stĺpec 2")>
    Public Property ExcelStlpec2 As String
        Get
            Return _ExcelStlpec2
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(ExcelStlpec2), _ExcelStlpec2, value)
        End Set
    End Property

    ''' <summary>
    ''' Copied into a counter's Fakturovat each time that counter's Typ is set to this entry.
    ''' </summary>
    Private _fakturovat As Boolean
    <DXDisplayName(GetType(tZariadeniePocitadlo), "EcoSunDataRes", "Fakturovat", "Fakturovať")>
    Public Property Fakturovat As Boolean
        Get
            Return _fakturovat
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)(NameOf(Fakturovat), _fakturovat, value)
        End Set
    End Property


    Private _textNaFakture As String
    <Size(100)>
    <DXDisplayName(GetType(tZariadeniePocitadlo), "EcoSunDataRes", "TextNaFakture", "Text na faktúre")>
    Public Property TextNaFakture As String
        Get
            Return _textNaFakture
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(TextNaFakture), _textNaFakture, value)
        End Set
    End Property

    Private _cena As Decimal

    Public Property Cena As Decimal
        Get
            Return _cena
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(Cena), _cena, value)
        End Set
    End Property


    Private _cenaNakup As Decimal
    <DXDisplayName(GetType(tZariadeniePocitadlo), "EcoSunDataRes", "CenaNakup", "Cena nákupná")>
    Public Property CenaNakup As Decimal
        Get
            Return _cenaNakup
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(CenaNakup), _cenaNakup, value)
        End Set
    End Property


    Private _kartaOid As Guid
    <DXDisplayName(GetType(tZariadeniePocitadlo), "EcoSunDataRes", "KartaOid", "Karta Oid")>
    Public Property KartaOid As Guid
        Get
            Return _kartaOid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)(NameOf(KartaOid), _kartaOid, value)
        End Set
    End Property


    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

End Class
