' Defines two in-memory helper objects that XPO never stores. tVyrobaVydajMaterialu describes one
' material line of a production order: the stock card, the required, issued and remaining
' quantities, and grouping and drawing data. From the card's stock it derives how much still has
' to be ordered, and it exposes lazily created collections of cards and of further material lines.
' tVysporiadatUhrady pairs one payment item with one document and derives from their amounts how
' much of the payment is still free and how much can be applied, with parallel Cm amounts beside
' the domestic ones.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

''' <summary>
''' Built on XPObjectObneDor with a UnitOfWorkSun session. Every value is set through its property,
''' and only TrebaObjednat and the two collections are derived within the class.
''' </summary>
<NonPersistent()>
Public Class tVyrobaVydajMaterialu
    Inherits XPObjectObneDor


    Sub New(session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub

    Private _productionOrder As ProductionOrder
    <DXDisplayName(GetType(tVyrobaVydajMaterialu), "EcoSunDataRes", "VyrobnyPrikaz", "Výrobný príkaz")>
    Public Property ProductionOrder As ProductionOrder
        Get
            Return _productionOrder
        End Get
        Set(value As ProductionOrder)
            SetPropertyValue(NameOf(ProductionOrder), _productionOrder, value)
        End Set
    End Property

    Private _incomingOrder As OrderDocument
    <DXDisplayName(GetType(tVyrobaVydajMaterialu), "EcoSunDataRes", "Objednavka", "Objednávka došlá")>
    Public Property IncomingOrder As OrderDocument
        Get
            Return _incomingOrder
        End Get
        Set(value As OrderDocument)
            SetPropertyValue(NameOf(IncomingOrder), _incomingOrder, value)
        End Set
    End Property

    Private _vyrobnySklad As tSklad
    <DXDisplayName(GetType(tVyrobaVydajMaterialu), "EcoSunDataRes", NameOf(VyrobnySklad), "Výrobný sklad")>
    Public Property VyrobnySklad As tSklad
        Get
            Return _vyrobnySklad
        End Get
        Set(value As tSklad)
            SetPropertyValue(NameOf(VyrobnySklad), _vyrobnySklad, value)
        End Set
    End Property

    Private _skladKarta As tKarta
    <DXDisplayName(GetType(tVyrobaVydajMaterialu), "EcoSunDataRes", NameOf(SkladKarta), "Karta")>
    Public Property SkladKarta As tKarta
        Get
            Return _skladKarta
        End Get
        Set(value As tKarta)
            SetPropertyValue(NameOf(SkladKarta), _skladKarta, value)
        End Set
    End Property

    ''' <summary>
    ''' Quantity, Vydane and Ostava are independent stored values. Nothing in this class keeps
    ''' Ostava equal to Quantity minus Vydane, so the code that fills the line sets Ostava itself.
    ''' </summary>
    Private _quantity As Decimal
    <DXDisplayName(GetType(tVyrobaVydajMaterialu), "EcoSunDataRes", "Mnozstvo", "Množstvo")>
    Public Property Quantity As Decimal
        Get
            Return _quantity
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Quantity), _quantity, value)
        End Set
    End Property

    Private _vydane As Decimal
    <DXDisplayName(GetType(tVyrobaVydajMaterialu), "EcoSunDataRes", NameOf(Vydane), "Vydané")>
    Public Property Vydane As Decimal
        Get
            Return _vydane
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Vydane), _vydane, value)
        End Set
    End Property

    ''' <summary>
    ''' Počet kusov, potrebných pre objednane mnozstvo orecnych listkov.
    ''' Polozka sa pouziva pri priprave mnozstiev na vyrobny prikaz
    ''' </summary>
    Private _predpis As Decimal
    Public Property Predpis As Decimal
        Get
            Return _predpis
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Predpis), _predpis, value)
        End Set
    End Property

    ''' <summary>
    ''' Ostava is the demand subtracted from the card's stock in TrebaObjednat, so it must be set
    ''' before that value is read.
    ''' </summary>
    Private _ostava As Decimal
    <DXDisplayName(GetType(tVyrobaVydajMaterialu), "EcoSunDataRes", NameOf(Ostava), "Ostáva")>
    Public Property Ostava As Decimal
        Get
            Return _ostava
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Ostava), _ostava, value)
        End Set
    End Property

    ''' <summary>
    ''' Shortfall against available stock, never negative. The alias takes SkladKarta.Stav plus
    ''' SkladKarta.Kontrahovane minus Ostava; a positive result gives 0, otherwise its negation is
    ''' returned. Stav 5, Kontrahovane 2 and Ostava 10 give 5+2-10 = -3, so 3 must be ordered. Stav
    ''' 12 with the same values gives 4 &gt; 0, so 0. A balance of exactly 0 also yields 0.
    ''' </summary>
    <DXDisplayName(GetType(XpoEcoSunStav), "EcoSunDataRes", NameOf(TrebaObjednat), "Treba objednať")>
    <PersistentAlias("iif(SkladKarta.Stav+SkladKarta.Kontrahovane-Ostava>0,0,(SkladKarta.Stav+SkladKarta.Kontrahovane-Ostava)*-1)")>
    Public ReadOnly Property TrebaObjednat As Decimal
        Get
            Return CDec(EvaluateAlias(NameOf(TrebaObjednat)))
        End Get
    End Property

    Private _skupinaZostava As tKomponentSkupina
    <DXDisplayName(GetType(tVyrobaVydajMaterialu), "EcoSunDataRes", NameOf(SkupinaZostava), "Skupina")>
    Public Property SkupinaZostava As tKomponentSkupina
        Get
            Return _skupinaZostava
        End Get
        Set(value As tKomponentSkupina)
            SetPropertyValue(NameOf(SkupinaZostava), _skupinaZostava, value)
        End Set
    End Property

    Private _zostava As String
    ''' <summary>
    ''' Size(100) declares a 100-character length for Zostava in XPO metadata; nothing in this class
    ''' truncates a longer value.
    ''' </summary>
    <Size(100)>
    Public Property Zostava As String
        Get
            Return _zostava
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Zostava), _zostava, value)
        End Set
    End Property

    Private _drawing As String
    <DXDisplayName(GetType(tVyrobaVydajMaterialu), "EcoSunDataRes", "Vykres", "Výkres")>
    Public Property Drawing As String
        Get
            Return _drawing
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(Drawing), _drawing, value)
        End Set
    End Property

    Private _datumExpedicie As Date
    <DXDisplayName(GetType(tVyrobaVydajMaterialu), "EcoSunDataRes", NameOf(DatumExpedicie), "Dátum expedície")>
    Public Property DatumExpedicie As Date
        Get
            Return _datumExpedicie
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumExpedicie), _datumExpedicie, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Created on first read with the object's Uow and then cached, so every later read returns the
    ''' same collection and its items stay for the life of this object.
    ''' </summary>
    Private _products As XPCollectionSun(Of tKarta)
    Public ReadOnly Property Products As XPCollectionSun(Of tKarta)
        Get
            If _products Is Nothing Then _products = New XPCollectionSun(Of tKarta)(Uow, False)
            Return _products
        End Get
    End Property

    ''' <summary>
    ''' Same lazy caching as Products. It holds further tVyrobaVydajMaterialu lines, so one line can
    ''' carry a list of material lines of its own type.
    ''' </summary>
    Private _materialovaPotrebaVP As XPCollectionSun(Of tVyrobaVydajMaterialu)
    Public ReadOnly Property MaterialovaPotrebaVP As XPCollectionSun(Of tVyrobaVydajMaterialu)
        Get
            If _materialovaPotrebaVP Is Nothing Then _materialovaPotrebaVP = New XPCollectionSun(Of tVyrobaVydajMaterialu)(Uow, False)
            Return _materialovaPotrebaVP
        End Get
    End Property

    ''' <summary>
    ''' DostatokPreVyrobu and ChybaPriPrevode are plain values set from outside; nothing here
    ''' derives them from TrebaObjednat or the stock figures.
    ''' </summary>
    Private _DostatokPreVyrobu As Boolean
    <DXDisplayName(GetType(tVyrobaVydajMaterialu), "EcoSunDataRes", NameOf(DostatokPreVyrobu), "Dostatok pre výrobu")>
    Public Property DostatokPreVyrobu As Boolean
        Get
            Return _DostatokPreVyrobu
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(NameOf(DostatokPreVyrobu), _DostatokPreVyrobu, value)
        End Set
    End Property

    Private _chybaPriPrevode As Decimal
    <DXDisplayName(GetType(tVyrobaVydajMaterialu), "EcoSunDataRes", NameOf(ChybaPriPrevode), "Chýba ks")>
    Public Property ChybaPriPrevode As Decimal
        Get
            Return _chybaPriPrevode
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(ChybaPriPrevode), _chybaPriPrevode, value)
        End Set
    End Property

    Private _kategoriaE As String
    <DXDisplayName(GetType(tVyrobaVydajMaterialu), "EcoSunDataRes", NameOf(KategoriaE), "Kategória")>
    Public Property KategoriaE As String
        Get
            Return _kategoriaE
        End Get
        Set(value As String)
            SetPropertyValue(NameOf(KategoriaE), _kategoriaE, value)
        End Set
    End Property

