' Models one line item of an OBJ/PF document as an XPO persistent object layered on tPol. Most
' members are PersistentAlias criteria that XPO evaluates, in queries or in memory, into margins,
' deliverable quantities and production-order (VP) quantities from the line's own columns, its
' stock card, its document and the tVyrobnyPrikazPol rows that reference it. Delivered quantities
' are held twice, in MJ and in base units. OnChanged keeps the two in step as they are edited, and
' OnSaving rewrites the base values from the MJ values, so the MJ side wins. OnChanged, OnDeleting
' and OnSaving also mark linked framework-order documents and the line's own document for
' recalculation. A production serial number is built from the highest number found across the
' current and up to two previous fiscal years and across the sibling lines of the same document.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Consts
Imports ObneDor.EcoSun.Data.List
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.FW.WIN.Utils
Imports System.Text
Imports System.Linq

''' <summary>
''' The attributes tie the class to the EcoSun application and give the singular and plural table
''' captions. Quantity members come in pairs: the plain name is in base units and the _mj name is in
''' the line's measuring unit.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Položka OBJ/PF", "Položky OBJ/PF")>
Public Class tPolOPF
    Inherits tPol

    ''' <summary>
    ''' Both global settings are read once, when the object is constructed, and kept in private
    ''' fields. The SumaHodnotyPoloziekNaVybavenie alias refers to those fields by name, so a
    ''' settings change made later is not seen by lines that already exist.
    ''' </summary>
    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' CType throws InvalidCastException if the application data object is not an
        ' AplikaciaDataEcoSun, so this class cannot be built under another application type.
        NastavenieObjDoOkamzitehoStavu = CType(oAplikaciaData, AplikaciaDataEcoSun).Nastavenia.GlobalOasis.ObjDoOkamzitehoStavu
        NastaveniePovolitZaporNaSklade = CType(oAplikaciaData, AplikaciaDataEcoSun).nastavenia.GlobalOasis.PovolitZaporNaSklade
    End Sub


#Region "Deklaracia"

    ''' <summary>
    ''' This field is not persisted. When it holds a value, choosing a stock card does not copy
    ''' catalog parameters onto the line, which keeps imported lines from gaining parameters of
    ''' their own.
    ''' </summary>
    <NonPersistent>
    Public ImportPolOPF As tPolOPF

    ''' <summary>
    ''' Returns the value NerobitRezervaciuKontrahovane had before the current edit. CBool turns a
    ''' missing or null old value into False, so this property never returns Nothing even though it
    ''' is declared Boolean?.
    ''' </summary>
    Public ReadOnly Property NerobitRezervaciuKontrahovanePred As Boolean?
        Get
            Return CBool(GetOldValue(NameOf(NerobitRezervaciuKontrahovane), Nothing))
        End Get
    End Property

    ''' <summary>
    ''' Scratch quantity that lives only in memory. It is never written to the database, and nothing
    ''' in this class reads it.
    ''' </summary>
    <NonPersistent>
    Public Property MnozstvoOPF As Decimal
        Get
            Return _mnozstvoOPF
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(MnozstvoOPF), _mnozstvoOPF, value)
        End Set
    End Property

    Private _mnozstvoOPF As Decimal

    ''' <summary>
    ''' When this date changes and the matching application flag is set, OnChanged copies it to the
    ''' tVyrobnyPrikazPol that references this line.
    ''' </summary>
    <ShowInGrid(InGrid.Grid), DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(DatumExpedicie), "Dátum expedície")>
    Public Property DatumExpedicie As Date
    Get
        Return _DatumExpedicie
    End Get
    Set
        SetPropertyValue(NameOf(DatumExpedicie), _DatumExpedicie, Value)
    End Set
    End Property

    Private _DatumExpedicie As Date

    <ShowInGrid(InGrid.Grid), DXDisplayName(GetType(tDokladOPF), "EcoSunDataRes", NameOf(DatumDodania), "Dátum dodania")>
    Public Property DatumDodania As Date
        Get
            Return _datumDodania
        End Get
        Set(value As Date)
            SetPropertyValue(NameOf(DatumDodania), _DatumDodania, value)
        End Set
    End Property

    Private _datumDodania As Date

    ''' <summary>
    ''' The value is nullable, but AfterConstruction sets it to False on every new object, so only
    ''' rows loaded from the database can carry null.
    ''' </summary>
    <DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(NerobitRezervaciuKontrahovane), "Nerobiť rezerváciu/kontrahované na karte")>
    <DefaultValue(False)>
    Public Property NerobitRezervaciuKontrahovane As Boolean?
        Get
            Return _nerobitRezervaciuKontrahovane
        End Get
        Set(value As Boolean?)
            SetPropertyValue(NameOf(NerobitRezervaciuKontrahovane), _nerobitRezervaciuKontrahovane, value)
        End Set
    End Property

    Private _nerobitRezervaciuKontrahovane As Boolean?

    ''' <summary>
    ''' Aggregated makes the parameters part of this line in XPO, so they are deleted together with
    ''' it.
    ''' </summary>
    <Aggregated, Association("PolObj-KatalogParameter", GetType(tKatalogParameter))>
    Public ReadOnly Property Parametre As XPCollectionSun(Of tKatalogParameter)
        Get
            Dim result As XPCollectionSun(Of tKatalogParameter) = CType(GetCollection(Of tKatalogParameter)("Parametre"), XPCollectionSun(Of tKatalogParameter))
            ' The sort on Poradie is added only when the collection has no sorting yet. Without
            ' this check, each read of the property would add another sort entry to the same
            ' cached collection.
            If result.Sorting.Count = 0 Then
                result.Sorting.Add(New SortProperty("Poradie", DevExpress.Xpo.DB.SortingDirection.Ascending))
            End If
            Return result
        End Get
    End Property

    ''' <summary>
    ''' Returns 0 when there is no stock card. Otherwise it calls the custom criteria function
    ''' PriemCena with the document's period month, the catalog item and the catalog's CenaPriem00
    ''' value.
    ''' </summary>
    <PersistentAlias("iif(isnull(SkladKarta),0m,Custom('PriemCena',DokladOPF.ObdobieMesiac,SkladKarta.Katalog,SkladKarta.Katalog.CenaPriem00))"), GroupField("Ceny a zľavy|Aktuálne ceny"), OpravnenieStlpca("VidietMarzu"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(PriemernaCena), "Priemerná cena")>
    Public ReadOnly Property PriemernaCena As Decimal
        Get
            Return DirectCast(EvaluateAlias(NameOf(PriemernaCena)), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Multiplies the ordered MJ quantity by the average price. For example, Prijem_mj 0, Vydaj_mj
    ''' 5 and PriemernaCena 12 give 60. The result is 0 without a stock card.
    ''' </summary>
    <PersistentAlias("iif(isnull(SkladKarta),0m,(Prijem_mj+Vydaj_mj)*PriemernaCena)"), GroupField("Ceny a zľavy|Aktuálne ceny"), OpravnenieStlpca("VidietMarzu"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(SpoluPriemCena), "Spolu priemerná cena")>
    Public ReadOnly Property SpoluPriemCena As Decimal
        Get
            Return DirectCast(EvaluateAlias(NameOf(SpoluPriemCena)), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Returns 0 unless the document's Tpoh equals 400. Otherwise it subtracts the average cost
    ''' from the net amount, so SpoluBezDPH 100 and SpoluPriemCena 60 give a margin of 40.
    ''' </summary>
    <PersistentAlias("iif(DokladOPF.Tpoh<>400,0m,SpoluBezDPH-SpoluPriemCena)"), GroupField("Ceny a zľavy|Aktuálne ceny"), OpravnenieStlpca("VidietMarzu"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(PredpokladMarza), "Predpoklad.marža")>
    Public ReadOnly Property PredpokladMarza As Decimal
        Get
            Return DirectCast(EvaluateAlias(NameOf(PredpokladMarza)), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Divides the margin by net amount minus margin, which is the average cost. With 100 net and
    ''' 40 margin that is 40 / 60 * 100 = 66.67. The iif returns 0 when the divisor is zero. There
    ''' is no DirectCast here, so the result relies on VB's implicit conversion from Object.
    ''' </summary>
    <PersistentAlias("iif((SpoluBezDPH - PredpokladMarza)/100 <> 0, PredpokladMarza / (SpoluBezDPH - PredpokladMarza) * 100, 0)"), GroupField("Ceny a zľavy|Aktuálne ceny"), OpravnenieStlpca("VidietMarzu"), DXDisplayName(GetType(tPolCPCD), "EcoSunDataRes", NameOf(PredpokladMarza), "Percento Marže")>
    Public ReadOnly Property PercentoMarze As Decimal
        Get
            Return EvaluateAlias(NameOf(PercentoMarze))
        End Get
    End Property

    ''' <summary>
    ''' Uses the stock card's unbound purchase price when its warehouse is Neviazany, and the
    ''' catalog purchase price otherwise. Either price is multiplied by the ordered MJ quantity.
    ''' </summary>
    <PersistentAlias("iif(isnull(SkladKarta),0m,(Prijem_mj+Vydaj_mj)*iif(SkladKarta.Sklad.Neviazany, SkladKarta.CenaNakupBezDphNeviazana, SkladKarta.Katalog.CenaNakupBezDph))"), GroupField("Ceny a zľavy|Aktuálne ceny"), OpravnenieStlpca("VidietMarzu"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(SpoluNakupCena), "Spolu priemerná cena")>
    Public ReadOnly Property SpoluNakupCena As Decimal
        Get
            Return DirectCast(EvaluateAlias(NameOf(SpoluNakupCena)), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Uses the same Tpoh 400 gate as PredpokladMarza, but subtracts the purchase-price total
    ''' SpoluNakupCena instead of the average-cost total.
    ''' </summary>
    <PersistentAlias("iif(DokladOPF.Tpoh<>400,0m,SpoluBezDPH-SpoluNakupCena)"), GroupField("Ceny a zľavy|Aktuálne ceny"), OpravnenieStlpca("VidietMarzu"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(PredpokladMarzazNC), "Predpoklad.marža z poslednej nákupnej ceny")>
    Public ReadOnly Property PredpokladMarzazNC As Decimal
        Get
            Return DirectCast(EvaluateAlias(NameOf(PredpokladMarzazNC)), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Adds two more zero cases to PredpokladMarza: lines without a stock card and catalog items
    ''' whose Charakter equals 30.
    ''' </summary>
    <PersistentAlias("iif(DokladOPF.Tpoh<>400,0m,iif(isnull(SkladKarta),0m,iif(SkladKarta.Katalog.Charakter=30,0m,SpoluBezDPH-SpoluPriemCena)))"), GroupField("Ceny a zľavy|Aktuálne ceny"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(PredpokladMarzaTovar), "Predpoklad.marža tovar")>
    Public ReadOnly Property PredpokladMarzaTovar As Decimal
        Get
            Return DirectCast(EvaluateAlias(NameOf(PredpokladMarzaTovar)), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Uses the same gates as PredpokladMarzaTovar, but returns the net amount itself instead of
    ''' the margin.
    ''' </summary>
    <PersistentAlias("iif(DokladOPF.Tpoh<>400,0m,iif(isnull(SkladKarta),0m,iif(SkladKarta.Katalog.Charakter=30,0m,SpoluBezDPH)))"), GroupField("Ceny a zľavy|Aktuálne ceny"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(PredpokladTrzbaTovar), "Predpoklad.tržba tovar")>
    Public ReadOnly Property PredpokladTrzbaTovar As Decimal
        Get
            Return DirectCast(EvaluateAlias(NameOf(PredpokladTrzbaTovar)), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Associated with tDokladOPF through the polOPF-dokladOPF association.
    ''' </summary>
    <Association("polOPF-dokladOPF"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(DokladOPF), "Doklad OPF")>
    Public Property DokladOPF() As tDokladOPF
        Get
            Return _DokladOPF
        End Get
        Set(value As tDokladOPF)
            SetPropertyValue(NameOf(DokladOPF), _DokladOPF, value)
            ' Outside of loading, a non-null document is also copied into whichever typed
            ' persistent field matches its runtime subtype. This lets criteria reach the typed
            ' document directly. During loading the setter skips this, because those fields are
            ' filled from their own columns.
            If Not IsLoading And value IsNot Nothing Then
                If TypeOf value Is tDokladODPFV Then
                    _DokladODPFV = CType(value, tDokladODPFV)
                End If
                If TypeOf value Is tDokladOVPFD Then
                    _DokladOVPFD = CType(value, tDokladOVPFD)
                End If
            End If
        End Set
    End Property
    Private _DokladOPF As tDokladOPF


    ''' <summary>
    ''' Read-only view of the private persistent field stored in the DokladODPFV column. Going
    ''' through the alias keeps the member usable inside criteria strings.
    ''' </summary>
    <PersistentAlias("_DokladODPFV"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(DokladODPFV), "Doklad OD/PFV")>
    Public ReadOnly Property DokladODPFV() As tDokladODPFV
        Get
            Return EvaluateAlias(NameOf(DokladODPFV))
        End Get
    End Property
    <Persistent("DokladODPFV")>
    Private _DokladODPFV As tDokladODPFV

    <PersistentAlias("_DokladOVPFD"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(DokladOVPFD), "Doklad OV/PFD")>
    Public ReadOnly Property DokladOVPFD() As tDokladOVPFD
        Get
            Return EvaluateAlias(NameOf(DokladOVPFD))
        End Get
    End Property

    ''' <summary>
    ''' Written only by the DokladOPF setter when the assigned document is a tDokladOVPFD.
    ''' </summary>
    <Persistent("DokladOVPFD")>
    Private _DokladOVPFD As tDokladOVPFD

    ''' <summary>
    ''' Ordered quantity in base units, taken as the sum of the Vydaj and Prijem columns.
    ''' Objednane_mj is the same sum in MJ.
    ''' </summary>
    <GroupField("Príjem a výdaj"), ShowInGrid(InGrid.Grid), PersistentAlias("Vydaj+Prijem"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(Objednane), "Objednané"), FormatField(eFormatField.Quantity)>
    Public ReadOnly Property Objednane As Decimal
        Get
            Return EvaluateAlias(NameOf(Objednane))
        End Get
    End Property

    <GroupField("Príjem a výdaj"), ShowInGrid(InGrid.Grid), PersistentAlias("Vydaj_mj+Prijem_mj"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(Objednane_mj), "Objednané MJ"), FormatField(eFormatField.Quantity)>
    Public ReadOnly Property Objednane_mj As Decimal
        Get
            Return EvaluateAlias(NameOf(Objednane_mj))
        End Get
    End Property

    ''' <summary>
    ''' The cascade is checked in this order. Nothing left to deliver gives 0. No stock card, or
    ''' catalog Charakter 30, gives the full ordered MJ quantity. A warehouse that is not
    ''' RiadenyObjednavkami gives the card's Stav. Without SuvisiacaOBJ, the result is Stav when the
    ''' catalog has no main supplier and 0 when it has one. In the remaining case the result is
    ''' SuvisiacaOBJ.Dodane.
    ''' </summary>
    <PersistentAlias("iif(PotrebneDodat<=0,0m,iif(isnull(SkladKarta),(Vydaj_mj+Prijem_mj),iif(SkladKarta.Katalog.Charakter=30,(Vydaj_mj+Prijem_mj),iif(not SkladKarta.Sklad.RiadenyObjednavkami,(SkladKarta.Stav),iif(isnull(SuvisiacaOBJ),iif(isnull(SkladKarta.Katalog.HlavnyDodavatel),SkladKarta.Stav,0M),(SuvisiacaOBJ.Dodane))))))")>
    <DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(MozneDodat_mj), "Možné dodať MJ"), FormatField(eFormatField.Quantity)>
    Public ReadOnly Property MozneDodat_mj As Decimal
        Get
            Return DirectCast(EvaluateAlias(NameOf(MozneDodat_mj)), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Converts the MJ figure to base units with the ratio of base to MJ ordered quantity. For
    ''' example, 10 base units over 2 MJ gives a ratio of 5, so 1 MJ deliverable becomes 5. The
    ''' ratio is 1 when the MJ quantity is 0, which avoids a division by zero.
    ''' </summary>
    <PersistentAlias("MozneDodat_mj * iif((Vydaj_mj+Prijem_mj)=0,1,((Vydaj+Prijem)/(Vydaj_mj+Prijem_mj)))"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(MozneDodat), "Možné dodať"), FormatField(eFormatField.Quantity)>
    Public ReadOnly Property MozneDodat As Decimal
        Get
            Return DirectCast(EvaluateAlias(NameOf(MozneDodat)), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Adds the Vyrobene totals of the production-order lines whose ObjednavkaPol is this line to
    ''' the produced quantity from prior years, then subtracts Dodane_mj and (DodanePocStav_mj -
    ''' DodaneKorekciaPredosleRoky). The Count &gt; 0 test yields 0 when no production-order line
    ''' exists. For example, 8 produced, 2 from prior years, 5 delivered, 3 opening and 1 correction
    ''' give 8+2-5-(3-1) = 3.
    ''' </summary>
    <PersistentAlias("iif([<tVyrobnyPrikazPol>][^.Oid = ObjednavkaPol].Count > 0, [<tVyrobnyPrikazPol>][^.Oid = ObjednavkaPol].Sum(Vyrobene), 0) + PocStavVyrobeneDokoncenychVP - Dodane_mj - (DodanePocStav_mj -DodaneKorekciaPredosleRoky)"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(MozneDodatVP), "Možné dodať VP"), FormatField(eFormatField.Quantity)>
    Public ReadOnly Property MozneDodatVP As Decimal
        Get
            Return EvaluateAlias(NameOf(MozneDodatVP))
        End Get
    End Property

    ''' <summary>
    ''' Follows the MozneDodat_mj cascade, but has no leading check on PotrebneDodat. Where the
    ''' warehouse is not order-driven, or has no related order line, it uses DisponibilnyStav plus
    ''' Objednane.
    ''' </summary>
    <PersistentAlias("iif(isnull(SkladKarta),(Vydaj_mj+Prijem_mj),iif(SkladKarta.Katalog.Charakter=30,(Vydaj_mj+Prijem_mj),iif(not SkladKarta.Sklad.RiadenyObjednavkami,SkladKarta.DisponibilnyStav + Objednane, iif(isnull(SuvisiacaOBJ),SkladKarta.DisponibilnyStav + Objednane,SuvisiacaOBJ.Dodane))))"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(MozneDodatDS), "Množstvo možné dodať"), FormatField(eFormatField.Quantity)>
    Public ReadOnly Property MozneDodatDS As Decimal
        Get
            Return DirectCast(EvaluateAlias(NameOf(MozneDodatDS)), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' True when the quantity deliverable from disposable stock covers the MJ quantity still
    ''' needed.
    ''' </summary>
    <PersistentAlias("MozneDodatDS>=PotrebneDodat_mj"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(MozneDodatDispon), "Množstvo možné dodať >= Potrebné"), FormatField(eFormatField.Quantity)>
    Public ReadOnly Property MozneDodatDispon As Boolean
        Get
            Return DirectCast(EvaluateAlias(NameOf(MozneDodatDispon)), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' Makes the same comparison as MozneDodatDispon, but uses the Stav-based MozneDodat_mj.
    ''' </summary>
    <PersistentAlias("MozneDodat_mj>=PotrebneDodat_mj"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(MozneDodatP), "Možné dodať >= Potrebné"), FormatField(eFormatField.Quantity)>
    Public ReadOnly Property MozneDodatP As Boolean
        Get
            Return DirectCast(EvaluateAlias(NameOf(MozneDodatP)), Boolean)
        End Get
    End Property

    ''' <summary>
    ''' Sums the three base-unit delivery columns. DodanePocStav holds the total carried over from
    ''' the previous year by OnCloneRocna.
    ''' </summary>
    <PersistentAlias("Dodane+DodanePocStav+DodaneKorekcia")>
    <Description("DodanéMinuléRoky + DodanéAktuálnyRok + DodanéKorekcia")>
    <DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(DodaneCelkom), "Dodané celkom"), FormatField(eFormatField.Quantity)>
    Public ReadOnly Property DodaneCelkom As Decimal
        Get
            Return DirectCast(EvaluateAlias(NameOf(DodaneCelkom)), Decimal)
        End Get
    End Property


    ''' <summary>
    ''' Packaging line linked to this line. The tPol overrides SetObalPolozkaBase and
    ''' ObalPolozkaBase read and write it through the base type.
    ''' </summary>
    <DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(ObalPolozka), "Obal.položka"), Nekopirovat()>
    Public Property ObalPolozka() As tPolOPF
        Get
            Return _ObalPolozka
        End Get
        Set(ByVal value As tPolOPF)
            SetPropertyValue(NameOf(ObalPolozka), _ObalPolozka, value)
        End Set
    End Property
    Private _ObalPolozka As tPolOPF

    <DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(PolozkaFS), "PolozkaFS")>
    Public ReadOnly Property PolozkaFS As tPolFS
        Get
            ' Runs a query on every read and returns the first tPolFS whose PolozkaPFOid equals
            ' this line's Oid, or Nothing when none exists. The backing field is overwritten each
            ' time and never read.
            _PolozkaFS = (From x As tPolFS In New XPQuery(Of tPolFS)(Uow) Where x.PolozkaPFOid = Me.Oid).FirstOrDefault
            Return _PolozkaFS
        End Get
    End Property
    Private _PolozkaFS As tPolFS

    ''' <summary>
    ''' When this is set and the stock card's warehouse is RiadenyObjednavkami, MozneDodat_mj and
    ''' MozneDodatDS take this line's Dodane as the deliverable quantity.
    ''' </summary>
    <ClearReference(), NeklonovatRocna(), Nekopirovat(), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(SuvisiacaOBJ), "Súvisiaca OBJ")>
    Public Property SuvisiacaOBJ() As tPolOPF
        Get
            Return _SuvisiacaOBJ
        End Get
        Set(ByVal value As tPolOPF)
            SetPropertyValue(NameOf(SuvisiacaOBJ), _SuvisiacaOBJ, value)
        End Set
    End Property
    Private _SuvisiacaOBJ As tPolOPF

    ''' <summary>
    ''' Oid of a line on a framework order, where an empty Guid means no link. OnChanged marks both
    ''' the previous and the new framework document for recalculation when this value changes.
    ''' </summary>
    <DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(PolozkaRamcovaOPF), "Položka rámcovej objednávky"), Indexed(), Nekopirovat()>
    Public Property PolozkaRamcovaOPF() As Guid
        Get
            Return _polozkaRamcovaOPF
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(NameOf(PolozkaRamcovaOPF), _polozkaRamcovaOPF, value)
        End Set
    End Property
    Private _polozkaRamcovaOPF As Guid

