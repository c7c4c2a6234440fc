Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' The base class has no table of its own. XPO stores its members in the table of each
''' persistent descendant, so each document type keeps its own copy of every setting listed
''' here.
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("Parametre tlače dokladov", "Parametre tlače dokladov"), NonPersistent>
Public Class tParTlacDoklad
    Inherits XpoEcoSun


#Region "Deklaracia premennych objektu"
    Private _koncovkaObrazkuSuboru As String
    Private _postfixObrazku As tPostfixObrazky
    Private _tlacitObrazokKarty As Boolean
    Private _tlacitNuloveKusy As Boolean
    Private _tlacitNulovuCenu As Boolean
    Private _triedenieVzostupne As Boolean
    Private _tlacitCenyPOloziek As Boolean
    Private _tlacitCelkovuSumu As Boolean
    Private _tlacitPolozky As Boolean
    Private _triedeniePoloziek As eTriedeniePolozieDokladu
    Private _poznamkaPolozky As Boolean
    Private _tlacitNazov2Tovaru As Boolean
    Private _spodnaPoznamkaDokladu As Boolean
    Private _vrchnaPoznamkaDokladu As Boolean
    Private _TlacCisloTovaru As Boolean
    Private _tlacitVyrobneCisla As Boolean
    Private _tlacitKatalogCislo As Boolean
    Private _rozpisVedlajsejMJ As Boolean
    Private _PrepocetCenyDphMJ As Boolean
    Private _PrepocetCenyBezDphMJ As Boolean
    Private _tlacitObjednaneDodane As Boolean
    Private _TlacitLikvidacny As Boolean
    Private _TlacitPoVystaveniLikvidacny As Boolean
    Private _tlacitZlavy As Boolean
    Private _CoTlacDokladPoKlavese As eTypCoTlacak
    Private _CoTlacDokladPoAltKlavese As eTypCoTlacak
    Private _CoTlacDokladPoVystaveni As eTypCoTlacak
    Private _pocetKopiiTlacenychDokladov As Int16
    Private _ZjednotitKopie As Boolean
    Private _tlacitHmotnost As Boolean
    Private _tlacitColnySadzobnik As Boolean
    Private _tlacitKrajinuPovodu As Boolean
    Private _tlacitSarze As Boolean
    Private _zlucitPolozky As Boolean
    Private _tlacitEANPolozka As Boolean
    Private _tlacitQR As Boolean
    Private _tlacitQRIbaPrevPrikaz As Boolean
    Private _netlacitKomponenty As Boolean
    Private _tlacitObaly As Boolean
    Private _tlacitNazov2 As Boolean
    Private _tlacitNazov3 As Boolean
    Private _tlacitCisloDL As Boolean
    Private _tlacitPoradie As Boolean
    Private _tlacitRP As Boolean
    Private _tlacitZakazky As Boolean
    Private _tlacitDisponMnozstvo As Boolean
    Private _rozpisDPHnaDL As Boolean
    Private _tlacitRozpisDPH As Boolean
    Private _obojstannaTlac As Boolean
    Private _netlacitPolozkySNulovouCenou As Boolean
    Private _hladajPodpisDopravcuNaDoklade As Boolean
    Private _hladajPodpisOdberatelaNaDoklade As Boolean
    Private _hladajPodpisNajomcuNaDoklade As Boolean
    Private _priTlaciDoPdfSpojitSPdfPrilohami As Boolean
    Private _tlacitKontakt As Boolean
    Private _tlacitVyrobneCisloACisloVP As Boolean
    Private _Uzivatel As tUzivatel
    Private _tlacitUctovnyPredpis As Boolean
    Private _tlacitMnozstvoAlkoholu As Int32
#End Region

    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' When a row is created through DoplnPrednastaveneHodnoty, ZjednotitKopie stays True,
        ' because that method does not touch it. TlacitRP is set to False explicitly, which is
        ' also the default value for a Boolean.
        _ZjednotitKopie = True
        _tlacitRP = False
    End Sub

#Region "Definicia properties"

