' Works out discount percentages for a document and its lines, writes them onto those objects, and
' builds a Slovak message describing each outcome. The Je members report whether a kind of
' discount applies. The parameter builders return tParamZlavy records with type, caption and
' limits. The Daj members compute a percentage from global settings, the customer record or XPO
' queries, and the Urob and Zrus members apply or cancel it. The Je and Daj methods that take a
' document or line store it in Doklad or Polozka, and the private helpers read that field, so they
' see the object passed most recently. Missing inputs yield the sentinel ZlaOdpoved, which the
' apply methods treat like zero.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.UnitOfWorkEcoSun
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports ObneDor.Fw.Base
Imports System.Windows.Forms
Imports System.Linq.Expressions

''' <summary>
''' Obstaráva zľavy pre Oasis
''' </summary>
''' <remarks></remarks>
Public Class ZlavyHelperDataOasis
    Inherits ZlavyHelperDataBase

    ''' <summary>
    ''' Current document, set by JeObratovaDokladovaZlava, JeZakaznickaDokldovaZlava and
    ''' DajObratovuZlavuNaDoklade. ObratovaZlavaNaDoklad, DokladUow and ZakaznickaZlavaNaDoklad read
    ''' it, so they reflect the last document passed to one of those.
    ''' </summary>
    Private Doklad As tDoklad
    ''' <summary>
    ''' Current line, set by the line-level Je and Daj methods. PolozkaUow,
    ''' TovarovaSkupinaPreTovOdberZlavu, OdberatelPreTovOdberZlavu, MnozstevnaPolozZlava and
    ''' DajTovarOdberatelZlavaPreKartu all read it.
    ''' </summary>
    Private Polozka As tPol

    ''' <summary>
    ''' Declare constructor to specify base class
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal lAplikaciaDataEcoSun As AplikaciaDataEcosun)
        MyBase.New(lAplikaciaDataEcoSun)
    End Sub

#Region " INDIVIDUALNA ZlAVA NA DOKLAD Oasis "

    ''' <summary>
    ''' Ci moze byt uplatnena individualna zlava na doklad
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property JeIndividualnDokldovaZlava As Boolean
        Get
            Dim lvysledok As Boolean = False

            ' Depends only on the global switch, never on a document; IndividualnDokldovaZlava
            ' supplies the values to offer when it is True.
            If NastaveniaOasisGlobal.IndividZlavaNaDoklad Then lvysledok = True

            Return lvysledok
        End Get
    End Property

    ''' <summary>
    ''' Vrátí parametre pre uplatnenie individualnej zľavy na doklad
    ''' </summary>
    ''' <returns></returns>
    Public Function IndividualnDokldovaZlava() As tParamZlavy
        'Vrat default hodnotu z nastaveni. Defaultna hodnota bude zadana do GUI
        Dim DokldovaZlava As tParamZlavy = New tParamZlavy
        DokldovaZlava.typZlavy = enumTypZlavy.IndividualnNaDoklad
        DokldovaZlava.NadpisZlavy = "Individuálna zľava na doklad"
        ' Default and preselected value both come from IndividZlavaNaDokladHodnota, and the
        ' ceiling comes from IndividZlavaNaDokladMax, so all three are fixed by the settings.
        DokldovaZlava.DefaultHodnota = NastaveniaOasisGlobal.IndividZlavaNaDokladHodnota
        DokldovaZlava.MaxHodnota = NastaveniaOasisGlobal.IndividZlavaNaDokladMax
        DokldovaZlava.VybranaHodnota = NastaveniaOasisGlobal.IndividZlavaNaDokladHodnota

        Return DokldovaZlava

    End Function
#End Region

