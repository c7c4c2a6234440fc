' Defines the persistent data of an XPO line item: quantities, unit prices, per-line discounts,
' VAT prices and units of measure. Plain values are stored through SetPropertyValue, so XPO tracks
' each change and persists it. Derived values are PersistentAlias criteria that EvaluateAlias
' computes, so the same expressions can also be used in queries and sorting. Three of the VAT
' price setters round their input through zaokruhliCenu, but only outside loading and saving. The
' unit helpers combine MJ, MJPV and Katalog.MJ to pick the unit of movement and to build text
' showing a quantity converted between the two units.
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public MustInherit Class tPol
    Inherits XpoEcoSunRocna
    Implements ObneDor.Fw.Data.iPoradie
    Implements iPolDPH



    ''' <summary>
    ''' Receipt quantity in the "_mj" unit. PrepocetCenyDphMJ, PrepocetCenyBezDphMJ and Mnozstvo_mj
    ''' fall back to it when Vydaj_mj is zero.
    ''' </summary>
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "Prijem_mj", "Príjem MJ"), GroupField("Príjem a výdaj")>
    <FormatField(eFormatField.Mnozstvo)>
    Public Property Prijem_mj As Decimal
        Get
            Return _prijem_mj
        End Get
        Set(value As Decimal)
            ' SetPropertyValue updates the backing field and raises the XPO change notification,
            ' so the object is marked modified. The other stored properties follow the same
            ' pattern.
            SetPropertyValue(Of Decimal)("Prijem_mj", _prijem_mj, value)
        End Set
    End Property

#Region "CENY"
    ''' <summary>
    ''' Yields 0 when Katalog or its RecyklacnyPoplatok is missing, and otherwise Poplatok ×
    ''' Hmotnost × Vydaj. For example, 0.5 × 2 × 3 = 3.0. Only Vydaj takes part, so a receipt line
    ''' with Vydaj 0 always gives 0.
    ''' </summary>
    <PersistentAlias("iif(isnull(Katalog), 0m, iif(isnull(Katalog.RecyklacnyPoplatok), 0m, Katalog.RecyklacnyPoplatok.Poplatok * Katalog.Hmotnost * Vydaj))"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "RecyklacnyFond", "Recyklačný fond")>
    Public ReadOnly Property RecyklacnyFond As Decimal
        Get
            ' The 0m literals keep the fallback branches Decimal, which matches what the
            ' DirectCast expects.
            Return DirectCast(EvaluateAlias("RecyklacnyFond"), Decimal)
        End Get
    End Property
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "Cena_mj", "Cena MJ"), GroupField("Ceny a zľavy|Aktuálne ceny")>
    Public Property Cena_mj As Decimal
        Get
            Return _cena_mj
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("Cena_mj", _cena_mj, value)
        End Set
    End Property
    ''' <summary>
    ''' RozpisVedlajsejMJ shows this value as the quantity when MJPVJeBalenie is true.
    ''' </summary>
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "Balenie", "Balenie"), GroupField("Merné jednotky a obaly")>
    Public Property Balenie As Decimal
        Get
            Return _balenie
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(Balenie), _balenie, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "CenaBezDphCennik", "Cena bez DPH - cenník"), GroupField("Ceny a zľavy|Pomocné ceny")>
    Public Property CenaBezDphCennik As Decimal
        Get
            Return _cenaBezDphCennik
        End Get
        Set(value As Decimal)
            SetPropertyValue("CenaBezDphCennik", _cenaBezDphCennik, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "CenaDphCennik", "Cena s DPH - cenník"), GroupField("Ceny a zľavy|Pomocné ceny")>
    Public Property CenaDphCennik As Decimal
        Get
            Return _cenaDphCennik
        End Get
        Set(value As Decimal)
            SetPropertyValue("CenaDphCennik", _cenaDphCennik, value)
        End Set
    End Property
#End Region

