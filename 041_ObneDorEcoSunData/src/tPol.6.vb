' Fills and recomputes the prices of a document line from its parent document, the stock card or
' catalogue entry, price lists and the unit of measure in use. It also exposes derived read-only
' values for grids: price status, permissions and quantity in other units.
' NastavPredajneNakupneCeny and NastavPredajneNakupneCenyAktualizacia are the entry points. They
' pick purchase, sale or PIOP pricing and then copy CenaBezDph into Cena_mj. NastavNakupneCeny,
' NastavPredajneCeny and NastavPIOPCeny write gross or net, domestic or foreign-currency fields
' depending on DphVypocet and currency settings. Rounding comes from ZaokruhlenieCien or
' ZaokruhlenieCienCM, which fall back from the document type to the currency and then to global
' settings.
Option Explicit On
Option Strict On
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


Partial Public MustInherit Class tPol
    Inherits XpoEcoSunRocna
    Implements iPoradie
    Implements iPolDPH

#Region "On zmeny"
    ''' <summary>
    ''' Takes the entered newValue and, only for the Zdola, Nepočítať and ZdolaAjZhora modes, stores
    ''' in CenaDph the value that VypocitajCenyZdola leaves in dVysledekBezDph using DphSadzba. The
    ''' unit price Cena_mj is then recomputed from CenaBezDph in every mode.
    ''' </summary>
    Public Sub NastavCenuSDphOnChanged(ByVal newValue As Decimal)
        If (Me.DphVypocet = eDphVypocet.Zdola Or Me.DphVypocet = eDphVypocet.Nepočítať Or Me.DphVypocet = eDphVypocet.ZdolaAjZhora) Then
            Dim dVysledekBezDph As Decimal = 0

            If Not Me.TuzSamozdanennie Then
                ' When amounts are entered in foreign currency, rounding is passed as 999, the
                ' same value ZaokruhlenieCien returns when Nezaokruhlovat is set or there is no
                ' document. Otherwise the domestic rounding from ZaokruhlenieCien is used.
                PrepoctyOasis.VypocitajCenyZdola(newValue, dVysledekBezDph, Me.DphSadzba, eCharakterCeny.Veľkoobchodná, If(ZadavatVCudzejMene(), CType(999, eZaokruhlenie), ZaokruhlenieCien()), False)
            Else
                ' With TuzSamozdanennie set, no rate is applied and the entered value is stored
                ' unchanged.
                dVysledekBezDph = newValue
            End If
            Me.CenaDph = dVysledekBezDph
            Me.EndEdit()

            If CudziaMena() Then
                ' Only a foreign-currency document whose prices are entered in domestic currency
                ' gets CmCenaBezDph derived here, from newValue and the document's Kurz.
                If Not ZadavatVCudzejMene() Then
                    ' Cena je zadaná v tuzemskej mene, prepočítame ju na cudziu menu
                    Me.CmCenaBezDph = PrepoctyOasis.DajCenuZTuzemskej(newValue, Me.DokladFenrevel.Kurz, ZaokruhlenieCMpriPrepocte())
                    Me.EndEdit()
                End If
            End If
        End If

        ' Cena prepočítaná
        If Me.MJPV IsNot Nothing Then
            Dim DokShop As tDokladFenrevelShop = Me.DokladFenrevelShop

            ' A plain unit (Typ MJ) is converted with PrepocitajCenu, except when its price comes
            ' from a price level on a sale document. A package at a fixed price copies CenaBezDph,
            ' and a package priced by coefficient is converted with the last flag False. Every
            ' other combination copies CenaBezDph.
            If (Me.MJPV.VypocetCeny <> eVypocetCenyMJPV.CenováHladina Or Not DokShop?.TpohPredaj) And Me.MJPV.Typ = eTypMJ.MJ Then
                Me.Cena_mj = Me.MJPV.PrepocitajCenu(Me.CenaBezDph, Me, eDphVypocet.Nepočítať, True)
            ElseIf Me.MJPV.Typ = eTypMJ.Balenie And Me.MJPV.VypocetCeny = eVypocetCenyMJPV.PevnáCena Then
                Me.Cena_mj = Me.CenaBezDph
            ElseIf Me.MJPV.Typ = eTypMJ.Balenie And Me.MJPV.VypocetCeny = eVypocetCenyMJPV.PrepočetKoeficient Then
                Me.Cena_mj = Me.MJPV.PrepocitajCenu(Me.CenaBezDph, Me, eDphVypocet.Nepočítať, False)
            Else
                Me.Cena_mj = Me.CenaBezDph
            End If
        Else
            Me.Cena_mj = Me.CenaBezDph
        End If

    End Sub
#End Region

#Region "DajDphNevstupujeDoDPH"
    ''' <summary>
    ''' Picks code "N02" for receipt documents (TpohPrijem) and "N01" for all others, then looks up
    ''' the matching plnenie through DataSpolfunEcoSun within the line's own Uow.
    ''' </summary>
    Private Function DajDphPlnenieNepocitat() As tDphPlnenie

        Dim sCode As String = String.Empty
        If Me.DokladFenrevel.TpohPrijem Then
            sCode = "N02"
        Else
            sCode = "N01"
        End If

        Return DataSpolfunEcoSun.DajPlnenieNevstupujeDoDPH(sCode, Me.Uow)

    End Function
#End Region

#Region "CenovaHladina"
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "CenovaHladina", "Cenová hladina")>
    <GroupField("Ceny a zľavy|Aktuálne ceny")>
    Public Property CenovaHladina As eAkaCenaTyp
        Get
            Return _cenovaHladina
        End Get
        Set(value As eAkaCenaTyp)
            ' XPO's SetPropertyValue assigns the field and raises the property-changed
            ' notification so the change is tracked for saving.
            SetPropertyValue("CenovaHladina", _cenovaHladina, value)
        End Set
    End Property
#End Region

#Region "PovodCeny"
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "PovodCeny", "Pôvod ceny")>
    <GroupField("Ceny a zľavy|Aktuálne ceny")>
    Public Property PovodCeny As ePovodCeny
        Get
            Return _povodCeny
        End Get
        Set(value As ePovodCeny)
            ' Set by NastavPredajneCeny and NastavPIOPCeny from DajPovodCeny whenever the card or
            ' catalogue carries ParametrePreCeny.
            SetPropertyValue("PovodCeny", _povodCeny, value)
        End Set
    End Property
#End Region

#Region "UIrelated"
#Region "StavCeny"
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "StavCeny", "Stav ceny")>
    <ShowInGrid(CType(0, InGrid))>
    Public ReadOnly Property StavCeny As eStavCeny
        Get
            ' Tells whether the current CenaBezDph matches a customer price list or a general
            ' promotional price list for the card. Nothing is cached, so every read builds a new
            ' CenyNaKarte query and scans the price lists again.
            Dim vsledok As eStavCeny = eStavCeny.Neurcene
            ' Without both a stock card and a document the status stays Neurcene.
            If Me.SkladKarta Is Nothing = False AndAlso Me.DokladFenrevel Is Nothing = False Then

                Dim cenyNaKarte As New CenyNaKarte(False)
                cenyNaKarte.ZaDatum = Me.DokladFenrevel.Datum
                cenyNaKarte.PripravPoliaPreCenuCennikovuKarty(MyBase.Uow, tCennik.eTypCennika.Na_zákazníka)
                cenyNaKarte.CenovaHladina = CType(Me.DokladFenrevel?.DajCenovuHladinu, eCenoveHladiny)
                If Me.DokladFenrevel?.Organizacia IsNot Nothing Then
                    cenyNaKarte.OidOrganizacie = Me.DokladFenrevel.Organizacia.Oid
                End If

                ' A document without a currency queries with Guid.Empty and no currency code.
                If Me.DokladFenrevel?.Mena Is Nothing = False Then
                    cenyNaKarte.OidMenyZaCenu = Me.DokladFenrevel.Mena.Oid
                    cenyNaKarte.KodMenyZaCenu = Me.DokladFenrevel.Mena.KodMeny
                Else
                    cenyNaKarte.OidMenyZaCenu = Guid.Empty
                    cenyNaKarte.KodMenyZaCenu = Nothing
                End If

                cenyNaKarte.CenaVypocet = Me.DokladFenrevel.DphVypocetTyp


                cenyNaKarte.DajNajlepsiuCenu(Me.SkladKarta, tCennik.eTypCennika.Na_zákazníka)

                If (cenyNaKarte Is Nothing) Then Return eStavCeny.Neurcene

                If (cenyNaKarte?.ZoznamVybranychCennikov IsNot Nothing) Then
                    ' Only price lists with a nonzero price and of type Na_zákazníka or
                    ' Všeobecný_akcia_leták can decide the status.
                    Dim myVybranychCennikov = From x In cenyNaKarte?.ZoznamVybranychCennikov
                                              Where (x.CenaCennikova <> 0 And (x.Typ = tCennik.eTypCennika.Na_zákazníka Or x.Typ = tCennik.eTypCennika.Všeobecný_akcia_leták))
                                              Select x.CenaCennikova, x.Typ, x.Oid

                    If myVybranychCennikov.Count > 0 Then

                        For Each sCennik In myVybranychCennikov

                            Dim Fc As eZaokruhlenie = MyBase.Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien

                            Dim tcennikPolozka As tCennik = MyBase.Uow.GetObjectByKey(Of tCennik)(sCennik.Oid)

                            Dim jeRovnakaMena As Boolean
                            ' A list matches only if its price, rounded with the global sale-price
                            ' rounding Fc, equals CenaBezDph exactly, and its currency is the
                            ' document's. Both currencies being Nothing also counts as a match.
                            ' GetValueOrDefault turns a comparison with a missing currency into
                            ' False.
                            If Me.CenaBezDph = Matematicke.Round2(sCennik.CenaCennikova, Fc) Then

                                jeRovnakaMena = (tcennikPolozka?.Mena?.Oid = Me.DokladFenrevel?.Mena?.Oid).GetValueOrDefault() OrElse
                                        (Me.DokladFenrevel?.Mena Is Nothing AndAlso tcennikPolozka.Mena Is Nothing)
                            Else
                                jeRovnakaMena = False
                            End If
                            If jeRovnakaMena Then

                                ' The first matching general list ends the scan. A matching
                                ' customer list ends it only if one of its CennikOrganizacie
                                ' entries belongs to the document's organisation; otherwise
                                ' scanning continues. For example, a matching customer list for
                                ' another organisation followed by a non-matching general list
                                ' yields Neurcene.
                                If (sCennik.Typ = tCennik.eTypCennika.Všeobecný_akcia_leták) Then
                                    vsledok = eStavCeny.VseobecnyCennik
                                    Exit For
                                Else
                                    If sCennik.Typ = tCennik.eTypCennika.Na_zákazníka Then
                                        If tcennikPolozka?.CennikOrganizacie IsNot Nothing AndAlso tcennikPolozka?.CennikOrganizacie.Cast(Of tCennikOrganizacia).Any(Function(y) y.Organizacia.Oid = Me.DokladFenrevel.Organizacia.Oid) Then
                                            vsledok = eStavCeny.ZakaznickyCennik
                                            Exit For
                                        End If
                                    End If
                                End If

                            Else
                                vsledok = eStavCeny.Neurcene
                            End If

                        Next
                    Else
                        vsledok = eStavCeny.Neurcene
                    End If

                End If
            End If

            Return vsledok
        End Get
    End Property

#End Region

#Region "OpravnenieCreate"
    ''' <summary>
    ''' Oprávnenie na vytvorenie položky.
    ''' </summary>
    <ShowInGrid(CType(-1, InGrid))>
    Public ReadOnly Property OpravnenieCreate As (Boolean, String)
        Get
            ' Create and update both pass access value 1, but only create sets druh_novy True.
            ' Create is therefore decided by the newer agenda access check in
            ' DajOpravnenieKPolozke. The tuple's message is empty whenever the action is allowed.
            Dim creat As Boolean = Me.DajOpravnenieKPolozke(CType(1, eOpravnenieAgendaCo), True)
            Dim msgCreat As String = String.Empty

            If Not creat Then
                msgCreat = "Nedostatočné oprávnenia - vytváranie položky zamietnuté."
            End If

            Return (creat, msgCreat)
        End Get
    End Property