#Region " OBRATOVA ZLAVA NA DOKLAD Oasis"

    ''' <summary>
    ''' Ci je nastavena obratová zľava na doklad
    ''' </summary>
    ''' <param name="ldoklad">Zakaznik</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function JeObratovaDokladovaZlava(ByVal ldoklad As tDoklad) As Boolean

        ' Stored so that ObratovaZlavaNaDoklad and DajObratovuZlavuNaDoklade later resolve against
        ' this document.
        Doklad = ldoklad
        Dim lvysledok As Boolean = False

        ' A turnover record linked to the document's organization takes precedence. Only when the
        ' document, its organization or that link is missing does the global switch, together with
        ' its own record, decide. ObratovaZlavaNaDoklad picks the record in the same order.
        If Not Me.Doklad Is Nothing AndAlso Not Me.Doklad.Organizacia Is Nothing AndAlso Not Me.Doklad.Organizacia.ObratovaZlavaId Is Nothing Then
            lvysledok = True
        Else
            If NastaveniaOasisGlobal.ObratovaZlavaNaDoklad Then
                If Not NastaveniaOasisGlobal.ObratovaZlavaId Is Nothing Then
                    lvysledok = True
                End If
            End If

        End If

        Return lvysledok
    End Function

    Private ReadOnly Property ObratovaZlavaNaDoklad As tZlavaObratova
        Get
            Dim lObratovaZlavaNaDoklad As tZlavaObratova = Nothing

            ' Returns the organization's record first, otherwise the global record when the global
            ' switch is on, otherwise Nothing. Nothing makes DajObratovuZlavuNaDoklade return the
            ' sentinel.
            If Not Me.Doklad Is Nothing AndAlso Not Me.Doklad.Organizacia Is Nothing AndAlso Not Me.Doklad.Organizacia.ObratovaZlavaId Is Nothing Then
                lObratovaZlavaNaDoklad = Me.Doklad.Organizacia.ObratovaZlavaId
            Else
                If NastaveniaOasisGlobal.ObratovaZlavaNaDoklad Then
                    If Not NastaveniaOasisGlobal.ObratovaZlavaId Is Nothing Then
                        lObratovaZlavaNaDoklad = NastaveniaOasisGlobal.ObratovaZlavaId
                    End If
                End If

            End If

            Return lObratovaZlavaNaDoklad

        End Get
    End Property

    ''' <summary>
    ''' Overenie ci je uplatnena obratova zlava na doklad
    ''' Vraci vysku obratovej zlavy
    ''' </summary>
    ''' <param name="ldoklad">Zakaznik</param>
    ''' <param name="textPouzitejZlavy">Vystup</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DajObratovuZlavuNaDoklade(ByVal ldoklad As tDoklad, ByRef textPouzitejZlavy As String) As Decimal

        Dim VyskaObratovejZlavy As Decimal = 0
        ' ObratovaZlavaNaDoklad is evaluated before Me.Doklad is replaced, so this test uses the
        ' previously stored document or the global record. The call below reads the property again
        ' after the assignment.
        If Not ldoklad Is Nothing AndAlso Not Me.ObratovaZlavaNaDoklad Is Nothing Then
            Me.Doklad = ldoklad
            Dim lParamZlavy As tParamZlavy = ObratovaDokladovaZlava()

            ' Delegates both the percentage and the text to the organization's ObratovuZlavu. It
            ' hands over the chosen record, the sentinel, the document and the document's session
            ' cast to UnitOfWorkEcoSun, and passes Nothing and 0 as the last two arguments.
            VyskaObratovejZlavy = Me.Doklad.Organizacia.ObratovuZlavu(Me.ObratovaZlavaNaDoklad, textPouzitejZlavy, ZlaOdpoved, Me.Doklad, DokladUow, Nothing, 0)

        Else
            ' A null document or no applicable record gives the sentinel, which
            ' UrobZlavuObratDokladovu turns into a 0% turnover discount.
            VyskaObratovejZlavy = ZlaOdpoved
        End If

        Return VyskaObratovejZlavy
    End Function

    Private ReadOnly Property DokladUow As UnitOfWorkEcoSun
        Get
            ' Me.Doklad must be set before this is read; CType throws InvalidCastException if the
            ' document's session is not a UnitOfWorkEcoSun.
            Return CType(Me.Doklad.Session, UnitOfWorkEcoSun)
        End Get
    End Property
    ''' <summary>
    ''' Sets only the type and the caption; no default, maximum or selected value is filled in.
    ''' </summary>
    Private Function ObratovaDokladovaZlava() As tParamZlavy
        'Zavolaj mapovanie na tParamZlavy predzlavovej logiky
        Dim DokldovaZlava As tParamZlavy = New tParamZlavy
        DokldovaZlava.typZlavy = enumTypZlavy.ObratovaNaDoklad
        DokldovaZlava.NadpisZlavy = "Obratová zľava na doklad"

        Return DokldovaZlava
    End Function

#End Region

#Region " ZAKAZNICKA ZlAVA NA DOKLAD Oasis"
    ''' <summary>
    ''' Ci je nastavena zakaznicka zľava na doklad
    ''' </summary>
    ''' <param name="ldoklad">Zakaznik</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function JeZakaznickaDokldovaZlava(ByVal ldoklad As tDoklad) As Boolean

        Doklad = ldoklad
        Dim lvysledok As Boolean = False
        If Not Me.Doklad Is Nothing Then
            If Not Me.Doklad.Organizacia Is Nothing Then
                ' Any nonzero OdberatelskaZlava counts, including a negative one;
                ' ZakaznickaZlavaNaDoklad returns that same value.
                If Me.Doklad.Organizacia.OdberatelskaZlava <> 0 Then lvysledok = True
            End If
        End If

        Return lvysledok
    End Function

    ''' <summary>
    ''' Reads the stored Doklad, so JeZakaznickaDokldovaZlava or another setter must already have
    ''' run with the intended document. With no document or organization the result is 0.
    ''' </summary>
    Public ReadOnly Property ZakaznickaZlavaNaDoklad As Decimal
        Get
            Dim lZakaznickaZlavaNaDoklad As Decimal = 0
            If Not Me.Doklad Is Nothing Then
                If Not Me.Doklad.Organizacia Is Nothing Then
                    If Me.Doklad.Organizacia.OdberatelskaZlava <> 0 Then
                        lZakaznickaZlavaNaDoklad = Me.Doklad.Organizacia.OdberatelskaZlava
                    End If
                End If
            End If

            Return lZakaznickaZlavaNaDoklad
        End Get

    End Property

    ''' <summary>
    ''' Overenie ci je uplatnena zakaznicka zlava na doklad
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>

    Public Function zakaznickaDokldovaZlava() As tParamZlavy
        'Vrat default hodnotu z nastaveni. Defaultna hodnota bude zadana do GUI
        Dim DokldovaZlava As tParamZlavy = New tParamZlavy
        DokldovaZlava.typZlavy = enumTypZlavy.ZakaznickaNaDoklad
        DokldovaZlava.NadpisZlavy = "Zákaznícka zľava na doklad"
        DokldovaZlava.DefaultHodnota = 0
        ' Maximum and preselected value are both the customer's own percentage, taken from the
        ' stored Doklad rather than from an argument. For example, 7.5 on the organization gives
        ' MaxHodnota = VybranaHodnota = 7.5, with DefaultHodnota 0.
        DokldovaZlava.MaxHodnota = Me.ZakaznickaZlavaNaDoklad
        DokldovaZlava.VybranaHodnota = Me.ZakaznickaZlavaNaDoklad

        Return DokldovaZlava

    End Function
#End Region

#Region " INDIVIDUALNA ZLAVA NA POLOZKU"

    ''' <summary>
    ''' Ci je povolene individualnej zľavy na polozku
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property JeIndividualnuZlavuNaPolozku As Boolean
        Get
            Dim lvysledok As Boolean = False

            ' Global switch only; IndividualnPolozkovaZlava supplies the values to offer.
            If NastaveniaOasisGlobal.IndividZlavaNaPolozku Then lvysledok = True

            Return lvysledok
        End Get
    End Property

    ''' <summary>
    ''' Called without a line, the ceiling stays at the global IndividZlavaNaPolozkuMax.
    ''' </summary>
    Public Function IndividualnPolozkovaZlava(Optional pol As tPol = Nothing) As tParamZlavy

        Dim IndividualnaPolozZlava As New tParamZlavy

        'Vrat default hodnotu z nastaveni. Defaultna hodnota bude zadana do GUI
        IndividualnaPolozZlava = New tParamZlavy
        IndividualnaPolozZlava.typZlavy = enumTypZlavy.IndividualnNaPolozku
        IndividualnaPolozZlava.NadpisZlavy = "Individuálna zľava na položku dokladu"
        IndividualnaPolozZlava.DefaultHodnota = NastaveniaOasisGlobal.IndividZlavaNaPolozkuHodnota
        IndividualnaPolozZlava.MaxHodnota = NastaveniaOasisGlobal.IndividZlavaNaPolozkuMax
        'Ak je definovana pre sklad, tagda maximum
        If pol?.SkladKarta?.Sklad?.IndividZlavaPolMaxHodnota <> 0 Then
            IndividualnaPolozZlava.MaxHodnota = pol.SkladKarta.Sklad.IndividZlavaPolMaxHodnota
        End If
        ' The preselected value always comes from the global default, independent of the warehouse
        ' maximum.
        IndividualnaPolozZlava.VybranaHodnota = NastaveniaOasisGlobal.IndividZlavaNaPolozkuHodnota


        Return IndividualnaPolozZlava
    End Function

#End Region