#Region "ZĽAVY"
    ''' <summary>
    ''' First of three per-line discount amounts. ZlavaPolozkaCelkom sums them, and the Cm and
    ''' Percento variants are summed or compounded the same way.
    ''' </summary>
    <GroupField("Ceny a zľavy|Zľavy"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "ZlavaIndivid", "Individuálna zľava")>
    Public Property ZlavaIndivid As Decimal
        Get
            Return _zlavaIndivid
        End Get
        Set(value As Decimal)
            SetPropertyValue("ZlavaIndivid", _zlavaIndivid, value)
        End Set
    End Property
    <GroupField("Ceny a zľavy|Zľavy"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "CmZlavaIndivid", "Individuálna zľava v CM")>
    Public Property CmZlavaIndivid As Decimal
        Get
            Return _cmZlavaIndivid
        End Get
        Set(value As Decimal)
            SetPropertyValue("CmZlavaIndivid", _cmZlavaIndivid, value)
        End Set
    End Property
    <GroupField("Ceny a zľavy|Zľavy"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "ZlavaIndividPercento", "Individuálna zľava v %")>
    Public Property ZlavaIndividPercento As Decimal
        Get
            Return _zlavaIndividPercento
        End Get
        Set(value As Decimal)
            SetPropertyValue("ZlavaIndividPercento", _zlavaIndividPercento, value)
        End Set
    End Property
    ''' <summary>
    ''' NonPersistent: the value lives only in memory on this instance and is gone after the object
    ''' is reloaded.
    ''' </summary>
    <NonPersistent>
    Public Property TempIndividZlava As Decimal
        Get
            Return _tempIndividZlava
        End Get
        Set(value As Decimal)
            SetPropertyValue("TempIndividZlava", _tempIndividZlava, value)
        End Set
    End Property

    <GroupField("Ceny a zľavy|Zľavy"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "ZlavaMnozstevna", "Množstevná zľava")>
    Public Property ZlavaMnozstevna As Decimal
        Get
            Return _ZlavaMnozstevna
        End Get
        Set(value As Decimal)
            SetPropertyValue("ZlavaMnozstevna", _ZlavaMnozstevna, value)
        End Set
    End Property
    <GroupField("Ceny a zľavy|Zľavy"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "CmZlavaMnozstevna", "Množstevná zľava v CM")>
    Public Property CmZlavaMnozstevna As Decimal
        Get
            Return _cmZlavaMnozstevna
        End Get
        Set(value As Decimal)
            SetPropertyValue("CmZlavaMnozstevna", _cmZlavaMnozstevna, value)
        End Set
    End Property
    <GroupField("Ceny a zľavy|Zľavy"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "ZlavaMnozstevnaPercento", "Množstevná zľava v %")>
    Public Property ZlavaMnozstevnaPercento As Decimal
        Get
            Return _zlavaMnozstevnaPercento
        End Get
        Set(value As Decimal)
            SetPropertyValue("ZlavaMnozstevnaPercento", _zlavaMnozstevnaPercento, value)
        End Set
    End Property

    <GroupField("Ceny a zľavy|Zľavy"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "ZlavaTovarOdber", "Zľava tovar odber")>
    Public Property ZlavaTovarOdber As Decimal
        Get
            Return _ZlavaTovarOdber
        End Get
        Set(value As Decimal)
            SetPropertyValue("ZlavaTovarOdber", _ZlavaTovarOdber, value)
        End Set
    End Property
    <GroupField("Ceny a zľavy|Zľavy"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "CmZlavaTovarOdber", "Zľava tovar odber v CM")>
    Public Property CmZlavaTovarOdber As Decimal
        Get
            Return _cmZlavaTovarOdber
        End Get
        Set(value As Decimal)
            SetPropertyValue("CmZlavaTovarOdber", _cmZlavaTovarOdber, value)
        End Set
    End Property
    <GroupField("Ceny a zľavy|Zľavy"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "ZlavaTovarOdberPercento", "Zľava tovar odber v %")>
    Public Property ZlavaTovarOdberPercento As Decimal
        Get
            Return _ZlavaTovarOdberPercento
        End Get
        Set(value As Decimal)
            SetPropertyValue("ZlavaTovarOdberPercento", _ZlavaTovarOdberPercento, value)
        End Set
    End Property


    <GroupField("Ceny a zľavy|Zľavy"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "NeuplatnujTovarOdberZlavu", "Neuplatňovať tovarovo-odber.zľavu")>
    Public Property NeuplatnujTovarOdberZlavu As Boolean
        Get
            Return _neuplatnujTovarOdberZlavu
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(NeuplatnujTovarOdberZlavu), _neuplatnujTovarOdberZlavu, value)
        End Set
    End Property
    <GroupField("Ceny a zľavy|Zľavy"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "TovarKategoriaZlava", "Tovarová zľava na kategóriu")>
    Public Property TovarKategoriaZlava As Boolean
        Get
            Return _tovarKategoriaZlava
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(TovarKategoriaZlava), _tovarKategoriaZlava, value)
        End Set
    End Property
    <GroupField("Ceny a zľavy|Zľavy"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "MaZlavy", "Má zľavy")>
    Public Property MaZlavy As Boolean
        Get
            Return _maZlavy
        End Get
        Set(value As Boolean)
            SetPropertyValue(NameOf(MaZlavy), _maZlavy, value)
        End Set
    End Property

    ''' <summary>
    ''' Plain sum of the three discount amounts. For example, 1 + 2 + 0.5 = 3.5.
    ''' </summary>
    <GroupField("Ceny a zľavy|Zľavy"), ShowInGrid(InGrid.False)>
    <PersistentAlias("ZlavaIndivid+ZlavaMnozstevna+ZlavaTovarOdber"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "ZlavaPolozkaCelkom", "Zľava na položke celkom")>
    Public ReadOnly Property ZlavaPolozkaCelkom As Decimal
        Get
            ' EvaluateAlias returns Object, which is converted implicitly to Decimal here and in
            ' the other alias getters without DirectCast.
            Return EvaluateAlias("ZlavaPolozkaCelkom")
        End Get
    End Property
    ''' <summary>
    ''' Compounds the three percentages instead of adding them. For example, 10 %, 5 % and 0 % give
    ''' (1 − 0.9 × 0.95 × 1) × 100 = 14.5, not 15. It yields 0 when CenaBezDphPredZlP is 0 or still
    ''' equals CenaBezDph.
    ''' </summary>
    <GroupField("Ceny a zľavy|Zľavy"), ShowInGrid(InGrid.False)>
    <PersistentAlias("iif(CenaBezDphPredZlP=0 or CenaBezDphPredZlP=CenaBezDph, 0, (1-((1-ZlavaIndividPercento/100) * (1-ZlavaMnozstevnaPercento/100) * (1-ZlavaTovarOdberPercento/100)))*100)"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "ZlavaPercentoSpolu", "% položkových zliav spolu")>
    Public ReadOnly Property ZlavaPercentoSpolu As Decimal
        Get
            Return EvaluateAlias("ZlavaPercentoSpolu")
        End Get
    End Property
    ''' <summary>
    ''' Compares CenaBezDph with CenaBezDphPredZlavami, adjusted by the MJPV surcharge. For example,
    ''' pre-discount 100, CenaBezDph 90 and surcharge 0 give (1 − 0.9) × 100 = 10. With a surcharge
    ''' of 20 the result is (1 − 0.9 × 1.2) × 100 = −8. When the pre-discount price is 0, a negative
    ''' surcharge is returned negated and any other surcharge gives 0.
    ''' </summary>
    <PersistentAlias("iif(CenaBezDphPredZlavami = 0, iif(PrirazkaVedlajsejMJ >= 0, 0, -PrirazkaVedlajsejMJ), (1 - (CenaBezDph / CenaBezDphPredZlavami * iif(PrirazkaVedlajsejMJ = 0, 1, 1 + PrirazkaVedlajsejMJ / 100))) * 100)"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "ZlavaPercentoCelkom", "% zľavy celkom"), GroupField("Ceny a zľavy|Zľavy")>
    Public ReadOnly Property ZlavaPercentoCelkom As Decimal
        Get
            Return EvaluateAlias("ZlavaPercentoCelkom")
        End Get
    End Property
    ''' <summary>
    ''' Returns 0 when no MJPV is set, so ZlavaPercentoCelkom then applies no surcharge factor.
    ''' </summary>
    <PersistentAlias("iif(isnull(MJPV),0,MJPV.Prirazka)"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "PrirazkaVedlajsejMJ", "% prirážka z vedľajšej MJ"), GroupField("Ceny a zľavy|Zľavy")>
    Public ReadOnly Property PrirazkaVedlajsejMJ As Decimal
        Get
            Return EvaluateAlias("PrirazkaVedlajsejMJ")
        End Get
    End Property
    ''' <summary>
    ''' Prefers the ZlP price and treats 0 as "not set". For example, ZlP 0 and ZlD 120 give 120,
    ''' while ZlP 110 gives 110 whatever ZlD is.
    ''' </summary>
    <PersistentAlias("iif(CenaBezDphPredZlP=0, CenaBezDphPredZlD, CenaBezDphPredZlP)"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "CenaBezDphPredZlavami", "Cena bez DPH pred zľavami"), GroupField("Ceny a zľavy|Zľavy")>
    Public ReadOnly Property CenaBezDphPredZlavami As Decimal
        Get
            Return EvaluateAlias("CenaBezDphPredZlavami")
        End Get
    End Property
    ''' <summary>
    ''' Same fallback as CenaBezDphPredZlavami, applied to the prices with VAT.
    ''' </summary>
    <PersistentAlias("iif(CenaDphPredZlP=0, CenaDphPredZlD, CenaDphPredZlP)"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "CenaDphPredZlavami", "Cena s DPH pred zľavami"), GroupField("Ceny a zľavy|Zľavy")>
    Public ReadOnly Property CenaDphPredZlavami As Decimal
        Get
            Return EvaluateAlias("CenaDphPredZlavami")
        End Get
    End Property

    ''' <summary>
    ''' Sum of the three Cm discount amounts, built in the same way as ZlavaPolozkaCelkom.
    ''' </summary>
    <GroupField("Ceny a zľavy|Zľavy"), ShowInGrid(InGrid.False)>
    <PersistentAlias("CmZlavaIndivid+CmZlavaMnozstevna+CmZlavaTovarOdber"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "CmZlavaPolozkaCelkom", "Zľava položky celkom v CM")>
    Public ReadOnly Property CmZlavaPolozkaCelkom As Decimal
        Get
            Return EvaluateAlias("CmZlavaPolozkaCelkom")
        End Get
    End Property

    <ShowInGrid(InGrid.False), DXDisplayName(GetType(tPol), "EcoSunDataRes", "TagNum1", "TagNum1")>
    Public Property TagNum1 As Decimal
        Get
            Return _tagNum1
        End Get
        Set(value As Decimal)
            SetPropertyValue("TagNum1", _tagNum1, value)
        End Set
    End Property
    ''' <summary>
    ''' NonPersistent yet shown in the grid: the value exists only in memory, so whatever fills it
    ''' must do so again after each reload.
    ''' </summary>
    <NonPersistent, ShowInGrid(InGrid.True), DXDisplayName(GetType(tPol), "EcoSunDataRes", "MnozstvoObjednat", "MnozstvoObjednat")>
    Public Property MnozstvoObjednat As Decimal
        Get
            Return _mnozstvoObjednat
        End Get
        Set(value As Decimal)
            SetPropertyValue("MnozstvoObjednat", _mnozstvoObjednat, value)
        End Set
    End Property
    <NonPersistent, ShowInGrid(InGrid.True), DXDisplayName(GetType(tPol), "EcoSunDataRes", "CenaBezDPHNakupna", "CenaBezDPHNakupna")>
    Public Property CenaBezDPHNakupna As Decimal
        Get
            Return _cenaBezDPHNakupna
        End Get
        Set(value As Decimal)
            SetPropertyValue("CenaBezDPHNakupna", _cenaBezDPHNakupna, value)
        End Set
    End Property

    ''' <summary>
    ''' Fallback source for CenaBezDphPredZlavami, read only when CenaBezDphPredZlP is 0.
    ''' </summary>
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "CenaBezDphPredZlD", "Cena bez DPH pred doklad.zľavou"), GroupField("Ceny a zľavy|Pomocné ceny")>
    Public Property CenaBezDphPredZlD As Decimal
        Get
            Return _cenaBezDphPredZlD
        End Get
        Set(value As Decimal)
            SetPropertyValue("CenaBezDphPredZlD", _cenaBezDphPredZlD, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "CenaDphPredZlD", "Cena s DPH pred dokl.zľavou"), GroupField("Ceny a zľavy|Pomocné ceny")>
    Public Property CenaDphPredZlD As Decimal
        Get
            Return _cenaDphPredZlD
        End Get
        Set(value As Decimal)
            SetPropertyValue("CenaDphPredZlD", _cenaDphPredZlD, value)
        End Set
    End Property
    ''' <summary>
    ''' Primary source for CenaBezDphPredZlavami and part of the zero-or-unchanged guard in
    ''' ZlavaPercentoSpolu. Leaving it at 0 switches both of them to their fallback behaviour.
    ''' </summary>
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "CenaBezDphPredZlP", "Cena bez DPH pred ZlP"), GroupField("Ceny a zľavy|Pomocné ceny")>
    Public Property CenaBezDphPredZlP As Decimal
        Get
            Return _cenaBezDphPredZlP
        End Get
        Set(value As Decimal)
            SetPropertyValue("CenaBezDphPredZlP", _cenaBezDphPredZlP, value)
        End Set
    End Property
    ''' <summary>
    ''' Primary source for CenaDphPredZlavami; a value of 0 makes it fall back to CenaDphPredZlD.
    ''' </summary>
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "CenaDphPredZlP", "Cena s DPH pred ZlP"), GroupField("Ceny a zľavy|Pomocné ceny")>
    Public Property CenaDphPredZlP As Decimal
        Get
            Return _cenaDphPredZlP
        End Get
        Set(value As Decimal)
            SetPropertyValue("CenaDphPredZlP", _cenaDphPredZlP, value)
        End Set
    End Property

    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "CmCenaBezDphPredZlD", "Cena bez DPH v CM pred ZlD"), GroupField("Ceny a zľavy|Pomocné ceny")>
    Public Property CmCenaBezDphPredZlD As Decimal
        Get
            Return _CmcenaBezDphahPredZlD
        End Get
        Set(value As Decimal)
            SetPropertyValue("CmCenaBezDphPredZlD", _CmcenaBezDphahPredZlD, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "CmCenaDphPredZlD", "Cena s DPH v CM pred ZlD"), GroupField("Ceny a zľavy|Pomocné ceny")>
    Public Property CmCenaDphPredZlD As Decimal
        Get
            Return _CmcenaDphPredZlD
        End Get
        Set(value As Decimal)
            SetPropertyValue("CmCenaDphPredZlD", _CmcenaDphPredZlD, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "CmCenaBezDphPredZlP", "Cena bez DPH v CM pred ZlP"), GroupField("Ceny a zľavy|Pomocné ceny")>
    Public Property CmCenaBezDphPredZlP As Decimal
        Get
            Return _CmcenaBezDphPredZlP
        End Get
        Set(value As Decimal)
            SetPropertyValue("CmCenaBezDphPredZlP", _CmcenaBezDphPredZlP, value)
        End Set
    End Property
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "CmCenaDphPredZlP", "Cena s DPH v CM pred ZlP"), GroupField("Ceny a zľavy|Pomocné ceny")>
    Public Property CmCenaDphPredZlP As Decimal
        Get
            Return _CmcenaDphPredZlP
        End Get
        Set(value As Decimal)
            SetPropertyValue("CmCenaDphPredZlP", _CmcenaDphPredZlP, value)
        End Set
    End Property
#End Region

#Region "DPH"

    ''' <summary>
    ''' iPolDPH member. Values set outside loading and saving are rounded with the CmCenaBez mode
    ''' before they are stored.
    ''' </summary>
    Public Property CmCenaBezDph As Decimal Implements iPolDPH.CmCenaBezDph
        Get
            Return _CmcenaBezDph
        End Get
        Set(value As Decimal)
            ' Rounding is skipped while XPO loads or saves the object, so stored values pass
            ' through unchanged. Only values assigned in code or by the user get rounded.
            If Not IsLoading AndAlso Not IsSaving Then
                value = zaokruhliCenu(value, tPol.eAkaCena.CmCenaBez)
            End If
            SetPropertyValue("CmCenaBezDph", _CmcenaBezDph, value)
        End Set
    End Property

    ''' <summary>
    ''' Same rounding rule as CmCenaBezDph, using the CenaDPH mode.
    ''' </summary>
    Public Property CenaDph As Decimal Implements iPolDPH.CenaDph
        Get
            Return _cenaDph
        End Get
        Set(value As Decimal)
            If Not IsLoading AndAlso Not IsSaving Then
                value = zaokruhliCenu(value, tPol.eAkaCena.CenaDPH)
            End If
            SetPropertyValue("CenaDph", _cenaDph, value)
        End Set
    End Property
    ''' <summary>
    ''' Unlike the iPolDPH price setters around it, this value is stored without rounding.
    ''' </summary>
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "CenaDphVSade", "Cena s DPH v sade"),
     GroupField("Ceny a zľavy|Aktuálne ceny")>
    Public Property CenaDphVSade As Decimal
        Get
            Return _cenaDphVSade
        End Get
        Set(value As Decimal)
            SetPropertyValue("CenaDphVSade", _cenaDphVSade, value)
        End Set
    End Property

    ''' <summary>
    ''' Same rounding rule as CmCenaBezDph, using the CMCenaDPH mode.
    ''' </summary>
    Public Property CmCenaDph As Decimal Implements iPolDPH.CmCenaDph
        Get
            Return _CmcenaDph
        End Get
        Set(value As Decimal)
            If Not IsLoading AndAlso Not IsSaving Then
                value = zaokruhliCenu(value, tPol.eAkaCena.CMCenaDPH)
            End If
            SetPropertyValue("CmCenaDph", _CmcenaDph, value)
        End Set
    End Property

    ''' <summary>
    ''' Plain reference assignment. Changing the rate does not recompute any price here.
    ''' </summary>
    Public Property DphSadzba As tDphSadzba Implements iPolDPH.DphSadzba
        Get
            Return _dphSadzba
        End Get
        Set(value As tDphSadzba)
            SetPropertyValue("DphSadzba", _dphSadzba, value)
        End Set
    End Property

    Public Property DphPlnenie As tDphPlnenie Implements iPolDPH.DphPlnenie
        Get
            Return _dphPlnenie
        End Get
        Set(value As tDphPlnenie)
            SetPropertyValue("DphPlnenie", _dphPlnenie, value)
        End Set
    End Property

#End Region

#Region "PREP.CENA"


    ''' <summary>
    ''' Holds only the key of the linked tPolOPF as a Guid, not an XPO reference. PolozkaPF resolves
    ''' it on demand.
    ''' </summary>
    <NekopirovatAttribute()>
    Public Property PolozkaPFOid As Guid
        Get
            Return _PolozkaPFOid
        End Get
        Set(value As Guid)
            SetPropertyValue("PolozkaPFOid", _PolozkaPFOid, value)
        End Set
    End Property

    ''' <summary>
    ''' Loads the linked item lazily through the current unit of work and caches it in _PolozkaPF.
    ''' </summary>
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "PolozkaPF", "Položka objednávky")>
    Public ReadOnly Property PolozkaPF As tPolOPF
        Get
            ' The lookup runs only while the cache is empty, so a lookup that returned Nothing is
            ' tried again on the next read. Once an object is cached it is returned as is; later
            ' changes to PolozkaPFOid do not reset _PolozkaPF.
            If _PolozkaPF Is Nothing AndAlso PolozkaPFOid.IsNotEmpty Then
                ' GetObjectByKey loads the object into this same Uow, so it can be used together
                ' with this item in one transaction.
                _PolozkaPF = Uow.GetObjectByKey(Of tPolOPF)(PolozkaPFOid)
            End If
            Return _PolozkaPF
        End Get
    End Property