#Region "Form properties"
    ''' <summary>
    ''' Hovori o tom, ze pri tlaceni sa bude rozpisovat do vedlajsich MJ, v settingsoch to znamena, ze sa bude tlacit hlavne MJ , v []
    '''  A v rovnakom tvare tu bude aj vedlajsia MJ, cize bude toto znamenat, ze sa bude tlacit hlavna mj aj vedlajsia mj
    '''  V [] bude toto hovorit, ze pouzivatel chce tlacit hlavnu mnozstvovu jednotku a zaroven aj vedlajsiu mnozstvovu jednotku.
    ''' </summary>
    Public Property RozpisVedlajsejMJ As Boolean
        Get
            Return _rozpisVedlajsejMJ
        End Get
        Set(ByVal value As Boolean)
            ' The name passed to SetPropertyValue must match the property name exactly. XPO
            ' uses it for change notification and for saving, and every setter in these
            ' classes follows the same rule.
            SetPropertyValue("RozpisVedlajsejMJ", _rozpisVedlajsejMJ, value)
        End Set
    End Property

    ''' <summary>
    ''' Hovori o tom ze pri tlaceni sa bude prevadzat cez cenu s dph v ME[pouzivatel chce tlacit vedlajsiu MJ]
    ''' EKO[pouzivatel chce tlacit vedlajsiu MJ, cena s dph bude prevedena cez vedlajsiu MJ]
    ''' !!ak je true, tak rozpisVedlajsejMJ by malo byt vzdy true, pretoze ak chcem tlacit cenu cez ineho MJ(vedlajsieho), musi byt povoleny aj rozpis na tuto mnozstvovu jednotku!!
    ''' </summary>
    Public Property PrepocetCenyDphMJ As Boolean
        Get
            Return _PrepocetCenyDphMJ
        End Get
        Set(ByVal value As Boolean)
            ' This setter does not change RozpisVedlajsejMJ. Per the summary, whoever sets
            ' this to True also keeps RozpisVedlajsejMJ True, because the price is converted
            ' through the secondary unit.
            SetPropertyValue("PrepocetCenyDphMJ", _PrepocetCenyDphMJ, value)
        End Set
    End Property

    ''' <summary>
    ''' Hovori o tom ze pri tlaceni sa bude prevodit cez cenu bez dph Vedlajsej MJ[pouzivatel chce tlacit vedlajsiu MJ]
    ''' EKO[pouzivatel chce tlacit vedlajsiu MJ ale cena bez dph bude prevedena cez hlavnu MJ, v poslednej ceny NESEDELI]
    ''' </summary>
    Public Property PrepocetCenyBezDphMJ As Boolean
        Get
            Return _PrepocetCenyBezDphMJ
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("PrepocetCenyBezDphMJ", _PrepocetCenyBezDphMJ, value)
        End Set
    End Property

    ''' <summary>
    ''' Vlastnost pre to zeby zistil, ci sa ma tlacit aj tovar ktory este nebol dodany[teda tovar ktory je len objednany a aj ten ktory uz bol vydany na sklade a dodany]
    ''' </summary>
    Public Property TlacitObjednaneDodane As Boolean
        Get
            Return _tlacitObjednaneDodane
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitObjednaneDodane", _tlacitObjednaneDodane, value)
        End Set
    End Property

    Public Property TlacCisloTovaru As Boolean
        Get
            Return _TlacCisloTovaru
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacCisloTovaru", _TlacCisloTovaru, value)
        End Set
    End Property

    Public Property TlacVyrobneCisla As Boolean
        Get
            Return _tlacitVyrobneCisla
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacVyrobneCisla", _tlacitVyrobneCisla, value)
        End Set
    End Property

    Public Property TlacitLikvidacny As Boolean
        Get
            Return _TlacitLikvidacny
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitLikvidacny", _TlacitLikvidacny, value)
        End Set
    End Property

    Public Property TlacitPoVystaveniLikvidacny As Boolean
        Get
            Return _TlacitPoVystaveniLikvidacny
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitPoVystaveniLikvidacny", _TlacitPoVystaveniLikvidacny, value)
        End Set
    End Property

    Public Property TlacitZlavy As Boolean
        Get
            Return _tlacitZlavy
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitZlavy", _tlacitZlavy, value)
        End Set
    End Property

    ''' <summary>
    ''' Tento parameter hovori o to ci sa po stlaceni klavesy tlaci, preview alebo nic
    ''' </summary>
    Public Property CoTlacDokladPoKlavese As eTypCoTlacak
        Get
            Return _CoTlacDokladPoKlavese
        End Get
        Set(value As eTypCoTlacak)
            SetPropertyValue("CoTlacDokladPoKlavese", _CoTlacDokladPoKlavese, value)
        End Set
    End Property

    ''' <summary>
    ''' To iste co CoTlacDokladPoKlavese, ale toto znemena ze sa použije po stlačení ALT+KLAVESA
    ''' </summary>
    Public Property CoTlacDokladPoAltKlavese As eTypCoTlacak
        Get
            Return _CoTlacDokladPoAltKlavese
        End Get
        Set(value As eTypCoTlacak)
            SetPropertyValue("CoTlacDokladPoAltKlavese", _CoTlacDokladPoAltKlavese, value)
        End Set
    End Property


    ''' <summary>
    ''' Hovori o tom, co sa urobi po vystaveni dokladu: nic, tlac alebo preview.
    ''' </summary>
    Public Property CoTlacDokladPoVystaveni As eTypCoTlacak
        Get
            Return _CoTlacDokladPoVystaveni
        End Get
        Set(value As eTypCoTlacak)
            SetPropertyValue("CoTlacDokladPoVystaveni", _CoTlacDokladPoVystaveni, value)
        End Set
    End Property

    ''' <summary>
    ''' Hovori o tom, kolko kopii tlaci program.
    ''' </summary>
    Public Property PocetKopiiTlacenychDokladov As Int16
        Get
            Return _pocetKopiiTlacenychDokladov
        End Get
        Set(value As Int16)
            ' Int16 limits the stored copy count to at most 32767. The preset value is 1.
            SetPropertyValue("PocetKopiiTlacenychDokladov", _pocetKopiiTlacenychDokladov, value)
        End Set
    End Property

    ''' <summary>
    ''' Namiesto 1,2,3,4 bude vsade original
    ''' </summary>
    Public Property ZjednotitKopie As Boolean
        Get
            Return _ZjednotitKopie
        End Get
        Set(value As Boolean)
            SetPropertyValue("ZjednotitKopie", _ZjednotitKopie, value)
        End Set
    End Property

    ''' <summary>
    ''' Hovori o tom, ci sa ma tlacit obrazok karty dokladu na doklad.
    ''' </summary>
    Public Property TlacitObrazokKarty As Boolean
        Get
            Return _tlacitObrazokKarty
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitObrazokKarty", _tlacitObrazokKarty, value)
        End Set
    End Property

    ''' <summary>
    ''' Hovori o tom, ci sa ma tlacit tovar ktory ma nulovu cenu, ak je to parameter pri dokumente typu odpis z interneho odberu, alebo ZVOZ, vtedy cena nema vyznam, preto TlacitNulovuCenu
    ''' </summary>
    Public Property TlacitNulovuCenu As Boolean
        Get
            Return _tlacitNulovuCenu
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitNulovuCenu", _tlacitNulovuCenu, value)
        End Set
    End Property

    ''' <summary>
    ''' Hovori o tom, ci sa ma tlacit tovar ktory ma nulove mnozstvo, tovar s nulovyn mnozstvom 
    ''' mal by byt len V VP
    ''' </summary>
    Public Property TlacitNuloveKusy As Boolean
        Get
            Return _tlacitNuloveKusy
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitNuloveKusy", _tlacitNuloveKusy, value)
        End Set
    End Property

    ''' <summary>
    ''' Hovori o tom, ci sa ma tlacit aspon obsah dokladu na doklade[pri interako]
    ''' </summary>
    Public Property TlacitPolozky As Boolean
        Get
            Return _tlacitPolozky
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitPolozky", _tlacitPolozky, value)
        End Set
    End Property

    ''' <summary>
    ''' hovori o tom, ci sa ma tlacit celkova suma dokladu vo vyhradenej cast sumar()
    ''' </summary>
    Public Property TlacitCelkovuSumu As Boolean
        Get
            Return _tlacitCelkovuSumu
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitCelkovuSumu", _tlacitCelkovuSumu, value)
        End Set
    End Property

    ''' <summary>
    ''' Hovori o tom, ak ci sa bude tlacit aj cena poloziek dokladu na riadky dokladu.
    ''' </summary>
    Public Property TlacitCenyPoloziek As Boolean
        Get
            Return _tlacitCenyPOloziek
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitCenyPoloziek", _tlacitCenyPOloziek, value)
        End Set
    End Property

    ''' <summary>
    ''' Je tu parameter, ktory hovori o tom ci sa dany parametre ma tlacit hmotnost produktov na riadku dokladu.
    ''' </summary>
    Public Property TlacitHmotnost As Boolean
        Get
            Return _tlacitHmotnost
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitHmotnost", _tlacitHmotnost, value)
        End Set
    End Property

    ''' <summary>
    ''' Ci sa ma tlacit colny sadzobnik na doklade.
    ''' </summary>
    Public Property TlacitColnySadzobnik As Boolean
        Get
            Return _tlacitColnySadzobnik
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitColnySadzobnik", _tlacitColnySadzobnik, value)
        End Set
    End Property
    ''' <summary>
    ''' Ci sa ma tlacit krajina povodu na doklade.
    ''' </summary>
    Public Property TlacitKrajinuPovodu As Boolean
        Get
            Return _tlacitKrajinuPovodu
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitKrajinuPovodu", _tlacitKrajinuPovodu, value)
        End Set
    End Property

    Public Property TlacitSarze As Boolean
        Get
            Return _tlacitSarze
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitSarze", _tlacitSarze, value)
        End Set
    End Property

    ''' <summary>
    ''' hovori o tom, ci sa ma zlucovat polozky na doklade, ak sa jedna o rovanke polozky.
    ''' </summary>
    Public Property ZlucitPolozky As Boolean
        Get
            Return _zlucitPolozky
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ZlucitPolozky", _zlucitPolozky, value)
        End Set
    End Property

    ''' <summary>
    ''' Hovori o tom, ci sa ma tovar tatiet vzostupne na doklade.
    ''' </summary>
    Public Property TriedenieVzostupne As Boolean
        Get
            Return _triedenieVzostupne
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TriedenieVzostupne", _triedenieVzostupne, value)
        End Set
    End Property

    ''' <summary>
    ''' Tato premmena odpoveda postfixu obrazkovych suboru. Napriklad obrazok tovaru Manazer.jpg ma postfix(pripona) hovoriacu o tom ci je (tmaval, svetly, skopirovany, atd)
    ''' </summary>
    Public Property PostfixObrazku As tPostfixObrazky
        Get
            Return _postfixObrazku
        End Get
        Set(ByVal value As tPostfixObrazky)
            SetPropertyValue("PostfixObrazku", _postfixObrazku, value)
        End Set
    End Property

    ''' <summary>
    ''' Hovori o tom, ze aka bude koncovka obrazka, napriklad jpg, png, bmp, skr atd.
    ''' </summary>
    <Size(5)>
    Public Property KoncovkaObrazkuSuboru As String
        Get
            Return ""
        End Get
        Set(ByVal value As String)
            ' The Size(5) attribute limits the stored column to five characters, which is
            ' enough for extensions such as jpg, png or bmp.
            SetPropertyValue("KoncovkaObrazkuSuboru", _koncovkaObrazkuSuboru, value)
        End Set
    End Property

    ''' <summary>
    ''' Hovori o tom, ci sa ma tlacit EAN na polozke dokladu.
    ''' </summary>
    Public Property TlacitEANPolozka As Boolean
        Get
            Return _tlacitEANPolozka
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitEANPolozka", _tlacitEANPolozka, value)
        End Set
    End Property


    Public Property TlacitQR As Boolean
        Get
            Return _tlacitQR
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitQR", _tlacitQR, value)
        End Set
    End Property

    Public Property TlacitQRIbaPrevPrikaz As Boolean
        Get
            Return _tlacitQRIbaPrevPrikaz
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitQRIbaPrevPrikaz", _tlacitQRIbaPrevPrikaz, value)
        End Set
    End Property

    Public Property NetlacitKomponenty As Boolean
        Get
            Return _netlacitKomponenty
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("NetlacitKomponenty", _netlacitKomponenty, value)
        End Set
    End Property

    Public Property TlacitObaly As Boolean
        Get
            Return _tlacitObaly
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitObaly", _tlacitObaly, value)
        End Set
    End Property

    ''' <summary>
    ''' Ak je true, tak sa doplnkovy stlpec nazov2 v gride doplnku do dokladu na doklade tlaci.
    ''' Ak je false, tak sa netlaci.
    ''' </summary>
    Public Property TlacitNazov2 As Boolean
        Get
            Return _tlacitNazov2
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitNazov2", _tlacitNazov2, value)
        End Set
    End Property

    ''' <summary>
    ''' Ak je true, tak sa budu tlaciť doplnkové text z tovarovej karty, ktore su vo vlastnostiach v poli nazov3.
    ''' </summary>
    Public Property TlacitNazov3 As Boolean
        Get
            Return _tlacitNazov3
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitNazov3", _tlacitNazov3, value)
        End Set
    End Property

    ''' <summary>
    ''' Ak je true, tak sa cislo DL na doklade tlaci. Ak je false, tak sa netlaci.
    ''' </summary>
    Public Property TlacitCisloDL As Boolean
        Get
            Return _tlacitCisloDL
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitCisloDL", _tlacitCisloDL, value)
        End Set
    End Property

    Public Property TlacitPoradie As Boolean
        Get
            Return _tlacitPoradie
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitPoradie", _tlacitPoradie, value)
        End Set
    End Property

    ''' <summary>
    ''' Parameter, ktory hovori, ci sa pri dokladoch typu zaruka bude rozpisovat aj riadna poloizka so serviso polozkou, alebo nebude.
    ''' Takze ak je true, tak sa bude vzdy rozpisovat takato polozka, ak je false, tak sa rozpis na tieto dve servisne polozky netlaci na dokumente.
    ''' </summary>
    Public Property TlacitRP As Boolean
        Get
            Return _tlacitRP
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitRP", _tlacitRP, value)
        End Set
    End Property

    Public Property TlacitZakazky As Boolean
        Get
            Return _tlacitZakazky
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitZakazky", _tlacitZakazky, value)
        End Set
    End Property

    Public Property TlacitDisponMnozstvo As Boolean
        Get
            Return _tlacitDisponMnozstvo
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitDisponMnozstvo", _tlacitDisponMnozstvo, value)
        End Set
    End Property

    Public Property TlacitKatalogCislo As Boolean
        Get
            Return _tlacitKatalogCislo
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitKatalogCislo", _tlacitKatalogCislo, value)
        End Set
    End Property

    ''' <summary>
    ''' Hovori o tom, ze ak je TRUE, tak sa pri sadzbe dph zobrazuje pri kazdej sadzbe dph aj DPH na koncu
    ''' ak je FALSE, tak sa sumy zobrazuju len bez danej DPH
    ''' </summary>
    Public Property RozpisDPHnaDL As Boolean
        Get
            Return _rozpisDPHnaDL
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("RozpisDPHnaDL", _rozpisDPHnaDL, value)
        End Set
    End Property

    Public Property TlacitRozpisDPH As Boolean
        Get
            Return _tlacitRozpisDPH
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitRozpisDPH", _tlacitRozpisDPH, value)
        End Set
    End Property


    ''' <summary>
    ''' Hovori o tom ze pri tlaceni sa bude tlacit aj na opacnu stranu listu
    ''' </summary>
    Public Property ObojstannaTlac As Boolean
        Get
            Return _obojstannaTlac
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("ObojstannaTlac", _obojstannaTlac, value)
        End Set
    End Property


    ''' <summary>
    ''' Ak je true, netlaci sa tovar ktory ma nulovu cenu. Ak je false, tak sa tovar ktory ma nulovu cenu tlaci na doklad.
    ''' </summary>
    Public Property NetlacitPolozkySNulovouCenou As Boolean
        Get
            Return _netlacitPolozkySNulovouCenou
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("NetlacitPolozkySNulovouCenou", _netlacitPolozkySNulovouCenou, value)
        End Set
    End Property

    Public Property HladajPodpisDopravcuNaDoklade As Boolean
        Get
            Return _hladajPodpisDopravcuNaDoklade
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("HladajPodpisDopravcuNaDoklade", _hladajPodpisDopravcuNaDoklade, value)
        End Set
    End Property

    Public Property HladajPodpisOdberatelaNaDoklade As Boolean
        Get
            Return _hladajPodpisOdberatelaNaDoklade
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("HladajPodpisOdberatelaNaDoklade", _hladajPodpisOdberatelaNaDoklade, value)
        End Set
    End Property

    Public Property HladajPodpisNajomcuNaDoklade As Boolean
        Get
            Return _hladajPodpisNajomcuNaDoklade
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("HladajPodpisNajomcuNaDoklade", _hladajPodpisNajomcuNaDoklade, value)
        End Set
    End Property

    Public Property PriTlaciDoPdfSpojitSPdfPrilohami As Boolean
        Get
            Return _priTlaciDoPdfSpojitSPdfPrilohami
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("PriTlaciDoPdfSpojitSPdfPrilohami", _priTlaciDoPdfSpojitSPdfPrilohami, value)
        End Set
    End Property


    ''' <summary>
    ''' Hovori o tom, ze kontakt na danej firme sa tlaci hore nad nazov odberateľa ak ide o fakturu.
    ''' Aky druh tlača je neriesime, je to len hodnota (True alebo False).
    ''' </summary>
    Public Property TlacitKontakt As Boolean
        Get
            Return _tlacitKontakt
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitKontakt", _tlacitKontakt, value)
        End Set
    End Property

    Public Property TlacitVyrobneCisloACisloVP As Boolean
        Get
            Return _tlacitVyrobneCisloACisloVP
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitVyrobneCisloACisloVP", _tlacitVyrobneCisloACisloVP, value)
        End Set
    End Property

    ''' <summary>
    ''' Parameter uzivatel, takze hovori o tom, ze tieto vlastnosti patria uzivatelovi
    ''' </summary>
    Public Property Uzivatel As tUzivatel
        Get
            Return _Uzivatel
        End Get
        Set(ByVal value As tUzivatel)
            SetPropertyValue("Uzivatel", _Uzivatel, value)
        End Set
    End Property

    ''' <summary>
    ''' Hovori o tom ci tlacit uctovny predpis
    ''' </summary>
    Public Property TlacitUctovnyPredpis As Boolean
        Get
            Return _tlacitUctovnyPredpis
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitUctovnyPredpis", _tlacitUctovnyPredpis, value)
        End Set
    End Property

    ''' <summary>
    ''' Ak je hodnota vacsia ako NULA, tak tlacime tolko mnozstvo alkoholu, akoje tolko kolko je as desatinncih miest zadane v premenej TlacitMnozstvoAlkoholu
    ''' Takze ak je chcem mat 3 desatinne miesta, tak TlacitMnozstvoAlkoholu = 3
    ''' </summary>
    Public Property TlacitMnozstvoAlkoholu As Int32
        Get
            Return _tlacitMnozstvoAlkoholu
        End Get
        Set(ByVal value As Int32)
            ' The value is a count of decimal places, and zero means the amount is not
            ' printed. For example, with 3, an amount of 0,7 is printed as 0,700.
            SetPropertyValue("TlacitMnozstvoAlkoholu", _tlacitMnozstvoAlkoholu, value)
        End Set
    End Property

#End Region

#Region "Privatne property"
    ''' <summary>
    ''' Vlastnost, ktora vraci peciatku s podpisom uzivatela[ak existuje] , inak ho skusi vratit globalnu peciatku.
    ''' </summary>
    <VisibleForReport, MemberDesignTimeVisibility(True)>
    Public ReadOnly Property PeciatkaPodpis As Byte()
        Get
            ' In the web application no stamp is returned at all. On the desktop, the current
            ' user's signature image takes priority, and the company stamp from the global
            ' settings is used only when that image is missing.
            If Not oAplikaciaData.SpolocneAppData.JeWebApp Then
                If oAplikaciaData.AktualnyUzivatel IsNot Nothing Then
                    If oAplikaciaData.AktualnyUzivatel.PodpisObrazok IsNot Nothing Then
                        Return oAplikaciaData.AktualnyUzivatel.PodpisObrazok
                    End If
                End If
                ' DirectCast requires oAplikaciaData to be an AplikaciaDataEcosun instance; if
                ' it is any other type, this throws InvalidCastException.
                Return DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.PeciatkaFirmy
            End If
            Return Nothing
        End Get
    End Property


    ''' <summary>
    ''' Nastavi prednastavene hodnoty tlacit dokladu.
    ''' </summary>
    Public Sub DoplnPrednastaveneHodnoty()

        TlacCisloTovaru = True
        TlacitNazov2Tovaru = False
        VrchnaPoznamkaDokladu = True
        SpodnaPoznamkaDokladu = True
        PoznamkaPolozky = True
        TlacitCenyPoloziek = True
        KoncovkaObrazkuSuboru = ""
        TlacitCelkovuSumu = True
        TlacitNuloveKusy = False
        TlacitObrazokKarty = False
        TlacitNulovuCenu = False
        TlacitPolozky = True
        TriedenieVzostupne = False
        TlacitEANPolozka = False
        TlacitKatalogCislo = False
        TriedeniePoloziek = eTriedeniePolozieDokladu.PorCislo
        ' One copy is the default, and every document type starts from this value unless a
        ' shared row overrides it.
        PocetKopiiTlacenychDokladov = 1
        ' With both actions set to toNic, a new user's settings neither print nor show a
        ' preview after the key press or after issuing a document.
        CoTlacDokladPoKlavese = eTypCoTlacak.toNic
        CoTlacDokladPoVystaveni = eTypCoTlacak.toNic
    End Sub

#End Region

#End Region


#Region "Novsie parametre"
    ''' <summary>
    ''' Hovori o tom, ci sa ma tlacit meno tovaru na doklade.
    ''' </summary>
    Public Property TlacitNazov2Tovaru As Boolean
        Get
            Return _tlacitNazov2Tovaru
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitNazov2Tovaru", _tlacitNazov2Tovaru, value)
        End Set
    End Property

    ''' <summary>
    ''' Parameter, ktory hovori o tom ci sa ma tlacit vrchna poznamka na doklade alebo nie.
    ''' </summary>
    Public Property VrchnaPoznamkaDokladu As Boolean
        Get
            Return _vrchnaPoznamkaDokladu
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("VrchnaPoznamkaDokladu", _vrchnaPoznamkaDokladu, value)
        End Set
    End Property
    ''' <summary>
    ''' Parameter, ktory hovori o tom ci sa ma tlacit spodna poznamka na doklade alebo nie.
    ''' </summary>
    Public Property SpodnaPoznamkaDokladu As Boolean
        Get
            Return _spodnaPoznamkaDokladu
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("SpodnaPoznamkaDokladu", _spodnaPoznamkaDokladu, value)
        End Set
    End Property

    ''' <summary>
    ''' Parameter, ktory hovori o tom ci sa ma tlacit poznamka polozky dokladu na riadku dokladu alebo nie.
    ''' </summary>
    Public Property PoznamkaPolozky As Boolean
        Get
            Return _poznamkaPolozky
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("PoznamkaPolozky", _poznamkaPolozky, value)
        End Set
    End Property
    ''' <summary>
    ''' Hovori o tom, ze podla coho sa polozky triedia na doklade.
    ''' </summary>
    Public Property TriedeniePoloziek As eTriedeniePolozieDokladu
        Get
            Return _triedeniePoloziek
        End Get
        Set(ByVal value As eTriedeniePolozieDokladu)
            SetPropertyValue("TriedeniePoloziek", _triedeniePoloziek, value)
        End Set
    End Property