#Region " MNOZSTEVNA ZLAVA NA POLOZKU Oasis"

    ''' <summary>
    ''' Ci je povolené uplatnit množstevení zľavu na polozked dokladu
    ''' </summary>
    ''' <param name="lPolozka"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function JeMnozstevnaPolozkovaZlava(ByVal lPolozka As tPol) As Boolean
        ' Stored for the line helpers that read Me.Polozka.
        Me.Polozka = lPolozka
        Dim lvysledok As Boolean = False
        ' The global switch is checked first; with it off the result is False whatever the line
        ' holds.
        If NastaveniaOasisGlobal.MnozstevnaZlavaNaPolozku Then
            'ak je zapnuta mnozstevna zlava
            If NastaveniaOasisGlobal.NeviazaneMnozstevneZlavy AndAlso Polozka?.SkladKarta?.Sklad?.Neviazany Then
                'skladove karty nema 
                If Not Polozka?.SkladKarta?.MnozstevnaZlavaId Is Nothing Then
                    'Nahrad nullovou zlavu za nejakú nulovú zlavu zo zoznamu zliav
                    lvysledok = True
                End If
            Else
                'katalog nema prirad mnozstevnu zlavu
                If Not Polozka?.SkladKarta?.Katalog?.MnozstevnaZlavaId Is Nothing Then
                    lvysledok = True
                End If
            End If
        End If

        Return lvysledok
    End Function

    ''' <summary>
    ''' Overenie ci je uplatnena mnozst. zlava na polozku dokladu
    ''' Vraci vysku ak je uplatnena zlava alebo nulu ak nie je uplatnena
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DajMnozstevnaPolozkovaZlava(ByVal lPolozka As tPol, ByRef textPouzitejZlavy As String) As Decimal

        Dim VyskaMnozstevnejZlavy As Decimal = 0
        If Not lPolozka Is Nothing Then
            Polozka = lPolozka

            Dim MnozstevnaZlava As tParamZlavy = MnozstevnaPolZlava()

            ' The band header comes from the line's MnozstevnaPolozkovaZlava property. The result
            ' is a percentage, or the sentinel when the issued quantity is not positive.
            VyskaMnozstevnejZlavy = MnozstevnaPolozZlava(MnozstevnaZlava, Polozka.MnozstevnaPolozkovaZlava, textPouzitejZlavy)
        Else
            ' A null line yields the sentinel, which UrobZlavuMnozsPolozkovu treats as no quantity
            ' discount.
            VyskaMnozstevnejZlavy = ZlaOdpoved
        End If

        Return VyskaMnozstevnejZlavy

    End Function

    Private ReadOnly Property PolozkaUow As UnitOfWorkEcoSun
        Get
            ' Band rows and goods/customer records are queried in the line's session, so
            ' Me.Polozka must be set and its Session must be a UnitOfWorkEcoSun.
            Return CType(Me.Polozka.Session, UnitOfWorkEcoSun)
        End Get
    End Property

    ''' <summary>
    ''' Najde vysku mnozstevnej zlavy pre lMnozstvo od mnozstevnej zlavy a definuje
    ''' percento mnoztsvenje zlavy. Metoda primarne pouzita pre zlavy zo skladovych kariet.
    ''' </summary>
    ''' <param name="lObratovaDokladovaZlava"></param>
    ''' <param name="lZlavaMnozstevna"></param>
    ''' <param name="textPouzitejZlavy"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function MnozstevnaPolozZlava(ByVal lObratovaDokladovaZlava As tParamZlavy, ByVal lZlavaMnozstevna As tZlavaMnozstevna,
                                          ByRef textPouzitejZlavy As String) As Decimal

        ' Starts at the sentinel, so a non-positive quantity returns it and leaves
        ' textPouzitejZlavy untouched.
        Dim PercentoMnozstevnejZlavy As Decimal = ZlaOdpoved
        ' Issued quantity in packaging units: Vydaj 24 with KoeficientBaleniaMJ 6 gives 4. The
        ' decimal division requires a nonzero coefficient.
        Dim lMnozstvoBrutto As Decimal = Me.Polozka.Vydaj / Me.Polozka.KoeficientBaleniaMJ

        'Pohladam prislusne rozpätie od do a rozpixlujem rozpětie
        Dim DefinZoznamZliav =
                New XPQuery(Of tZlavaMnozstevnaPol)(Me.PolozkaUow) _
                .Where(Function(ZonZliav) ZonZliav.Zlava.Oid = lZlavaMnozstevna.Oid) _
                .OrderBy(Function(ZonZliav) ZonZliav.HornaHranica) _
                .Select(Function(ZonZliav) New With {ZonZliav.Percento, ZonZliav.HornaHranica}) _
                .ToArray

        'Najdi v zozname aktualny interval zliav a urci percenta
        Dim Percento As Decimal = 0
        ' DefinZoznamZliav holds the band rows of lZlavaMnozstevna in ascending HornaHranica
        ' order, each value being the inclusive upper bound of its band. DolnaHranica is taken
        ' from the previous row's bound and only feeds the message.
        Dim DolnaHranica As Decimal = 0
        Dim HornaHranica As Decimal = 0

        If lMnozstvoBrutto > 0 Then

            ' Above the highest bound, the last band's percentage applies and DolnaHranica stays
            ' 0. With bands (5, 2%), (10, 5%), (20, 8%), a quantity of 25 gives 8%, and the text
            ' shows bounds 0.00 - 20.00.
            If lMnozstvoBrutto > DefinZoznamZliav.Last.HornaHranica Then
                'Ak je mnozstvo vo vydaji vyssie ako hranice, vtedy definuj percento z posledneje hranice
                Percento = DefinZoznamZliav.Last.Percento
                HornaHranica = DefinZoznamZliav.Last.HornaHranica
            Else
                'Najdi percentualng hodnotu v rutne
                For n As Integer = 0 To DefinZoznamZliav.Count - 1
                    ' The first bound not below the quantity wins. With the bands above, quantity
                    ' 4 gives 2% with lower bound 0, quantity 10 gives 5% with lower bound 5, and
                    ' quantity 12 gives 8% with lower bound 10.
                    If DefinZoznamZliav(n).HornaHranica >= lMnozstvoBrutto Then
                        Percento = DefinZoznamZliav(n).Percento
                        HornaHranica = DefinZoznamZliav(n).HornaHranica
                        If n > 0 Then
                            DolnaHranica = DefinZoznamZliav(n - 1).HornaHranica
                        End If
                        Exit For
                    End If
                Next
            End If

            ' Overwrites the caller's text with the quantity, band name, bounds and percentage,
            ' each formatted to two decimals.
            textPouzitejZlavy = $"{vbNewLine}Vydané MJ: {lMnozstvoBrutto:f2}{vbNewLine}Zľava {lZlavaMnozstevna.Nazov}." +
                                $"{vbNewLine}Hranice: {DolnaHranica.ToString("f2")} - {HornaHranica.ToString("f2")}  Percento zľavy: {Percento:f2}%"
            PercentoMnozstevnejZlavy = Percento
        End If

        Return PercentoMnozstevnejZlavy

    End Function

    Private Function MnozstevnaPolZlava() As tParamZlavy

        'Vrazd mapovanie do dilcej zlavy
        Dim MnozstevnaZlava As tParamZlavy = New tParamZlavy
        MnozstevnaZlava.typZlavy = enumTypZlavy.MnozstevnaNaPolozku
        MnozstevnaZlava.NadpisZlavy = "Množstevná zľava na položku"
        Return MnozstevnaZlava

    End Function

#End Region