#End Region

#Region "OpravnenieRead"
    ''' <summary>
    ''' Oprávnenie na čítanie položky.
    ''' </summary>
    <ShowInGrid(CType(-1, InGrid))>
    Public ReadOnly Property OpravnenieRead As (Boolean, String)
        Get
            ' Read passes access value 0 through the classic check.
            Dim read As Boolean = Me.DajOpravnenieKPolozke(CType(0, eOpravnenieAgendaCo), False)
            Dim msgRead As String = String.Empty
            If Not read Then
                msgRead = "Nedostatočné oprávnenia - prístup k položke zamietnutý."
            End If

            Return (read, msgRead)
        End Get
    End Property

#End Region

#Region "OpravnenieUpdate"
    ''' <summary>
    ''' Oprávnenie na editovanie položky.
    ''' </summary>
    <ShowInGrid(CType(-1, InGrid))>
    Public ReadOnly Property OpravnenieUpdate As (Boolean, String)
        Get
            Dim update As Boolean = Me.DajOpravnenieKPolozke(CType(1, eOpravnenieAgendaCo), False)
            Dim msgUpdate As String = String.Empty

            If Not update Then
                msgUpdate = "Nedostatočné oprávnenia - editovanie položky zamietnuté."
            End If

            Return (update, msgUpdate)
        End Get
    End Property