#End Region

#Region "Override property"

    ''' <summary>
    ''' CType throws if the given line is not a tPolOPF.
    ''' </summary>
    Public Overrides Sub SetObalPolozkaBase(lObalPolozkaBase As tPol)
        ObalPolozka = CType(lObalPolozkaBase, tPolOPF)
    End Sub

    Public Overrides ReadOnly Property ObalPolozkaBase As tPol
        Get
            Return ObalPolozka
        End Get
    End Property

    Public Overrides Sub SetDokladFenrevel(lDokladFenrevel As tDoklad)
        ' The value must be a tDokladOPF or the cast throws. DokladFenrevel and DokladFenrevelShop both
        ' map to DokladOPF.
        SetDokladValue(NameOf(DokladFenrevel), DokladOPF, CType(lDokladFenrevel, tDokladOPF))
    End Sub


    ''' <summary>
    ''' Both tPol document accessors resolve to the same DokladOPF reference.
    ''' </summary>
    Public Overrides ReadOnly Property DokladFenrevel As tDoklad
        Get
            Return DokladOPF
        End Get
    End Property

    ''' <summary>
    ''' The cast throws unless the shop document is also a tDokladOPF. The value is stored through
    ''' DokladOPF, exactly as SetDokladFenrevel does.
    ''' </summary>
    Public Overrides Sub SetDokladFenrevelShop(lDokladFenrevelShop As tDokladFenrevelShop)
        SetDokladValue(NameOf(DokladFenrevelShop), DokladOPF, CType(lDokladFenrevelShop, tDokladOPF))
    End Sub

    Public Overrides ReadOnly Property DokladFenrevelShop As tDokladFenrevelShop
        Get
            Return DokladOPF
        End Get
    End Property

    ''' <summary>
    ''' Reads Dodane_mj as it was before the current edit, through GetOldValue with 0 as the
    ''' default. The two properties below do the same for their own columns.
    ''' </summary>
    Public ReadOnly Property DodanePred_mj As Decimal
        Get
            Return GetOldValue(NameOf(Dodane_mj), 0)
        End Get
    End Property

    Public ReadOnly Property DodaneKorekciaPred_mj As Decimal
        Get
            Return GetOldValue(NameOf(DodaneKorekcia_mj), 0)
        End Get
    End Property

    Public ReadOnly Property VolnePred_mj As Decimal
        Get
            Return GetOldValue(NameOf(Volne_mj), 0)
        End Get
    End Property