#End Region

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Metóda, ktorá testuje, či existuje parametre tlače dokladov pre uzivatel ak nie, tak ho vytvori.
    ''' </summary>
    ''' <param name="pUow">Unit of work, pre ktoru robim test.</param>
    ''' <param name="pFilterStlpec">Nepovinný filter - stlpec.</param>
    ''' <param name="pFilterHodnota">Nepovinný filter - hodnota.</param>
    Public Shared Sub PreverExistenciuParametrovUzivatel(Of T)(ByVal pUow As UnitOfWorkEcoSun, Optional ByVal pFilterStlpec As String = Nothing, Optional ByVal pFilterHodnota As Object = Nothing)

        Dim kriteria As CriteriaOperator = Nothing
        If pFilterStlpec IsNot Nothing AndAlso pFilterHodnota IsNot Nothing Then
            ' The column name is formatted into the criteria text, so pFilterStlpec must be a
            ' property name of T. The value is passed as a query parameter. The filter is used
            ' only when both the column and the value are given. If either one is Nothing,
            ' both the search and the new row ignore the filter.
            kriteria = CriteriaOperator.Parse(String.Format("{0} = ?", pFilterStlpec), pFilterHodnota)
        End If

        ' The user condition compares against the current user's Oid, so AktualnyUzivatel must
        ' be set before this runs or the call throws. When no filter was given, kriteria is
        ' Nothing, and DevExpress's And operator then leaves only the user condition.
        Using Param As New XPCollectionSun(pUow, GetType(T), CriteriaOperator.Parse(String.Format("{0} = ?", "Uzivatel"), pUow.AplikaciaDataEcoSun.AktualnyUzivatel.Oid) And kriteria)
            If Param.Count = 0 Then
                ' NoveParametr is typed as Object, so every later call on it is late bound and
                ' resolved at run time. T must have a public constructor that takes the unit
                ' of work. It must also expose ImportPropertyFrom, DoplnPrednastaveneHodnoty,
                ' Uzivatel and SetMemberValue, or the call fails at run time rather than at
                ' compile time.
                Dim NoveParametr As Object = CTypeDynamic(Of T)(Activator.CreateInstance(GetType(T), pUow))
                ' The template is the row of the same type that has no user, with the same
                ' optional filter applied. This is the shared default. For example,
                ' PreverExistenciuParametrov in the offset classes creates such a row, because
                ' it never sets Uzivatel.
                Dim PosledneNastaveny As Object = pUow.FindObject(Of T)(CriteriaOperator.Parse(String.Format("IsNull({0})", "Uzivatel")) And kriteria)
                If PosledneNastaveny IsNot Nothing Then
                    NoveParametr.ImportPropertyFrom(PosledneNastaveny)
                Else
                    NoveParametr.DoplnPrednastaveneHodnoty()
                End If
                ' Uzivatel is assigned after the import, so whatever the shared row holds
                ' can't leave the new row without an owner. The user is fetched through pUow
                ' because XPO does not let a reference point to an object loaded in another
                ' session.
                NoveParametr.Uzivatel = pUow.AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(pUow)
                If pFilterStlpec IsNot Nothing AndAlso pFilterHodnota IsNot Nothing Then
                    ' The filter column is written after the import and the defaults. This
                    ' makes the new row match the same criteria on the next call, so it is not
                    ' created again.
                    NoveParametr.SetMemberValue(pFilterStlpec, pFilterHodnota)
                End If
                Param.Add(NoveParametr)
                ' Once this commit succeeds, the next call for the same user and filter finds
                ' Count > 0 and creates nothing. If the commit fails, the exception propagates
                ' and no row is stored.
                pUow.CommitChanges()
            End If
        End Using
    End Sub