#End Region

#Region "OpravnenieDelete"
    <ShowInGrid(CType(-1, InGrid))>
    Public ReadOnly Property OpravnenieDelete As (Boolean, String)
        Get
            ' Delete passes access value 2 through the classic check.
            Dim delete As Boolean = Me.DajOpravnenieKPolozke(CType(2, eOpravnenieAgendaCo), False)
            Dim msgDelete As String = String.Empty
            If Not delete Then
                msgDelete = "Nedostatočné oprávnenia - vymazanie položky zamietnuté."
            End If

            Return (delete, msgDelete)
        End Get

    End Property

#End Region

#Region "MnozstvoVDalsichMJ"
    <ShowInGrid(CType(0, InGrid))>
    <DXDisplayName(GetType(tPol), "EcoSunDataRes", "MnozstvoVDalsichMJ", "Množstvo v ďalších MJ")>
    Public ReadOnly Property MnozstvoVDalsichMJ As String
        Get
            ' Lists the line quantity converted into the catalogue's units, joined with "; ".
            ' Without a catalogue, or when no units yield text, the result is an empty string.
            If Me.Katalog Is Nothing Then
                Return ""
            End If
            Dim text As String = ""
            Dim mPrijem As Decimal
            ' Receipt and issue quantities are summed to give the single amount that is converted.
            mPrijem = Me.Prijem_mj + Me.Vydaj_mj
            Dim PrepocitMnozstvo As List(Of String)

            ' Without a selected unit, every catalogue unit is formatted with DefaultBoolean.True.
            ' Otherwise the selected unit comes first with Default, followed by all other units
            ' with False.
            If Me.MJPV Is Nothing Then
                PrepocitMnozstvo = (From m As tMjPV In Me.Katalog.VsetkyMJ Select m.PrepocitajMjDajString(mPrijem, DefaultBoolean.True)).ToList
            Else
                PrepocitMnozstvo = New List(Of String)

                PrepocitMnozstvo.Add(Me.MJPV.PrepocitajMjDajString(mPrijem, DefaultBoolean.Default))

                PrepocitMnozstvo.AddRange(From m As tMjPV In Me.Katalog.VsetkyMJ
                                          Where m.Oid <> Me.MJPV.Oid
                                          Select m.PrepocitajMjDajString(mPrijem, DefaultBoolean.False))
            End If

            If PrepocitMnozstvo.Count > 0 Then
                text = String.Join("; ", PrepocitMnozstvo)
            End If

            Return text
        End Get
    End Property

