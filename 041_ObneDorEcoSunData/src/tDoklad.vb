' Holds the shared state of an abstract business document and recomputes its VAT breakdown and
' totals. Sumcen is the entry point: it checks guard flags, may run the acquisition-cost steps,
' and then calls AktualizujDPHaSumar, which refreshes the VAT lines through tDph and sums them
' into header totals in domestic and foreign currency. AktualizujSumar walks DphPolozkyBase twice,
' first over ordinary lines and then, through PripocitajDopisanePolozky, over correction lines.
' Both passes use the l-prefixed scratch fields as shared accumulators, which NulujPomocne clears
' before each pass. For sales movements, totals are then rounded according to the document type.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.EcoSun.Data.Kalkulacie
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

<NonPersistent()>
Partial Public MustInherit Class tDoklad
    Inherits tDokladFenrevelShop
    Implements iSchvalovanie
#Enable Warning BC42105 ' Hodnota z funkcie nie je postupne použitá
    ''' <summary>
    ''' Scratch accumulators for one summing pass. NapocitajPolozky adds into them, NulujPomocne
    ''' sets them back to zero, and ZapisHodnoty or PripocitajDopisanePolozky copy them into the
    ''' persistent totals. Their values mean nothing outside a pass.
    ''' </summary>
    Dim lZakladKorekcia As Decimal
    Dim lDphKorekcia As Decimal
    Dim lCelkomKorekcia As Decimal

    Dim lZakladNulova As Decimal
    Dim lZakladZakladna As Decimal
    Dim lZakladZnizena As Decimal
    Dim lZaklad As Decimal

    Dim lDphZakladna As Decimal
    Dim lDphZnizena As Decimal
    Dim lDph As Decimal


    Dim lCelkomZnizena As Decimal
    Dim lCelkomZakladna As Decimal
    Dim lCelkom As Decimal

    Dim lCmZakladNulova As Decimal
    Dim lCmZakladZakladna As Decimal
    Dim lCmZakladZnizena As Decimal
    Dim lCmZaklad As Decimal

    Dim lCmDphZakladna As Decimal
    Dim lCmDphZnizena As Decimal
    Dim lCmDph As Decimal

    Dim lCmCelkomZnizena As Decimal
    Dim lCmCelkomZakladna As Decimal
    Dim lCmCelkom As Decimal

    ''' <summary>
    ''' VAT rate references that sit next to the scratch totals; the shown methods do not assign
    ''' them.
    ''' </summary>
    Dim lNulova As tDphSadzba
    Dim lZnizena As tDphSadzba
    Dim lZakladna As tDphSadzba
    ''' <summary>
    ''' Set to True in AktualizujDphPolozky for ERP document types and for FS documents flagged
    ''' JeDesiatka or JeUzavierka. AktualizujSumar copies it onto each kept VAT line and passes it
    ''' to tDph.
    ''' </summary>
    Dim lERP As Boolean