End Class

''' <summary>
''' Parametre tlacenia doklady
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("Parametre tlače cenovej ponuky", "Parametre tlače CP"), ZachovatPriCisteni(eZachovat.Nikdy)>
Public Class tParTlacDokladCenPon
    Inherits tParTlacDoklad

    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


    ''' <summary>
    ''' Hovori o tom, ze ci sa pri tlaceni budu vzdy tlacit aj cena1 aj cena2, bez ohladu na to aky typ nastavil uzivatel
    ''' !!NEMAL BY SA TLACIT SYMBOL PAROVY LEBO VSETKO JE U UZIVATELA NASTAVENE NA 100%!!
    ''' </summary>
    Public Property PouzitCenu1a2 As Boolean
        Get
            Return _pouzitCenu1a2
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("PouzitCenu1a2", _pouzitCenu1a2, value)
        End Set
    End Property

    Private _pouzitCenu1a2 As Boolean


    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
''' <summary>
''' Parametre tlacenia pre komis predaj
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.Nie), NazovTabulky("ParTlacKomisPredaj", "ParTlacKomisPredaj"), ZachovatPriCisteni(eZachovat.Nikdy)>
Public Class tParTlacKomisPredaj
    Inherits tParTlacDoklad


    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Private _obdobie As String

    ''' <summary>
    ''' There is no Size attribute here, so XPO uses its default string column length for the
    ''' period.
    ''' </summary>
    Public Property Obdobie As String
        Get
            Return _obdobie
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Obdobie", _obdobie, value)
        End Set
    End Property


    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property