#End Region
#End Region

#Region "Opravnenia"
    ''' <summary>
    ''' Zistí oprávnenie aktuálneho užívateľa k položke podľa agendy dokladu.
    ''' </summary>
    ''' <param name="druh">čo sa s položkou robí</param>
    ''' <param name="druh_novy">overiť podľa nového nastavenia prístupu k agende</param>
    ''' <returns>true pokial nemáme nastavené alebo je to v poriadku
    ''' false pokial nemá</returns>
    ''' <remarks></remarks>
    Private Function DajOpravnenieKPolozke(ByVal druh As eOpravnenieAgendaCo, Optional druh_novy As Boolean = False) As Boolean

        ' A line without a document, or whose movement type is not one of the six listed, is
        ' always allowed.
        If Me.DokladFenrevel Is Nothing Then Return True

        Dim sAgenda As String = String.Empty

        Select Case Me.DokladFenrevel.Tpoh
            Case eTpoh.OD_PFV : sAgenda = "OasisPolPFV_OBJD"
            Case eTpoh.OV_PFD : sAgenda = "OasisPolPFD_OBJV"

            Case eTpoh.VE : sAgenda = "OasisPolVE"
            Case eTpoh.PE : sAgenda = "OasisPolPE"

            Case eTpoh.VI : sAgenda = "OasisPolVI"
            Case eTpoh.PI : sAgenda = "OasisPolPI"
        End Select

        If sAgenda = String.Empty Then Return True


        ' The new check denies only when PristupAgendyNovy returns 2. The classic check denies
        ' only when PristupAgendaCZV for the given action returns 3. Any other value allows the
        ' action.
        If druh_novy Then
            Return (AktualnyUzivatel.PristupAgendyNovy(sAgenda) <> CType(2, eOpravnenieAgendaUzivatelPZ))
        Else
            Return AktualnyUzivatel.PristupAgendaCZV(sAgenda, druh) <> CType(3, eOpravnenieAgendaUzivatel)
        End If

    End Function
#End Region

#Region "Cudzia mena"

#Region "CudziaMena"
    Public Overridable Function CudziaMena() As Boolean

        ' A zero Kurz makes the line count as domestic even when a currency is set, so no
        ' conversion by a zero rate is attempted.
        Return Me.DokladFenrevel IsNot Nothing AndAlso Me.DokladFenrevel.Mena IsNot Nothing AndAlso Me.DokladFenrevel.Kurz <> 0
    End Function