#Enable Warning BC42105 ' Hodnota z funkcie nie je postupne použitá

    ''' <summary>
    ''' Group captions for the properties of this class. The part before "|" names the group and the
    ''' part after it names the subgroup.
    ''' </summary>
    Public Const STR_Sumar As String = "Sumár"
    Public Const STR_SumarTM As String = "Sumár|Tuzemská mena"
    Public Const STR_SumarTMPDF As String = "Sumár|Vyčíslenie preddadkov"
    Public Const STR_SumarCM As String = "Sumár|Cudzia mena"
    Public Const STR_SumarCMPDF As String = "Sumár|Vyčíslenie preddavkov v CM"
    Public Const STR_SumarZlavy As String = "Sumár|Zľavy"
    Public Const STR_Saldo As String = "Úhrady (saldo)"
    Public Const STR_Rozvoz As String = "Rozvoz"
    Public Const STR_ON As String = "Obstarávacie náklady"
    Public Const STR_Adresy As String = "Adresy"
    Public Const STR_Uct As String = "Účtovanie"
    Public Const STR_Intrastat As String = "Intrastat"

    ''' <summary>
    ''' Runtime switches that are not stored in the database; each one lives only as long as this
    ''' object instance.
    ''' </summary>
    <NonPersistent()> Public AktualizovatSklad As Boolean = True
    <NonPersistent()> Public ValidaciaPredEditPol As Boolean
    <NonPersistent()> Public DokladZApiZlavy As Boolean

    ''' <summary>
    ''' Callbacks that the host application may assign. When left as Nothing, any code that invokes
    ''' them has to check for that first.
    ''' </summary>
    Public FuncGenerujUlozPDF As Func(Of XPObjectObneDor, Boolean)

    Public FuncZakaznickaKartaUplatnenieZlavyOtazka As Func(Of String, Boolean)

    Public CestaPreGenerovaniePDF As String

    Dim MenaPred As tMena
    Public VypisInfoZmenaTypu As Func(Of Boolean, Boolean)

    ' Set Procedure to perform Actions Before Type Change from 26.6.2023
    '   !ONLY FOR ASSIGNMENT of a Procedure Wanted and Explicity Called From Code of FW Versions from 26.6.2023!
    ' Action (If Not Empty): Typically an Action come from a corresponding FW Version
    Public PredZmenouTypu As Action(Of tDoklad, tDokladTyp)

    ' Set Procedure to perform Actions Before Organization Change from 7.11.2023
    '   !ONLY FOR ASSIGNMENT of a Procedure Wanted and Explicity Called From Code of FW Versions from 7.11.2023!
    ' Action (If Not Empty): Typically an Action come from a corresponding FW Version
    Public PredSpracovanimZmenyOrganizacie As Action(Of tDoklad, tOrganizacia)

    ''' <summary>
    ''' Invoked as the last step of Sumcen, and only when it is assigned.
    ''' </summary>
    Public VypisPoSumcene As Func(Of Boolean)

    ''' <summary>
    ''' Povoľ zadanie duplicitnej faktúry pomocou editácie noveho zaznamu
    ''' </summary>
    <NonPersistent> Public PovolDuplicituFA As Boolean

    ''' <summary>
    ''' Povoľ zadanie duplicitného Dl pomocou editácie noveho zaznamu
    ''' </summary>
    <NonPersistent> Public PovolDuplicituDL As Boolean
    ''' <summary>
    ''' The non-persistent flags below steer recalculation for the current instance only.
    ''' NepustajSumcen makes Sumcen do nothing, and LenSumar skips the acquisition-cost steps and
    ''' the refresh of VAT lines.
    ''' </summary>
    <NonPersistent> Public NepustajPrepocetDphZUhrad As Boolean

    <NonPersistent> Public LenPrepocetPDF As Boolean

    ''' <summary>
    ''' Written by Sumcen: True after a recalculation that did not start from the items, False after
    ''' one that did.
    ''' </summary>
    <NonPersistent> Public ValidujPriUlozeniDokladu As Boolean

    <NonPersistent> Public MazemZDokladu As Boolean

    ''' <summary>
    ''' When True, Sumcen skips the acquisition-cost summation and distribution, and
    ''' AktualizujDPHaSumar only re-sums the existing VAT lines without rebuilding them.
    ''' AktualizujDPHaSumar sets it to True for PIOP documents, and nothing in the code shown here
    ''' sets it back.
    ''' </summary>
    <NonPersistent> Public LenSumar As Boolean
    <NonPersistent> Public NepustajSumcen As Boolean
    <NonPersistent> Public ZapisujemCtrlF8 As Boolean

    <NonPersistent> Public VypniDeleteValidator As Boolean

    <NonPersistent> Public NespustajSaldoPrepocet As Boolean
    <NonPersistent> Public PrepocetNorritecOnSaving As Boolean
    <NonPersistent> Public ZapisZInehoZariadenia As Boolean

    ''' <summary>
    ''' Toto mozete pouzit ako pomocny object, ktory mazete si nastavit ako potrebujete a neskor mozete obsah ziskat
    ''' </summary>
    <NonPersistent> Public PomocnyObjekt As Object

    Dim _koeficient1 As Decimal
    Dim _koeficient2 As Decimal

    Dim _vyberTemp As Boolean

    Dim _ctrlF8 As String

    Dim _dphVypocet As eDphVypocet

    Dim _dphVypocetPF As eDphVypocet

    Private _priznakPF As Boolean

    Private _priznakOBJ As Boolean

    Private _jeKorekcnaPolozka As Boolean

    Dim _CisloOP As String

    Private _cisloExternejOBJ As String
    Private _prevzal As String
    Private _dopravcaMeno As String
    Private _dopravcaMobil As String

    Private _kontrolaPrevzatiaMaterialu As EnumKontrolaPrevzalMaterial

#Enable Warning BC42105 ' Hodnota z funkcie nie je postupne použitá
    Private _datumPrevzatia As DateTime
    Private _poznamka2 As String


    Private _kategoria1 As tKategoriaDokladu
    Private _kategoria2 As tKategoriaDokladu
    Private _kategoria3 As tKategoriaDokladu
    Private _kategoria4 As tKategoriaDokladu
    Private _kategoria5 As tKategoriaDokladu
    Private _kategoria6 As tKategoriaDokladu

    Private _oddelenie As tOddelenie

    Private _objem As Decimal
    Private _hmotnost As Decimal
    Private _plocha As Decimal
    Private _trvanieVykladkyVMin As Decimal

    Private _nezobrazitVSkeneri As Boolean

    Private _vytvorilZdroj As tMobilneZariadenia
    Private _vytvoril As tUzivatel
    Private _vytvorilFA As tUzivatel

    Protected Const STR_PovodnyTyp As String = "Typ pred zmenou"
    Private _StaryTyp As String
    Private _zmenuVykonal As String
    Private _StareCisloFa As Long
    Private _StareCisloDL As Long
    Private _TypPred As tDokladTyp

    Dim _vlastnyBU As tBankovyUcet

    Dim _bankovyUcet As tBankovyUcet

    Dim _doprava As tDoprava

    Private _zamestnanec As tOsoba

    Dim _osoba As tOsoba

    Dim _zariadenie As tZariadenie
    Dim _partner As tOrganizacia
    Dim _prevadzka As tPrevadzka

    Dim _FakturacnaAdresa As tAdresa
    Dim _AdresaDorucenia As tAdresa


    Private _DatumV As Date  '<  Dátum Vystavenia
    Private _DatumDanPln As Date

    Dim _typ As tDokladTyp
    Dim _KodTypPohybuPF As Integer

    Dim _dph68d As Boolean
    Dim _dobropis As Boolean

    Private _nazovScan As String
    Private _nazovScan2 As String
    Private _pocetBalikov As Integer

    Private _datumBalikov As Date
    Private _hmotnostiBalikov As String

    Private _SirkyBalikov As String
    Private _VyskyBalikov As String
    Private _DlzkyBalikov As String
    Private _nazovStiahnutyScan As String

    Private _stiahnutyScan As Boolean

    Dim _stavImportu As eStavImportuDokladu

    Dim _stiahnutyScanStav As eStavStiahnutyScan

    Dim _vfpSumaBez0 As Decimal
    Dim _vfpSumaBezM As Decimal
    Dim _vfpSumaBezV As Decimal
    Dim _vfpScDphV As Decimal
    Dim _vfpScDphM As Decimal
    Dim _vfpSumaDphM As Decimal
    Dim _vfpSumaDphV As Decimal
    Dim _vfpSumaDphS As Decimal
    Dim _vfpSumaZah As Decimal


    ''' <summary>
    ''' This field is a Double while its sibling totals are Decimal, so PripocitajDopisanePolozky
    ''' converts the Decimal accumulator with CDbl before assigning it.
    ''' </summary>
    Dim _ZakladKorekcia As Double
    Dim _DphKoekcia As Decimal
    Dim _CelkomKorekcia As Decimal


    'Suma
    Dim _ZakladNulova As Decimal
    ''' <summary>
    ''' Domestic-currency VAT summary split by rate. Each "Celkom" total is the sum of its rate's
    ''' base and VAT; the zero-rate base counts toward the grand total directly because it carries
    ''' no VAT.
    ''' </summary>
    Dim _ZakladZnizena As Decimal
    Dim _zakladZakladna As Decimal
    Dim _zaklad As Decimal

    Dim _DphZnizena As Decimal
    Dim _DphZakladna As Decimal
    Dim _dph As Decimal

    Dim _celkomZnizena As Decimal
    Dim _CelkomZakladna As Decimal

    ''' <summary>
    ''' Difference between the rounded and the unrounded grand total, written by
    ''' ZaokruhliCelkomBase.
    ''' </summary>
    Dim _zaokruhlenie As Decimal
    Dim _Celkom As Decimal


    'Suma v CM
    Dim _CmZakladNulova As Decimal

    ''' <summary>
    ''' The same breakdown in the foreign currency, filled when the document has an exchange rate.
    ''' </summary>
    Dim _CmZakladZnizena As Decimal
    Dim _CmZakladZakladna As Decimal
    Dim _CmZaklad As Decimal

    Dim _CmDphZnizena As Decimal
    Dim _CmDphZakladna As Decimal
    Dim _CmDph As Decimal

    Dim _CmCelkomZnizena As Decimal
    Dim _CmCelkomZakladna As Decimal
    Dim _CmCelkom As Decimal

    Dim _cmZaokruhlenie As Decimal

#Enable Warning BC42105 ' Hodnota z funkcie nie je postupne použitá

    Dim _ON1 As Decimal
    Dim _ON2 As Decimal

    Dim _vypocetON As eVypocetON

    ''' <summary>
    ''' Derived classes supply the item and VAT-line collections that every summing routine here
    ''' iterates. DphPolozkyBase holds tDphBase lines and PolozkyBase holds tPol items.
    ''' </summary>
    Public MustOverride ReadOnly Property PolozkyObjectType As Type
    Public MustOverride ReadOnly Property PolozkyBase As XPCollectionSun
    Public MustOverride ReadOnly Property DphPolozkyBase As XPCollectionSun

    Dim _ucet As tUcetAnalytika

    Dim _hS As tHS

    Dim _zakazka As tPripad

    Dim _druhUctDokladu As tDruhUctDokladu

    Dim _DennikDokladFa As tDennikDoklad

    Dim _DennikDokladSkl As tDennikDoklad

    Dim _ZauctFa As Boolean
    Dim _ZauctSkl As Boolean
    ''' <summary>
    '''          Ma automaticky zadefinovanu DPH na poli v rozpise DPH
    ''' </summary>
    Dim _ManualneUpravenaDPH As Boolean
    Dim _SetManualneUpravenaDPH As Boolean