#Region " TOVAROVOODBERATELSKA ZLAVA NA POLOZKU, VOLANE Z ZLAVOVEJ LOGIKY"

    ''' <summary>
    ''' Overi, ci je mozne uplatnit tovaroovo-odberateľskú zľavu na položkách podľa zadané parametra
    ''' </summary>
    ''' <param name="lPolozka"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function JeTovarovoOdberatelskaPolozkovaZlava(ByVal lPolozka As tPol) As Boolean
        ' Stored so OdberatelPreTovOdberZlavu and the other line helpers see this line.
        Me.Polozka = lPolozka
        Dim lvysledok As Boolean = False

        ' The global switch is checked first; off means False.
        If NastaveniaOasisGlobal.TovarovoOdberatelNaPolozku Then
            ' A price taken from an individual price list blocks this discount unless
            ' UplatTOZNaIndCennik allows it. MozemUplatnitZlavuTovarOdber applies the same rule.
            If lPolozka.PovodCeny = ePovodCeny.Ind_Cenník And Not NastaveniaOasisGlobal.UplatTOZNaIndCennik Then
                Return False
            End If
            ' Whichever branch runs, True needs the line, its warehouse card, the card's catalogue
            ' entry and the document's organization all to be present.
            If Polozka?.SkladKarta?.NeviazaneTovaroveSkupiny AndAlso Polozka?.SkladKarta?.Sklad?.Neviazany Then
                'Ak nie je validný SkladKarta a podľa toho aj Katalog, tak tovarova skupina neexistuje, tovrovoodberatelna zlava sa nepouzije
                If Not Me.Polozka Is Nothing AndAlso Not Me.Polozka.SkladKarta Is Nothing _
                    AndAlso Not Me.Polozka.DokladFenrevel Is Nothing AndAlso Not Me.Polozka.DokladFenrevel.Organizacia Is Nothing AndAlso
                    Not Me.Polozka.SkladKarta.Katalog Is Nothing Then
                    lvysledok = True
                End If
            Else
                'Ak nie je validný SkladKarta, tak tovarova skupina neexistuje, tovrovoodberatelna zlava sa nepouzije
                If Not Me.Polozka Is Nothing AndAlso Not Me.Polozka.SkladKarta Is Nothing _
                   AndAlso Not Me.Polozka.DokladFenrevel Is Nothing AndAlso Not Me.Polozka.DokladFenrevel.Organizacia Is Nothing AndAlso
                    Not Me.Polozka.SkladKarta.Katalog Is Nothing Then
                    lvysledok = True
                End If
            End If
        End If

        Return lvysledok

    End Function

    Private ReadOnly Property TovarovaSkupinaPreTovOdberZlavu As tKartaSkupina
        Get
            Dim lTovarovaSkupinaPreTovOdberZlavu As tKartaSkupina = Nothing
            ' Comparing to False tests that the card exists; the group itself comes from the
            ' card's GetKartaSkupina.
            If (Me.Polozka?.SkladKarta Is Nothing) = False Then
                lTovarovaSkupinaPreTovOdberZlavu = (Me.Polozka?.SkladKarta.GetKartaSkupina)
            End If

            Return lTovarovaSkupinaPreTovOdberZlavu
        End Get
    End Property

    'Odberater z doklad
    Private ReadOnly Property OdberatelPreTovOdberZlavu As tOrganizacia
        Get
            Dim lOdberatelPreTovOdberZlavu As tOrganizacia = Nothing
            ' Requires the warehouse card as well as the document's organization, so a line
            ' without a card yields no customer here.
            If Not Me.Polozka Is Nothing AndAlso Not Me.Polozka.SkladKarta Is Nothing _
                    AndAlso Not Me.Polozka.DokladFenrevel Is Nothing AndAlso Not Me.Polozka.DokladFenrevel.Organizacia Is Nothing Then
                lOdberatelPreTovOdberZlavu = Me.Polozka.DokladFenrevel.Organizacia
            End If

            Return lOdberatelPreTovOdberZlavu
        End Get
    End Property

    Public Function DajTovarOdberatelPolozZlava(ByVal lPolozka As tPol, ByRef textPouzitejZlavy As String, Kategoria As tKategoriaZlava) As Decimal

        ' Stays 0 when the line has no warehouse card, so that case returns 0 rather than the
        ' sentinel.
        Dim VyskaTovarOdberPolozkovejZlavy As Decimal = 0
        If Not lPolozka Is Nothing Then
            Me.Polozka = lPolozka

            Dim TovarOdberZlava As tParamZlavy = TovarOdberPolZlava()

            If Not Me.Polozka.SkladKarta Is Nothing Then

                '1. Zisti, ci existuje tovarovaSkupina
                Dim lTovarovaSkupina As tKartaSkupina = Me.TovarovaSkupinaPreTovOdberZlavu

                '1a. Vypocitaj zľavy na rôznych úrovniach definície, použij prvú nenulovú
                If Kategoria Is Nothing Then
                    ' Without a category, a record specific to the line's catalogue entry and its
                    ' customer or partner group is tried first. Its Zlava becomes the result and
                    ' its ToString becomes the text.
                    Dim zz As tTovarOdberatelZlava = DajTovarOdberatelZlavaPreKartu()
                    If zz IsNot Nothing Then
                        VyskaTovarOdberPolozkovejZlavy = zz.Zlava
                        textPouzitejZlavy = zz.ToString
                    Else
                        'ak neexistuje,tak zkusi lebo z iných zdrojov
                        If lTovarovaSkupina Is Nothing Then
                            ' No specific record and no goods group gives the sentinel.
                            Return ZlaOdpoved
                        Else
                            ' Falls back to the lookup by goods group and customer.
                            VyskaTovarOdberPolozkovejZlavy = TovarOdberPolozZlava(Me.TovarovaSkupinaPreTovOdberZlavu, Me.OdberatelPreTovOdberZlavu, textPouzitejZlavy)
                        End If
                    End If
                Else
                    ' With a category, the card-specific record is skipped; the goods group is
                    ' required and the category lookup decides.
                    If lTovarovaSkupina Is Nothing Then
                        Return ZlaOdpoved
                    Else
                        VyskaTovarOdberPolozkovejZlavy = TovarOdberPolozZlavaKateg(Me.TovarovaSkupinaPreTovOdberZlavu, Me.OdberatelPreTovOdberZlavu, Kategoria, textPouzitejZlavy)
                    End If
                End If

            End If
        Else
            VyskaTovarOdberPolozkovejZlavy = ZlaOdpoved
        End If

        Return VyskaTovarOdberPolozkovejZlavy

    End Function

    Private Function DajTovarOdberatelZlavaPreKartu() As tTovarOdberatelZlava
        ' OdberatelPreTovOdberZlavu is Nothing when the line has no card or no document
        ' organization, and then the method returns Nothing.
        Dim odberatel = Me.OdberatelPreTovOdberZlavu
        If Not IsNothing(odberatel) Then
            Dim patritPreOdberatela As Guid = odberatel.Oid
            Dim patritPreKartu As tKatalog = Me.Polozka.SkladKarta.Katalog
            'Definuj kody prislusnych zliav
            Dim CelkovaZlava = New XPQuery(Of tTovarOdberatelZlava)(Me.PolozkaUow) _
                                            .Where(Function(toz) toz.TypZlavy = 1 And toz.Katalog.Oid = patritPreKartu.Oid _
                                                            And toz.Organizacia.Oid = patritPreOdberatela).FirstOrDefault
            ' A record with TypZlavy 1 for this catalogue entry and this customer wins. Neither
            ' query orders its rows, so with several matches FirstOrDefault takes whichever row
            ' the query yields first.
            If Not CelkovaZlava Is Nothing Then Return CelkovaZlava
            ' A second query runs only if the customer belongs to a partner group, restricted to
            ' TypOdberatela 1 and that group. Its result, possibly Nothing, is returned directly.
            If Not odberatel.SkupinaPartnerov Is Nothing Then
                Dim patritPreSkupOdberatelov As Guid = odberatel.SkupinaPartnerov.Oid
                CelkovaZlava = New XPQuery(Of tTovarOdberatelZlava)(Me.PolozkaUow) _
                                                .Where(Function(toz) toz.TypZlavy = 1 And toz.TypOdberatela = 1 And
                                           toz.Katalog.Oid = patritPreKartu.Oid And
                                           toz.Skupina.Oid = patritPreSkupOdberatelov).FirstOrDefault
                Return CelkovaZlava
            End If
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Ziskaj tovarovoodberantelsku zlavu percenta s kategoriou bez kategorie
    ''' </summary>
    ''' <param name="lskup"></param>
    ''' <param name="organizacia"></param>
    ''' <param name="lkateg"></param>
    ''' <param name="textPouzitejZlavy"></param>
    ''' <returns></returns>
    Private Function TovarOdberPolozZlavaKateg(lskup As tKartaSkupina, organizacia As tOrganizacia, lkateg As tKategoriaZlava,
                                ByRef textPouzitejZlavy As String) As Decimal

        ' FirstOrDefault over a decimal projection returns 0 on an empty result, so a missing row
        ' and a 0% row look the same to the code below.
        Dim PercentoTovarOdberPolozkovejZlavy As Decimal