#End Region

    ''' <summary>
    ''' Dá nam zaokruhlenie pre cudziu menu 
    ''' </summary>
    Public Function ZaokruhlenieCienCM() As eZaokruhlenie
        ' The precedence is the document type's setting, then the currency's purchase or sale
        ' setting, then the global setting. Stored type and currency values are offset by 100, so
        ' a type value of 102 returns 2. Global values are cast without the offset. Documents that
        ' are neither purchase nor sale get 999.
        If Me.DokladFenrevel Is Nothing Or Me.Nezaokruhlovat Then Return CType(999, eZaokruhlenie)

        If Me.DokladFenrevel.Typ IsNot Nothing AndAlso Me.DokladFenrevel.Typ.ZaokruhlenieCienCM <> 0 Then
            Return CType(Me.DokladFenrevel.Typ.ZaokruhlenieCienCM - 100, eZaokruhlenie)
        Else
            If Me.DokladFenrevel.TpohNakup Then
                If Me.DokladFenrevel.Mena Is Nothing OrElse Me.DokladFenrevel.Mena.ZaokruhlenieNakupnychCienCM = eZaokruhlenieMena.Nenastavene Then
                    Return CType(Me.Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZaokruhlenieNakupnychCienCM, eZaokruhlenie)
                Else
                    Return CType(Me.DokladFenrevel.Mena.ZaokruhlenieNakupnychCienCM - 100, eZaokruhlenie)
                End If
            ElseIf Me.DokladFenrevel.TpohPredaj Then
                If Me.DokladFenrevel.Mena Is Nothing OrElse Me.DokladFenrevel.Mena.ZaokruhleniePredajnychCienCM = eZaokruhlenieMena.Nenastavene Then
                    Return CType(Me.Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZaokruhleniePredajnychCienCM, eZaokruhlenie)
                Else
                    Return CType(Me.DokladFenrevel.Mena.ZaokruhleniePredajnychCienCM - 100, eZaokruhlenie)
                End If
            Else
                Return CType(999, eZaokruhlenie)
            End If
        End If
    End Function

    ''' <summary>
    ''' Vrati nam zaokruhlenie pri vypocte v tuz 
    ''' </summary>
    Public Overridable Function ZaokruhlenieCien() As eZaokruhlenie

        ' This follows the same precedence without a currency level. A non-purchase PI document
        ' whose movement type code is 151 or 152 uses the purchase rounding, as purchase documents
        ' do.
        If Me.DokladFenrevel Is Nothing Or Me.Nezaokruhlovat Then
            Return CType(999, eZaokruhlenie)
        ElseIf Me.DokladFenrevel.Typ IsNot Nothing AndAlso Me.DokladFenrevel.Typ.ZaokruhlenieCien <> 0 Then
            Return CType(Me.DokladFenrevel.Typ.ZaokruhlenieCien - 100, eZaokruhlenie)
        ElseIf Not Me.DokladFenrevel.TpohNakup AndAlso
                   ((Me.DokladFenrevel.Typ?.TypPohybu.Kod = 151 Or Me.DokladFenrevel.Typ?.TypPohybu.Kod = 152) And Me.DokladFenrevel.Tpoh = eTpoh.PI) Then
            Return Me.Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZaokruhlenieNakupnychCien

        ElseIf DokladFenrevel.TpohNakup Then
            Return Me.Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZaokruhlenieNakupnychCien
        ElseIf DokladFenrevel.TpohPredaj Then
            Return Me.Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien
        Else
            Return CType(999, eZaokruhlenie)
        End If
    End Function
#End Region

#Region "NalozeniePolozkyPreKalkulaciu"

#Region "EditPolZmenaBodkovaNaKartu"
    ''' <summary>
    ''' Metoda na zistenie, či bola zmenená bodková karta na skladovú kartu
    ''' </summary>
    ''' <returns>Bola zmena</returns>
    Private Function EditPolZmenaBodkovaNaKartu(katalog As tKatalog) As Boolean
        ' True only when the card was changed from the line editor, the previous catalogue entry
        ' was bodková and the new one is not, and the global setting asks to keep the price.
        ' NastavPredajneNakupneCeny then leaves prices as they are.
        If Not Me.ZmenaKartyZEditPol Then Return False

        If katalog Is Nothing Then Return False
        If (Me.SkladKartaPredZmenou Is Nothing OrElse Me.SkladKartaPredZmenou.Katalog Is Nothing) Then
            Return False
        End If
        If Not (tKatalogValidator.JeBodkova(Me.SkladKartaPredZmenou?.Katalog) AndAlso Not tKatalogValidator.JeBodkova(katalog)) Then
            Return False
        End If
        If Not AplikaciaDataEcoSun.Nastavenia.GlobalOasis.BodkovaNaSkladovuZachovatCenu Then
            Return False
        End If
        Return True
    End Function