#Enable Warning BC42105 ' Hodnota z funkcie nie je postupne použitá

    ''' <summary>
    ''' Merné jednotky vo vsetkých polozkách majú v Písmeno v mene X alebo Y A mal by ostaviť export ako to robil predtym
    ''' </summary>
    Dim _OznacVx As String

    Dim _oznacX As String
    Dim _p As Boolean

    Private PoznamkaDataText As XPDelayedProperty

    Private _jePoznamka As String

    Private _popis As String

    Private _saldo As tSaldo
    Private _predpis As tSaldoPol

#Enable Warning BC42105 ' Hodnota z funkcie nie je postupne použitá

    ''' <summary>
    ''' Percentualná zľava z karty partnera v SKK
    ''' </summary>
    Dim _zlavaPartnerPercento As Decimal

    ''' <summary>
    ''' Zľava z karty partnera v SKK
    ''' </summary>
    Dim _zlavaPartner As Decimal

    ''' <summary>
    ''' Zľava z karty partnera v CM
    ''' </summary>
    Dim _cmZlavaPartner As Decimal

    Dim _zlavaObrat As Decimal
    Dim _cmZlavaObrat As Decimal
    Dim _zlavaObratPercento As Decimal
    Dim _zlavaPrilozenyDoklad As Decimal

    Dim _zlavaIndivid As Decimal

    Dim _cmZlavaIndivid As Decimal

    Dim _zlavaIndividPercento As Decimal

    Dim _zlavaIndividCelkomP As Decimal

    Dim _blokovanaZlava As Boolean

    ''' <summary>
    '''     Zlava v CM
    ''' </summary>
    Dim _CmzlavaIndividCelkomP As Decimal

    Dim _ZlavaMnozstevnaCelkomP As Decimal
    Dim _cmZlavaMnozstevnaCelkomP As Decimal

    Dim _ZlavaTovarOdberCelkomP As Decimal
    Dim _cmZlavaTovarOdberCelkomP As Decimal

    Private _maZlavy As Boolean
    Private _mail As String


    <GroupField(STR_SumarZlavy)> Dim _zlavySpoluPercento As Decimal

    Private _priznak1 As Boolean
    Private _priznak2 As Boolean

    Dim _predloha As Boolean
    Dim _EdiExpImp As Boolean

    Dim _ZadatVelicinyManualne As Boolean

#Enable Warning BC42105 ' Hodnota z funkcie nie je postupne použitá

    Private _schvalenie As eWfsStavZaznamu

    Private _rozpracovanyVInomZariadeni As Boolean

    Private _zdroj As eZdrojOBJD

    Private _zamknutyDoklad As Guid

    Private _poslanyEmailPoDoruceni As Boolean

    Private _packetaVydajneMiesto As String

    Private _packetId As ULong

    Private _packetaStavDoruceniaBalika As ePacketaStavDoruceniaBalika

    Private _packetaPoslane As Boolean

    Private _sdsTransactionNum As ULong

#Enable Warning BC42105 ' Hodnota z funkcie nie je postupne použitá

    Private _sdsStavDoruceniaBalika As eSdsStavDoruceniaBalika

    Private _sdsPoslane As Boolean

    Dim _calririoPoslane As Boolean

    Private _calririoKurier As String


    Dim _CalririoStavDoruceniaBalika As ShippingStatus

    Private _CalririoOrderId As String

    Dim _Mobil As tKomunikacneCislo
    Dim _DokladMail As tKomunikacneCislo

    Dim _idNotifikacie As String
    Dim _idNotifikacieMailOdoslany As Boolean

#Enable Warning BC42105 ' Hodnota z funkcie nie je postupne použitá

    Dim _rozvozVarA As String
    Dim _linkaVarA As String
    Dim _poradieVarA As Decimal

    Dim _formaUhrady As eFormaUhrady
    Dim _skontoPercento As Decimal
    Dim _skontoDni As Integer
    Dim _skontoDatum As eSkontoDatum
    Dim _skonto As Decimal

    Dim _vlastnaAdresa As tAdresa

    ''' <summary>
    ''' Interne pouzitie v programe a nie ukladany  - zvycajne teraz v API
    ''' </summary>
    Dim _tag As String
    Dim _ecosunXmlAuditLog As tEcosunXmlAuditLog

    <NonPersistent()> Public DocasnaCenovaHladina As eCenoveHladiny

    Dim _ZachovatTypPriNastaveniOrganizacie As Boolean

    Dim _finstatOvereneIco As String
    Dim _finstatOverenieDatum As DateTime
    Dim _finstatOverenieSprava As String

    ''' <summary>
    ''' VypisInfoKreditu(IcO, eKreditObmedzenie)        
    ''' </summary>
    Public VypisInfoKreditu As Func(Of String, eKreditObmedzenie, Boolean)

    ''' <summary>
    ''' Zpoloziek tells whether the recalculation was triggered from the items.
    ''' SetManualneUpravenaDPH runs before the accounting and VAT-lock guards, so that flag is
    ''' refreshed even when the sums themselves stay frozen. An import still recalculates when
    ''' application logic is switched off, but it skips the acquisition-cost steps.
    ''' </summary>
    Public Overridable Sub Sumcen(Zpoloziek As Boolean)
        If NepustajSumcen Then Return
        If MyBase.AplikacnaLogikaVypnuta And Not Uow.PrebiehaImport Then Return
        SetManualneUpravenaDPH()
        If BolUctovany() Or UzavretaDPHpreZmenuPoli Then Return
        ' Acquisition costs are summed and distributed to the items before VAT is computed,
        ' because the VAT lines are built from the item values.
        If Not LenSumar And Not Uow.PrebiehaImport Then
            ONSumacia()
            ONRozpocetNaPolozky()
        End If
        ' VAT and totals come first, then the header is refreshed from the items; the combined
        ' discount percentage is computed last and reads the fresh totals.
        AktualizujDPHaSumar()
        AktualizujHlavickuZPoloziek()
        If Not Zpoloziek Then
            ValidujPriUlozeniDokladu = True
        Else
            ValidujPriUlozeniDokladu = False
        End If
        VyratajZlavySpoluPercento()
        If VypisPoSumcene IsNot Nothing Then VypisPoSumcene.Invoke()
    End Sub

    ''' <summary>
    ''' Only documents with an external movement, or PIOP documents, carry a VAT summary. Any other
    ''' type, a missing type, or a document being deleted returns without touching the totals.
    ''' </summary>
    Public Sub AktualizujDPHaSumar()
        If Typ Is Nothing Then Return
        If Not (TpohExterny Or JePIOP()) Then Return
        If MazemDoklad Then Return
        ' PIOP documents are summed from stock items and never rebuild their VAT lines, so the
        ' flag is forced on for them.
        If JePIOP() Then LenSumar = True
        ' A zero rate marks a document in the domestic currency. AktualizujSumar then writes
        ' domestic totals only, with mode 0.
        If Mena Is Nothing Then
            Kurz = 0
        Else
            If Mena.KodMeny = Uow.AplikaciaDataEcoSun.Nastavenia.[Global].DomacaMena.KodMeny Then Kurz = 0
        End If
        ' The VAT date starts as the tax-point date and the VAT rate starts as the document rate;
        ' for PE documents NastavPEDatumKurz may replace the rate.
        Dim lDatumDPH As Date = DatumDanPln
        Dim lKurzPreDPH As Decimal = Kurz
        NastavPEDatumKurz(lDatumDPH, lKurzPreDPH)
        If Not LenSumar Then AktualizujDphPolozky(lDatumDPH, lKurzPreDPH, False)
        If JePIOP() Then
            AktualizujSumarPIOP()
        Else
            AktualizujSumar()
        End If
        ' After summing, advance invoices of type OD_PFV recompute their advance, and PE or OV_PFD
        ' documents recompute their early-payment discount from the new totals.
        If (TypeOf Me Is tDokladODPFV) And Tpoh = eTpoh.OD_PFV Then DirectCast(Me, tDokladODPFV).NapocitajZalohu()
        If Tpoh = eTpoh.PE OrElse Tpoh = eTpoh.OV_PFD Then NapocitajSkonto()
    End Sub

    ''' <summary>
    ''' Chooses between bottom-up and top-down VAT calculation. For a new document, the
    ''' organization's setting overrides the document type's setting unless the organization defers
    ''' to the type.
    ''' </summary>
    Public Sub NastavDphVypocet()
        If Typ Is Nothing Then Return
        If MyBase.NovyZaznam Then
            ' New documents with movement code 202 always compute VAT top-down, unless Benzol or
            ' Lanrevex is set, and partner settings are ignored.
            If Typ.TypPohybu.Kod = 202 And Not MyBase.oAplikaciaData.SpolocneAppData.Benzol And Not MyBase.oAplikaciaData.SpolocneAppData.Lanrevex Then
                DphVypocet = eDphVypocet.Zhora
            Else
                DphVypocet = Typ.DphVypocet
                If Organizacia IsNot Nothing Then
                    If Organizacia.DphVypocet <> eDphVypocetOP.Podľa_typu_dokladu Then
                        Select Case Organizacia.DphVypocet
                            Case eDphVypocetOP.Zdola
                                DphVypocet = eDphVypocet.Zdola
                            Case eDphVypocetOP.Zhora
                                DphVypocet = eDphVypocet.Zhora
                            Case eDphVypocetOP.ZdolaAjZhora
                                DphVypocet = eDphVypocet.ZdolaAjZhora
                        End Select
                    End If
                End If
            End If
        Else
            ' For an existing document with movement code 202, only the Benzol flag is checked
            ' here. The user is asked to confirm because switching to top-down can change the
            ' document value, and declining keeps the current method.
            If Typ.TypPohybu.Kod = 202 And Not MyBase.oAplikaciaData.SpolocneAppData.Benzol Then
                If ObneDor.Fw.Win.Info.Yn(New String() {"Zmení sa výpočet a môže sa zmeniť aj hodnota dokladu.", "Pokračovať?"}) Then DphVypocet = eDphVypocet.Zhora
            End If
        End If
    End Sub

    ''' <summary>
    ''' When LenDatumy is True, only the dates and the control-statement number on the existing VAT
    ''' lines are rewritten. Otherwise tDph rebuilds the VAT lines from the items, with both the
    ''' document rate and the separate VAT rate passed in.
    ''' </summary>
    Protected Overridable Sub AktualizujDphPolozky(lDatumDPH As Date, lKurzPreDPH As Decimal, Optional LenDatumy As Boolean = False)
        Dim lZjednoduseny As Boolean = False
        If Typ.ZjednodusenyDoklad Then lZjednoduseny = True
        If Typ.ERP Then lERP = True
        If TypeOf Me Is tDokladFS Then
            If DirectCast(Me, tDokladFS).JeDesiatka Or DirectCast(Me, tDokladFS).JeUzavierka Then lERP = True
        End If
        Dim lCisloKV As String = String.Empty
        If TypeOf Me Is tDokladPEVE Then lCisloKV = DirectCast(Me, tDokladPEVE).DajCisloKV
        Dim l68d As Boolean = Dph68d
        ' Movement code 130 is always treated as a section 68d document, whatever the Dph68d flag
        ' says.
        If Typ?.TypPohybu?.Kod = 130 Then l68d = True
        ' The control-statement date starts equal to the VAT date; a derived class can change
        ' either one through UpravDatumyPredZapisomDoDPH.
        Dim lDatumKV As Date = lDatumDPH
        UpravDatumyPredZapisomDoDPH(lDatumDPH, lDatumKV)
        Dim lDatumDanPln As Date = DatumDanPln
        ' Documents of type CP use the document date as their tax-point date instead of
        ' DatumDanPln.
        If TypeOf Me Is tDokladCP Then lDatumDanPln = Datum
        If LenDatumy Then
            AktualizujDphDatumyCisloKV(lDatumDPH, lCisloKV, lDatumKV)
        Else
            ' Date.MinValue means no customs payment date; only PE documents supply one.
            Dim lUhradaColnemuUradu As Date = Date.MinValue
            If TypeOf Me Is tDokladPE Then lUhradaColnemuUradu = DirectCast(Me, tDokladPE).UhradaColnemuUradu
            tDph.AktualizujDphPolozky(DphPolozkyBase, PolozkyBase, TpohDPH, DphVypocet, lDatumDanPln, lDatumDPH, lDatumKV, Kurz, lKurzPreDPH, Dobropis, l68d, JeFA(), Uhrady, 0, Organizacia, lZjednoduseny, Typ, False, lCisloKV, lERP, lUhradaColnemuUradu)
        End If
    End Sub

    ''' <summary>
    ''' Stamps every VAT line, correction lines included, with the same reporting date,
    ''' control-statement date and control-statement number. Amounts are left as they are.
    ''' </summary>
    Private Sub AktualizujDphDatumyCisloKV(lDatumDPH As Date, lcisloKV As String, lDatumKV As Date)
        For Each lDphPol As tDphBase In DphPolozkyBase
            lDphPol.DatumVykaz = lDatumDPH
            lDphPol.DatumKV = lDatumKV
            lDphPol.CisloKV = lcisloKV
        Next
    End Sub

    ''' <summary>
    ''' Hook for derived classes; the base class changes neither date. Both parameters are ByRef, so
    ''' any change flows into the VAT lines built afterwards.
    ''' </summary>
    Protected Overridable Sub UpravDatumyPredZapisomDoDPH(ByRef DatumDPH As Date, ByRef DatumKV As Date)
    End Sub

    ''' <summary>
    ''' For a PE document entered in a foreign currency whose VAT date differs from the document
    ''' date, a nonzero KurzDph replaces the rate used for VAT. Example: Datum 1.3., VAT date 5.3.,
    ''' KurzDph 1.09 gives a VAT rate of 1.09. When KurzDph is 0, the document rate stays.
    ''' </summary>
    Private Sub NastavPEDatumKurz(ByRef lDatumDPH As Date, ByRef lKurzPreDPH As Decimal)
        If Tpoh = eTpoh.PE Then
            If ZadavatVCudzejMene Then
                If lDatumDPH <> Datum Then
                    If KurzDph <> 0 Then lKurzPreDPH = KurzDph
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears amounts, dates and flags on every VAT line except manually added and imported
    ''' corrections, which keep their values. Each cleared line returns to the basic character.
    ''' </summary>
    Private Sub _VynulujDphPolozky()
        For Each lDphPol As tDphBase In DphPolozkyBase
            If lDphPol.CharakterPolozky = eCharakterPolozkyDph.DopisanaKorekcia Or lDphPol.CharakterPolozky = eCharakterPolozkyDph.KorekciaVFP Then
            Else
                lDphPol.Zaklad = 0
                lDphPol.CmZaklad = 0
                lDphPol.Dph = 0
                lDphPol.CmDph = 0
                lDphPol.Celkom = 0
                lDphPol.CmCelkom = 0
                lDphPol.ZakladVykaz = 0
                lDphPol.DphVykaz = 0
                lDphPol.CelkomVykaz = 0
                lDphPol.DatumDanPln = Date.MinValue
                lDphPol.DatumVykaz = Date.MinValue
                lDphPol.Dobropis = False
                lDphPol.Koeficient = False
                lDphPol.Samozdanenie = False
                lDphPol.DphPlnenie = Nothing
                lDphPol.CharakterPolozky = eCharakterPolozkyDph.Základná
                lDphPol.ZjednodusenyDoklad = False
                lDphPol.Organizacia = Nothing
            End If
        Next
    End Sub

    ''' <summary>
    ''' PIOP documents put the net value of every stock item into the zero-rate base. Items without
    ''' a stock card, and cards whose catalog character is non-stock, are skipped. Only
    ''' lZakladNulova is reset here before summing.
    ''' </summary>
    Private Sub AktualizujSumarPIOP()
        lZakladNulova = 0
        For Each lPol As tPol In PolozkyBase
            If lPol.SkladKarta IsNot Nothing Then
                If lPol.SkladKarta.Katalog.Charakter = eCharakterKarty.Neskladová Then
                    Continue For
                End If
                lZakladNulova += lPol.SpoluBezDPH
            End If
        Next
        NapocetCelkomPodlaSposobuVypoctu()
        ZapisHodnoty(0)
    End Sub

    ''' <summary>
    ''' Lines whose amounts are all zero are deleted, except on section 68d documents, where such
    ''' lines stay. Correction lines are only noted in this first pass and are added afterwards, so
    ''' they do not enter the currency conversion.
    ''' </summary>
    Private Sub AktualizujSumar()
        NulujPomocne()
        Dim lJeKorekcia As Boolean = False
        Dim lNaVymazanie As New List(Of tDphBase)
        Dim l68d As Boolean = False
        If Dph68d Then l68d = True
        If Typ?.TypPohybu?.Kod = 130 Then l68d = True
        For Each lDphPol As tDphBase In DphPolozkyBase
            If Not l68d And lDphPol.Zaklad = 0 And lDphPol.Dph = 0 And lDphPol.Celkom = 0 And lDphPol.ZakladVykaz = 0 And lDphPol.DphVykaz = 0 And lDphPol.CelkomVykaz = 0 And lDphPol.CmZaklad = 0 And lDphPol.CmDph = 0 And lDphPol.CmCelkom = 0 Then
                lNaVymazanie.Add(lDphPol)
            Else
                lDphPol.ERP = lERP
                If lDphPol.CharakterPolozky = eCharakterPolozkyDph.DopisanaKorekcia Or lDphPol.CharakterPolozky = eCharakterPolozkyDph.KorekciaVFP Then
                    lJeKorekcia = True
                Else
                    NapocitajPolozky(lDphPol, True)
                End If
            End If
        Next
        NapocetCelkomPodlaSposobuVypoctu()
        ' Deletion waits until after the loop, so DphPolozkyBase is not changed while it is being
        ' enumerated.
        Uow.Delete(lNaVymazanie)
        ' ZapisHodnoty gets a mode: 2 when a foreign-currency document has a rate (domestic values
        ' are derived), 1 when a domestic document has a rate (foreign values are derived), and 0
        ' with no rate or for PDF documents.
        If Kurz > 0 And TryCast(Me, tDokladPDF) Is Nothing Then
            If CudziaMena Then
                PrepocitajTuzemskuMenu()
                ZapisHodnoty(2)
            Else
                PrepocitajCudziuMenu()
                ZapisHodnoty(1)
            End If
        Else
            ZapisHodnoty(0)
        End If
        If lJeKorekcia Then PripocitajDopisanePolozky()
        ObvofenPreverKupon()
    End Sub

    ''' <summary>
    ''' Applies only with the Obvofen setting, to VE documents that have a coupon applied and a
    ''' negative base. The coupon value is cut by the overshoot: by the base for bottom-up methods,
    ''' or by the total for top-down. Example: coupon CenaBezDph 10 and Zaklad -3 give 7. The whole
    ''' recalculation then runs again, and this check repeats for as long as Zaklad stays negative.
    ''' </summary>
    Private Sub ObvofenPreverKupon()
        If Not AplikaciaDataEcoSun.SpolocneAppData.Obvofen Then Return
        If TypeOf Me Is tDokladVE Then
            If UplatnenyKupon IsNot Nothing Then
                If Zaklad < 0 Then
                    If DphVypocet = eDphVypocet.Zdola Or DphVypocet = eDphVypocet.Nepočítať Or DphVypocet = eDphVypocet.ZdolaAjZhora Then
                        UplatnenyKupon.CenaBezDph = UplatnenyKupon.CenaBezDph + Zaklad
                    Else
                        UplatnenyKupon.CenaDph = UplatnenyKupon.CenaDph + Celkom
                    End If
                    AktualizujDPHaSumar()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Must run before each summing pass, because NapocitajPolozky adds to these fields rather than
    ''' assigning them.
    ''' </summary>
    Private Sub NulujPomocne()
        lZakladKorekcia = 0
        lDphKorekcia = 0
        lCelkomKorekcia = 0
        lZakladNulova = 0
        lZakladZakladna = 0
        lZakladZnizena = 0
        lZaklad = 0
        lDphZakladna = 0
        lDphZnizena = 0
        lDph = 0
        lCelkomZnizena = 0
        lCelkomZakladna = 0
        lCelkom = 0
        lCmZakladNulova = 0
        lCmZakladZakladna = 0
        lCmZakladZnizena = 0
        lCmZaklad = 0
        lCmDphZakladna = 0
        lCmDphZnizena = 0
        lCmDph = 0
        lCmCelkomZnizena = 0
        lCmCelkomZakladna = 0
        lCmCelkom = 0
        lZakladNulova = 0
        lZakladZakladna = 0
        lZakladZnizena = 0
        lZaklad = 0
    End Sub

    ''' <summary>
    ''' Sums only the correction lines into freshly cleared accumulators, then adds them onto the
    ''' totals that ZapisHodnoty has already written. The correction totals themselves are assigned,
    ''' not added. Grand totals are rebuilt from their parts and rounded again, since the
    ''' corrections change them.
    ''' </summary>
    Private Sub PripocitajDopisanePolozky()
        Dim lNasiel As Boolean = False
        NulujPomocne()
        For Each lDphPol As tDphBase In DphPolozkyBase
            If lDphPol.CharakterPolozky = eCharakterPolozkyDph.DopisanaKorekcia Or lDphPol.CharakterPolozky = eCharakterPolozkyDph.KorekciaVFP Then
                NapocitajPolozky(lDphPol, False)
                lZakladKorekcia += lDphPol.Zaklad
                lDphKorekcia += lDphPol.Dph
                lCelkomKorekcia += lDphPol.Celkom
                lNasiel = True
            End If
        Next
        If lNasiel Then
            ZakladKorekcia = CDbl(lZakladKorekcia)
            DphKorekcia = lDphKorekcia
            CelkomKorekcia = lCelkomKorekcia
            ZakladNulova = ZakladNulova + lZakladNulova
            If ZakladZakladna <> lZakladZakladna Then ZakladZakladna = ZakladZakladna + lZakladZakladna
            ZakladZnizena = ZakladZnizena + lZakladZnizena
            Zaklad = ZakladNulova + ZakladZakladna + ZakladZnizena
            DphZakladna = DphZakladna + lDphZakladna
            DphZnizena = DphZnizena + lDphZnizena
            Dph = DphZakladna + DphZnizena
            CelkomZnizena = CelkomZnizena + lCelkomZnizena
            CelkomZakladna = CelkomZakladna + lCelkomZakladna
            ' The grand total is the totals of the reduced and standard rates plus the zero-rate
            ' base. Example: 121 + 110 + 50 gives 281.
            Celkom = CelkomZnizena + CelkomZakladna + ZakladNulova
            ZaokruhliCelkom()
            CmZakladNulova = CmZakladNulova + lCmZakladNulova
            CmZakladZakladna = CmZakladZakladna + lCmZakladZakladna
            CmZakladZnizena = CmZakladZnizena + lCmZakladZnizena
            CmZaklad = CmZakladNulova + CmZakladZakladna + CmZakladZnizena
            CmDphZakladna = CmDphZakladna + lCmDphZakladna
            CmDphZnizena = CmDphZnizena + lCmDphZnizena
            CmDph = CmDphZakladna + CmDphZnizena
            CmCelkomZnizena = CmCelkomZnizena + lCmCelkomZnizena
            CmCelkomZakladna = CmCelkomZakladna + lCmCelkomZakladna
            CmCelkom = CmCelkomZnizena + CmCelkomZakladna + CmZakladNulova
            ZaokruhliCmCelkom()
        End If
    End Sub

    ''' <summary>
    ''' Does nothing without a document type. The domestic total uses the type's domestic rounding
    ''' rule, while ZaokruhliCmCelkom uses its foreign-currency rule.
    ''' </summary>
    Private Sub ZaokruhliCelkom()
        If Typ Is Nothing Then Return
        ZaokruhliCelkomBase(Typ.ZaokruhlenieDokladu, Celkom, Zaokruhlenie)
    End Sub

    Private Sub ZaokruhliCmCelkom()
        If Typ Is Nothing Then Return
        ZaokruhliCelkomBase(Typ.ZaokruhlenieDokladuCM, CmCelkom, CmZaokruhlenie)
    End Sub

    ''' <summary>
    ''' Clears the rounding difference first, so a document that is not rounded reports 0. Only
    ''' sales movements are rounded. The caller's total is replaced by the rounded value, and the
    ''' difference (rounded minus original) is stored; True means rounding took place.
    ''' </summary>
    Private Function ZaokruhliCelkomBase(zaokruhlenieDokladu As eSposobZaokruhleniaDokladu, ByRef pCelkom As Decimal, ByRef pZaokruhlenie As Decimal) As Boolean
        pZaokruhlenie = 0
        If Not TpohPredaj Then
            Return False
        Else
            If zaokruhlenieDokladu = eSposobZaokruhleniaDokladu.Nezaokrúhľovať Then
                Return False
            Else
                Dim lZaokruhlene As Decimal
                If zaokruhlenieDokladu = eSposobZaokruhleniaDokladu.ZaokrúhliťNa5 Then
                    lZaokruhlene = ObneDor.Fw.Base.Matematicke.RoundNaPatCentov(pCelkom)
                Else
                    Dim lDesatiny As Integer = DajDesatinyPreZaokruhlenieDokladu(zaokruhlenieDokladu)
                    ' Math.Round with no mode rounds midpoints to the even digit. Example with one
                    ' decimal: 12.25 becomes 12.2, and the difference stored is -0.05.
                    lZaokruhlene = Math.Round(pCelkom, lDesatiny)
                End If
                pZaokruhlenie = lZaokruhlene - pCelkom
                pCelkom = lZaokruhlene
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' Maps the rounding rule to decimal places: whole units give 0, tenths give 1, and hundredths
    ''' or any other value give 2.
    ''' </summary>
    Private Function DajDesatinyPreZaokruhlenieDokladu(zaokruhlenieDokladu As eSposobZaokruhleniaDokladu) As Integer
        If zaokruhlenieDokladu = eSposobZaokruhleniaDokladu.ZaokrúhliťNaCelé Then
            Return 0
        Else
            If zaokruhlenieDokladu = eSposobZaokruhleniaDokladu.ZaokrúhliťNaDesatiny Then
                Return 1
            Else
                If zaokruhlenieDokladu = eSposobZaokruhleniaDokladu.ZaokrúhliťNaStotiny Then
                    Return 2
                Else
                    Return 2
                End If
            End If
        End If
    End Function

End Class