End Class

''' <summary>
''' One candidate pairing of a payment (Payment) with a document (Doklad). The stored amounts give
''' the payment's used part (Pouzite) and the document's total (NaDoklade) and paid part
''' (UzUhradene). The read-only properties combine them to show what may still be applied.
''' </summary>
<NonPersistent()>
Public Class tVysporiadatUhrady
    Inherits XPObjectObneDor

    ''' <summary>
    ''' A public field rather than a property, so changing it bypasses SetPropertyValue and raises
    ''' no change notification; NonPersistent keeps XPO from treating it as a stored member.
    ''' </summary>
    <NonPersistent()>
    Public NezobrazovatKolko As Boolean

    Sub New(session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub

    Private _OidOrginalu As Guid
    Public Property OidOrginalu As Guid
        Get
            Return _OidOrginalu
        End Get
        Set(value As Guid)
            SetPropertyValue(NameOf(OidOrginalu), _OidOrginalu, value)
        End Set
    End Property

    Private _datum As Date
    Public Property Datum As Date
        Get
            Return _datum
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(Datum), _datum, value)
        End Set
    End Property

    Private _datumPovodnejUhrady As Date
    Public Property DatumPovodnejUhrady As Date
        Get
            Return _datumPovodnejUhrady
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumPovodnejUhrady), _datumPovodnejUhrady, value)
        End Set
    End Property

    Private _doklad As tDokladPEVE
    Public Property Doklad As tDokladPEVE
        Get
            Return _doklad
        End Get
        Set(value As tDokladPEVE)
            SetPropertyValue(NameOf(Doklad), _doklad, value)
        End Set
    End Property

    Private _predfakturaCislo As Long
    Public Property PredfakturaCislo As Long
        Get
            Return _predfakturaCislo
        End Get
        Set(value As Long)
            SetPropertyValue(NameOf(PredfakturaCislo), _predfakturaCislo, value)
        End Set
    End Property

    Private _payment As tSaldoPol
    Public Property Payment As tSaldoPol
        Get
            Return _payment
        End Get
        Set(value As tSaldoPol)
            SetPropertyValue(NameOf(Payment), _payment, value)
        End Set
    End Property

    ''' <summary>
    ''' Pouzite is the part of Payment.Uhrada already used; Zostava and MoznePouzit subtract it from
    ''' the payment total.
    ''' </summary>
    Private _pouzite As Decimal
    Public Property Pouzite As Decimal
        Get
            Return _pouzite
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Pouzite), _pouzite, value)
        End Set
    End Property

    Private _cMPouzite As Decimal
    Public Property CMPouzite As Decimal
        Get
            Return _cMPouzite
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(CMPouzite), _cMPouzite, value)
        End Set
    End Property

    Private _naDoklade As Decimal
    Public Property NaDoklade As Decimal
        Get
            Return _naDoklade
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(NaDoklade), _naDoklade, value)
        End Set
    End Property

    Private _cmNaDoklade As Decimal
    Public Property CmNaDoklade As Decimal
        Get
            Return _cmNaDoklade
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(CmNaDoklade), _cmNaDoklade, value)
        End Set
    End Property

    Private _uzUhradene As Decimal
    Public Property UzUhradene As Decimal
        Get
            Return _uzUhradene
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(UzUhradene), _uzUhradene, value)
        End Set
    End Property

    Private _cmUzUhradene As Decimal
    Public Property CmUzUhradene As Decimal
        Get
            Return _cmUzUhradene
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(CmUzUhradene), _cmUzUhradene, value)
        End Set
    End Property

    ''' <summary>
    ''' The smaller of what remains on the payment and what remains unpaid on the document. With
    ''' Payment.Uhrada 100 and Pouzite 30, Zostava is 70; with NaDoklade 50 and UzUhradene 20, 30 is
    ''' unpaid, so Maximum is 30. When the two are equal, Zostava is returned, which is the same
    ''' value. It reads Payment through Zostava, so Payment must be set.
    ''' </summary>
    Public ReadOnly Property Maximum As Decimal
        Get
            If Zostava <= (NaDoklade - UzUhradene) Then
                Return Zostava
            End If
            Return (NaDoklade - UzUhradene)
        End Get
    End Property

    ''' <summary>
    ''' Payment.Uhrada minus Pouzite, with no check for Nothing: reading this, or Maximum, before
    ''' Payment is assigned throws NullReferenceException.
    ''' </summary>
    Public ReadOnly Property Zostava As Decimal
        Get
            Return (Payment.Uhrada - Pouzite)
        End Get
    End Property

    ''' <summary>
    ''' The Cm counterpart of Zostava, built from Payment.CmUhrada and CMPouzite, and it likewise
    ''' needs Payment to be set.
    ''' </summary>
    Public ReadOnly Property CmZostava As Decimal
        Get
            Return (Payment.CmUhrada - CMPouzite)
        End Get
    End Property

    ''' <summary>
    ''' Amount and CmAmount are stored as given; no setter here limits them to Maximum or
    ''' MoznePouzit, so the applied amount is chosen outside this class.
    ''' </summary>
    Private _amount As Decimal
    Public Property Amount As Decimal
        Get
            Return _amount
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(Amount), _amount, value)
        End Set
    End Property

    Private _cmAmount As Decimal
    Public Property CmAmount As Decimal
        Get
            Return _cmAmount
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(CmAmount), _cmAmount, value)
        End Set
    End Property

    Private _preddavok As Boolean
    Public Property Preddavok As Boolean
        Get
            Return _preddavok
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(Preddavok), _preddavok, value)
        End Set
    End Property

    ''' <summary>
    ''' Gives the same value as Zostava, but returns 0 instead of throwing when Payment is Nothing,
    ''' so it can be read on a row whose payment is not chosen yet.
    ''' </summary>
    Public ReadOnly Property MoznePouzit As Decimal
        Get
            If Payment IsNot Nothing Then
                Return (Payment.Uhrada - Pouzite)
            End If
            Return 0
        End Get
    End Property

    ''' <summary>
    ''' Guarded counterpart of CmZostava: Payment.CmUhrada minus CMPouzite, or 0 when there is no
    ''' payment.
    ''' </summary>
    Public ReadOnly Property MoznePouzitCM As Decimal
        Get
            If Payment IsNot Nothing Then
                Return (Payment.CmUhrada - CMPouzite)
            End If
            Return 0
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

End Class