End Class
''' <summary>
''' Parametre tlače JZ
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("Parametre tlače jednostranného zápočtu", "Parametre tlače zápočtov"), ZachovatPriCisteni(eZachovat.Nikdy)>
Public Class tParTlacJednostrannyZapocet
    Inherits tParTlacDoklad

    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub


    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property


    Public Shared Sub PreverExistenciuParametrov(ByVal Uow As UnitOfWorkEcoSun)
        ' This collection has no user filter, so any existing row of this type counts. At most
        ' one row is created, and it stays without a user. That makes it the shared template
        ' that PreverExistenciuParametrovUzivatel imports for users who have no row yet.
        Using ParTlacacKasa = New XPCollectionSun(Uow, GetType(tParTlacJednostrannyZapocet))
            If ParTlacacKasa.Count = 0 Then
                Dim NoveParametre As tParTlacJednostrannyZapocet = Nothing
                NoveParametre = New tParTlacJednostrannyZapocet(Uow)
                ' The shared row is filled with the same preset values that a user gets when
                ' no template exists.
                NoveParametre.DoplnPrednastaveneHodnoty()
                ParTlacacKasa.Add(NoveParametre)
                ' The commit makes the row visible to later calls, so the Count check skips
                ' creation from then on.
                Uow.CommitChanges()
            End If
        End Using
    End Sub