#Region "Pokus o mnostevnu zlava s kategoriou"
        ' Values are copied into an anonymous object so the query captures plain Guids. This first
        ' query matches goods group and category only, not the customer.
        Dim vstup = New With {.patritKategorii = lkateg.Oid, .patritSkupine = lskup.Oid}
        PercentoTovarOdberPolozkovejZlavy = New XPQuery(Of tTovarOdberatelZlava)(Me.PolozkaUow) _
                        .Where(Function(ZonZliav) ZonZliav.KartaSkupina.Oid = vstup.patritSkupine _
                           And ZonZliav.Kategoria.Oid = vstup.patritKategorii).Select(Function(ZonZliav) ZonZliav.Zlava).FirstOrDefault
#End Region
        'Ak ziadana tovarovoodberatelska nulova, nahrad ju nejakou nulovou tovarovoodberatelskou nulou
        If PercentoTovarOdberPolozkovejZlavy = 0 And Not organizacia.SkupinaPartnerov Is Nothing Then
            ' Reached only when the first query gave 0 and the customer has a partner group. The
            ' second query adds TypOdberatela 1 and that partner group. Because And does not
            ' short-circuit, organizacia.SkupinaPartnerov is read on every call, so organizacia
            ' must not be Nothing.
            Dim vstupOdberatel = New With {.vstup = vstup, .patritPreSkupOdberatelov = organizacia.SkupinaPartnerov.Oid}
            PercentoTovarOdberPolozkovejZlavy = New XPQuery(Of tTovarOdberatelZlava)(Me.PolozkaUow) _
            .Where(Function(toz) toz.TypOdberatela = 1 And
                                   toz.KartaSkupina.Oid = vstupOdberatel.vstup.patritSkupine And
                                   toz.Kategoria.Oid = vstupOdberatel.vstup.patritKategorii And
                                   toz.Skupina.Oid = vstupOdberatel.patritPreSkupOdberatelov).Select(Function(toz) toz.Zlava).FirstOrDefault
        End If

        'Zapis pozitejeho zlavu do textu zlavy
        textPouzitejZlavy = $"{vbNewLine}Percento zľavy: {PercentoTovarOdberPolozkovejZlavy:f2}%" +
        $"{vbNewLine}Pre tovarovú skupinu: {lskup.Skupina} - {lskup.Nazov}{vbNewLine}Kategória: {lkateg.Nazov}"

        ' The text names the percentage, the goods group and the category, replacing any earlier
        ' text.
        Return PercentoTovarOdberPolozkovejZlavy
    End Function

    ''' <summary>
    ''' Ziskaj tovarovoodberantelsku zlavu percenta bez kategorie
    ''' </summary>
    ''' <param name="lskup"></param>
    ''' <param name="organizacia"></param>
    ''' <param name="textPouzitejZlavy"></param>
    ''' <returns></returns>
    Private Function TovarOdberPolozZlava(ByVal lskup As tKartaSkupina, ByVal organizacia As tOrganizacia,
                                ByRef textPouzitejZlavy As String) As Decimal

        Dim PercentoTovarOdberPolozkovejZlavy As Decimal

#Region "Pokus o mnostevnu zlava bez kategorie"
        ' Matches goods group and customer. A 0 result falls back to the customer's partner group
        ' below.
        Dim vstup = New With {.Patrit = organizacia.Oid, .patritSkupine = lskup.Oid}
        PercentoTovarOdberPolozkovejZlavy = New XPQuery(Of tTovarOdberatelZlava)(Me.PolozkaUow) _
                        .Where(Function(ZonZliav) ZonZliav.KartaSkupina.Oid = vstup.patritSkupine And
                        ZonZliav.Organizacia.Oid = vstup.Patrit).Select(Function(ZonZliav) ZonZliav.Zlava).FirstOrDefault
#End Region
        'Ak ziadana tovarovoodberatelska nulova, nahrad ju nejakou nulovou tovarovoodberatelskou nulou
        If PercentoTovarOdberPolozkovejZlavy = 0 And Not organizacia.SkupinaPartnerov Is Nothing Then
            ' Partner-group fallback with TypOdberatela 1 and the same goods group. For example,
            ' no customer row but a partner-group row of 4 gives 4%.
            Dim vstupOdberatel = New With {.vstup = vstup, .patritPreSkupOdberatelov = organizacia.SkupinaPartnerov.Oid}
            PercentoTovarOdberPolozkovejZlavy = New XPQuery(Of tTovarOdberatelZlava)(Me.PolozkaUow) _
            .Where(Function(toz) toz.TypOdberatela = 1 And
                   toz.KartaSkupina.Oid = vstupOdberatel.vstup.patritSkupine _
                                   And toz.Skupina.Oid = vstupOdberatel.patritPreSkupOdberatelov).Select(Function(toz) toz.Zlava).FirstOrDefault
        End If
        ' The text lists the percentage, goods group, and customer code and name, replacing any
        ' earlier text.
        textPouzitejZlavy = $"{vbNewLine}Percento zľavy: {PercentoTovarOdberPolozkovejZlavy:f2}%" +
        $"{vbNewLine}Pre tovarovú skupinu: {lskup.Skupina} - {lskup.Nazov}{vbNewLine}Odberateľa: {organizacia.IdOrganizacie} - {organizacia.Nazov}"

        Return PercentoTovarOdberPolozkovejZlavy

    End Function

    ''' <summary>
    ''' Pre uplatnenie tovarovoodberatelskej individualnej zleva na položke, 
    ''' zobrazuje daje pre tovarovo-odberatelskú množstevnú zľavu
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>

    Private Function TovarOdberPolZlava() As tParamZlavy

        ' Only the type and caption are set.
        Dim MnozstevnaZlava As tParamZlavy = New tParamZlavy
        MnozstevnaZlava.typZlavy = enumTypZlavy.TovarOdberNaPolozku
        MnozstevnaZlava.NadpisZlavy = "Tovar. odber. zľava na položku"

        Return MnozstevnaZlava

    End Function

#End Region