#End Region

    ''' <summary>
    ''' Niesme v skladovej agende schopny vypocitat cenu pre neskladovu polozku charakteru sluzba,
    ''' kedze nemame ziadne informacie o priemere a podobne
    ''' </summary>
    Private Function EditPolZmenaNeskladova(katalog As tKatalog) As Boolean
        ' The If(..., False) wrapper makes a missing previous card count as no match. Beyond that,
        ' the previous catalogue Charakter must be 30 and the new one Neskladová. A zero
        ' CenaBezDph never counts as a price to keep.
        If Not Me.ZmenaKartyFDaOV Then Return False

        If katalog Is Nothing Then Return False
        If Not If(CType(Me.SkladKartaPredZmenou?.Katalog?.Charakter, Integer?) = 30 AndAlso katalog.Charakter = eCharakterKarty.Neskladová, False) Then
            Return False
        End If
        If Me.CenaBezDph = 0 Then
            Return False
        End If
        If Not AplikaciaDataEcoSun.Nastavenia.GlobalOasis.NeskladovaPolozkaZachovatCenu Then
            Return False
        End If
        Return True
    End Function


    Public Sub NastavPredajneNakupneCeny(ByVal karta As tKarta, ByVal katalog As tKatalog)
        ' The existing price is kept whenever either editor-change rule applies. In that case
        ' Cena_mj is not touched either.
        If EditPolZmenaBodkovaNaKartu(katalog) Or EditPolZmenaNeskladova(katalog) Then Exit Sub

        ' With neither card nor catalogue, or without a shop document, all five price fields are
        ' zeroed.
        If (karta Is Nothing And katalog Is Nothing) Or Me.DokladFenrevelShop Is Nothing Then
            Me.CenaBezDph = 0
            Me.CenaDph = 0
            Me.CmCenaBezDph = 0
            Me.CmCenaDph = 0
            Me.Cena_mj = 0
            Exit Sub
        ElseIf karta Is Nothing And katalog IsNot Nothing Then
            'Vstupná položka
            Me.NastavPredajneCeny(katalog)
            Me.Cena_mj = Me.CenaBezDph
            Exit Sub
        End If

        ' Purchase documents get purchase prices, unless the document is tDokladOVPFD and the
        ' global NeponukatNakupnuCenuNaOBJV setting is on.
        If Me.DokladFenrevelShop.TpohNakup Then
            If Not TypeOf DokladFenrevel Is tDokladOVPFD OrElse Not DirectCast(MyBase.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.NeponukatNakupnuCenuNaOBJV Then
                Me.NastavNakupneCeny(karta)
            End If
        ElseIf Me.DokladFenrevelShop.TpohPredaj OrElse (AplikaciaDataEcoSun.SpolocneAppData.Belrelin AndAlso Me.DokladFenrevelShop.TpohInterny AndAlso Me.DokladFenrevel.Organizacia IsNot Nothing) Then
            Me.NastavPredajneCeny(karta)
        ElseIf TypeOf Me.DokladFenrevelShop Is tDoklad AndAlso Me.DokladFenrevel.JePIOP Then
            Me.NastavPIOPCeny(karta)
		End If
        ' Cena_mj mirrors CenaBezDph even when no pricing branch ran, for example on a movement
        ' type matching none of the branches above.
        Me.Cena_mj = Me.CenaBezDph
	End Sub

    ''' <summary>
    ''' Unlike NastavPredajneNakupneCeny, this skips the keep-price checks and chooses purchase or
    ''' sale pricing by the given Hladina alone, not by the document's movement type.
    ''' </summary>
    Public Sub NastavPredajneNakupneCenyAktualizacia(ByVal karta As tKarta, ByVal katalog As tKatalog, Hladina As eCenoveHladiny)
        If (karta Is Nothing And katalog Is Nothing) Or Me.DokladFenrevelShop Is Nothing Then
            Me.CenaBezDph = 0
            Me.CenaDph = 0
            Me.CmCenaBezDph = 0
            Me.CmCenaDph = 0
            Me.Cena_mj = 0
            Exit Sub
        ElseIf karta Is Nothing And katalog IsNot Nothing Then
            'Vstupná položka
            Me.NastavPredajneCeny(katalog)
            Me.Cena_mj = Me.CenaBezDph
            Exit Sub
        End If

        If Hladina = eCenoveHladiny.Nákupná_cena Then
            Me.NastavNakupneCeny(karta)
        Else
            Me.NastavPredajneCeny(karta)
        End If

        Me.Cena_mj = Me.CenaBezDph


        ' For a plain unit the price is converted again from the freshly copied Cena_mj. With
        ' Zhora the result goes to CenaDph, otherwise to CenaBezDph. Cena_mj must therefore be set
        ' before this step.
        If Me.MJPV?.Typ = eTypMJ.MJ Then
            If Me.DphVypocet = eDphVypocet.Zhora Then
                Me.CenaDph = Me.MJPV.PrepocitajCenu(Me.Cena_mj, Me, eDphVypocet.Zhora, False)
            Else
                Me.CenaBezDph = Me.MJPV.PrepocitajCenu(Me.Cena_mj, Me, eDphVypocet.Nepočítať, False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Later steps override earlier ones: the basic purchase price, then the average price for
    ''' Skladová, then numbered price 1 to 8, then any nonzero price list price. Values come from
    ''' the card when its Sklad is Neviazany and from the catalogue otherwise. karta and
    ''' DokladFenrevel.Typ must not be Nothing.
    ''' </summary>
    Public Sub NastavNakupneCeny(ByVal karta As tKarta)
        Dim cena As Decimal
        Dim Tuzemska As Boolean
        Dim DphZhora As Boolean = False
        Dim NakupnaCena As Decimal

        DphZhora = (Me.DphVypocet = eDphVypocet.Zhora)
        If DphZhora Then
            If karta.Sklad?.Neviazany Then
                cena = karta.CenaNakupSDph
            Else
                cena = karta.Katalog.CenaNakupSDph
            End If
        Else
            If karta.Sklad?.Neviazany Then
                cena = karta.CenaNakupBezDph
            Else
                cena = karta.Katalog.CenaNakupBezDph
            End If
        End If

        If Me.DokladFenrevel.Typ.AkaCena = eAkaCenaTyp.Skladová Then
            ' Builds the average-price member name from "CenaPriem" and ROT.ObdobieStr. When the
            ' application year ends before the current year, "CenaPriem12" is read instead.
            Dim sName As String = "CenaPriem" & DirectCast(MyBase.oAplikaciaData, AplikaciaBase).ROT.ObdobieStr

            Dim iRok As Integer = DirectCast(MyBase.oAplikaciaData, AplikaciaBase).ROT.AppRok.RokuKoniec.Year
            Dim dDnesny As Date = Now.Date

            If iRok < dDnesny.Year Then
                sName = "CenaPriem12"
            End If

            cena = CType(karta.Katalog.GetMemberValue(sName), Decimal)
        End If

        ' The member is chosen by name. For example, AkaCena 3 with Zhora reads
        ' "CenaDph3Neviazana" from a Neviazany card, or "CenaDph3" from the catalogue otherwise.
        If Me.DokladFenrevel.Typ.AkaCena > 0 AndAlso Me.DokladFenrevel.Typ.AkaCena < 9 Then
            If DphZhora Then
                If karta.Sklad?.Neviazany Then
                    cena = CType(karta.GetMemberValue("CenaDph" & CInt(Me.DokladFenrevel.Typ.AkaCena).ToString & "Neviazana"), Decimal)
                Else
                    cena = CType(karta.Katalog.GetMemberValue("CenaDph" & CInt(Me.DokladFenrevel.Typ.AkaCena).ToString), Decimal)
                End If
            Else
                If karta.Sklad?.Neviazany Then
                    cena = CType(karta.GetMemberValue("CenaBezDph" & CInt(Me.DokladFenrevel.Typ.AkaCena).ToString & "Neviazana"), Decimal)
                Else
                    cena = CType(karta.Katalog.GetMemberValue("CenaBezDph" & CInt(Me.DokladFenrevel.Typ.AkaCena).ToString), Decimal)
                End If
            End If
        End If

		'vytahnutie ceny z cennika
        NakupnaCena = karta.DajNakupnuCenuZCennika()
        ' Any nonzero price-list purchase price replaces everything chosen so far. The result is
        ' then scaled to the line's unit by GetPocetMjCena.
        If NakupnaCena <> 0D Then cena = NakupnaCena

		' prepocitanie podla jednotky, za ktoru bola cena zadana
		cena = Me.GetPocetMjCena(cena, False)

		'Cena z cennika je v mene dokladu
		Tuzemska = False
        ' Tuzemska becomes True when the price list used has a currency matching the document's.
        ' The price is then stored as a foreign-currency amount.
        If Not karta.ParametrePreCeny Is Nothing Then
            If karta.ParametrePreCeny.PouzitaCenaZCennika?.Mena IsNot Nothing AndAlso karta.ParametrePreCeny.PouzitaCenaZCennika?.Mena?.KodMeny Is Me.DokladFenrevel.Mena?.KodMeny Then
                Tuzemska = True
            End If
        End If

        ' Zhora writes the gross fields, otherwise the net fields. The field in the other currency
        ' is derived from Kurz only when the document enters amounts in foreign currency.
        If Me.DphVypocet = eDphVypocet.Zhora Then
            If Tuzemska Then
                Me.CmCenaDph = cena
                If Me.DokladFenrevelShop.ZadavatVCudzejMene Then
                    Me.CenaDph = PrepoctyOasis.DajCenuZoZahranicnej(Me.CmCenaDph, Me.DokladFenrevel.Kurz, ZaokruhlenieCMpriPrepocte())
                End If
            Else
                Me.CenaDph = cena
                If Me.DokladFenrevelShop.ZadavatVCudzejMene Then
                    Me.CmCenaDph = PrepoctyOasis.DajCenuZTuzemskej(Me.CenaDph, Me.DokladFenrevel.Kurz, ZaokruhlenieCMpriPrepocte())
                End If
            End If
        Else
            If Tuzemska Then
                Me.CmCenaBezDph = cena
                If Me.DokladFenrevelShop.ZadavatVCudzejMene Then
                    Me.CenaBezDph = PrepoctyOasis.DajCenuZoZahranicnej(Me.CmCenaBezDph, Me.DokladFenrevel.Kurz, ZaokruhlenieCMpriPrepocte())
                End If
            Else
                Me.CenaBezDph = cena
                If Me.DokladFenrevelShop.ZadavatVCudzejMene Then
                    Me.CmCenaBezDph = PrepoctyOasis.DajCenuZTuzemskej(Me.CenaBezDph, Me.DokladFenrevel.Kurz, ZaokruhlenieCMpriPrepocte())
                End If
            End If
        End If
    End Sub

    Public Sub NastavPredajneCeny(ByVal katalog As tKatalog)
        ' Nothing happens when application logic is switched off or there is no catalogue.
        If Me.AplikacnaLogikaVypnuta Then Return
        If katalog Is Nothing Then Return

        Dim dCena As Decimal = katalog.NajlepsiaCena

        ' The catalogue's NajlepsiaCena is replaced when the organisation price list reports a
        ' price (Item1 True, price in Item2).
        Dim podlaCennikaOrganizacie = Me.DajCenuPodlaCennikaOrganizacie()
        If podlaCennikaOrganizacie.Item1 Then
            dCena = podlaCennikaOrganizacie.Item2
        End If

        ' NastavitPredajneCenyZah sends the unit-scaled price to the foreign-currency fields,
        ' otherwise to the domestic ones. DphVypocet picks gross or net in both cases.
        If Me.NastavitPredajneCenyZah Then
            If Me.DphVypocet = eDphVypocet.Zhora Then
                Me.CmCenaDph = Me.GetPocetMjCena(dCena, False)
            Else
                Me.CmCenaBezDph = Me.GetPocetMjCena(dCena, False)
            End If
        Else
            If Me.DphVypocet = eDphVypocet.Zhora Then
                Me.CenaDph = Me.GetPocetMjCena(dCena, False)
            Else
                Me.CenaBezDph = Me.GetPocetMjCena(dCena, False)
            End If
        End If

		If Not katalog.ParametrePreCeny Is Nothing Then
            ' A price from the organisation price list overrides the origin from DajPovodCeny with
            ' Ind_Cenník. Origin is filled only when ParametrePreCeny exist.
            Me.PovodCeny = Me.DajPovodCeny(katalog.ParametrePreCeny.CenovaHladina, katalog.ParametrePreCeny.CenaZIndivCennika, katalog.ParametrePreCeny.StaraCena)
            If podlaCennikaOrganizacie.Item1 Then
                Me.PovodCeny = ePovodCeny.Ind_Cenník
            End If

            Me.VyplnDruhAPovodCeny(Nothing, katalog)
        End If
    End Sub

    Public Function GetEnumDescription(ByVal EnumConstant As [Enum]) As String
        ' Reads the System.ComponentModel DescriptionAttribute of the member named by ToString,
        ' falling back to that name when the attribute is absent.
        Dim fi As Reflection.FieldInfo = EnumConstant.GetType().GetField(EnumConstant.ToString())
        Dim attr() As ComponentModel.DescriptionAttribute = DirectCast(fi.GetCustomAttributes(GetType(ComponentModel.DescriptionAttribute), False), ComponentModel.DescriptionAttribute())
        If attr.Length > 0 Then
            Return attr(0).Description
        Else
            Return EnumConstant.ToString()
        End If
    End Function

    Public Sub NastavPIOPCeny(ByVal karta As tKarta)
        If Me.AplikacnaLogikaVypnuta Then Return
        If karta Is Nothing Then Return

        ' AndAlso binds tighter than OrElse, so VyrobokCena applies when AkaCena is 30, or when
        ' the card is Výrobok or Sada and AkaCena is 0. Only CenaBezDph is written, whatever
        ' DphVypocet is.
        If Me.DokladFenrevel?.Typ?.AkaCena = 30 OrElse (karta.Typ = eTypKarty.Výrobok Or karta.Typ = eTypKarty.Sada) AndAlso Me.DokladFenrevel?.Typ?.AkaCena = 0 Then
            Me.CenaBezDph = karta.VyrobokCena
        Else
            Me.CenaBezDph = karta.NajlepsiaCena
        End If

        If Not karta.ParametrePreCeny Is Nothing Then
            Me.PovodCeny = Me.DajPovodCeny(karta.ParametrePreCeny.CenovaHladina, karta.ParametrePreCeny.CenaZIndivCennika, karta.ParametrePreCeny.StaraCena)
            Me.VyplnDruhAPovodCeny(karta, Nothing)
        End If
    End Sub

#End Region
End Class