End Class


''' <summary>
''' Parametre tlače PZ
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("Parametre tlače vzájomného zápočtu", "Parametre tlače zápočtov"), ZachovatPriCisteni(eZachovat.Nikdy)>
Public Class tParTlacVzajomnyZapocet
    Inherits tParTlacDoklad

    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property


    Public Shared Sub PreverExistenciuParametrov(ByVal Uow As UnitOfWorkEcoSun)
        ' Like the one-sided offset, this creates a single shared row without a user, and only
        ' when the table is empty. That row then serves as the per-user template.
        Using ParTlacacKasa = New XPCollectionSun(Uow, GetType(tParTlacVzajomnyZapocet))
            If ParTlacacKasa.Count = 0 Then
                Dim NoveParametre As tParTlacVzajomnyZapocet = Nothing
                NoveParametre = New tParTlacVzajomnyZapocet(Uow)
                ' The preset values are applied before the row is added, so the committed row
                ' is already complete.
                NoveParametre.DoplnPrednastaveneHodnoty()
                ParTlacacKasa.Add(NoveParametre)
                Uow.CommitChanges()
            End If
        End Using
    End Sub
End Class
''' <summary>
''' Parametre tlače interných dokladov
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), ZachovatPriCisteni(eZachovat.Nikdy), NazovTabulky("Parametre tlače interných dokladov", "Parametre tlače interných dokladov")>
Public Class tParTlacDokladInterny
    Inherits tParTlacDoklad

    Private _typParametrov As eTypParamInternyDoklad
    Private _TlacitPredajCeny As Boolean
    Private _TlacitCenovaHladina As eCenoveHladiny
    Private _TlacitBezDphSDph As eBezDphSDPH

    ''' <summary>
    ''' When PreverExistenciuParametrovUzivatel is called with this column as the filter, each
    ''' user can get a separate row for each TypParametrov value.
    ''' </summary>
    Public Property TypParametrov As eTypParamInternyDoklad
        Get
            Return _typParametrov
        End Get
        Set(ByVal value As eTypParamInternyDoklad)
            SetPropertyValue("TypParametrov", _typParametrov, value)
        End Set
    End Property

    Public Property TlacitPredajCeny As Boolean
        Get
            Return _TlacitPredajCeny
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("TlacitPredajCeny", _TlacitPredajCeny, value)
        End Set
    End Property


    Public Property TlacitCenovaHladina As eCenoveHladiny
        Get
            Return _TlacitCenovaHladina
        End Get
        Set(ByVal value As eCenoveHladiny)
            SetPropertyValue("TlacitCenovaHladina", _TlacitCenovaHladina, value)
        End Set
    End Property

    Public Property TlacitBezDphSDph As eBezDphSDPH
        Get
            Return _TlacitBezDphSDph
        End Get
        Set(ByVal value As eBezDphSDPH)
            SetPropertyValue("TlacitBezDphSDph", _TlacitBezDphSDph, value)
        End Set
    End Property

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
''' <summary>
''' Parametre tlače doklady
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), ZachovatPriCisteni(eZachovat.Nikdy), NazovTabulky("Parametre tlače OD/PFV", "Parametre tlače OD/PFV")>
Public Class tParTlacDokladOVPFD
    Inherits tParTlacDoklad

    Private _typParametrov As eTypParamOPF

    ''' <summary>
    ''' Like TypParametrov on internal documents, this can act as the filter column, giving one
    ''' row per user for each parameter type.
    ''' </summary>
    Public Property TypParametrov As eTypParamOPF
        Get
            Return _typParametrov
        End Get
        Set(ByVal value As eTypParamOPF)
            SetPropertyValue("TypParametrov", _typParametrov, value)
        End Set
    End Property


    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property
End Class

''' <summary>
''' Parametre tlače doklady
''' </summary>
<Aplikacia(eAplikaciaTyp.EcoSun), ZachovatPriCisteni(eZachovat.Nikdy), NazovTabulky("Parametre tlače preddavkových FA", "Parametre tlače preddavkových FA")>
Public Class tParTlacDokladPDFV
    Inherits tParTlacDoklad

    Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
