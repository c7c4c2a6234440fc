Imports System
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.Linq
Imports System.ComponentModel
Imports ObneDor.Fw.Lang
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Windows.Forms
Imports ObneDor.ecosun.finstat.Api

<NonPersistent>
<KeyPropertyForImport("Oid")>
Partial Public MustInherit Class tPol
    Inherits XpoEcoSunRocna
    Implements iPoradie
    Implements iPolDPH

    ''' <summary>
    ''' Base of every document line type. Because the class is NonPersistent, XPO creates no
    ''' table for it, and its persistent fields live in the tables of the derived row classes.
    ''' Derived types supply the document links through the MustOverride members.
    ''' </summary>
    Private _tovarKategoriaZlava As Boolean

    Public Const STR_Zlavy As String = "Ceny a zľavy|Zľavy"
    Public Const STR_CenyPol As String = "Ceny a zľavy|Aktuálne ceny"

    Public Const STR_CenyPolP As String = "Ceny a zľavy|Pomocné ceny" ' používam pri 4teh poliach v tPolKnihaJz
    Public Const STR_Dph As String = "DPH"

    Public Const STR_MJ As String = "Merné jednotky a obaly"
    Public Const STR_Pohyby As String = "Príjem a výdaj"
    Public Const STR_Doklad As String = "Doklad"
    Public Const STR_Zberne As String = "Zberné doklady"
    Public Const STR_BRILETOR As String = "BRILETOR"

    ' 3.27.188 do triedy tPol pridane tieto procedury
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

        ' This runs after MyBase.New. The validator is therefore attached before XPO or any
        ' caller sets a property on the row, whether the row is new or being loaded.
        Dim lValidator = ValidatorGlobal.PridajValidator(New tPolValidator)
        Me.InitValidator(lValidator)

    End Sub

    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' AfterConstruction runs only for rows created in code, not for rows loaded from the
        ' database. Stored rows therefore keep their existing Oid, and only new rows get a
        ' fresh Guid.
        Oid = Guid.NewGuid()
    End Sub

    ' overriddes für jednotlivé typy
    ' 3.27.188
    Public MustOverride ReadOnly Property DokladFenrevel As tDoklad Implements iPolDPH.DokladFenrevel
    ' 3.27.188 - dodoklad info chybajuce ceny
    Public MustOverride Sub SetDokladFenrevel(ByVal lDokladFenrevel As tDoklad)

    Public MustOverride ReadOnly Property DokladFenrevelShop As tDokladFenrevelShop
    Public MustOverride Sub SetDokladFenrevelShop(ByVal lDokladFenrevelShop As tDokladFenrevelShop)

#Region "XPO properties"

    ''' <summary>
    ''' Blokovana cena pre pol. Vyrobkov
    ''' </summary>
    ''' <remarks></remarks>
    Private _blokovanaCena As Boolean


#End Region

    '3.27.188
    ' 8.2.392
    Public MustOverride ReadOnly Property ObalPolozkaBase As tPol
    ' 8.2.392
    Public MustOverride Sub SetObalPolozkaBase(lObalPolozkaBase As tPol)

    Private _ZakazanePoliaZauct() As String
    Public Overridable ReadOnly Property ZakazanePoliaZauct() As String()
        Get
            Return _ZakazanePoliaZauct
        End Get

    End Property

    ''' <summary>
    ''' Lets derived classes set a backing field through the base SetPropertyValue, so change
    ''' tracking and change notifications still happen.
    ''' </summary>
    Protected Sub SetDokladValue(Of T)(ByVal propertyName As String, ByRef propertyValueHolder As T, ByVal newValue As T)
        MyBase.SetPropertyValue(Of T)(propertyName, propertyValueHolder, newValue)
    End Sub


    Private SkladKartaPredZmenou As tKarta = Nothing

    ' 3.27.336
    <NonPersistent>
    Public ZmenaKartyZEditPol As Boolean = False
    <NonPersistent>
    Public ZmenaKartyFDaOV As Boolean = False

    '16.1.1577
    <NonPersistent>
    Public Nezaokruhlovat As Boolean = False


    ' 8.2.392

    '3.27.143
    ' cize ak nastavenie oznac zasoba je rucne, tak sa nemuzu automaticky nastavovat zasoby
    <NonPersistent>
    Public ZobrazSamozdanenie As Func(Of Boolean, Boolean) = Nothing
    ' 12.2.274
    <NonPersistent>
    Public OtazkaPodPriemernuCenu As Func(Of String, Boolean) = Nothing
    <NonPersistent>
    Public OtazkaPodPriemernuCenuUzBolSuhlas As Boolean

    <NonPersistent>
    Public OtazkaTormeroVydajZaporny As Func(Of String, Boolean) = Nothing


    ''' <summary>
    ''' Fields marked NonPersistent are never stored. They start from their initializers each
    ''' time a row is created or loaded, and live only as long as this object.
    ''' </summary>
    <NonPersistent>
    Public CenaManualneZadana As Boolean = False

    <NonPersistent>
    Public Nulovane As Boolean

    ' 8.2.363
    Private DelDoklad As tDokladFenrevelShop
    <NonPersistent>
    Public oZlavyHelperDataOasis As ZlavyHelperDataOasis
    '8.2.354
    Private _CmcenaDphPredZlP As Decimal
    Private _CmcenaBezDphPredZlP As Decimal
    Private _cenaDphPredZlP As Decimal
    Private _cenaBezDphPredZlP As Decimal

    Private _CmcenaDphPredZlD As Decimal
    Private _CmcenaBezDphahPredZlD As Decimal
    Private _cenaDphPredZlD As Decimal
    Private _cenaBezDphPredZlD As Decimal

    Private _cenaDphCennik As Decimal
    Private _cenaBezDphCennik As Decimal

    ''' <summary>
    ''' This field is Shared on the base class, so all row types share one value. Assigning it
    ''' for one row type changes it for every other.
    ''' </summary>
    Public Shared EditForm As Type

    ''' <summary>
    ''' Text zadaných obalov, ktoré chýbajú
    ''' </summary>
    ''' <remarks></remarks>
    ''' <UpdateList>
    ''' <update date='13.09.2013'>Editácia</update>
    ''' </UpdateList>
    <NonPersistent>
    Public TxtChybajuObaly As String

    <NonPersistent>
    Public ImportPol As tPol
    <NonPersistent>
    Public VytvorenaImportom As Boolean

    ''' <summary>
    ''' 4.27.102 - dočasný príznak aktualizácie predajnej ceny pri importe XLS Pe
    ''' Zmenen na 4.28.0
    ''' </summary>
    <NonPersistent>
    Public TempImportXlsPeZmenitPredajnuCenu As Integer

    Private _charakterPolozky As eCharakterPolozky
    Public Property CharakterPolozky As eCharakterPolozky Implements iPolDPH.CharakterPolozky
        Get
            Return _charakterPolozky
        End Get
        Set(ByVal Value As eCharakterPolozky)
            SetPropertyValue(Of eCharakterPolozky)("CharakterPolozky", _charakterPolozky, Value)
        End Set
    End Property

    ''' <summary>
    ''' Príznak, že sme ztejto položky uplatnili tuzemský režim samozdanenia - nedá sa 2 krát použiť na nárok DPH.
    ''' </summary>
    ''' <remarks></remarks>
    ''' <UpdateList>
    ''' <update date='24.3.2017'>Predelane na property</update>
    ''' </UpdateList>
    Private _tuzSamozdanenie As Boolean
    <DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "TuzSamozdanenie", "Tuz.samozd.vstup")>
    Public Property TuzSamozdanennie() As Boolean Implements iPolDPH.TuzSamozdanennie
        Get
            Return _tuzSamozdanenie
        End Get
        Set(ByVal value As Boolean)
            ' The change is reported under the key "TuzSamozdanenie", not under the property's
            ' own spelling TuzSamozdanennie. Change handlers and old-value lookups must use
            ' that key.
            SetPropertyValue(Of Boolean)("TuzSamozdanenie", _tuzSamozdanenie, value)
        End Set
    End Property

    ' 3.26.128 - zapozicka naradia pre servisne ucely
    Private _zapozicka As Boolean
    Public Property Zapozicka() As Boolean Implements iPolDPH.Zapozicka
        Get
            Return _zapozicka
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("Zapozicka", _zapozicka, Value)
        End Set
    End Property

    Private _vyradena As Boolean
    Public Property Vyradena() As Boolean Implements iPolDPH.Vyradena
        Get
            Return _vyradena
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("Vyradena", _vyradena, Value)
        End Set
    End Property

    ''' <summary>
    ''' 4.27.127
    ''' </summary>
    Public ReadOnly Property BolaZmenenaCena1 As Boolean
        Get
            ' 4.24.0 ak pozima - je fiskalka

            Dim lPol As tPolFS = TryCast(Me, tPolFS)

            ' Only fiscal rows (tPolFS) can report a changed price. Every other row type gets
            ' False.
            If lPol Is Nothing Then Return False

            Dim lModifiedCena As Boolean = False
            Dim lPlatnostCena As Date

            ' Without a linked DokladPE or a catalogue card there is no validity date to
            ' compare against, so the answer is False.
            If lPol?.DokladPE Is Nothing Then Return False


            If lPol?.SkladKarta?.Katalog Is Nothing Then Return False
            ' 6.0.292 ak je neviazany tak sa nastavuje platnost ceny v sade
            If Me.SkladKarta.Sklad.Neviazany Then
                ' An unbound warehouse keeps price validity on the stock card, and every other
                ' warehouse uses the catalogue card. Only the date part is compared, so times
                ' of day never matter.
                lPlatnostCena = lPol.SkladKarta.PlatnostCeny1.Date

            Else
                lPlatnostCena = lPol.SkladKarta.Katalog.PlatnostCeny1.Date
            End If

            ' Invoices are judged by DokladPE.DatumP and other documents by their own Datum.
            ' The test is inclusive: with validity on day 10, a document dated day 10 gives
            ' True and one dated day 11 gives False.
            If lPol.DokladFS.JeFA Then
                If lPol.DokladPE.DatumP.Date <= lPlatnostCena Then
                    lModifiedCena = True
                End If
            Else
                If lPol.DokladFS.Datum.Date <= lPlatnostCena Then
                    lModifiedCena = True
                End If
            End If

            Return lModifiedCena

        End Get
    End Property

    Private _cisloPovodnejFA As String
    Public Property CisloPovodnejFA() As String Implements iPolDPH.CisloPovodnejFA
        Get
            Return _cisloPovodnejFA
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(Of String)("CisloPovodnejFA", _cisloPovodnejFA, Value)
        End Set
    End Property

    ' 3.26.344
    ' sem som presunul procedury z tPolFS.vb
    ''' <summary>
    ''' Špeciálny príznak, podobný výberu, ktorý je vstavaný do zoznamu položiek.
    ''' Do dynamických prepínačov používame tieto príznaky aby sme nepopísali skutočný príznak výberu.
    ''' </summary>
    ''' <remarks></remarks>
    ''' <UpdateList>
    ''' <update date='07.07.2013'>Vytvorená</update>
    ''' </UpdateList>
    Private _vyberTemp As Boolean
    <DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "VyberTemp", "Výber")>
    Public Property VyberTemp() As Boolean
        Get
            Return _vyberTemp
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("VyberTemp", _vyberTemp, value)
        End Set
    End Property

    ' 3.27.175
    ''' <summary>
    ''' Blokovana cena pre pol. Vyrobkov
    ''' </summary>
    ''' <remarks></remarks>
    ''' <UpdateList>
    ''' <update date='20.09.2013'>Vytvorená</update>
    ''' </UpdateList>
    ''' 
    <DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "BlokovanaCena", "Blokovaná cena")>
    Public Property BlokovanaCena() As Boolean
        Get
            Return _blokovanaCena
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("BlokovanaCena", _blokovanaCena, value)
        End Set
    End Property


    Private _PoradieRiadku As Decimal


    <Indexed()>
    <DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    Public Property iPoradieRiadku() As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            ' The change is reported under the key "PoradieRiadku", not under iPoradieRiadku.
            ' Being Decimal, the order can hold in-between values, e.g. 1.5 sits between rows
            ' 1 and 2.
            SetPropertyValue("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property

    Private _koeficient As Boolean
    Public Property Koeficient() As Boolean Implements iPolDPH.Koeficient
        Get
            Return _koeficient
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("Koeficient", _koeficient, Value)
        End Set
    End Property

    Private _pomernyOdpocet As Decimal
    Public Property PomernyOdpocet() As Decimal Implements iPolDPH.PomernyOdpocet
        Get
            Return _pomernyOdpocet
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("PomernyOdpocet", _pomernyOdpocet, Value)
        End Set
    End Property

    Private _pomernyOdpocetZaklad As Decimal
    Public Property PomernyOdpocetZaklad() As Decimal Implements iPolDPH.PomernyOdpocetZaklad
        Get
            Return _pomernyOdpocetZaklad
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("PomernyOdpocetZaklad", _pomernyOdpocetZaklad, Value)
        End Set
    End Property

    Private _BezKrateniaZakladu As Boolean
    Public Property BezKrateniaZakladu() As Boolean Implements iPolDPH.BezKrateniaZakladu
        Get
            Return _BezKrateniaZakladu
        End Get
        Set(ByVal Value As Boolean)
            SetPropertyValue(Of Boolean)("BezKrateniaZakladu", _BezKrateniaZakladu, Value)
        End Set
    End Property

    Private PoznamkaData As New DevExpress.Xpo.XPDelayedProperty

    ''' <summary>
    ''' The note is Delayed, so it is read from the database only when first accessed. The name
    ''' given to DelayedAttribute must match the holder field. Size(-1) gives the column
    ''' unlimited length.
    ''' </summary>
    <DelayedAttribute("PoznamkaData"), Size(-1), DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "Poznamka", "Poznámka"), RtfObsahAttribute()>
    Public Property Poznamka() As String
        Get
            Return CType(PoznamkaData.Value, String)
        End Get
        Set(ByVal value As String)
            ' Setting the rich-text note also rewrites PoznamkaText through SetRtfText, and
            ' PoznamkaText is what Popis reads. Change the two only together.
            PoznamkaData.Value = value
            SetRtfText("PoznamkaText", value)
        End Set
    End Property


    Private PoznamkaDataText As New DevExpress.Xpo.XPDelayedProperty
    ''' <summary>
    ''' samostatna properta nie stíl rich
    ''' </summary>
    <DelayedAttribute("PoznamkaDataText"), Size(-1), DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "PoznamkaText", "Poznámka text")>
    Public Property PoznamkaText() As String
        Get
            Return CType(PoznamkaDataText.Value, String)
        End Get
        Set(ByVal value As String)
            ' Writing PoznamkaText directly leaves Poznamka unchanged, so the two can drift
            ' apart.
            PoznamkaDataText.Value = value
        End Set
    End Property

    Private _cislo As String
    ''' <summary>
    ''' v tom prípade sa nezmeni v príjme a vide aj v db
    ''' udržiava in memory verziu pri vygenerovaní bokov a prevodoch 
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <UpdateList>
    ''' <update date='10.10.2011'>ControlChars.Lf</update>
    ''' </UpdateList>
    <DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "Cislo", "Číslo")>
    Public Property Cislo() As String
        Get
            Return _cislo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Cislo", _cislo, value)
        End Set
    End Property


    Private _nazov As String
    ''' <summary>
    ''' The database column holds at most 250 characters.
    ''' </summary>
    <DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "Nazov", "Názov")>
    <Size(250)>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Nazov", _nazov, value)
        End Set
    End Property


    Private _variantKatalogOid As Guid

    Public Property VariantKatalogOid() As Guid
        Get
            Return _variantKatalogOid
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("VariantKatalogOid", _variantKatalogOid, value)
        End Set
    End Property

    Private _vyrobokOid As Guid

    Public Property VyrobokOid() As Guid
        Get
            Return _vyrobokOid
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("VyrobokOid", _vyrobokOid, value)
        End Set
    End Property

    <DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "Vyrobok", "Výrobok")>
    Public ReadOnly Property Vyrobok() As tPolFS
        Get
            ' The product row is loaded on first read and cached. An empty VyrobokOid returns
            ' Nothing without a lookup. A key that matches no object leaves the cache empty,
            ' so the lookup repeats on every read. Once cached, the object is kept even if
            ' VyrobokOid changes afterwards.
            If _Vyrobok Is Nothing And Not VyrobokOid.IsEmpty Then
                _Vyrobok = Uow.GetObjectByKey(Of tPolFS)(VyrobokOid)
            End If
            Return _Vyrobok

        End Get
    End Property
    Private _Vyrobok As tPolFS


    ''' <summary>
    ''' na ktorom pracovisku sa polozka robila
    ''' </summary>
    ''' <remarks></remarks>
    ''' <UpdateList>
    ''' <update date='22.9.2009'>Vytvorená property Zamestnanec</update>
    ''' <update date='15.10.2009'>Vytvorena Pracovisko property</update>
    ''' </UpdateList>
    <DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "Zamestnanec", "Zamestnanec")>
    Public Property Zamestnanec() As tOsoba
        Get
            Return _zamestnanec
        End Get
        Set(ByVal value As tOsoba)
            SetPropertyValue("Zamestnanec", _zamestnanec, value)
        End Set
    End Property
    Private _zamestnanec As tOsoba


    <DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "Zariadenie", "Zariadenie")>
    Public Property Zariadenie() As tZariadenie
        Get
            Return _zariadenie
        End Get
        Set(ByVal value As tZariadenie)
            SetPropertyValue("Zariadenie", _zariadenie, value)
        End Set
    End Property
    Private _zariadenie As tZariadenie

    <DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "EcosunXmlAuditLog", "Ecosun XML audit log")>
    Public Property EcosunXmlAuditLog() As tEcosunXmlAuditLog
        Get
            Return _ecosunXmlAuditLog
        End Get
        Set(ByVal value As tEcosunXmlAuditLog)
            SetPropertyValue("EcosunXmlAuditLog", _ecosunXmlAuditLog, value)
        End Set
    End Property
    Private _ecosunXmlAuditLog As tEcosunXmlAuditLog


    ' vypocitane column
    '3.27.188 pre Pefs
    ' 3.27.303
    Public Overrides ReadOnly Property LogString() As String
        Get
            ' Without a stock card only Nazov is logged. With one, the warehouse number and a
            ' space come first, e.g. "01 " followed by the name. A card without a warehouse
            ' still produces the leading space, because VB's & treats Nothing as an empty
            ' string.
            If SkladKarta Is Nothing Then
                Return Nazov
            Else
                Return SkladKarta?.Sklad?.Cislo & " " & Nazov
            End If
        End Get
    End Property

    ''' <summary>
    ''' The old-value readers below look up the same key strings that the setters pass to
    ''' SetPropertyValue ("SkladKarta", "Katalog", "Prijem", ...). Renaming a key in a setter
    ''' breaks the matching reader.
    ''' </summary>
    Public ReadOnly Property SkladKartaPred() As tKarta
        Get
            Return CType(GetOldValue("SkladKarta", Nothing), tKarta)
        End Get
    End Property

    Public ReadOnly Property KatalogPred() As tKatalog
        Get
            Return CType(GetOldValue("Katalog", Nothing), tKatalog)
        End Get
    End Property

    Public ReadOnly Property ZakazkaPred() As tPripad
        Get
            Return CType(GetOldValue("Zakazka", Nothing), tPripad)
        End Get
    End Property

    Public ReadOnly Property PrijemPred_mj() As Decimal
        Get
            Return CDec(GetOldValue("Prijem_mj", 0))
        End Get
    End Property

    Public ReadOnly Property PrijemPred() As Decimal
        Get
            Return CDec(GetOldValue("Prijem", 0))
        End Get
    End Property

    Public ReadOnly Property VydajPred_mj() As Decimal
        Get
            Return CDec(GetOldValue("Vydaj_mj", 0))
        End Get
    End Property

    Public ReadOnly Property VydajPred() As Decimal
        Get
            Return CDec(GetOldValue("Vydaj", 0))
        End Get
    End Property

    Public ReadOnly Property CenaPred_mj() As Decimal
        Get
            Return CDec(GetOldValue("Cena_mj", 0))
        End Get
    End Property

    ''' <summary>
    ''' Položka, ktorá ma tuto skladovu kartu.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <UpdateList>
    ''' <update date='26.10.2009'>Vytvorená</update>
    ''' </UpdateList>
    <DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "SkladKarta", "Skladová karta")>
    Public Property SkladKarta() As tKarta Implements iPolDPH.SkladKarta
        Get
            Return _skladKarta
        End Get
        Set(ByVal value As tKarta)
            SetPropertyValue("SkladKarta", _skladKarta, value)
        End Set
    End Property
    Private _skladKarta As tKarta


    ' Katalog sa doplna automaticky 
    <DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "Katalog", "Katalógová karta")>
    Public Property Katalog() As tKatalog Implements iPolDPH.Katalog
        Get
            Return _Katalog
        End Get
        Set(ByVal value As tKatalog)
            SetPropertyValue("Katalog", _Katalog, value)
        End Set
    End Property
    Private _Katalog As tKatalog

    <MemberDesignTimeVisibility(True), ShowInGrid(InGrid.Hidden)> Public ReadOnly Property KatalogoveCisloDodavatela() As String
        Get
            ' Returns an empty string when there is no catalogue card. Otherwise the
            ' supplier's own catalogue number for the document's organisation wins. The
            ' catalogue's number is used instead when the document has no organisation, no
            ' matching supplier relation exists, or that relation's number is empty.
            If Katalog Is Nothing Then Return ""
            Dim lKatCis As String = ""
            ' najdem organizaciu rel. podla skladu
            If DokladFenrevel?.Organizacia IsNot Nothing Then

                ' The organisation is matched by object reference, so it must be the same
                ' instance as the one on the document. If several relations point to one
                ' organisation, the first in the collection is used. Cast throws if
                ' Dodavatelia holds an item that is not a tOrganizaciaRelacia.
                Dim lOrganizaciaRel = TryCast(Katalog.Dodavatelia.Cast(Of tOrganizaciaRelacia).Where(Function(d) d.Organizacia Is DokladFenrevel.Organizacia).Select(Function(d) d).FirstOrDefault, tOrganizaciaRelacia)
                If lOrganizaciaRel IsNot Nothing Then lKatCis = lOrganizaciaRel.KatalogoveCislo
            End If

            If Not lKatCis.IsEmpty Then
                Return lKatCis
            Else
                Return Katalog.KatalogoveCislo
            End If
        End Get
    End Property

    <ShowInGrid(InGrid.Not)>
    Public ReadOnly Property Spolu() As Decimal
        Get
            ' With VAT calculation set to Nepočítať or Zdola, the value is taken without VAT,
            ' and every other mode takes it with VAT. CmSpolu, Cena and CmCena follow the same
            ' split. A new eDphVypocet value therefore lands on the with-VAT side unless it is
            ' listed in all four.
            Select Case DphVypocet()
                Case eDphVypocet.Nepočítať, eDphVypocet.Zdola
                    '8.2.393
                    Return SpoluBezDPH

                Case Else
                    Return SpoluDPH
            End Select

        End Get
    End Property

    < ShowInGrid(InGrid.Not)>
    Public ReadOnly Property CmSpolu() As Decimal
        Get
            Select Case DphVypocet()
                Case eDphVypocet.Nepočítať, eDphVypocet.Zdola
                    '8.2.393
                    Return CmSpoluBezDPH

                Case Else
                    Return CmSpoluDPH
            End Select

        End Get
    End Property


    <ShowInGrid(InGrid.Not)>
    Public ReadOnly Property Cena() As Decimal
        Get
            '8.2.393
            Select Case DphVypocet()
                Case eDphVypocet.Nepočítať, eDphVypocet.Zdola
                    Return CenaBezDph
                Case Else
                    Return CenaDph
            End Select

        End Get
    End Property

    ' 8.2.393
    <ShowInGrid(InGrid.Not)>
    Public ReadOnly Property CmCena() As Decimal
        Get
            '8.2.393
            Select Case DphVypocet()
                Case eDphVypocet.Nepočítať, eDphVypocet.Zdola
                    Return CmCenaBezDph
                Case Else
                    Return CmCenaDph
            End Select

        End Get
    End Property

    ''' <summary>
    ''' Zberný doklad, v ktorom sa generuje položka na nákupnom doklade.
    ''' </summary>
    ''' <remarks></remarks>
    ''' <UpdateList>
    ''' <update date='6.3.2022'>Vytvorené</update>
    ''' </UpdateList>
    <DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "ZbernyDL", "Zberný DL"), GroupFieldAttribute(tPol.STR_Zberne), NekopirovatAttribute()> Public Property ZbernyDL() As tDokladFS
        Get
            Return _ZbernyDL
        End Get
        Set(ByVal Value As tDokladFS)
            SetPropertyValue(Of tDokladFS)("ZbernyDL", _ZbernyDL, Value)
        End Set
    End Property

    Private _ZbernyDL As tDokladFS ' zberný doklad

    ''' <summary>
    ''' Text rows are those with a note in PoznamkaText, all four unit prices at zero and no
    ''' stock card. Such a row shows its note. When a ZbernyDL is also linked and the note
    ''' contains "DL: ", it shows a generated label instead. Day and month are not zero-padded,
    ''' so number 123 on the fifth day of the third month reads "*** DL 123 z 5.3." followed by
    ''' the year. Every other row shows Nazov.
    ''' </summary>
    <PersistentAlias("iif(not IsNullOrEmpty(PoznamkaText) and CenaBezDph = 0 and CenaDph = 0 and CmCenaBezDph = 0 and CmCenaDph = 0 and isnull(SkladKarta), iif(not isnull(ZbernyDL) and contains(PoznamkaText, 'DL: '), '*** DL ' + ToStr(ZbernyDL.Cislo) + ' z '+ToStr(GetDay(ZbernyDL.Datum))+'.'+ToStr(GetMonth(ZbernyDL.Datum))+'.'+ToStr(GetYear(ZbernyDL.Datum)), PoznamkaText), Nazov)")>
    Public ReadOnly Property Popis() As String
        Get
            Return CType(EvaluateAlias("Popis"), String)
        End Get
    End Property

    ''' <summary>
    ''' This constant and the attribute on Popis hold separate copies of the same expression.
    ''' Edit both together, or code using the constant will disagree with what Popis shows.
    ''' </summary>
    Public Const PersistentAlias_tPol_Popis As String = "iif(not IsNullOrEmpty(PoznamkaText) and CenaBezDph = 0 and CenaDph = 0 and CmCenaBezDph = 0 and CmCenaDph = 0 and isnull(SkladKarta), iif(not isnull(ZbernyDL) and contains(PoznamkaText, 'DL: '), '*** DL ' + ToStr(ZbernyDL.Cislo) + ' z '+ToStr(GetDay(ZbernyDL.Datum))+'.'+ToStr(GetMonth(ZbernyDL.Datum))+'.'+ToStr(GetYear(ZbernyDL.Datum)), PoznamkaText), Nazov)"

    ' 5.28.245
    '3.27.226 aliasy namiesto MemberDesignTimeVisibility
    <Size(100)> Public ReadOnly Property Popis2() As String
        Get
            ' Returns an empty string unless MelreZo is set. The parts are joined with "+" in
            ' the order Kategoria1, KartaSkupina, Nazov, Kategoria2, each trimmed and skipped
            ' when missing, e.g. "A+B+Row+C". Leading parts with empty names drop out. An
            ' empty part after a non-empty one leaves "+" marks behind, e.g. "A++Row".
            If Not oAplikaciaData.SpolocneAppData.MelreZo Then Return String.Empty
            Dim lNazov As String = String.Empty
            If Katalog IsNot Nothing Then
                If Katalog.Kategoria1 IsNot Nothing Then
                    lNazov = Katalog.Kategoria1.Nazov.Trim
                End If
                If Katalog.KartaSkupina IsNot Nothing Then
                    If lNazov = String.Empty Then lNazov = Katalog.KartaSkupina.Nazov.Trim Else lNazov = lNazov & "+" & Katalog.KartaSkupina.Nazov.Trim
                End If

            End If

            If Nazov IsNot Nothing Then
                If lNazov = String.Empty Then lNazov = Nazov.Trim Else lNazov = lNazov & "+" & Nazov.Trim
            End If

            If Katalog IsNot Nothing Then
                If Katalog.Kategoria2 IsNot Nothing Then
                    If lNazov = String.Empty Then lNazov = Katalog.Kategoria2.Nazov.Trim Else lNazov = lNazov & "+" & Katalog.Kategoria2.Nazov.Trim
                End If
            End If

            Return lNazov

        End Get
    End Property

    '- pridané Alias SpoluBezDphVSade

    ''' <summary>
    ''' Spolu bez DPH v SADE
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <revision>
    ''' <update date='13.04.2005'>Vytvorená</update>
    ''' <update date='30.05.2008'>Presunuta z tEvidKarta do tPol</update>
    ''' </revision>
    <PersistentAlias("(Prijem+Vydaj)*CenaBezDphVSade"), GroupFieldAttribute(tPol.STR_CenyPol), DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "SpoluBezDPHVSade", "Spolu bez DPH v sade")>
    Public ReadOnly Property SpoluBezDPHVSade() As Decimal
        Get
            ' Every total in this group multiplies Prijem+Vydaj by a unit price. A row's
            ' quantity is whichever of the two is set, and if both are set, both count.
            ' Example: Vydaj 3 at 2.50 gives 7.50. No rounding is applied here.
            Return DirectCast(EvaluateAlias("SpoluBezDPHVSade"), Decimal)
        End Get
    End Property


    ' - pridané Alias SpoluDphVSade

    ''' <summary>
    ''' Spolu s DPH v SADE
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <revision>
    ''' <update date='13.04.2005'>Vytvorená</update>
    ''' <update date='30.05.2008'>Presunuta z tEvidKarta do tPol</update>
    ''' </revision>
    <PersistentAlias("(Prijem+Vydaj)*CenaDphVSade"), GroupFieldAttribute(tPol.STR_CenyPol), DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "SpoluDPHVSade", "Spolu s DPH v sade")>
    Public ReadOnly Property SpoluDPHVSade() As Decimal
        Get
            Return DirectCast(EvaluateAlias("SpoluDPHVSade"), Decimal)

        End Get
    End Property


    ' - pridané Alias SpoluBezDph

    ''' <summary>
    ''' Spolu bez DPH
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <revision>
    ''' <update date='13.04.2005'>Vytvorená</update>
    ''' <update date='30.05.2008'>Presunuta z tEvidKarta do tPol</update>
    ''' </revision>
    <PersistentAlias("(Prijem+Vydaj)*CenaBezDph"), GroupFieldAttribute(tPol.STR_CenyPol), DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "SpoluBezDPH", "Spolu bez DPH")>
    Public ReadOnly Property SpoluBezDPH() As Decimal
        Get
            Return DirectCast(EvaluateAlias("SpoluBezDPH"), Decimal)

        End Get
    End Property

    <PersistentAlias("(Prijem+Vydaj)*CmCenaBezDph"), GroupFieldAttribute(tPol.STR_CenyPol), DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "CmSpoluBezDPH", "Spolu bez DPH v CM")>
    Public ReadOnly Property CmSpoluBezDPH() As Decimal
        Get
            Return DirectCast(EvaluateAlias("CmSpoluBezDPH"), Decimal)

        End Get
    End Property


    ''' <summary>
    ''' Spolu s DPH
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <revision>
    ''' <update date='13.04.2005'>Vytvorená</update>
    ''' <update date='30.05.2008'>Presunuta z tEvidKarta do tPol</update>
    ''' </revision>
    <PersistentAlias("(Prijem+Vydaj)*CenaDph"), GroupFieldAttribute(tPol.STR_CenyPol), DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "SpoluDPH", "Spolu s DPH")>
    Public ReadOnly Property SpoluDPH() As Decimal
        Get
            Return DirectCast(EvaluateAlias("SpoluDPH"), Decimal)

        End Get
    End Property

    <PersistentAlias("(Prijem+Vydaj)*CmCenaDph"), GroupFieldAttribute(tPol.STR_CenyPol), DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "CmSpoluDPH", "Spolu s DPH v CM")>
    Public ReadOnly Property CmSpoluDPH() As Decimal
        Get
            Return DirectCast(EvaluateAlias("CmSpoluDPH"), Decimal)

        End Get
    End Property

    ' 3.26.105 pridanie inputu zo skenera
    ''' <summary>
    ''' Zadaný mnozstvo zo skenera - príjem a výdaj = prijem+vydaj
    ''' </summary>
    ''' <remarks></remarks>
    ''' <UpdateList>
    ''' <update date='13.09.2013'>Vytvorená</update>
    ''' </UpdateList>
    Private _mnozstvoScan As Decimal
    <DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "MnozstvoScan", "Množstvo zo skenera"), GroupFieldAttribute(tPol.STR_Pohyby)>
    Public Property MnozstvoScan() As Decimal
        Get
            Return _mnozstvoScan
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("MnozstvoScan", _mnozstvoScan, value)
        End Set
    End Property

    ' 3.26.106 pridanie kontroly inputu zo skenera
    ' pouziva sa iba ake pole nie KSF
    ''' <summary>
    ''' Kontrola zadaneho mnozstva zo skenera
    ''' </summary>
    ''' <remarks></remarks>
    ''' <UpdateList>
    ''' <update date='17.12.2013'>Vytvorená</update>
    ''' </UpdateList>
    <DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "KontrolaScan", "Kontrola množstva zo skenera"), PersistentAliasAttribute("Round(Prijem+Vydaj,3)=Round(MnozstvoScan,3)"), GroupFieldAttribute(tPol.STR_Pohyby)>
    Public ReadOnly Property KontrolaScan() As Boolean
        Get
            ' True when Prijem+Vydaj and MnozstvoScan agree to three decimals: 2.0004 and 2
            ' match, but 2.001 and 2 do not. A row never scanned has MnozstvoScan 0, so it
            ' passes only when its quantity rounds to zero.
            Return CType(EvaluateAlias("KontrolaScan"), Boolean)
        End Get
    End Property


    '13.3.1378 ' presunute automatické prepočty v doklade do procedúr z rozhrania XPO


#Region "3.27.269 Presunuté XPO property z tPolKnihaUJ"

    Private _vydaj_mj As Decimal
    Private _prijem_mj As Decimal
    Private _cena_mj As Decimal

    '3.27.269
    <DXDisplayNameAttribute(GetType(tPol), "EcoSunDataRes", "Vydaj_mj", "Výdaj - mj")>
    Public Property Vydaj_mj() As Decimal Implements iPolDPH.Vydaj_mj
        Get
            Return _vydaj_mj
        End Get
        Set(ByVal Value As Decimal)
            SetPropertyValue(Of Decimal)("Vydaj_mj", _vydaj_mj, Value)
        End Set
    End Property

    ' 3.27.360
    Private _balenie As Decimal

    Private _zlavaIndivid As Decimal
    ' 4.27.0
    Private _cmZlavaIndivid As Decimal

    ' 4.27.214
    Private _zlavaIndividPercento As Decimal

    ' 3.27.92 nastavenie ze temp slúži ako priznak pre brutto výpočet a aritmetické jadro zľav
    Private _tempIndividZlava As Decimal = 0

    Private _ZlavaMnozstevna As Decimal
    Private _cmZlavaMnozstevna As Decimal
    Private _zlavaMnozstevnaPercento As Decimal

    Private _ZlavaTovarOdber As Decimal
    Private _cmZlavaTovarOdber As Decimal
    Private _ZlavaTovarOdberPercento As Decimal

    '3.26.272 príznak ktorý zabráni imput jedného a toho istého tovaroodberu v jednom doklade
    Private _neuplatnujTovarOdberZlavu As Boolean

    Private _maZlavy As Boolean

#End Region

    ' 3.27.332 BEGIN  kas
    'kasa2.0


    Private _tagNum1 As Decimal

    ''' <summary>
    ''' Objednané množstvo, potrebujeme na účely objednávok a predikcie
    ''' </summary>
    Private _mnozstvoObjednat As Decimal

    '  3.26.354
    ' naskladnena pri nakupe cena bez DPH
    Private _cenaBezDPHNakupna As Decimal

    ''' <summary>
    ''' 4.27.0 ratana
    ''' </summary>
    Private _CmcenaBezDph As Decimal

    ''' <summary>
    ''' 4.27.0 ratana
    ''' </summary>
    Private _cenaDph As Decimal

    Private _cenaDphVSade As Decimal

    ''' <summary>
    ''' ta poc polozka
    ''' </summary>
    Private _CmcenaDph As Decimal

    '3.27.2

    Private _dphSadzba As tDphSadzba


    '3.27.2

    Private _dphPlnenie As tDphPlnenie

    ' 4.26.110

    Private _PolozkaPFOid As Guid
    Private _PolozkaPF As tPolOPF

    Private _mJ As tMJ

    ' merna jednotka pouzita v dokladovom riadku
    Private _mJPV As tMjPV

    Private _vydaj As Decimal
    Private _prijem As Decimal

    Private _prijemPredNulovanim As Decimal
    Private _vydajPredNulovanim As Decimal
    '
    Private _prijemPredNulovanim_mj As Decimal
    Private _vydajPredNulovanim_mj As Decimal

    ' 4.25.154 - priznak, ze v tejto neuhradenej PFA pri generovani KVD uz bola vypoctena konecna naradova cena a netreba ju prepočitavať
    Private _CenaBezDphPIOPOld As Decimal

    Private _cenaBezDph As Decimal

    Private _cenaBezDphVSade As Decimal

    ' 16.9.2004  menene na copy local false
    Private _zaznam As String
    Private _zaznam1 As String
    Private _Zaz_hov As String
    Private _zaz_hpr As String
    Private _objem As Decimal
    Private _plocha As Decimal
    Private _hmotnost As Decimal
    Private _generovanyObal As Boolean

    '3.26.164

    Private _zakazka As tPripad

    ''' <summary>
    ''' do pripadnej poznamky sa da zapisat IBA Text poznamka - NEFS, ak je FS cena bude vzdy nasatavnea na 0
    ''' IbaText alebo FS zapisat Poznamku - v obidvoch pripadoch sa nezapisuje pocet dokladu
    ''' FS - pouziva sa pri generovani KVD z fiskalky - potrebujeme za cely doklad najt poznamky a iba stornovane pre vsetky servisy ak 
    ''' sa dany servis generoval z 2 fiskalok
    ''' </summary>
    Private _ibaText As Boolean

    ' 3.26.39 stare mnozstvo pohybu
    Private _stareMnozstvo As Decimal

    Private _OznacVx As String

    ' 11.1.1431 BEGIN
    Private _oznacX As String
    '11.1.1431 END

    Private _pohybClenenie As tPohybCleneniePenaznyDennik


    ' 3.26.172
    Private _nazovScan As String


    ' 3.25.174
    ' pouziva sa aj 2.0
    ''' <summary>
    ''' Pre registráciu pohybov prevodom pre evidenciu pôvodov predávaného tovaru (P príp. PB blokované) a vedenie dobropisov typu Z
    ''' </summary>
    Private _nazovScan2 As String


    Private _protiOid As Guid

    Private _nezapocitavatDoSumaru As Boolean

    'TAG
    Private _tag As String


    ' 2.25.xx
    Private _spotrebnaDan As Decimal

    Private _cenaPredSpotrebnouDanou As Decimal

    ''' <summary>
    ''' Pomocne priznaky pre kontrol stavu ceny v karte a ceny v Doklade
    ''' </summary>
    ''' <remarks></remarks>
    ''' <update date='21.05.2014'></update>


    Private BeziVypocetCenysDPH As Boolean = False
    Private BeziVypocetCenyBezDPH As Boolean = False
    Private BeziVypocetCmCenysDPH As Boolean = False
    Private BeziVypocetCmCenyBezDPH As Boolean = False

    Private OldCenovaHladina As eCenoveHladiny = eCenoveHladiny.Žiadna_cena

    ' 3.27.346
    <NonPersistent>
    Public DelDokladPrepocet As Boolean = True
    <NonPersistent>
    Public DokladFenrevelSumcenPriPrepocte As Boolean = True

#Region "properties pre rozlozenie"

    Private _SkladKartaMinRok As tKarta

    Private BeziPrepocetPohybu As Boolean = False
    Private _cenovaHladina As eAkaCenaTyp

    Private _povodCeny As ePovodCeny

#End Region

    '8.2.409
    ''' <summary>
    ''' pokúšam sa riešiť problém opačného vliatia znalostí pohybového DL do zberného DL (pri pohybovom tento prepočet zabezpečoval zberný DL, 
    ''' teraz ho spúšťa pohybový).
    ''' Potrebujeme obísť prepočet pohybových dokladov pri prepočte zberného dokladu, pretože v terajšej polohe pri hocijakej zmene pohybového príjemky 
    ''' prebehne prepočet všetkých iných pohybových dokladov, ktoré sa viažu na rovnaký zberný doklad, ako práve upravovaný.
    ''' </summary>
    ''' <remarks></remarks>
    ''' <UpdateList>
    ''' <update date='24.3.2025'>Vytvorené</update>
    ''' </UpdateList>
    <NonPersistent>
    Public UrobPrepocet As Boolean = False

End Class


'end partial class
