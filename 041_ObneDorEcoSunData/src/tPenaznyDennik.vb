' Persists one row of a cash journal as a DevExpress XPO object bound to a UnitOfWorkEcoSun
' session, tied to its header tPenaznyDennikDoklad through the "PenaznyDennik-Doklad" association.
' Each stored property keeps its value in a private field and writes it through SetPropertyValue,
' so the session tracks the change and raises change notifications. The read-only properties are
' PersistentAlias expressions read through EvaluateAlias. They reach into the header (DruhDokladu,
' CisloDokladu) and into PohybClenenie, and they chain into totals: CelkomRozpisUhrady and Rozdiel
' both build on Celkom. Because these are criteria expressions, the same formulas can also drive
' filtering and sorting in queries. The constructor attaches a validator before any property is
' set, and several NonPersistent public fields carry per-instance switches that do not survive a
' reload.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data
Imports ObneDor.Fw.Win

<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("Peňažný denník", "Peňažný denník"), TypTabulky(0)>
Partial Public Class tPenaznyDennik
    Inherits XpoEcoSunRocna
    Implements iPolSaldo

    ''' <summary>
    ''' Starts as ePoklPohyb.Nič on every new or reloaded instance; being private, only code of this
    ''' class can change it.
    ''' </summary>
    Private PrebiehaPohyb As ePoklPohyb = ePoklPohyb.Nič
    ''' <summary>
    ''' NonPersistent keeps this public field out of the table, so it is False on every instance,
    ''' including rows loaded from the database, and a caller has to set it each time it is wanted.
    ''' </summary>
    <NonPersistent> Public PovolNulovePolozky As Boolean
    ''' <summary>
    ''' Also NonPersistent, but it starts as True, so whatever depends on it is on unless a caller
    ''' switches it off after constructing or loading the object.
    ''' </summary>
    <NonPersistent> Public DoplnitSadzbuDphAkPrazdna As Boolean = True
    ' Rozuctovanie FP - polozka ma byt ve tvare PdOid*1000000+counter, counter sa uklada do 
    ' doplnkoveho cisla polozky
    <NonPersistent> Public PolozkaNova As Integer

    ''' <summary>
    ''' Takes the session that owns the row; MyBase.New runs first so the base XPO object is bound
    ''' to that session before the validator is set up.
    ''' </summary>
    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' InitValidator receives the value PridajValidator returns rather than the new
        ' tPenaznyDennikValidator itself, so whichever instance that registry call hands back is
        ' the validator this row uses.
        Dim valid1 As ValidatorBase = ValidatorGlobal.PridajValidator(New tPenaznyDennikValidator)
        MyBase.InitValidator(valid1)
    End Sub

    Private _DennikDoklad As tPenaznyDennikDoklad
    ''' <summary>
    ''' XPO pairs the two ends of an association by this name, so it must match the name on the
    ''' collection side in tPenaznyDennikDoklad; renaming only one side breaks the link.
    ''' </summary>
    <Association("PenaznyDennik-Doklad"), DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "DennikDoklad", "Denník doklad")>
    Public Property DennikDoklad As tPenaznyDennikDoklad
        Get
            Return _DennikDoklad
        End Get
        Set(value As tPenaznyDennikDoklad)
            ' Besides storing the reference, SetPropertyValue marks the row as modified in its
            ' session and lets XPO keep the header's association collection in step when the
            ' reference changes.
            SetPropertyValue(NameOf(DennikDoklad), _DennikDoklad, value)
        End Set
    End Property

    ''' <summary>
    ''' Read-only view of a header field; the alias lets a criterion on DruhDokladu be turned into a
    ''' join to the header in database queries. When DennikDoklad is Nothing, the evaluation yields
    ''' Nothing.
    ''' </summary>
    <PersistentAlias("DennikDoklad.DruhDokladu")>
    Public ReadOnly Property DruhDokladu As tDruhUctDokladu Implements iPolSaldo.DruhDokladu
        Get
            Return CType(EvaluateAlias(NameOf(DruhDokladu)), tDruhUctDokladu)
        End Get
    End Property

    <PersistentAlias("DennikDoklad.CisloDokladu")>
    Public ReadOnly Property CisloDokladu As Long Implements iPolSaldo.CisloDokladu
        Get
            ' With no header the alias yields Nothing, and CType of Nothing to Long gives 0, so a
            ' row not yet attached to a header reports document number 0.
            Return CType(EvaluateAlias(NameOf(CisloDokladu)), Long)
        End Get
    End Property

    Private _obdobieMesiac As Integer
    ''' <summary>
    ''' Indexed makes XPO create a database index on this column. The caption resource is looked up
    ''' under XpoEcoSunObdobie rather than this class, so the label is shared with that type.
    ''' </summary>
    <Indexed, DXDisplayName(GetType(XpoEcoSunObdobie), "EcoSunDataRes", "ObdobieMesiac", "ObdobieMesiac")>
    Public Property ObdobieMesiac As Integer
        Get
            Return _obdobieMesiac
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(ObdobieMesiac), _obdobieMesiac, value)
        End Set
    End Property

    Private _datum As Date
    ''' <summary>
    ''' Unlike its neighbours, Datum has no DXDisplayName. It is also the value served through
    ''' iPolSaldo.Datum, so changing it changes what code working through that interface sees.
    ''' </summary>
    Public Property Datum As Date Implements iPolSaldo.Datum
        Get
            Return _datum
        End Get
        Set(ByVal Value As Date)
            SetPropertyValue(NameOf(Datum), _datum, Value)
        End Set
    End Property

    Private _datumVFP As Date
    <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "DatumVFP", "Dátum VFP-importu")>
    Public Property DatumVFP As Date
        Get
            Return _datumVFP
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumVFP), _datumVFP, value)
        End Set
    End Property

    Private _polozka As Integer
    <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "Polozka", "Položka")>
    Public Property Polozka As Integer
        Get
            Return _polozka
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(Polozka), _polozka, value)
        End Set
    End Property

    Private _pC As Integer
    <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "PC", "PČ")>
    Public Property PC As Integer
        Get
            Return _pC
        End Get
        Set(value As Integer)
            SetPropertyValue(NameOf(PC), _pC, value)
        End Set
    End Property

    Private _pohybClenenie As tPohybCleneniePenaznyDennik
    <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "PohybClenenie", "Pohyb PD")>
    Public Property PohybClenenie As tPohybCleneniePenaznyDennik
        Get
            Return _pohybClenenie
        End Get
        Set(value As tPohybCleneniePenaznyDennik)
            SetPropertyValue(NameOf(PohybClenenie), _pohybClenenie, value)
        End Set
    End Property

    Private _uplatnenieDPH As eJuUplatnenieDPH
    <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "UplatnenieDPH", "Uplatnenie DPH")>
    Public Property UplatnenieDPH As eJuUplatnenieDPH
        Get
            Return _uplatnenieDPH
        End Get
        Set(value As eJuUplatnenieDPH)
            SetPropertyValue(NameOf(UplatnenieDPH), _uplatnenieDPH, value)
        End Set
    End Property

    Private _sposobVypoctuDPH As eJuSposobVypoctuDPH
    <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "SposobVypoctuDPH", "Spôsob výpočtu DPH")>
    Public Property SposobVypoctuDPH As eJuSposobVypoctuDPH
        Get
            Return _sposobVypoctuDPH
        End Get
        Set(value As eJuSposobVypoctuDPH)
            SetPropertyValue(NameOf(SposobVypoctuDPH), _sposobVypoctuDPH, value)
        End Set
    End Property

    Private _hS As tHS
    <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "HS", "HS"),
     HromadnaZmenaPovolena("Cislo", False, Nothing, Nothing, False, "Oid")>
    Public Property HS As tHS Implements iPolSaldo.HS
        Get
            Return _hS
        End Get
        Set(value As tHS)
            SetPropertyValue(NameOf(HS), _hS, value)
        End Set
    End Property

    Private _zakazka As tPripad
    <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "Zakazka", "Zákazka")>
    Public Property Zakazka As tPripad Implements iPolSaldo.Zakazka
        Get
            Return _zakazka
        End Get
        Set(value As tPripad)
            SetPropertyValue(NameOf(Zakazka), _zakazka, value)
        End Set
    End Property

    Private _IbanPartnera As String
    ''' <summary>
    ''' Size(39) fixes the column length XPO creates for IBANPartnera; SwiftPartnera below gets
    ''' Size(11).
    ''' </summary>
    <ShowInGrid(InGrid.ViewLayouts), Size(39), DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "IBANPartnera", "IBAN partnera")>
    Public Property IBANPartnera() As String
        Get
            Return _IbanPartnera
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(NameOf(IBANPartnera), _IbanPartnera, Value)
        End Set
    End Property

    Private _swiftPartnera As String
    <Size(11), DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "SWIFT_BIC", "SWIFT/BIC partnera")>
    Public Property SwiftPartnera() As String
        Get
            Return _swiftPartnera
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(NameOf(SwiftPartnera), _swiftPartnera, Value)
        End Set
    End Property

    Private _prijem As Decimal
    ''' <summary>
    ''' Prijem and Vydaj are added together in Rozdiel. For rows where PriebeznaPolozka is true,
    ''' each is also switched into the opposite one of PpVydaj and PpPrijem.
    ''' </summary>
    <ShowInGrid(InGrid.ViewLayouts), DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "Prijem", "Príjem")>
    Public Property Prijem As Decimal
        Get
            Return _prijem
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Prijem), _prijem, value)
        End Set
    End Property

    Private _vydaj As Decimal
    <ShowInGrid(InGrid.ViewLayouts), DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "Vydaj", "Výdaj")>
    Public Property Vydaj As Decimal
        Get
            Return _vydaj
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Vydaj), _vydaj, value)
        End Set
    End Property

    ' uplatnenie záloh
    Private _PreplatokUhrady As Decimal
    ''' <summary>
    ''' Enters both CelkomRozpisUhrady and Rozdiel through IsNull(PreplatokUhrady, 0), so a null
    ''' column counts as 0 when the database evaluates the formula, instead of turning the whole sum
    ''' null.
    ''' </summary>
    <ShowInGrid(InGrid.ViewLayouts), DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "PreplatokUhrady", "Preplatok úhrady")>
    Public Property PreplatokUhrady As Decimal
        Get
            Return _PreplatokUhrady
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PreplatokUhrady), _PreplatokUhrady, value)
        End Set
    End Property

    Private _VerziaRozuctovaniaUhrady As eJuVypocetRozuctovaniaUhrad
    <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "VerziaRozuctovaniaUhrady", "Výpočet rozúčtovania úhrady")>
    Public Property VerziaRozuctovaniaUhrady As eJuVypocetRozuctovaniaUhrad
        Get
            Return _VerziaRozuctovaniaUhrady
        End Get
        Set(value As eJuVypocetRozuctovaniaUhrad)
            SetPropertyValue(NameOf(VerziaRozuctovaniaUhrady), _VerziaRozuctovaniaUhrady, value)
        End Set
    End Property

    Private _PoradieRozuctovaniaUhrady As eJuPoradieRozuctovaniaUhrad
    <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "PoradieRozuctovaniaUhrady", "Poradie rozúčtovania úhrady")>
    Public Property PoradieRozuctovaniaUhrady As eJuPoradieRozuctovaniaUhrad
        Get
            Return _PoradieRozuctovaniaUhrady
        End Get
        Set(value As eJuPoradieRozuctovaniaUhrad)
            SetPropertyValue(NameOf(PoradieRozuctovaniaUhrady), _PoradieRozuctovaniaUhrady, value)
        End Set
    End Property

    Private _PoradieUhradyJU As Long
    Public Property PoradieUhradyJU As Long
        Get
            Return _PoradieUhradyJU
        End Get
        Set(value As Long)
            SetPropertyValue(NameOf(PoradieUhradyJU), _PoradieUhradyJU, value)
        End Set
    End Property

    Private _RozpisUhradyJU As String
    ''' <summary>
    ''' Size(-1) asks XPO for an unlimited-length text column, so RozpisUhradyJU has no fixed length
    ''' cap, unlike the sized string columns in this class.
    ''' </summary>
    <Size(-1)>
    Public Property RozpisUhradyJU As String
        Get
            Return _RozpisUhradyJU
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(RozpisUhradyJU), _RozpisUhradyJU, value)
        End Set
    End Property

    ''' <summary>
    ''' Because Celkom is itself an alias, this expands to SpoluZakladna + SpoluZnizena +
    ''' SpoluZnizena2 + ZakladNulova + IsNull(PreplatokUhrady, 0). For example, Celkom 180 and
    ''' PreplatokUhrady 20 give 200.
    ''' </summary>
    <ShowInGrid(InGrid.ViewLayouts), DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "CelkomRozpisUhrady", "Celkom vrátane preplatku")>
    <PersistentAlias("Celkom + IsNull(PreplatokUhrady, 0)")>
    Public ReadOnly Property CelkomRozpisUhrady As Decimal
        Get
            Return CType(EvaluateAlias(NameOf(CelkomRozpisUhrady)), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' The three rated levels enter Celkom through their Spolu* amounts, but the nulová level
    ''' enters it through this ZakladNulova value.
    ''' </summary>
    Private _ZakladNulova As Decimal
    ''' <summary>
    ''' From here through the PpVydaj alias, the captions are resolved against tDoklad, so their
    ''' text comes from that type's resources, not from tPenaznyDennik.
    ''' </summary>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "ZakladNulova", "Základ nulová")>
    Public Property ZakladNulova As Decimal
        Get
            Return _ZakladNulova
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(ZakladNulova), _ZakladNulova, value)
        End Set
    End Property

    Private _ZakladZnizena As Decimal
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "ZakladZnizena", "Základ znížená")>
    Public Property ZakladZnizena As Decimal
        Get
            Return _ZakladZnizena
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(ZakladZnizena), _ZakladZnizena, value)
        End Set
    End Property

    Private _ZakladZnizena2 As Decimal
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "ZakladZnizena2", "Základ znížená 2")>
    Public Property ZakladZnizena2 As Decimal
        Get
            Return _ZakladZnizena2
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(ZakladZnizena2), _ZakladZnizena2, value)
        End Set
    End Property

    Private _zakladZakladna As Decimal
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "ZakladZakladna", "Základ základná")>
    Public Property ZakladZakladna As Decimal
        Get
            Return _zakladZakladna
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(ZakladZakladna), _zakladZakladna, value)
        End Set
    End Property

    Private _zaklad As Decimal
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Zaklad", "Základ")>
    Public Property Zaklad As Decimal
        Get
            Return _zaklad
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Zaklad), _zaklad, value)
        End Set
    End Property

    Private _zakladPoKrateni As Decimal
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "ZakladPoKrateni", "Základ po krátení")>
    Public Property ZakladPoKrateni As Decimal
        Get
            Return _zakladPoKrateni
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(ZakladPoKrateni), _zakladPoKrateni, value)
        End Set
    End Property

    Private _DphZnizena As Decimal
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DphZnizena", "DPH znížená")>
    Public Property DphZnizena As Decimal
        Get
            Return _DphZnizena
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(DphZnizena), _DphZnizena, value)
        End Set
    End Property

    Private _DphZnizena2 As Decimal
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DphZnizena2", "DPH znížená 2")>
    Public Property DphZnizena2 As Decimal
        Get
            Return _DphZnizena2
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(DphZnizena2), _DphZnizena2, value)
        End Set
    End Property

    Private _DphZakladna As Decimal
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DphZakladna", "DPH základná")>
    Public Property DphZakladna As Decimal
        Get
            Return _DphZakladna
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(DphZakladna), _DphZakladna, value)
        End Set
    End Property

    Private _dph As Decimal
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "DPH", "DPH")>
    Public Property Dph As Decimal
        Get
            Return _dph
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Dph), _dph, value)
        End Set
    End Property

    Private _spoluZnizena As Decimal
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "SpoluZnizena", "Spolu znížená")>
    Public Property SpoluZnizena As Decimal
        Get
            Return _spoluZnizena
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(SpoluZnizena), _spoluZnizena, value)
        End Set
    End Property

    Private _spoluZnizena2 As Decimal
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "SpoluZnizena2", "Spolu znížená 2")>
    Public Property SpoluZnizena2 As Decimal
        Get
            Return _spoluZnizena2
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(SpoluZnizena2), _spoluZnizena2, value)
        End Set
    End Property

    Private _SpoluZakladna As Decimal
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "SpoluZakladna", "Spolu základná")>
    Public Property SpoluZakladna As Decimal
        Get
            Return _SpoluZakladna
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(SpoluZakladna), _SpoluZakladna, value)
        End Set
    End Property

    ''' <summary>
    ''' Zaokruhlenie appears in neither the Celkom nor the Rozdiel formula, so an amount stored here
    ''' changes neither total.
    ''' </summary>
    Private _zaokruhlenie As Decimal
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "Zaokruhlenie", "Zaokrúhlenie")>
    Public Property Zaokruhlenie As Decimal
        Get
            Return _zaokruhlenie
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Zaokruhlenie), _zaokruhlenie, value)
        End Set
    End Property

    Private _APITB_IdTransakcie As String
    ''' <summary>
    ''' Size(250) sets the column length XPO creates for the transaction id.
    ''' </summary>
    <DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "APITB_IdTransakcie", "Id transakcie"), Size(250)>
    Public Property APITB_IdTransakcie() As String
        Get
            Return _APITB_IdTransakcie
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(NameOf(APITB_IdTransakcie), _APITB_IdTransakcie, Value)
        End Set
    End Property

    ''' <summary>
    ''' Sums the Spolu* amounts of the three rated levels plus ZakladNulova. For example,
    ''' SpoluZakladna 120, SpoluZnizena 50, SpoluZnizena2 0 and ZakladNulova 10 give 180.
    ''' </summary>
    <ShowInGrid(InGrid.ViewLayouts), PersistentAlias("SpoluZakladna + SpoluZnizena + SpoluZnizena2 + ZakladNulova")> <DevExpress.Utils.Filtering.FilterLookup>
    Public ReadOnly Property Celkom As Decimal
        Get
            ' EvaluateAlias computes the expression from the object's current in-memory values, so
            ' the total follows unsaved edits without a reload.
            Return CType(EvaluateAlias(NameOf(Celkom)), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' When UplatnenieDPH holds enum value 2, the result is forced to 0. Otherwise it is Prijem +
    ''' Vydaj - Celkom - PreplatokUhrady, with a null PreplatokUhrady taken as 0. For example,
    ''' Prijem 200, Vydaj 0, Celkom 180 and no PreplatokUhrady give 20; with PreplatokUhrady 20 the
    ''' result is 0.
    ''' </summary>
    <ShowInGrid(InGrid.ViewLayouts), PersistentAlias("iif(UplatnenieDPH=2, 0, (Prijem+Vydaj)-Celkom-IsNull(PreplatokUhrady,0))")> <DevExpress.Utils.Filtering.FilterLookup>
    Public ReadOnly Property Rozdiel As Decimal
        Get
            Return CType(EvaluateAlias(NameOf(Rozdiel)), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' For a PriebeznaPolozka row, PpPrijem takes Vydaj and PpVydaj takes Prijem. For example,
    ''' Prijem 0 and Vydaj 50 give PpPrijem 50 and PpVydaj 0. Any other row yields 0 in both.
    ''' </summary>
    <ShowInGrid(InGrid.ViewLayouts), DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "PpPrijem", "Prieb.položka príjem"), PersistentAlias("iif(PriebeznaPolozka,Vydaj,0)")> <DevExpress.Utils.Filtering.FilterLookup>
    Public ReadOnly Property PpPrijem As Decimal
        Get
            Return CType(EvaluateAlias(NameOf(PpPrijem)), Decimal)
        End Get
    End Property

    <ShowInGrid(InGrid.ViewLayouts), DXDisplayName(GetType(tDoklad), "EcoSunDataRes", "PpVydaj", "Prieb.položka výdaj"), PersistentAlias("iif(PriebeznaPolozka,Prijem,0)")> <DevExpress.Utils.Filtering.FilterLookup>
    Public ReadOnly Property PpVydaj As Decimal
        Get
            Return CType(EvaluateAlias(NameOf(PpVydaj)), Decimal)
        End Get
    End Property

    Private _prijemCM As Decimal
    ''' <summary>
    ''' PrijemCM and VydajCM are stored independently of Prijem and Vydaj; none of the members in
    ''' this class derives one pair from the other.
    ''' </summary>
    <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "PrijemCM", "Príjem v CM"), ShowInGrid(InGrid.ViewLayouts)>
    Public Property PrijemCM As Decimal
        Get
            Return _prijemCM
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PrijemCM), _prijemCM, value)
        End Set
    End Property

    Private _vydajCM As Decimal
    <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "VydajCM", "Výdaj v CM"), ShowInGrid(InGrid.ViewLayouts)>
    Public Property VydajCM As Decimal
        Get
            Return _vydajCM
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(VydajCM), _vydajCM, value)
        End Set
    End Property

    Private _DphSadzbaNulova As tDphSadzba
    ''' <summary>
    ''' On a new row, each of the four rate references starts as Nothing, so code reading a rate
    ''' through them has to allow for that.
    ''' </summary>
    <ShowInGrid(InGrid.ViewLayouts), DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "DphSadzbaNulova", "DPH sadzba nulová")>
    Public Property DphSadzbaNulova As tDphSadzba
        Get
            Return _DphSadzbaNulova
        End Get
        Set(value As tDphSadzba)
            SetPropertyValue(NameOf(DphSadzbaNulova), _DphSadzbaNulova, value)
        End Set
    End Property

    Private _dphSadzbaZnizena As tDphSadzba
    <ShowInGrid(InGrid.ViewLayouts), DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "DphSadzbaZnizena", "DPH sadzba znížená")>
    Public Property DphSadzbaZnizena As tDphSadzba
        Get
            Return _dphSadzbaZnizena
        End Get
        Set(value As tDphSadzba)
            SetPropertyValue(NameOf(DphSadzbaZnizena), _dphSadzbaZnizena, value)
        End Set
    End Property

    Private _dphSadzbaZnizena2 As tDphSadzba
    <ShowInGrid(InGrid.ViewLayouts), DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "DphSadzbaZnizena2", "DPH sadzba znížená 2")>
    Public Property DphSadzbaZnizena2 As tDphSadzba
        Get
            Return _dphSadzbaZnizena2
        End Get
        Set(value As tDphSadzba)
            SetPropertyValue(NameOf(DphSadzbaZnizena2), _dphSadzbaZnizena2, value)
        End Set
    End Property

    Private _dphSadzbaZakladna As tDphSadzba
    <ShowInGrid(InGrid.ViewLayouts), DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "DphSadzbaZakladna", "DPH sadzba základná")>
    Public Property DphSadzbaZakladna As tDphSadzba
        Get
            Return _dphSadzbaZakladna
        End Get
        Set(value As tDphSadzba)
            SetPropertyValue(NameOf(DphSadzbaZakladna), _dphSadzbaZakladna, value)
        End Set
    End Property

    ''' <summary>
    ''' True when the linked PohybClenenie has StlpecPohybu equal to 40. With no PohybClenenie the
    ''' comparison cannot be true, and CType turns the result into False either way. This flag
    ''' selects the values in PpPrijem and PpVydaj.
    ''' </summary>
    <ShowInGrid(InGrid.ViewLayouts), PersistentAlias("PohybClenenie.StlpecPohybu = 40"),
      DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "PriebeznaPolozka", "Priebežná položka")>
    Public ReadOnly Property PriebeznaPolozka As Boolean
        Get
            Return CType(EvaluateAlias(NameOf(PriebeznaPolozka)), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' Same pattern on PohybClenenie.PrijemVydaj = 6, so it is likewise False when the row has no
    ''' PohybClenenie.
    ''' </summary>
    <ShowInGrid(InGrid.ViewLayouts), PersistentAlias("PohybClenenie.PrijemVydaj = 6"),
    DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "SocialnyFondNevykazovany", "Sociálny fond nevykazovaný")>
    Public ReadOnly Property SocialnyFondNevykazovany As Boolean
        Get
            Return CType(EvaluateAlias(NameOf(SocialnyFondNevykazovany)), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' Each rated level has its own group of settings: a tDphPlnenie reference, a PomernyOdpocet
    ''' Decimal, a PomernyOdpocetZaklad Decimal, a Koeficient flag and a BezKrateniaZakladu flag.
    ''' This group is for the základná level, and the znížená group follows it.
    ''' </summary>
    Private _dphPlnenieZakladna As tDphPlnenie
    <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "DphPlnenieZakladna", "DPH plnenie základná")>
    Public Property DphPlnenieZakladna As tDphPlnenie
        Get
            Return _dphPlnenieZakladna
        End Get
        Set(value As tDphPlnenie)
            SetPropertyValue(NameOf(DphPlnenieZakladna), _dphPlnenieZakladna, value)
        End Set
    End Property

    Private _pomernyOdpocetZakladna As Decimal
    ''' <summary>
    ''' A plain Decimal with no range check in the setter; the caption labels it with a percent
    ''' sign, and any value is stored as given.
    ''' </summary>
    <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "PomernyOdpocetZakladna", "Pomerný odpočet základná (%)")>
    Public Property PomernyOdpocetZakladna As Decimal
        Get
            Return _pomernyOdpocetZakladna
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PomernyOdpocetZakladna), _pomernyOdpocetZakladna, value)
        End Set
    End Property

    Private _pomernyOdpocetZakladZakladna As Decimal
    <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "PomernyOdpocetZakladZakladna", "Pomerný odpočet základ základná (%)")>
    Public Property PomernyOdpocetZakladZakladna As Decimal
        Get
            Return _pomernyOdpocetZakladZakladna
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PomernyOdpocetZakladZakladna), _pomernyOdpocetZakladZakladna, value)
        End Set
    End Property

    Private _koeficientZakladna As Boolean
    ''' <summary>
    ''' The Koeficient and BezKrateniaZakladu flags default to False on a new row, like every
    ''' Boolean here.
    ''' </summary>
    <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "KoeficientZakladna", "Koeficient základná")>
    Public Property KoeficientZakladna As Boolean
        Get
            Return _koeficientZakladna
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(KoeficientZakladna), _koeficientZakladna, value)
        End Set
    End Property

    Private _BezKrateniaZakladuZakladna As Boolean
    <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "BezKrateniaZakladuZakladna", "Bez krátenia základu základná")>
    Public Property BezKrateniaZakladuZakladna As Boolean
        Get
            Return _BezKrateniaZakladuZakladna
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(BezKrateniaZakladuZakladna), _BezKrateniaZakladuZakladna, value)
        End Set
    End Property

    Private _dphPlnenieZnizena As tDphPlnenie
    <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "DphPlnenieZnizena", "DPH plnenie znížená")>
    Public Property DphPlnenieZnizena As tDphPlnenie
        Get
            Return _dphPlnenieZnizena
        End Get
        Set(value As tDphPlnenie)
            SetPropertyValue(NameOf(DphPlnenieZnizena), _dphPlnenieZnizena, value)
        End Set
    End Property

    Private _pomernyOdpocetZnizena As Decimal
    <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "PomernyOdpocetZnizena", "Pomerný odpočet znížená (%)")>
    Public Property PomernyOdpocetZnizena As Decimal
        Get
            Return _pomernyOdpocetZnizena
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PomernyOdpocetZnizena), _pomernyOdpocetZnizena, value)
        End Set
    End Property

    Private _pomernyOdpocetZakladZnizena As Decimal
    <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "PomernyOdpocetZakladZnizena", "Pomerný odpočet základ znížená (%)")>
    Public Property PomernyOdpocetZakladZnizena As Decimal
        Get
            Return _pomernyOdpocetZakladZnizena
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(PomernyOdpocetZakladZnizena), _pomernyOdpocetZakladZnizena, value)
        End Set
    End Property

    Private _koeficientZnizena As Boolean
    <DXDisplayName(GetType(tPenaznyDennik), "EcoSunDataRes", "KoeficientZnizena", "Koeficient znížená")>
    Public Property KoeficientZnizena As Boolean
        Get
            Return _koeficientZnizena
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(KoeficientZnizena), _koeficientZnizena, value)
        End Set
    End Property

    Private _BezKrateniaZakladuZnizena As Boolean
    ''' <summary>
    ''' The znížená 2 and nulová levels repeat the per-level group as plain fields. The nulová set
    ''' has no PomernyOdpocetZaklad field, unlike the three rated levels.
    ''' </summary>
    Private _dphPlnenieZnizena2 As tDphPlnenie
    Private _pomernyOdpocetZnizena2 As Decimal
    Private _pomernyOdpocetZakladZnizena2 As Decimal
    Private _koeficientZnizena2 As Boolean
    Private _BezKrateniaZakladuZnizena2 As Boolean
    Private _dphPlnenieNulova As tDphPlnenie
    Private _pomernyOdpocetNulova As Decimal
    Private _koeficientNulova As Boolean
    Private _BezKrateniaZakladuNulova As Boolean
    ''' <summary>
    ''' _staryZostatok and _novyZostatok are a Decimal pair; like every Decimal field here, each
    ''' starts at 0 on a new instance.
    ''' </summary>
    Private _staryZostatok As Decimal
    Private _novyZostatok As Decimal
    Private _poznamka As String
    ''' <summary>
    ''' _saldo and _saldoPol hold references to tSaldo and tSaldoPol objects and are Nothing until
    ''' assigned.
    ''' </summary>
    Private _saldo As tSaldo
    Private _saldoPol As tSaldoPol
    Private _komu As String
    Private _VS As String
    Private _zaznam As String
    Private _oznacX As String
    ''' <summary>
    ''' _s014 through _s032 form a numbered run of Decimal fields, each 0 until assigned.
    ''' </summary>
    Private _s014 As Decimal
    Private _s015 As Decimal
    Private _s016 As Decimal
    Private _s018 As Decimal
    Private _s019 As Decimal
    Private _s020 As Decimal
    Private _s021 As Decimal
    Private _s022 As Decimal
    Private _s023 As Decimal
    Private _s024 As Decimal
    Private _s025 As Decimal
    Private _s026 As Decimal
    Private _s027 As Decimal
    Private _s028 As Decimal
    Private _s029 As Decimal
    Private _s030 As Decimal
    Private _s031 As Decimal
    Private _s032 As Decimal
    Private _xsfPrijem As Decimal
    Private _xsfVydaj As Decimal
    Private _xsfZaznam As String
    Private _neuplatnenaDphKoeficient As Decimal
    Private _neuplatnenaDphKratenie As Decimal
    Private _neuplatnenyZakladKratenie As Decimal
    ''' <summary>
    ''' _organizacia and _predkontaciaJU are object references that start as Nothing, so code
    ''' reading through them has to allow for an unset value.
    ''' </summary>
    Private _organizacia As tOrganizacia
    Private _predkontaciaJU As tPredkontaciaJU
    Private _ciastkaPredRozdel As Decimal
    Private _zjednodusenyDoklad As Boolean
    Private _eRP As Boolean
    Private _dobropis As Boolean
    Private _cisloPovodnejFA As String
    Private _cisloKV As String
    Private _vyradena As Boolean
    Private _charakterPolozky As eCharakterPolozky
    ''' <summary>
    ''' _PolozkyDPH starts as Nothing; the constructor creates no collection, so code using it has
    ''' to create or load it first.
    ''' </summary>
    Private _PolozkyDPH As XPCollectionSun

    ''' <summary>
    ''' Four Decimal working values named after SpoluZakladna, SpoluZnizena, SpoluZnizena2 and a
    ''' nulová counterpart; each starts at 0 on every new or loaded instance.
    ''' </summary>
    Private TempSpoluZakladna As Decimal
    Private TempSpoluZnizena As Decimal
    Private TempSpoluZnizena2 As Decimal
    Private TempSpoluNulova As Decimal

End Class
