' Models an item on a CP or CD document as a tPol subclass. It adds margin and markup figures,
' most of them XPO PersistentAlias expressions that EvaluateAlias computes in memory and that XPO
' can also translate into queries. The aliases chain: PriemernaCena feeds SpoluPriemCena, which
' feeds PredpokladMarza, which feeds PercentoMarze. The setter copies the single DokladCPCD
' association into persisted DokladCP and DokladCD columns. The base class's generic document and
' parent-item accessors are routed to DokladCPCD and ObalPolozka.
Imports DevExpress.Xpo

''' <summary>
''' Položka cenovej ponuky/dopytu
''' </summary>
<ObneDor.Fw.Data.Aplikacia(ObneDor.Fw.Base.eAplikaciaTyp.EcoSun)>
<ObneDor.Fw.Data.NazovTabulky("Položka cenovej ponuky/dopytu", "Položky cenových ponúk/dopytov")> _
Public Class tPolCPCD : Inherits tPol

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.new(session)
    End Sub

    ''' <summary>
    ''' Estimated margin is the net total minus the total at average cost, e.g. SpoluBezDPH 120 and
    ''' SpoluPriemCena 100 give 20.
    ''' </summary>
    <PersistentAlias("SpoluBezDPH-SpoluPriemCena")> _
    <ObneDor.Fw.Data.GroupField("Ceny a zľavy|Aktuálne ceny")> _
    <ObneDor.Fw.Data.OpravnenieStlpca("VidietMarzu")>
    <System.ComponentModel.DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", "PredpokladMarza", "Predpoklad.marža")> _
    Public ReadOnly Property PredpokladMarza() As Decimal
        Get
            Return DirectCast(EvaluateAlias("PredpokladMarza"), Decimal)
        End Get
    End Property


    ''' <summary>
    ''' SpoluBezDPH - PredpokladMarza equals SpoluPriemCena, so the first branch is margin over
    ''' average cost: 20 / 100 * 100 = 20. When that total is zero, the result is 0 if a Katalog is
    ''' linked or the purchase price is 0. Otherwise CenaBezDph is compared with NakupnaCenaBezDPH,
    ''' e.g. 15 against 12 gives 25.
    ''' </summary>
    <PersistentAlias("iif((SpoluBezDPH - PredpokladMarza) <> 0, PredpokladMarza / (SpoluBezDPH - PredpokladMarza) * 100, iif(Katalog is not null or NakupnaCenaBezDPH = 0, 0, (CenaBezDph - NakupnaCenaBezDPH) / NakupnaCenaBezDPH * 100))")> _
    <ObneDor.Fw.Data.GroupField("Ceny a zľavy|Aktuálne ceny")> _
    <ObneDor.Fw.Data.OpravnenieStlpca("VidietMarzu")>
    <System.ComponentModel.DXDisplayName(GetType(tPolCPCD), "EcoSunDataRes", "PredpokladMarza", "Percento Marže")>
    Public ReadOnly Property PercentoMarze() As Decimal
        Get
            Return EvaluateAlias("PercentoMarze")
        End Get
    End Property

    ''' <summary>
    ''' Average price is 0 without a Katalog; otherwise the custom function PriemCena receives the
    ''' document's ObdobieMesiac, the Katalog and its CenaPriem00, so the value depends on the
    ''' document's period.
    ''' </summary>
    <PersistentAlias("iif(isnull(Katalog),0m,Custom('PriemCena',DokladCPCD.ObdobieMesiac,Katalog,Katalog.CenaPriem00))")> _
    <ObneDor.Fw.Data.GroupField("Ceny a zľavy|Aktuálne ceny")> _
    <ObneDor.Fw.Data.OpravnenieStlpca("VidietMarzu")>
    <System.ComponentModel.DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", "PriemernaCena", "Priemerná cena")> _
    Public ReadOnly Property PriemernaCena() As Decimal
        Get
            Return DirectCast(EvaluateAlias("PriemernaCena"), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Quantity is Prijem_mj + Vydaj_mj, e.g. 4 + 0 units at 25 gives 100.
    ''' </summary>
    <PersistentAlias("iif(isnull(Katalog),0m,(Prijem_mj+Vydaj_mj)*PriemernaCena)")> _
    <ObneDor.Fw.Data.GroupField("Ceny a zľavy|Aktuálne ceny")> _
    <ObneDor.Fw.Data.OpravnenieStlpca("VidietMarzu")>
    <System.ComponentModel.DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", "SpoluPriemCena", "Spolu priemerná cena")> _
    Public ReadOnly Property SpoluPriemCena() As Decimal
        Get
            Return DirectCast(EvaluateAlias("SpoluPriemCena"), Decimal)
        End Get
    End Property


    <ObneDor.Fw.Data.ShowInGrid()> <ObneDor.Fw.Data.GroupField("Doplnkové polia")> <System.ComponentModel.DXDisplayName(GetType(tPolCPCD), "EcoSunDataRes", "PrirazkaPercento", "Prirážka %")> _
    Public ReadOnly Property PrirazkaPercento() As Decimal
        Get
            If PriemernaCena <> 0
                ' The = True comparisons turn a missing document, type or currency into Nothing,
                ' which the If treats as false, so such items use the plain formula. The currency
                ' code is compared upper-cased.
                If DokladFenrevel?.Typ?.VirtualnyDoklad = True AndAlso DirectCast(DokladFenrevel, Data.tDoklad)?.Mena?.KodMeny.ToUpper().Equals("CZK") = True AndAlso DokladFenrevel?.Typ?.VirtualnyDoklad IsNot Nothing Then
                    Dim kurz As Decimal = AplikaciaDataEcoSun.Nastavenia.GlobalOasis.KurzCZ
                    ' On a virtual CZK document the average price is converted with the global
                    ' KurzCZ rate and compared with CmCenaBezDph, e.g. 10 * 25 = 250 against 300
                    ' gives 20.
                    Return ((CmCenaBezDph - (PriemernaCena * kurz)) / (PriemernaCena * kurz)) * 100
                Else
                    ' Markup over average cost in document prices, e.g. CenaBezDph 12 over
                    ' PriemernaCena 10 gives 20; the outer check keeps the divisor nonzero.
                    Return ((CenaBezDph - PriemernaCena) / PriemernaCena) * 100
                End If
            Else
                Return 0
            End if
        End Get
    End Property

    <ObneDor.Fw.Data.ShowInGrid()> <ObneDor.Fw.Data.GroupField("Doplnkové polia")> <System.ComponentModel.DXDisplayName(GetType(tPolCPCD), "EcoSunDataRes", "PredajPodMinPrirazku", "Predaj pod minimálnu prirážku")> _
    Public ReadOnly Property PredajPodMinPrirazku() As Boolean
        Get
            ' Without a Katalog or its KartaSkupina there is no threshold, so the item is not
            ' flagged.
            If Katalog IsNot Nothing AndAlso Katalog.KartaSkupina IsNot Nothing Then
                ' The comparison is strict, e.g. 15 against a minimum of 20 is flagged, while
                ' exactly 20 is not.
                Return PrirazkaPercento <Katalog.KartaSkupina.MinimalnaPrirazka
            End If
            Return False
        End Get
    End Property

    <System.ComponentModel.DXDisplayName(GetType(tPolCPCD), "EcoSunDataRes", "SposobPriradenia", "Spôsob priradenia")> _
    Public Property SposobPriradenia() As eSposobPriradenia
        Get
            Return _sposobPriradenia
        End Get
        Set(ByVal value As eSposobPriradenia)
            SetPropertyValue("SposobPriradenia", _sposobPriradenia, value)
        End Set
    End Property
    Private _sposobPriradenia As eSposobPriradenia

    <System.ComponentModel.DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", "DokladCPCD", "Doklad CP/CD"), Association("DokladCPCD-PolCPCD")> _
    Public Property DokladCPCD() As tDokladCPCD
        Get
            Return _DokladCPCD
        End Get
        Set(ByVal value As tDokladCPCD)
            SetPropertyValue("DokladCPCD", _DokladCPCD, value)
            ' Skipped while XPO loads the object, because the two mirror fields are then read from
            ' their own columns; a Nothing value leaves them unchanged.
            If Not IsLoading And value IsNot Nothing Then
                ' The runtime type of the document decides which mirror field is set, so DokladCP
                ' and DokladCD can be filtered separately.
                If TypeOf (value) Is tDokladCP Then _DokladCP = CType(value, tDokladCP)
                If TypeOf (value) Is tDokladCD Then _DokladCD = CType(value, tDokladCD)
            End If
        End Set
    End Property
    Private _DokladCPCD As tDokladCPCD

    ''' <summary>
    ''' Persisted fields with no writable property; only the DokladCPCD setter writes them, and the
    ''' aliases below read them.
    ''' </summary>
    <Persistent("DokladCP")>
    Private _DokladCP As tDokladCP

    <Persistent("DokladCD")>
    Private _DokladCD As tDokladCD

    <System.ComponentModel.DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", "DokladCP", "Doklad CP")> _
    <PersistentAlias("_DokladCP")> _
    Public ReadOnly Property DokladCP() As tDokladCP
        Get
            Return EvaluateAlias("DokladCP")
        End Get
    End Property

    <System.ComponentModel.DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", "DokladCD", "Doklad CD")> _
    <PersistentAlias("_DokladCD")> _
    Public ReadOnly Property DokladCD() As tDokladCD
        Get
            Return EvaluateAlias("DokladCD")
        End Get
    End Property
    ' väzba je zámerne definovaná v tPolCPCD, aby sme mohli na Zavislej strane (kde by to ako strom bolo vhodnejšie) fixne filtrovať na doklad CP / CD.
    ' väzbu nie je možné rozdeliť do xpoXPo a SF napr. pre tisky.

    <System.ComponentModel.DXDisplayName(GetType(tPolCPCD), "EcoSunDataRes", "ObalPolozka", "Obal.položka")>
    <ObneDor.Fw.Data.ClearReference()> _
    Public Property ObalPolozka() As tPolCPCD
        Get
            Return _ObalPolozka
        End Get
        Set(ByVal Value As tPolCPCD)
            SetPropertyValue("ObalPolozka", _ObalPolozka, Value)
        End Set
    End Property
    Private _ObalPolozka As tPolCPCD

    <System.ComponentModel.DXDisplayName(GetType(tKomponentar), "EcoSunDataRes", "KategoriaPolCP", "Kategória na CP")> _
    Public Property KategoriaPolCP() As tKategoriaPolCP
        Get
            Return _kategoriaPolCP
        End Get
        Set(ByVal value As tKategoriaPolCP)
            SetPropertyValue("KategoriaPolCP", _kategoriaPolCP, value)
        End Set
    End Property
    Private _kategoriaPolCP As tKategoriaPolCP

    <System.ComponentModel.DXDisplayName(GetType(tPolCPCD), "EcoSunDataRes", "Netlacit", "Netlačiť")> _
    Public Property Netlacit() As Boolean
        Get
            Return _netlacit
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue("Netlacit", _netlacit, Value)
        End Set
    End Property
    Private _netlacit As Boolean

    ''' <summary>
    ''' The cast requires the parent passed in to be a tPolCPCD or Nothing; any other tPol raises
    ''' InvalidCastException.
    ''' </summary>
    Public Overrides Sub SetObalPolozkaBase(lObalPolozkaBase As tPol)
        ObalPolozka = CType(lObalPolozkaBase, tPolCPCD)
    End Sub

    Public Overrides ReadOnly Property ObalPolozkaBase As Data.tPol
        Get
            Return ObalPolozka
        End Get
    End Property

    <System.ComponentModel.DXDisplayName(GetType(tPolCPCD), "EcoSunDataRes", "VSpecialnejCene", "V špeciálnej cene")> _
    Public Property VSpecialnejCene() As Boolean
        Get
            Return _vSpecialnejCene
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VSpecialnejCene", _vSpecialnejCene, value)
        End Set
    End Property
    Private _vSpecialnejCene As Boolean

    Public Property NakupnaCenaBezDPH As Decimal
        Get
            Return _nakupnaCenaBezDPH
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue("NakupnaCenaBezDPH", _nakupnaCenaBezDPH, Value)
        End Set
    End Property
    Private _nakupnaCenaBezDPH As Decimal

    Public Property Hs As tHS
        Get
            Return _hs
        End Get
        Set(ByVal value As tHS)
            SetPropertyValue("Hs", _hs, value)
        End Set
    End Property
    Private _hs As tHS
    
    Public Overrides Sub SetDokladFenrevel(lDokladFenrevel As tDoklad)
        ' The incoming document is cast to tDokladCPCD before SetDokladValue receives it with the
        ' current DokladCPCD, so only CP/CD documents are accepted.
        SetDokladValue("DokladFenrevel", DokladCPCD, CType(lDokladFenrevel, tDokladCPCD))
    End Sub

    Public Overrides ReadOnly Property DokladFenrevel As tDoklad
        Get
            ' Both generic document accessors return DokladCPCD, so base-class logic sees only
            ' this one association.
            Return CType(DokladCPCD,tDoklad)
        End Get
    End Property

    Public Overrides Sub SetDokladFenrevelShop(lDokladFenrevelShop As tDokladFenrevelShop)
        SetDokladValue("DokladFenrevelShop", DokladCPCD, CType(lDokladFenrevelShop, tDokladCPCD))
    End Sub

    Public Overrides ReadOnly Property DokladFenrevelShop As tDokladFenrevelShop
        Get
            Return CType(DokladCPCD,tDokladFenrevelShop)
        End Get
    End Property
    
    ''' <summary>
    ''' Returns True for every item of this type, whatever its document or period.
    ''' </summary>
    Protected Overrides Function IgnorovatZamknuteObdobie() As Boolean
        Return True
    End Function

    Protected Overrides Sub OnDeleting()
        MyBase.OnDeleting()
        ' When the card is a tKartaSkladova marked NaCpKalkulovatAkoSadu, deleting the item also
        ' deletes its DokladCP's Parametre in the same unit of work.
        If SkladKarta IsNot Nothing AndAlso CType(SkladKarta, tKartaSkladova).NaCpKalkulovatAkoSadu Then Uow.Delete(Me.DokladCP.Parametre)
    End Sub

    Protected Overrides Sub OnChanged(propertyName As String, oldValue As Object, newValue As Object)
        If AplikacnaLogikaVypnuta Then
            MyBase.OnChanged(propertyName, oldValue, newValue)
        Else
            ' Only a change to a non-null SkladKarta triggers NastavPohybPD and EndEdit, and both
            ' run before the base OnChanged is called.
            If propertyName = NameOf(SkladKarta) AndAlso SkladKarta IsNot Nothing Then
                NastavPohybPD()
                EndEdit()
            End If
            MyBase.OnChanged(propertyName, oldValue, newValue)
        End If
    End Sub
End Class