#End Region


    Public Property MJ As tMJ Implements iPolDPH.MJ
        Get
            Return _mJ
        End Get
        Set(value As tMJ)
            SetPropertyValue("MJ", _mJ, value)
        End Set
    End Property
    ''' <summary>
    ''' Secondary unit. Its Typ decides MjPohybu and the two MJPVJe flags, Funkcia and Konstanta
    ''' drive MnozstvoVoVedlMJ, and Prirazka feeds PrirazkaVedlajsejMJ.
    ''' </summary>
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "MJPV", "MJPV")>
    <GroupField("Merné jednotky a obaly")>
    Public Property MJPV As tMjPV
        Get
            Return _mJPV
        End Get
        Set(value As tMjPV)
            SetPropertyValue("MJPV", _mJPV, value)
        End Set
    End Property
    ''' <summary>
    ''' Uses MJ when there is no MJPV or MJPV.Typ is 0, and Katalog.MJ otherwise.
    ''' </summary>
    <PersistentAlias("iif(isnull(MJPV),MJ,iif(MJPV.Typ=0,MJ,Katalog.MJ))"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "MjPohybu", "MJ pohybu"), GroupField("Merné jednotky a obaly")>
    Public ReadOnly Property MjPohybu As tMJ
        Get
            Return EvaluateAlias("MjPohybu")
        End Get
    End Property
    <NonPersistent, GroupField("Merné jednotky a obaly"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "MJPVJeBalenie", "MJPV je balenie")>
    Public ReadOnly Property MJPVJeBalenie As Boolean
        Get
            ' True only when an MJPV exists and its Typ is not eTypMJ.MJ. With no MJPV, both this
            ' flag and MJPVJe are false.
            Dim vje As Boolean = True
            If MJPV Is Nothing OrElse MJPV.Typ = eTypMJ.MJ Then vje = False
            Return vje
        End Get
    End Property
    <NonPersistent, GroupField("Merné jednotky a obaly"), DXDisplayName(GetType(tPol), "EcoSunDataRes", "MJPVJe", "MJPV je MJ")>
    Public ReadOnly Property MJPVJe As Boolean
        Get
            ' True only when an MJPV exists with Typ eTypMJ.MJ. Whenever an MJPV is set, exactly
            ' one of MJPVJe and MJPVJeBalenie is true.
            Dim je As Boolean = False
            If MJPV IsNot Nothing Then
                If MJPV.Typ = eTypMJ.MJ Then je = True
            End If
            Return je
        End Get
    End Property

    ''' <summary>
    ''' Builds display text for the quantity, converted to the catalog unit when the unit of
    ''' movement differs from it.
    ''' </summary>
    Public ReadOnly Property MnozstvoVoVedlMJ As String
        Get
            ' "Or" evaluates both sides, so MjPohybu is evaluated even when Katalog is Nothing.
            ' Either one missing yields an empty string.
            If Katalog Is Nothing Or MjPohybu Is Nothing Then Return String.Empty

            Dim vvedmj As String = String.Empty
            Dim hodnota As Decimal = New Decimal
            ' A nonzero Vydaj wins; otherwise Prijem is used, even when it is also 0.
            If Vydaj <> 0 Then
                hodnota = Vydaj
            Else
                hodnota = Prijem
            End If


            ' "Is" compares object references. When the units differ but MJPV is Nothing, the
            ' result stays empty.
            If Not (MjPohybu Is Katalog.MJ) Then
                If Not (MJPV Is Nothing) Then
                    ' The number of decimal places comes from the application settings. The CType
                    ' throws InvalidCastException when Uow.AplikaciaData is not an
                    ' AplikaciaDataEcosun.
                    vvedmj += hodnota.ToString("n" + CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.DesatinneMiestaPriMnozstve.ToString())
                    ' Krát multiplies the quantity by Konstanta. For example, 2 with Konstanta 6
                    ' and two decimals gives "2.00 * 6 = 12.00" plus the Katalog.MJ code.
                    If MJPV.Funkcia = eFunkciaMJ.Krát Then
                        vvedmj += " * "
                        hodnota *= MJPV.Konstanta
                    Else
                        ' Any other Funkcia divides by Konstanta, so a Konstanta of 0 raises
                        ' DivideByZeroException.
                        vvedmj += " / "
                        hodnota /= MJPV.Konstanta
                    End If
                    vvedmj += MJPV.Konstanta.ToString() + " = " + hodnota.ToString("n" + CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.DesatinneMiestaPriMnozstve.ToString()) + " " + Katalog.MJ.Kod
                End If
            Else
                ' When the units match, the text is just the formatted quantity and the code of
                ' MjPohybu.
                vvedmj = hodnota.ToString("n" + CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.DesatinneMiestaPriMnozstve.ToString()) + " " + MjPohybu.Kod
            End If

            Return vvedmj

        End Get
    End Property
    ''' <summary>
    ''' Builds a short breakdown "quantity code * total constant" for the secondary unit, or an
    ''' empty string.
    ''' </summary>
    Public ReadOnly Property RozpisVedlajsejMJ As String
        Get
            Dim rozpis As String = String.Empty
            ' The operators are evaluated left to right, and OrElse reaches MJPV.MJ only after
            ' MJPV has been checked. A missing Katalog, Katalog.MJ, MjPohybu, MJPV or MJPV.MJ
            ' yields an empty string.
            If Not ((Katalog Is Nothing OrElse Katalog.MJ Is Nothing) Or MjPohybu Is Nothing Or MJPV Is Nothing OrElse MJPV.MJ Is Nothing) Then
                ' A packaging MJPV produces a breakdown even when the unit of movement equals the
                ' catalog unit.
                If Not (MjPohybu Is Katalog.MJ) Or MJPVJeBalenie Then
                    Dim mnozstvo As Decimal
                    ' A packaging unit shows Balenie as the quantity; otherwise Vydaj is used,
                    ' falling back to Prijem. For example, Balenie 3 and KonstantaCelkom 24 give
                    ' "3 <MJPV.MJ.Kod> * 24".
                    If MJPVJeBalenie = False Then
                        If Vydaj <> 0 Then
                            mnozstvo = Vydaj
                        Else
                            mnozstvo = Prijem
                        End If
                    Else
                        mnozstvo = Balenie
                    End If
                    ' The numbers use default Decimal formatting, not the configured decimal
                    ' places that MnozstvoVoVedlMJ applies.
                    rozpis = String.Format("{0} {1} {2} {3}", mnozstvo, MJPV.MJ.Kod, "*", MJPV.KonstantaCelkom)
                End If
            End If
            Return rozpis
        End Get
    End Property

    ''' <summary>
    ''' Multiplies the "_mj" quantity (Vydaj_mj when nonzero, else Prijem_mj) by CenaDph. For
    ''' example, Vydaj_mj 0, Prijem_mj 4 and CenaDph 2.5 give 10. The sign of the quantity is kept.
    ''' </summary>
    Public ReadOnly Property PrepocetCenyDphMJ As Decimal
        Get
            Dim CenaMJ As Decimal
            Dim mnozstvo As Decimal
            mnozstvo = If(Vydaj_mj <> 0, Vydaj_mj, Prijem_mj)
            CenaMJ = mnozstvo * CenaDph
            Return CenaMJ
        End Get
    End Property

    ''' <summary>
    ''' Same selection as PrepocetCenyDphMJ, multiplied by CenaBezDPH instead.
    ''' </summary>
    Public ReadOnly Property PrepocetCenyBezDphMJ As Decimal
        Get
            Dim CenaMJ As Decimal
            Dim mnozstvo As Decimal
            mnozstvo = If(Vydaj_mj <> 0, Vydaj_mj, Prijem_mj)
            CenaMJ = mnozstvo * CenaBezDPH
            Return CenaMJ
        End Get
    End Property

    ''' <summary>
    ''' Prijem is checked last, so it wins when both are nonzero. The result is 0 when both are 0
    ''' and keeps its sign, unlike Mnozstvo_mj.
    ''' </summary>
    <NonPersistent()>
    Public ReadOnly Property Mnozstvo As Decimal
        Get
            Dim m As Decimal
            If Vydaj <> 0 Then m = Vydaj
            If Prijem <> 0 Then m = Prijem
            Return m
        End Get
    End Property


    ''' <summary>
    ''' Same priority as Mnozstvo, but the result is the absolute value. For example, Vydaj_mj −3
    ''' and Prijem_mj 0 give 3.
    ''' </summary>
    <NonPersistent()>
    Public ReadOnly Property Mnozstvo_mj As Decimal
        Get
            Dim m As Decimal
            If Vydaj_mj <> 0 Then m = Vydaj_mj
            If Prijem_mj <> 0 Then m = Prijem_mj
            Return Math.Abs(m)
        End Get
    End Property

    ''' <summary>
    ''' Issue quantity. It drives RecyklacnyFond, and MnozstvoVoVedlMJ and RozpisVedlajsejMJ pick it
    ''' ahead of Prijem whenever it is nonzero.
    ''' </summary>
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "Vydaj", "Výdaj"), GroupField("Príjem a výdaj")>
    <FormatField(eFormatField.Mnozstvo)>
    Public Property Vydaj As Decimal
        Get
            Return _vydaj
        End Get
        Set(value As Decimal)
            SetPropertyValue("Vydaj", _vydaj, value)
        End Set
    End Property
    ''' <summary>
    ''' Receipt quantity. The display helpers use it only when Vydaj is 0, while Mnozstvo prefers it
    ''' whenever it is nonzero.
    ''' </summary>
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "Prijem", "Príjem"), GroupField("Príjem a výdaj")>
    <FormatField(eFormatField.Mnozstvo)>
    Public Property Prijem As Decimal
        Get
            Return _prijem
        End Get
        Set(value As Decimal)
            SetPropertyValue("Prijem", _prijem, value)
        End Set
    End Property

End Class