#Region " UPLATNENIE ZLAV, VOLA ZLAVOVA LOGIKA"

    Private Function MozemUplatnitZlavuTovarOdber(polozka As tPol) As Boolean

        ' ZrusZlavyPolozkove sets this flag when PoZruseniNeponukatTOZlavu is on, so a cancelled
        ' goods/customer discount is not applied to this line again.
        If polozka.NeuplatnujTovarOdberZlavu Then
            Return False
        End If

        If polozka.PovodCeny = ePovodCeny.Ind_Cenník And Not NastaveniaOasisGlobal.UplatTOZNaIndCennik Then
            Return False
        End If

        ' A tPolCPCD line is excluded when RapidPS is set and its document type uses Cena_2. A
        ' missing document type makes the comparison Nothing, so the line stays eligible.
        If TypeOf polozka Is tPolCPCD AndAlso SpolocneAppData.RapidPS AndAlso CType(polozka, tPolCPCD).DokladCPCD.Typ?.AkaCena = eAkaCenaTyp.Cena_2 Then
            Return False
        End If

        Return True
    End Function

    Public Sub UrobZlavuTovarOdber(EditPolozka As tPol, ByRef textPouzitejZlavy As String, Kategoria As tKategoriaZlava)

        ' With a blocked price only the message changes; the line's current percentages stay as
        ' they are.
        If Not EditPolozka.BlokovanaCena Then   'Nechame zlavu sa ponukat, lebo moze suvisiet s aj predajnou cenou               
            ' When not permitted, any earlier goods/customer percentage and the category flag are
            ' cleared.
            If Not MozemUplatnitZlavuTovarOdber(EditPolozka) Then
                EditPolozka.ZlavaTovarOdberPercento = 0
                EditPolozka.TovarKategoriaZlava = False
                textPouzitejZlavy = $"Tovarovo-odberateľská zľava je zakázaná."
            Else
                Dim VyskaTovarOdberPolozZlavy = Me.DajTovarOdberatelPolozZlava(EditPolozka, textPouzitejZlavy, Kategoria)
                ' Both the sentinel and 0 fall through to the clearing branch.
                If VyskaTovarOdberPolozZlavy <> ZlaOdpoved And VyskaTovarOdberPolozZlavy <> 0 Then

                    'Otestuj, ci polozka mozne zlavu uplatnit kvoli zoskupeniu alebo obmedzeniu zliav
                    If Not EditPolozka.SkladKarta?.Katalog Is Nothing Then
                        ' On sales documents (TpohPredaj), the catalogue's NieZlavy flag blocks
                        ' the discount, except for tParagonPol lines when the shop setting allows
                        ' discounts on such cards. The early exits keep the line's previous
                        ' percentage and replace the lookup text with the reason.
                        If EditPolozka.SkladKarta.Katalog.NieZlavy AndAlso EditPolozka.DokladFenrevel.TpohPredaj Then
                            If (TypeOf EditPolozka Is tParagonPol) AndAlso EditPolozka.AplikaciaDataEcoSun.Nastavenia.PocitacShop.UplatnitZlavyAjNaPolKdeKartaMaZapnuteNeuplatnovatZlavy Then
                                'tak ano, skr sa pokusime zlavu uplatnit
                            Else
                                textPouzitejZlavy = $"Katalóg nemá povolené zľavy"
                                Exit Sub
                            End If
                        End If

                        ' Also blocked when the catalogue forbids combining with a quantity
                        ' discount and the line already holds a nonzero quantity percentage. The
                        ' rule sees only a quantity percentage already stored on the line.
                        If EditPolozka.SkladKarta.Katalog.NieZlavyAkMnozstevna Then
                            If Not EditPolozka.ZlavaMnozstevnaPercento = 0 Then
                                textPouzitejZlavy = $"Nebola uplatnená položková individuálna zľava, už bola uplatnená množstevná"
                                Exit Sub
                            End If
                        End If

                    End If

                    ' Prices from an individual price list are excluded when either the warehouse
                    ' card or its catalogue sets NajCenaNieZlavy.
                    If EditPolozka.PovodCeny = ePovodCeny.Ind_Cenník AndAlso (EditPolozka.SkladKarta?.NajCenaNieZlavy = True OrElse EditPolozka.SkladKarta?.Katalog?.NajCenaNieZlavy = True) Then
                        textPouzitejZlavy = $"Cenník nemá povolené zľavy"
                        Exit Sub
                    End If

                    EditPolozka.ZlavaTovarOdberPercento = VyskaTovarOdberPolozZlavy
                    ' TovarKategoriaZlava records whether the percentage came from the category
                    ' lookup.
                    EditPolozka.TovarKategoriaZlava = Not (Kategoria Is Nothing) 'indikuje, ci uplatneta z kategorie
                    ' Prepends the outcome to the detail text produced by the lookup.
                    textPouzitejZlavy = $"Bola uplatnená tovarovo-odberateľská zľava {EditPolozka.ZlavaTovarOdberPercento}%{textPouzitejZlavy}"
                Else
                    EditPolozka.ZlavaTovarOdberPercento = 0
                    EditPolozka.TovarKategoriaZlava = False
                    textPouzitejZlavy = $"Nebola uplatnená tovarovo-odberateľská zľava"
                End If
            End If
        Else
            textPouzitejZlavy = "Nebola uplatnená tovarovo-odberateľská zľava - Cena na položke je zablokovaná."
        End If
    End Sub

    ''' <summary>
    ''' pocUplatZliav defaults to Integer.MinValue, meaning no counting. A caller applying one value
    ''' to several lines can pass the same variable ByRef so the message reports the running count.
    ''' </summary>
    Public Sub UrobZlavuIndPolozkovu(EditPolozka As tPol, hodnota As Decimal, ByRef textPouzitejZlavy As String,
                                     Optional ByRef textZlavy As String = Nothing, Optional ByRef pocUplatZliav As Integer = Integer.MinValue)

        If Not EditPolozka.BlokovanaCena Then

            ' hodnota comes from the caller; 0 or the sentinel clears the line's individual
            ' percentage.
            If hodnota <> ZlaOdpoved And hodnota <> 0 Then

                'Otestuj, ci polozka mozne zlavu uplatnit kvoli zoskupeniu alebo obmedzeniu zliav
                'Otestuj, ci je prehod vsetky zlavy
                If Not EditPolozka.SkladKarta?.Katalog Is Nothing Then
                    ' The catalogue and shop-setting rules match those in UrobZlavuTovarOdber. An
                    ' early exit leaves textZlavy unset.
                    If EditPolozka.SkladKarta.Katalog.NieZlavy = True AndAlso EditPolozka.DokladFenrevel.TpohPredaj Then
                        If (TypeOf EditPolozka Is tParagonPol) AndAlso EditPolozka.AplikaciaDataEcoSun.Nastavenia.PocitacShop.UplatnitZlavyAjNaPolKdeKartaMaZapnuteNeuplatnovatZlavy Then
                            'tak ano, skr sa pokusime zlavu uplatnit
                        Else
                            textPouzitejZlavy = $"Katalóg nemá povolené zľavy"
                            Exit Sub
                        End If
                    End If

                    'Otestuj, ci prehod ak je uplatnena mnozstevna zlava
                    If EditPolozka.SkladKarta.Katalog.NieZlavyAkMnozstevna = True Then
                        If Not EditPolozka.ZlavaMnozstevnaPercento = 0 Then
                            textPouzitejZlavy = $"Nebola uplatnená položková individuálna zľava, už bola uplatnená množstevná"
                            Exit Sub
                        End If
                    End If
                End If

                If EditPolozka.PovodCeny = ePovodCeny.Ind_Cenník AndAlso (EditPolozka.SkladKarta?.NajCenaNieZlavy = True OrElse EditPolozka.SkladKarta?.Katalog?.NajCenaNieZlavy = True) Then
                    textPouzitejZlavy = $"Cenník nemá povolené zľavy"
                    Exit Sub
                End If

                ' With AkIndZlavaNeuplatnitTOZ on, an individual line discount replaces the
                ' goods/customer one, so both its percentage and its amount are zeroed.
                If NastaveniaOasisGlobal.AkIndZlavaNeuplatnitTOZ Then
                    EditPolozka.ZlavaTovarOdberPercento = 0
                    EditPolozka.ZlavaTovarOdber = 0
                End If

                EditPolozka.ZlavaIndividPercento = hodnota

                ' The wording follows the count: 1 uses 'položku', 2 to 4 use 'položky', and 5 or
                ' more use 'položkiek'. For example, the third line processed gives 'Na 3 položky
                ' ...'. The percentage shown is this line's.
                If Not pocUplatZliav = Integer.MinValue Then
                    pocUplatZliav += 1
                    If pocUplatZliav = 1 Then
                        textPouzitejZlavy = $"Na {pocUplatZliav} položku bola uplatnená položková individuálna zľava {EditPolozka.ZlavaIndividPercento}%. "
                    End If
                    If pocUplatZliav > 1 And pocUplatZliav < 5 Then
                        textPouzitejZlavy = $"Na {pocUplatZliav} položky bola uplatnená položková individuálna zľava {EditPolozka.ZlavaIndividPercento}%. "
                    End If
                    If pocUplatZliav > 1 And pocUplatZliav >= 5 Then
                        textPouzitejZlavy = $"Na {pocUplatZliav} položkiek bola uplatnená položková individuálna zľava {EditPolozka.ZlavaIndividPercento}%. "
                    End If
                Else
                    textPouzitejZlavy = $"Bola uplatnená položková individuálna zľava {EditPolozka.ZlavaIndividPercento}%. "
                End If
            Else
                EditPolozka.ZlavaIndividPercento = 0
                textPouzitejZlavy = $"Nebola uplatnená položková individuálna zľava"
            End If
            ' textZlavy mirrors the message only on this path; blocked lines and early exits leave
            ' it unchanged.
            textZlavy = textPouzitejZlavy
        Else
            textPouzitejZlavy = "Zľava nebola uplatnená. Položka má blokovanú cenu. "
        End If
    End Sub

    Public Sub UrobZlavuMnozsPolozkovu(EditPolozka As tPol, ByRef textPouzitejZlavy As String)

        If Not EditPolozka.BlokovanaCena Then
            ' Computes the quantity-band percentage; textPouzitejZlavy then holds the band
            ' details.
            Dim VyskaMnozstvovejPolZlavy = Me.DajMnozstevnaPolozkovaZlava(EditPolozka, textPouzitejZlavy)

            ' The sentinel or 0 clears the quantity percentage.
            If VyskaMnozstvovejPolZlavy <> ZlaOdpoved And VyskaMnozstvovejPolZlavy <> 0 Then

                'Otestuj, ci je prehod vsetky zlavy
                If Not EditPolozka.SkladKarta?.Katalog Is Nothing Then
                    ' Only the NieZlavy and price-list rules apply here; NieZlavyAkMnozstevna is
                    ' checked by the goods/customer and individual line discounts.
                    If EditPolozka.SkladKarta.Katalog.NieZlavy AndAlso EditPolozka.DokladFenrevel.TpohPredaj Then
                        If (TypeOf EditPolozka Is tParagonPol) AndAlso EditPolozka.AplikaciaDataEcoSun.Nastavenia.PocitacShop.UplatnitZlavyAjNaPolKdeKartaMaZapnuteNeuplatnovatZlavy Then
                            'tak ano, skr sa pokusime zlavu uplatnit
                        Else
                            textPouzitejZlavy = $"Katalóg nemá povolené zľavy"
                            Exit Sub
                        End If
                    End If
                End If

                If EditPolozka.PovodCeny = ePovodCeny.Ind_Cenník AndAlso (EditPolozka.SkladKarta?.NajCenaNieZlavy = True OrElse EditPolozka.SkladKarta?.Katalog?.NajCenaNieZlavy = True) Then
                    textPouzitejZlavy = $"Cenník nemá povolené zľavy"
                    Exit Sub
                End If

                EditPolozka.ZlavaMnozstevnaPercento = VyskaMnozstvovejPolZlavy
                ' Prepends the outcome to the band details, separated by a new line.
                textPouzitejZlavy = $"Bola uplatnená položková množstevná zľava {EditPolozka.ZlavaMnozstevnaPercento} %{vbNewLine}{textPouzitejZlavy}"

            Else

                EditPolozka.ZlavaMnozstevnaPercento = 0
                textPouzitejZlavy = $"Nebola uplatnená položková množstevná zľava "
            End If
        Else
            textPouzitejZlavy = "Zľava nebola uplatnená. Položka má blokovanú cenu. "

        End If
    End Sub

    Public Sub UrobZlavuIndDokladovu(EditDoklad As tDoklad, hodnota As Decimal, ByRef textPouzitejZlavy As String)

        ' No blocked-price or catalogue checks apply at document level; 0 or the sentinel clears
        ' the individual document percentage.
        If hodnota <> ZlaOdpoved And hodnota <> 0 Then
            EditDoklad.ZlavaIndividPercento = hodnota
            textPouzitejZlavy = $"Bola uplatnená individuálna zľava {EditDoklad.ZlavaIndividPercento}%"
        Else
            EditDoklad.ZlavaIndividPercento = 0
            textPouzitejZlavy = "Nebola uplatnená individuálna zľava "
        End If
    End Sub

    Public Sub UrobZlavuObratDokladovu(EditDokladVE As tDoklad, ByRef textPouzitejZlavy As String)

        ' Any value other than the sentinel is stored, so a computed 0 is written as 0% and
        ' reported as applied.
        Dim SuvyskaObratovejDoklZlavy As Decimal = DajObratovuZlavuNaDoklade(EditDokladVE, textPouzitejZlavy)
        If SuvyskaObratovejDoklZlavy <> ZlaOdpoved Then
            EditDokladVE.ZlavaObratPercento = SuvyskaObratovejDoklZlavy
            textPouzitejZlavy = $"Bola uplatnená obratová zľava {EditDokladVE.ZlavaObratPercento}%" + vbNewLine + textPouzitejZlavy
        ElseIf SuvyskaObratovejDoklZlavy = ZlaOdpoved Then
            EditDokladVE.ZlavaObratPercento = 0
            textPouzitejZlavy = $"Nebola uplatnená obratová zľava "
        End If

    End Sub

    Public Sub UrobZlavuZakaznickaDokladovu(EditDokladVE As tDoklad, hodnota As Decimal, ByRef textPouzitejZlavy As String)

        ' Same rule as UrobZlavuIndDokladovu, applied to the customer percentage.
        If hodnota <> ZlaOdpoved And hodnota <> 0 Then
            EditDokladVE.ZlavaPartnerPercento = hodnota
            textPouzitejZlavy = $"Bola uplatnená zákaznícka (odberateľská) zľava {EditDokladVE.ZlavaPartnerPercento}%. "
        Else
            EditDokladVE.ZlavaPartnerPercento = 0
            textPouzitejZlavy = "Nebola uplatnená zákaznícka (odberateľská) zľava. "
        End If
    End Sub

    Public Sub ZrusZlavyDokladove(EditDokladVE As tDoklad, ByRef textPouzitejZlavy As String)

        Dim text As String = String.Empty
        ' Counts the nonzero percentages to choose a singular or plural heading.
        Dim rezultat As Integer = 0 'Ak budu dve a viacej zliav, vystup bude odlisny
        'Oboznamenie pred zrusenim zliav
        If EditDokladVE.ZlavaIndividPercento <> 0 Then
            ' Each entry is prefixed with a new line only when text already holds an earlier
            ' entry. For example, individual 5% and customer 3% give two lines under 'Boli zrušené
            ' zľavy:'.
            text = IIf(Not String.IsNullOrEmpty(text), vbNewLine, String.Empty).ToString +
                $"Individuálna zľava {EditDokladVE.ZlavaIndividPercento}%"
            rezultat += 1
        End If
        If EditDokladVE.ZlavaObratPercento <> 0 Then
            text += IIf(Not String.IsNullOrEmpty(text), vbNewLine, String.Empty).ToString +
                $"Obratová zľava {EditDokladVE.ZlavaObratPercento}%"
            rezultat += 1
        End If
        If EditDokladVE.ZlavaPartnerPercento <> 0 Then
            text += IIf(Not String.IsNullOrEmpty(text), vbNewLine, String.Empty).ToString +
                $"Zákaznícka zľava {EditDokladVE.ZlavaPartnerPercento}%"
            rezultat += 1
        End If
        ' With nothing nonzero, textPouzitejZlavy keeps the caller's value.
        If rezultat > 0 Then
            textPouzitejZlavy = IIf(rezultat > 1, "Boli zrušené zľavy:", "Bola zrušená zľava:").ToString + vbNewLine + text
        End If

        Dim lInfo As String = ""
        ' ZrusVsetkyNaDoklade runs even when no percentage was set; any message it returns through
        ' lInfo is passed to Info.Vystraha.
        EditDokladVE.ZrusVsetkyNaDoklade(lInfo)
        If lInfo <> String.Empty Then Info.Vystraha(lInfo)

    End Sub

    ''' <summary>
    ''' Zrusi zlavy na polozke
    ''' </summary>
    ''' <param name="EditPolozka"></param>
    ''' <param name="textPouzitejZlavy"></param>
    ''' <param name="PrepocetDokladu">Ak True, spravi hned na konci aj prepocet dokaldu</param>
    ''' <remarks></remarks>
    Public Sub ZrusZlavyPolozkove(EditPolozka As tPol, ByRef textPouzitejZlavy As String, Optional PrepocetDokladu As Boolean = True)

        Dim text As String = String.Empty
        Dim rezultat As Integer = 0 'Ak budu dve a viacej zliav, vystup bude odlisny
        'Otestuj stav zoznamu uplatnenych zliav 

        Dim ZmazatZlavu As Boolean = True
        ' A blocked price prevents cancellation too; the line is left untouched and only the
        ' message is set.
        If EditPolozka.BlokovanaCena = True Then ZmazatZlavu = False


        If ZmazatZlavu Then
            If EditPolozka.ZlavaIndividPercento <> 0 Then
                text = IIf(Not String.IsNullOrEmpty(text), vbNewLine, String.Empty).ToString +
                    $"Individuálna položková zľava {EditPolozka.ZlavaIndividPercento}%"
                rezultat += 1
            End If

            If EditPolozka.ZlavaMnozstevnaPercento <> 0 Then
                text += IIf(Not String.IsNullOrEmpty(text), vbNewLine, String.Empty).ToString +
                    $"Množstevná položková zľava {EditPolozka.ZlavaMnozstevnaPercento}%"
                rezultat += 1
            End If

            If EditPolozka.ZlavaTovarOdberPercento <> 0 Then
                'Nastavenie zastavi, preco aj po zruseni zľavy tovarovoodberatela sa vyskúším aplikovať
                If NastaveniaOasisGlobal.PoZruseniNeponukatTOZlavu Then
                    ' Flags the line so that MozemUplatnitZlavuTovarOdber refuses the
                    ' goods/customer discount afterwards.
                    EditPolozka.NeuplatnujTovarOdberZlavu = True
                End If
                text += IIf(Not String.IsNullOrEmpty(text), vbNewLine, String.Empty).ToString +
                    $"Tovarovo-odberateľská položková zľava {EditPolozka.ZlavaTovarOdberPercento}%"
                rezultat += 1
            End If

            If rezultat > 0 Then
                textPouzitejZlavy = IIf(rezultat > 1, "Boli zrušené zľavy:", "Bola zrušená zľava:").ToString + vbNewLine + text
            End If
            ' The actual cancellation is done by ZrusVsetkyNaPolozke. PrepocetDokladu is passed
            ' through so batch callers can defer recalculating the document.
            EditPolozka.ZrusVsetkyNaPolozke(PrepocetDokladu)
        Else
            textPouzitejZlavy = "Položka má blokované zľavy"
        End If

    End Sub

    ''' <summary>
    ''' Zrusi zlavy na vsetky polozky v dokladoi. Ne tie polozky kde su blokovane ceny
    ''' </summary>
    ''' <param name="EditDoklad"></param>
    ''' <param name="OznacenePolozky"></param>
    ''' <remarks></remarks>
    Public Sub ZrusZlavyPolozkoveVsetky(EditDoklad As tDoklad, OznacenePolozky As List(Of tPol))

        ' Line discounts are cancelled only once the document-level totals, including
        ' CmZlavaDokladCelkom, are zero; otherwise a warning goes to Info.Vystraha and nothing
        ' changes.
        If EditDoklad.ZlavaDokladCelkom <> 0 Or EditDoklad.CmZlavaDokladCelkom <> 0 Then
            'Najskôr ruš dokladovu zľavu
            Info.Vystraha($"Najskôr je potrebné zrušiť dokladové zľavy!")
            Exit Sub
        End If

        Dim textPouzitejZlavy As String = String.Empty
        Dim textDokladove_s_blok As New Dictionary(Of tPol, String)
        For Each EditPolozka As tPol In OznacenePolozky
            ' Recalculation is suppressed per line by passing False, and done once after the loop.
            ZrusZlavyPolozkove(EditPolozka, textPouzitejZlavy, False)
            ' Keyed by line, so a line listed twice keeps its last text.
            textDokladove_s_blok(EditPolozka) = textPouzitejZlavy
        Next
        ' Warns only when some line reported blocked discounts and still carries a nonzero
        ' individual percentage.
        If textDokladove_s_blok.Where(Function(o) o.Value.Contains("Položka má blokované zľavy") And o.Key.ZlavaIndividPercento <> 0).Select(Function(o) o).Count > 0 Then
            Info.Vystraha("Jedna alebo viac položiek má blokované ceny. " +
                            "Na týchto položkách neboli zľavy zrušené. ")
        End If

        'Toto nám prepocitá zľavy aj na sume náklady v prípade CPCD
        If EditDoklad Is Nothing Then
            ' vynechat, ak je pouzit z CPCD
        Else
            ' A single recalculation covers every line processed in the loop.
            EditDoklad.Prepocet()
        End If

    End Sub

#End Region

End Class