#End Region

#Region "vlastné Property"

    ''' <summary>
    ''' Direct writes here do not last. OnSaving recomputes Dodane from Dodane_mj before every save
    ''' while application logic is on.
    ''' </summary>
    <DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(Dodane), "Dodané"), NeklonovatRocna, Nekopirovat(), FormatField(eFormatField.Quantity)>
    Public Property Dodane As Decimal
        Get
            Return _dodane
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(NameOf(Dodane), _dodane, Value)
        End Set
    End Property
    Private _dodane As Decimal

    ''' <summary>
    ''' pole Dodane prepocitane na MJ pre fakturaciu, ak je mena v MJ
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <NeklonovatRocna, Nekopirovat(), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(Dodane_mj), "Dodané MJ"), FormatField(eFormatField.Quantity)>
    Public Property Dodane_mj As Decimal
        Get
            Return _dodane_mj
        End Get
        Set(ByVal Value As Decimal)
            ' Each change raises OnChanged, which rewrites Dodane as this value times the
            ' packaging coefficient when the unit is of MJ type, and as a plain copy otherwise.
            SetPropertyValue(NameOf(Dodane_mj), _dodane_mj, Value)
        End Set
    End Property
    Private _dodane_mj As Decimal 'decimalno prepocitane

    ''' <summary>
    ''' Počet dodaných položiek, o ktoré sa zníži množstvo na objednávke
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>ChangeLog: 12.2.2021 - Pridaná podmienka pri prepočtoch na mj na vydaj na kontrole, pre správne prepočty podľa pomeru cena / mnozstvo. 26325</remarks>
    <DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(DodaneKorekcia), "Dodané korekcia"), NeklonovatRocna, Nekopirovat(), FormatField(eFormatField.Quantity)>
    Public Property DodaneKorekcia As Decimal
        Get
            Return _dodaneKorekcia
        End Get
        Set(ByVal Value As Decimal)
            ' Setting this recomputes DodaneKorekcia_mj, and setting DodaneKorekcia_mj recomputes
            ' this value. The round trip stops because XPO's SetPropertyValue raises no change
            ' when the new value equals the stored one. For example, a coefficient of 6 turns 2 MJ
            ' into 12, and 12 / 6 gives 2 again.
            SetPropertyValue(NameOf(DodaneKorekcia), _dodaneKorekcia, Value)
        End Set
    End Property
    Private _dodaneKorekcia As Decimal

    <NeklonovatRocna, Nekopirovat(), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(DodaneKorekcia_mj), "Dodané korekcia MJ"), FormatField(eFormatField.Quantity)>
    Public Property DodaneKorekcia_mj As Decimal
        Get
            Return _dodaneKorekcia_mj
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(NameOf(DodaneKorekcia_mj), _dodaneKorekcia_mj, Value)
        End Set
    End Property
    Private _dodaneKorekcia_mj As Decimal

    ''' <summary>
    ''' Počet dodaných položiek – ostatné neprevzaté objednávky z minulého obdobia
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <NeklonovatRocna, Nekopirovat(), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(DodanePocStav_mj), "Dodané poč.stav MJ"), FormatField(eFormatField.Quantity)>
    Public Property DodanePocStav_mj As Decimal
        Get
            Return _dodanePocStav_Mj
        End Get
        Set(ByVal Value As Decimal)
            ' OnCloneRocna fills this when a line is carried into a new year, from the previous
            ' year's delivered, correction and opening MJ totals.
            SetPropertyValue(NameOf(DodanePocStav_mj), _dodanePocStav_Mj, Value)
        End Set
    End Property
    Private _dodanePocStav_Mj As Decimal

    ''' <summary>
    ''' Počet dodaných položiek – ostatné neprevzaté objednávky z minulého obdobia
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <NeklonovatRocna, Nekopirovat(), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(DodanePocStav), "Dodané poč.stav"), FormatField(eFormatField.Quantity)>
    Public Property DodanePocStav As Decimal
        Get
            Return _dodanePocStav
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(NameOf(DodanePocStav), _dodanePocStav, Value)
        End Set
    End Property
    Private _dodanePocStav As Decimal

    ''' <summary>
    ''' Stĺpec bol odstránený na požiadavku, nahradený použitím rozkazu
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Nekopirovat(), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(Volne_mj), "Voľné"), FormatField(eFormatField.Quantity)>
    Public Property Volne_mj As Decimal
        Get
            Return _volne_Mj
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(NameOf(Volne_mj), _volne_Mj, Value)
        End Set
    End Property
    Private _volne_Mj As Decimal

    'dôvod ak som na tvorbe vp z objednávky tak ešte nemám x+ ponuknuté vyrobené vp tak by opäť dá  totožnú objednávku v stave takže sem potrebujem kod ktory bude dodráta aj vyrobené vp
    <DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(PocStavVyrobeneDokoncenychVP), "Vyrobené dokončených VP minulých rokov"), FormatField(eFormatField.Quantity)>
    Public Property PocStavVyrobeneDokoncenychVP As Decimal
        Get
            Return _pocStavVyrobeneDokoncenychVP
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(NameOf(PocStavVyrobeneDokoncenychVP), _pocStavVyrobeneDokoncenychVP, Value)
        End Set
    End Property
    Private _pocStavVyrobeneDokoncenychVP As Decimal

    <DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(MnozstvoNaVPDokoncenychPredosleRoky), "Množstvo na VP - VP dokončených v minulých rokov"), FormatField(eFormatField.Quantity)>
    Public Property MnozstvoNaVPDokoncenychPredosleRoky As Decimal
        Get
            Return _mnozstvoNaVPDokoncenychPredosleRoky
        End Get
        Set(ByVal Value As Decimal)
            ' Added to MnozstvoNaVP to give MnozstvoNaVPCelkom.
            SetPropertyValue(NameOf(MnozstvoNaVPDokoncenychPredosleRoky), _mnozstvoNaVPDokoncenychPredosleRoky, Value)
        End Set
    End Property
    Private _mnozstvoNaVPDokoncenychPredosleRoky As Decimal

    <DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(DodaneKorekciaPredosleRoky), "Dodané korekcia minulých rokov"), FormatField(eFormatField.Quantity)>
    Public Property DodaneKorekciaPredosleRoky As Decimal
        Get
            Return _dodaneKorekciaPredosleRoky
        End Get
        Set(ByVal Value As Decimal)
            ' Subtracted in MozneDodatVP and PonukatNaVPzOBJ, and added to DodaneKorekcia in
            ' DodaneKorekciaCelkom.
            SetPropertyValue(NameOf(DodaneKorekciaPredosleRoky), _dodaneKorekciaPredosleRoky, Value)
        End Set
    End Property
    Private _dodaneKorekciaPredosleRoky As Decimal


    ''' <summary>
    ''' Size(-1) maps the column to an unlimited-length text type in XPO. Tag3 below is mapped the
    ''' same way.
    ''' </summary>
    <Size(-1), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(Tag2), "Značka")>
    Public Property Tag2 As String
        Get
            Return _tag2
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(NameOf(Tag2), _tag2, Value)
        End Set
    End Property
    Private _tag2 As String

    <Size(-1), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(Tag3), "SubKód")>
    Public Property Tag3 As String
        Get
            Return _tag3
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(NameOf(Tag3), _tag3, Value)
        End Set
    End Property
    Private _tag3 As String


    <PersistentAlias("MnozstvoNaVP + MnozstvoNaVPDokoncenychPredosleRoky"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(MnozstvoNaVPCelkom), "Množstvo na VP Celkom"), FormatField(eFormatField.Quantity)>
    Public ReadOnly Property MnozstvoNaVPCelkom As Decimal
        Get
            Return DirectCast(EvaluateAlias(NameOf(MnozstvoNaVPCelkom)), Decimal)
        End Get
    End Property


    ''' <summary>
    ''' Adds the produced quantity carried from prior years to the quantity produced on this year's
    ''' production-order lines.
    ''' </summary>
    <PersistentAlias("PocStavVyrobeneDokoncenychVP + VyrobeneVP"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(VyrobeneCelkom), "Vyrobené OBJ"), FormatField(eFormatField.Quantity)>
    Public ReadOnly Property VyrobeneCelkom As Decimal
        Get
            Return DirectCast(EvaluateAlias(NameOf(VyrobeneCelkom)), Decimal)
        End Get
    End Property

    <PersistentAlias("DodaneKorekciaPredosleRoky + DodaneKorekcia"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(DodaneKorekciaCelkom), "Dodané korekcia Celkom"), FormatField(eFormatField.Quantity)>
    Public ReadOnly Property DodaneKorekciaCelkom As Decimal
        Get
            Return DirectCast(EvaluateAlias(NameOf(DodaneKorekciaCelkom)), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Remaining base quantity is ordered minus delivered, correction and opening delivered. It is
    ''' clamped to 0 only when the order is positive and the catalog Cislo is not '.'. For example,
    ''' 10-7-2-3 = -2 becomes 0, while a negative order keeps its negative remainder.
    ''' </summary>
    <PersistentAlias("iif(( ((Prijem+Vydaj>0) and (Prijem+Vydaj-Dodane-DodaneKorekcia-DodanePocStav) <0)) and (SkladKarta.Katalog.Cislo <>'.'),0m,(Prijem+Vydaj-Dodane-DodaneKorekcia-DodanePocStav))"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(PotrebneDodat), "Potrebné dodať"), FormatField(eFormatField.Quantity)>
    Public ReadOnly Property PotrebneDodat As Decimal
        Get
            Return DirectCast(EvaluateAlias(NameOf(PotrebneDodat)), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Applies the same clamp rule as PotrebneDodat to the MJ columns.
    ''' </summary>
    <PersistentAlias("iif(( ((Prijem_mj+Vydaj_mj>0) and (Prijem_mj+Vydaj_mj-Dodane_mj-DodaneKorekcia_mj-DodanePocStav_mj)<0)) And (SkladKarta.Katalog.Cislo <>'.'),0m,(Prijem_mj+Vydaj_mj-Dodane_mj-DodaneKorekcia_mj-DodanePocStav_mj))"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(PotrebneDodat_mj), "Potrebné dodať MJ"), FormatField(eFormatField.Quantity)>
    Public ReadOnly Property PotrebneDodat_mj As Decimal
        Get
            Return DirectCast(EvaluateAlias(NameOf(PotrebneDodat_mj)), Decimal)
        End Get
    End Property

    ''' <summary>
    ''' Sums Prijem_mj over the production-order lines whose ObjednavkaPol is this line. isnull
    ''' turns the empty sum into 0 when there are none. The three aliases below sum Korekcia_mj,
    ''' Vyrobene and ZostavaVyrobit in the same way.
    ''' </summary>
    <PersistentAlias("isnull([<tVyrobnyPrikazPol>][^.Oid = ObjednavkaPol].Sum(Prijem_mj),0)"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(MnozstvoNaVP), "Množstvo na VP"), FormatField(eFormatField.Quantity)>
    Public ReadOnly Property MnozstvoNaVP As Decimal
        Get
            Return EvaluateAlias(NameOf(MnozstvoNaVP))
        End Get
    End Property

    <PersistentAlias("isnull([<tVyrobnyPrikazPol>][^.Oid = ObjednavkaPol].Sum(Korekcia_mj),0)"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(KorekcieNaVP), "Korekcie na VP"), FormatField(eFormatField.Quantity)>
    Public ReadOnly Property KorekcieNaVP As Decimal
        Get
            Return EvaluateAlias(NameOf(KorekcieNaVP))
        End Get
    End Property

    <PersistentAlias("isnull([<tVyrobnyPrikazPol>][^.Oid = ObjednavkaPol].Sum(Vyrobene),0)"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(VyrobeneVP), "Vyrobené"), FormatField(eFormatField.Quantity)>
    Public ReadOnly Property VyrobeneVP As Decimal
        Get
            Return EvaluateAlias(NameOf(VyrobeneVP))
        End Get
    End Property

    <PersistentAlias("isnull([<tVyrobnyPrikazPol>][^.Oid = ObjednavkaPol].Sum(ZostavaVyrobit),0)"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(ZostavaVyrobitVP), "Zostáva vyrobiť VP"), FormatField(eFormatField.Quantity)>
    Public ReadOnly Property ZostavaVyrobitVP As Decimal
        Get
            Return EvaluateAlias(NameOf(ZostavaVyrobitVP))
        End Get
    End Property


    ''' <summary>
    ''' For example, 10 MJ ordered, 2 marked not to offer and 5 already on production orders leave 3
    ''' not yet placed.
    ''' </summary>
    <PersistentAlias("Objednane_mj - NeponukatNaVP - MnozstvoNaVP"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(NezaradeneNaVP), "Nezaradené na VP"), FormatField(eFormatField.Quantity)>
    Public ReadOnly Property NezaradeneNaVP As Decimal
        Get
            Return EvaluateAlias(NameOf(NezaradeneNaVP))
        End Get
    End Property

    <PersistentAlias("Objednane_mj - NeponukatNaVP - VyrobeneVP"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(ZostavaVyrobit), "Zostáva vyrobiť"), FormatField(eFormatField.Quantity)>
    Public ReadOnly Property ZostavaVyrobit As Decimal
        Get
            Return EvaluateAlias(NameOf(ZostavaVyrobit))
        End Get
    End Property

    <PersistentAlias("Objednane_mj - NeponukatNaVP - VyrobeneCelkom"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(ZostavaVyrobitCelkom), "Zostáva vyrobiť celkom"), FormatField(eFormatField.Quantity)>
    Public ReadOnly Property ZostavaVyrobitCelkom As Decimal
        Get
            Return EvaluateAlias(NameOf(ZostavaVyrobitCelkom))
        End Get
    End Property

    'odpocitam aj dodavky minulych rokov lebo ledaze by mali ist do roka vp vyrobit od ich vzniku v minulom roku
    <PersistentAlias("NezaradeneNaVP - DodaneKorekcia - DodaneKorekciaPredosleRoky + KorekcieNaVP - PocStavVyrobeneDokoncenychVP"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(PonukatNaVPzOBJ), "Ponúkať pri tvorbe VP z OBJ"), FormatField(eFormatField.Quantity), ShowInGrid()>
    Public ReadOnly Property PonukatNaVPzOBJ As Decimal
        Get
            Return EvaluateAlias(NameOf(PonukatNaVPzOBJ))
        End Get
    End Property


    ''' <summary>
    ''' Označenie položky objednávky, ktorá sa nemá ponúkať na vnútropodnikový príkaz v evidencii objednávok
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(NeponukatNaVP), "Neponúkať na VP")>
    Public Property NeponukatNaVP As Decimal
        Get
            Return _neponukatNaVP
        End Get
        Set(value As Decimal)
            SetPropertyValue(NameOf(NeponukatNaVP), _neponukatNaVP, value)
        End Set
    End Property
    Private _neponukatNaVP As Decimal

    Public Property Hs As tHS
        Get
            Return _hs
        End Get
        Set(ByVal value As tHS)
            SetPropertyValue(NameOf(Hs), _hs, value)
        End Set
    End Property
    Private _hs As tHS


    <ShowInGrid(InGrid.Grid Or InGrid.ExportGrid), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(CislaVP), "Čísla VP")>
    Public ReadOnly Property CislaVP As String
        Get
            Dim res As String = String.Empty
            ' Queries the production-order lines that reference this line on every read and joins
            ' their numbers as "n1, n2, ".
            For Each itm In From p In New XPQuery(Of tVyrobnyPrikazPol)(Uow) Where p.ObjednavkaPol Is Me
                res &= itm.Cislo & ", "
            Next
            ' TrimEnd treats ", " as a set of characters and strips every trailing comma and
            ' space. The result is an empty string when no line exists.
            res = res.TrimEnd(", ".ToCharArray)
            Return res
        End Get
    End Property

    ''' <summary>
    ''' When either setting selects it, the value is capped by availability. With MozneDodat 3,
    ''' PotrebneDodat 5 and CenaDph 10 the result is 30. Otherwise the whole remaining quantity is
    ''' priced, which gives 50.
    ''' </summary>
    <PersistentAlias("iif( NastavenieObjDoOkamzitehoStavu or NastaveniePovolitZaporNaSklade= False, iif(MozneDodat<PotrebneDodat,MozneDodat, PotrebneDodat)*CenaDph, PotrebneDodat*CenaDph)"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(SumaHodnotyPoloziekNaVybavenie), "Súčet hodnoty položiek, ktoré je možné vybaviť")>
    Public ReadOnly Property SumaHodnotyPoloziekNaVybavenie As Decimal
        Get
            Return EvaluateAlias(NameOf(SumaHodnotyPoloziekNaVybavenie))
        End Get
    End Property

    <ShowInGrid(InGrid.Grid), GroupField("Doplnkové polia"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(MozneDodat1a3), "Možné dodať pre sklad 1 + 3")>
    Public ReadOnly Property MozneDodat1a3 As Decimal
        Get
            ' Returns the stock card's Stav1a3 only when the application flag is on and a card
            ' exists. In every other case it returns 0.
            Return If(oAplikaciaData.SpolocneAppData.SelriNix AndAlso SkladKarta IsNot Nothing, SkladKarta.Stav1a3, 0)
        End Get
    End Property

    <ShowInGrid(InGrid.Grid), GroupField("Doplnkové polia"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(PrirazkaPercento), "Prirážka %")>
    Public ReadOnly Property PrirazkaPercento As Decimal
        Get
            ' A zero average price returns 0 and avoids dividing by it. For example, CenaBezDph
            ' 120 over an average of 100 gives 20.
            If PriemernaCena <> 0 Then
                ' For virtual documents in CZK, the average price is first multiplied by KurzCZ
                ' and compared with CmCenaBezDph. A document, type or currency flag that is
                ' Nothing makes the condition false and falls through to the plain formula.
                If DokladFenrevel?.Typ?.VirtualnyDoklad AndAlso DokladFenrevel?.Mena?.KodMeny.ToUpper.Equals("CZK") Then
                    Dim kurz = AplikaciaDataEcoSun.Nastavenia.GlobalOasis.KurzCZ
                    Return (CmCenaBezDph - PriemernaCena * kurz) / (PriemernaCena * kurz) * 100
                Else
                    Return (CenaBezDph - PriemernaCena) / PriemernaCena * 100
                End If
            End If
            Return 0
        End Get
    End Property

    <ShowInGrid(InGrid.Grid), GroupField("Doplnkové polia"), DXDisplayName(GetType(tPolOPF), "EcoSunDataRes", NameOf(PredajPodMinPrirazku), "Predaj pod minimálnu prirážku")>
    Public ReadOnly Property PredajPodMinPrirazku As Boolean
        Get
            ' Compares the markup with the minimum set on the catalog item's card group. The
            ' result is False when the stock card, catalog or group is missing.
            If SkladKarta IsNot Nothing AndAlso SkladKarta.Katalog IsNot Nothing AndAlso SkladKarta.Katalog.KartaSkupina IsNot Nothing Then Return PrirazkaPercento < SkladKarta.Katalog.KartaSkupina.MinimalnaPrirazka
            Return False
        End Get
    End Property
    ''' <summary>
    ''' Filled in the constructor from the global settings and read by name in the
    ''' SumaHodnotyPoloziekNaVybavenie alias.
    ''' </summary>
    Private NastavenieObjDoOkamzitehoStavu As Boolean
    Private NastaveniePovolitZaporNaSklade As Boolean


#End Region

#Region "Override metóda"
    ''' <summary>
    ''' Override OnChanged - zmena property
    ''' </summary>
    ''' <param name="propertyName"></param>
    ''' <param name="oldValue"></param>
    ''' <param name="newValue"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
        MyBase.OnChanged(propertyName, oldValue, newValue)
        ' When application logic is switched off, only the base class reacts to the change.
        If AplikacnaLogikaVypnuta Then Return
        ' Framework-order bookkeeping runs only outside of loading and only while the application
        ' flag is on.
        If Not IsLoading AndAlso AplikaciaDataEcoSun.SpolocneAppData.LorreRex Then
            ' The old link value arrives boxed. Its framework document is marked first, so it
            ' recalculates after the line leaves it.
            If propertyName = NameOf(PolozkaRamcovaOPF) AndAlso oldValue IsNot Nothing Then OznacRamcovuObjednavkuNaPrepocet(CType(oldValue, Guid))
            Select Case propertyName
                ' A new link, stock card or quantity marks the current framework document. A
                ' linked line also marks its own document modified, so that document is saved and
                ' recalculated too.
                Case NameOf(PolozkaRamcovaOPF), NameOf(SkladKarta), NameOf(Prijem), NameOf(Prijem_mj), NameOf(Vydaj), NameOf(Vydaj_mj)
                    OznacRamcovuObjednavkuNaPrepocet(PolozkaRamcovaOPF)
                    If PolozkaRamcovaOPF.IsNotEmpty Then DokladOPF?.SetModified()
            End Select
        End If
        ' The flag on DokladODPFV is raised only when Vydaj_mj really changes. CDec treats a
        ' Nothing old value as 0.
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Alsario AndAlso propertyName = NameOf(Vydaj_mj) AndAlso DokladODPFV IsNot Nothing Then
            If CDec(oldValue) <> CDec(newValue) Then
                DokladODPFV.ZmenaObjednanehoMnozstva = True
            End If
        End If

        ' For an MJ-type unit, Dodane becomes Dodane_mj times the packaging coefficient, passed
        ' through the rounding tolerance. Other units copy the value unchanged.
        If propertyName = NameOf(Dodane_mj) Then
            If MJPV IsNot Nothing AndAlso MJPV.Typ = eTypMJ.MJ Then
                Dodane = ZaokruhliDodane(Dodane_mj * KoeficientBaleniaMJ())
            Else
                Dodane = Dodane_mj
            End If
            EndEdit()
        End If

        ' Converts MJ to base units. The DodaneKorekcia branch below converts back, and the round
        ' trip ends when the recomputed value matches the stored one.
        If propertyName = NameOf(DodaneKorekcia_mj) Then
            If MJPV IsNot Nothing AndAlso MJPV.Typ = eTypMJ.MJ Then
                DodaneKorekcia = DodaneKorekcia_mj * KoeficientBaleniaMJ()
            Else
                DodaneKorekcia = DodaneKorekcia_mj
            End If
            EndEdit()
        End If

        If propertyName = NameOf(DodaneKorekcia) Then
            If MJPV IsNot Nothing AndAlso MJPV.Typ = eTypMJ.MJ Then
                ' Divides by KoeficientBaleniaMJ, so this branch depends on that coefficient never
                ' being 0.
                DodaneKorekcia_mj = DodaneKorekcia / KoeficientBaleniaMJ()
            Else
                DodaneKorekcia_mj = DodaneKorekcia
            End If
            EndEdit()
        End If

        ' Runs only when a card is assigned. Clearing the card does nothing here.
        If propertyName = NameOf(SkladKarta) Then
            If SkladKarta IsNot Nothing Then
                NastavPohybPD()
                SkladKarta.SomOPF = True
                ' Parameters are copied from the catalog only for a new, unsaved line that has
                ' none yet and is not being imported.
                If Session.IsNewObject(Me) AndAlso Parametre.Count = 0 AndAlso ImportPolOPF Is Nothing Then SkopirujParametreZKatalogu()
                ' New lines get a fresh serial number under this flag, unless their document type
                ' code is "425-07".
                If Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Renvinia AndAlso NovyZaznam Then
                    If DokladFenrevel.Typ.Kod <> "425-07" Then
                        NastavNoveVyrobneCisloRenvinia()
                    End If
                End If
                If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Kaktus Then
                    If DokladOPF?.NovyZaznam Then
                        ' Writes the card's disposable and actual stock to a text log at the
                        ' moment the card is chosen on a new document.
                        Using log = Logger.GetLogger(AplikaciaDataEcoSun, "Disponibilný stav", False, False, True, "txt", "")
                            Dim sprav = $"Karta: {SkladKarta.Oid}; Sklad: {SkladKarta.Sklad?.Cislo}; Katalóg: {SkladKarta.Katalog?.CisloNazov}; Dispo stav: {SkladKarta.DisponibilnyStav}; Stav: {SkladKarta.Stav}"
                            log.ReportInfo(sprav)
                        End Using
                    End If
                End If
                EndEdit()
            End If

        End If

        If propertyName = NameOf(DatumExpedicie) AndAlso oAplikaciaData.SpolocneAppData.Zalsania Then
            ' FindObject returns a single match, so only one production-order line that references
            ' this line receives the new date.
            Dim VyrobnyPrikazPol = Uow.FindObject(Of tVyrobnyPrikazPol)(CriteriaOperator.Parse("ObjednavkaPol = ?", Me))
            If VyrobnyPrikazPol IsNot Nothing Then VyrobnyPrikazPol.DatumExpedicie = DatumExpedicie
        End If

        ' Under this flag, a change to Dodane makes the document refresh its order state straight
        ' away.
        If propertyName = NameOf(Dodane) AndAlso oAplikaciaData.SpolocneAppData.Pelmevex Then DokladOPF.AktualizujStavObjPelmevex()
    End Sub

    ''' <summary>
    ''' Marks the document of the referenced framework-order line for recalculation. The document
    ''' must differ from this line's own, must not be deleted, must be an OBJ, and its type must
    ''' have NerobitRezervaciuKontrahovane set. An empty Guid or an unknown key does nothing.
    ''' </summary>
    Private Sub OznacRamcovuObjednavkuNaPrepocet(polozkaOid As Guid)
        If polozkaOid.IsEmpty Then Return
        Dim rOBJ = Uow.GetObjectByKey(Of tPolOPF)(polozkaOid)?.DokladOPF
        If rOBJ IsNot Nothing AndAlso rOBJ IsNot DokladOPF AndAlso Not rOBJ.IsDeleted AndAlso rOBJ.OBJ AndAlso rOBJ.Typ?.NerobitRezervaciuKontrahovane Then rOBJ.SetModified()
    End Sub

    ''' <summary>
    ''' Removing the line changes what the framework order has received, so its document is marked
    ''' before deletion.
    ''' </summary>
    Protected Overrides Sub OnDeleting()
        MyBase.OnDeleting()
        If AplikacnaLogikaVypnuta Then Return
        If AplikaciaDataEcoSun.SpolocneAppData.LorreRex Then OznacRamcovuObjednavkuNaPrepocet(PolozkaRamcovaOPF)
    End Sub

    ''' <summary>
    ''' Loaded lines flag their stock card as SomOPF, just as assigning a card in OnChanged does.
    ''' </summary>
    Protected Overrides Sub OnLoaded()
        MyBase.OnLoaded()
        If SkladKarta IsNot Nothing Then SkladKarta.SomOPF = True
    End Sub

    Protected Overrides Sub OnSaving()
        ' When application logic is off, only the base class save runs, so none of the conversions
        ' below happen.
        If AplikacnaLogikaVypnuta Then MyBase.OnSaving() : Return
        MyBase.OnSaving()

        ' Recomputes both base-unit delivery values from their MJ values just before persisting.
        ' Any direct edit to Dodane or DodaneKorekcia is therefore overwritten here.
        If MJPV IsNot Nothing AndAlso MJPV.Typ = eTypMJ.MJ Then
            Dodane = ZaokruhliDodane(Dodane_mj * KoeficientBaleniaMJ())
        Else
            Dodane = Dodane_mj
        End If

        If MJPV IsNot Nothing AndAlso MJPV.Typ = eTypMJ.MJ Then
            DodaneKorekcia = DodaneKorekcia_mj * KoeficientBaleniaMJ()
        Else
            DodaneKorekcia = DodaneKorekcia_mj
        End If
        ' Runs after the conversions, so the document's fulfilment refresh sees the final base
        ' quantities.
        If DokladOPF IsNot Nothing Then DokladOPF.AktualizaciaVybavenosti()
    End Sub


#End Region

#Region "Kopirovanie"

    ''' <summary>
    ''' Prefers the line's own Katalog and falls back to the stock card's catalog. The method
    ''' returns early when neither exists or the catalog has no parameters.
    ''' </summary>
    Private Sub SkopirujParametreZKatalogu()
        Dim lenKatalog As tKatalog = Katalog
        If lenKatalog Is Nothing Then lenKatalog = SkladKarta?.Katalog
        If lenKatalog Is Nothing OrElse lenKatalog.Parametre.Count = 0 Then Return
        Using enum1 = lenKatalog.Parametre.GetEnumerator
            Do While enum1.MoveNext
                Dim lenParam As tKatalogParameter = enum1.Current
                ' Catalog entries without a Parameter are skipped. Any Parameter already present
                ' on the line, matched by Oid, is not added a second time.
                If lenParam.Parameter Is Nothing Then Continue Do
                'pozrie ci je v aktualnom DoklPolozka
                Dim X As Boolean = Parametre.Cast(Of tKatalogParameter).Any(Function(p) p.Parameter?.Oid = lenParam.Parameter.Oid)
                If X = False Then
                    Dim noveParameter As New tKatalogParameter(CType(Session, UnitOfWorkEcoSun)) With {.PolObj = Me, .Parameter = lenParam.Parameter, .Hodnota = lenParam.Hodnota}
                    Parametre.Add(noveParameter)
                End If
            Loop
        End Using
    End Sub

#End Region

#Region "Metody"
    ''' <summary>
    ''' Zaokruhli Dodane v pripade CF tak, aby sa nehadzala chyba
    ''' </summary>
    Public Sub ZaokruhliDodane()
        ' Rounds the current Dodane in place, using the tolerance rule of the private overload.
        Me.Dodane = ZaokruhliDodane(Me.Dodane)
    End Sub

    ''' <summary>
    ''' Vráti zaokruhlenú hodnotu Dodane
    ''' </summary>
    ''' <param name="dodane">Hodnota Dodane, ktorá sa má vrátiť ako zaokruhlená</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ZaokruhliDodane(dodane As Decimal) As Decimal
        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.LorleLor Then
            Dim articket As Double = 0.00001
            If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZaokruhlitPotrebneDodatNa01 Then articket = 0.005
            If Math.Abs(dodane - Objednane) < articket Then
                Return Objednane
            Else
                Return dodane
            End If
        Else
            Return dodane
        End If
    End Function

    ''' <summary>
    ''' Carries the previous year's total delivery into the new year's opening columns. For example,
    ''' Dodane 4, correction 1 and opening 2 give DodanePocStav 7, and the MJ columns are treated
    ''' the same way. Source must be a tPolOPF, or the cast throws.
    ''' </summary>
    Public Overrides Sub OnCloneRocna(Source As XPObjectObneDor)
        Dim lRok As tPolOPF = CType(Source, tPolOPF)
        Me.DodanePocStav = lRok.Dodane + lRok.DodaneKorekcia + lRok.DodanePocStav
        Me.DodanePocStav_mj = lRok.Dodane_mj + lRok.DodaneKorekcia_mj + lRok.DodanePocStav_mj
    End Sub

    ''' <summary>
    ''' Returns True for every line of this class.
    ''' </summary>
    Protected Overrides Function IgnorovatZamknuteObdobie() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Writes the new number to the RenviniaVC member by name, because no typed property for it
    ''' exists in this class.
    ''' </summary>
    Private Sub NastavNoveVyrobneCisloRenvinia()
        SetMemberValue("RenviniaVC", VratNoveVyrobneCisloRenvinia())
    End Sub

    Private Function VratNoveVyrobneCisloRenvinia() As String
        Dim idVyrobneCisloMax = 0
        Dim hodnota = String.Empty
        Dim vyrobneCisloZoznam As New List(Of String)

        ' The prefix is the first letter of the first category name, in upper case. Any letter
        ' other than Z or D, or a missing or empty name, gives an empty serial number.
        If String.IsNullOrEmpty(SkladKarta?.Katalog?.Kategoria1?.Nazov) Then Return String.Empty
        Dim newLen As String = SkladKarta.Katalog.Kategoria1.Nazov.Trim.Substring(0, 1).ToUpper
        If newLen.IsInList("Z", "D") = False Then Return String.Empty
        ' The stored maximum across years always arrives as prefix plus number, such as "D0" when
        ' none exists. Sibling lines of the same document are added to the list, so numbers given
        ' in this session but not yet saved are counted.
        Dim lenVC = VratNoveVyrobneCisloRenvinia_Data(Uow, newLen)
        If lenVC IsNot Nothing Then vyrobneCisloZoznam.Add(lenVC)

        If DokladOPF IsNot Nothing Then
            For Each polozka As tPolOPF In DokladOPF.Polozky
                Dim len = polozka.GetMemberValue("RenviniaVC")?.ToString
                If String.IsNullOrEmpty(len) Then Continue For
                If len.StartsWith(newLen) = False Then Continue For
                vyrobneCisloZoznam.Add(len)
            Next
        End If

        Try
            ' Every entry is parsed from its second character on. Any entry whose tail is not an
            ' integer throws inside the query, and the catch sets the maximum to 0.
            idVyrobneCisloMax = vyrobneCisloZoznam.Where(Function(vc) vc.Length >= 2).Select(Function(vc) System.Convert.ToInt32(vc.Substring(1))).Max()
        Catch ex As Exception
            idVyrobneCisloMax = 0
        End Try

        ' A maximum of 41 sends "D41" to NumericIncrement. A maximum of 0 starts the series at
        ' prefix plus 0001.
        If idVyrobneCisloMax <> 0 Then
            hodnota = String.Format("{0}{1}", newLen, idVyrobneCisloMax).NumericIncrement(False)
        Else
            hodnota = String.Format("{0}0001", newLen)
        End If
        Return hodnota
    End Function

    ''' <summary>
    ''' Takes the highest number found in each of the fiscal years returned by UowRoky and formats
    ''' it behind the prefix.
    ''' </summary>
    Private Function VratNoveVyrobneCisloRenvinia_Data(pUow As UnitOfWorkEcoSun, pPrvePismenko As String) As String
        Dim idVyrobneCisloMaxZoznam As New List(Of Integer)
        For Each uow As UnitOfWorkEcoSun In UowRoky(pUow)
            idVyrobneCisloMaxZoznam.Add(VratNoveVyrobneCisloRenvinia_DataVyhladat(uow, pPrvePismenko))
        Next
        Dim idMax = idVyrobneCisloMaxZoznam.Max
        Dim hodnota = String.Format("{0}{1}", pPrvePismenko, idMax)
        Return hodnota
    End Function

    Private Function VratNoveVyrobneCisloRenvinia_DataVyhladat(pUow As UnitOfWorkEcoSun, pPrvePismenko As String) As Integer
        ' The Upper call makes the prefix match case-insensitive. When no row matches, Max returns
        ' null, IsNumeric is false and the result is 0.
        Dim id As Object = pUow.Evaluate(Of tPolOPF)(CriteriaOperator.Parse("Max(ToInt(Substring([RenviniaVC], 1)))"),
                                                                CriteriaOperator.Parse("StartsWith(Upper([RenviniaVC]), ?)", pPrvePismenko))
        If IsNumeric(id) Then Return System.Convert.ToInt32(id)
        Return 0
    End Function

    ''' <summary>
    ''' New lines start with False, so only rows loaded from the database can hold null.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        NerobitRezervaciuKontrahovane = False
    End Sub

#End Region

#Region "Privátne funkcie"
    Private Iterator Function UowRoky(pUow As UnitOfWorkEcoSun) As IEnumerable(Of UnitOfWorkEcoSun)
        ' Calendar years are compared as integers and shifted fiscal years as names. The current
        ' year reuses the given unit of work, and each other year gets a unit of work created for
        ' that year.
        If pUow.AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then
            For Each rok As Integer In KalendarneRoky(pUow)
                If rok = pUow.AplikaciaDataEcoSun.RokAkoInt() Then
                    Yield pUow
                Else
                    Yield DatoveFunkcieEcosun.VytvorUOWPodlaRoka(pUow.AplikaciaDataEcoSun, rok, eAplikaciaTyp.Oasis, "1")
                End If
            Next
        Else
            For Each rok As String In PosunuteRoky(pUow)
                If rok = pUow.AplikaciaDataEcoSun.Rok() Then
                    Yield pUow
                Else
                    Yield DatoveFunkcieEcosun.VytvorUOWPodlaRoka(pUow.AplikaciaDataEcoSun, rok, eAplikaciaTyp.Oasis, "1")
                End If
            Next
        End If
    End Function

    ''' <summary>
    ''' Yields the current fiscal year and then follow the Predosly chain for at most two earlier
    ''' years. Nothing is yielded when no tUctovnyRok matches the current year name.
    ''' </summary>
    Private Iterator Function KalendarneRoky(pUow As UnitOfWorkEcoSun) As IEnumerable(Of Integer)
        Dim r = (From r2 In New XPQuery(Of tUctovnyRok)(pUow)
                 Where r2.Nazov = pUow.AplikaciaDataEcoSun.Rok
                 Select r2).FirstOrDefault
        If r IsNot Nothing Then
            Yield r.Nazov.ToInteger
        End If
        If r?.Predosly IsNot Nothing Then
            Yield r.Predosly.Nazov.ToInteger
        End If
        If r?.Predosly?.Predosly IsNot Nothing Then
            Yield r.Predosly.Predosly.Nazov.ToInteger
        End If
    End Function

    ''' <summary>
    ''' Follows the same chain as KalendarneRoky, but yields the year names as strings, for fiscal
    ''' years that do not follow the calendar.
    ''' </summary>
    Private Iterator Function PosunuteRoky(pUow As UnitOfWorkEcoSun) As IEnumerable(Of String)
        Dim r = (From r2 In New XPQuery(Of tUctovnyRok)(pUow)
                 Where r2.Nazov = pUow.AplikaciaDataEcoSun.Rok
                 Select r2).FirstOrDefault
        If r IsNot Nothing Then
            Yield r.Nazov
        End If
        If r?.Predosly IsNot Nothing Then
            Yield r.Predosly.Nazov
        End If
        If r?.Predosly?.Predosly IsNot Nothing Then
            Yield r.Predosly.Predosly.Nazov
        End If
    End Function
#End Region

End Class
