' Lets the user attach open orders to the parent tDokladFS document, copy their lines onto it,
' detach them again, and settle payments carried over from those orders. VyberObjednavky is the
' main path. It snapshots purchase state with ZachytStavNakupov, builds an XPO criteria chain with
' the shared Criteria* helpers, and shows the selection dialog. It then turns the selection into
' an order-to-Boolean dictionary and links it through NapojMaterialLorreRex, the document's
' NapojObjednavky or NapojObjednavkyNaFA. Last, it calls PonukniRezervaciePoPrenose with the
' earlier snapshot. Deletion is split across two steps: Vymaz stores the user's answer in
' vymazatFSpolozky, and the BeforeDelete handler reads it. VysporiadatUhradyPF is a standalone
' shared routine that spreads order payments over an invoice's remaining total and writes the
' settlement payment records.
Option Compare Text
Imports ObneDor.Fw.Win.Info
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports System.Text
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' A grid panel whose ParentObject must be a tDokladFS, because most members cast to it without a
''' check. Its rows are tDokladOPF2FS link records, as the delete and edit handlers expect.
''' </summary>
Public Class uPanelGridObjednavkyFS

    Inherits ObneDor.Fw.Win.uPanelGrid

    ''' <summary>
    ''' Optional callback run after a successful link, after the LorreRex branch, and when the
    ''' delete button is clicked. Its Boolean result is ignored everywhere here.
    ''' </summary>
    Public FuncZmenaObjednavok As Func(Of Boolean)

#Region " 1. Konstruktor, Init "

    ''' <summary>
    ''' CType throws if ParentObject is set to something other than a tDokladFS; a Nothing parent
    ''' yields Nothing.
    ''' </summary>
    Public Overloads ReadOnly Property ParentDokladFS As tDokladFS
        Get
            Return CType(Me.ParentObject, tDokladFS)
        End Get
    End Property
    ''' <summary>
    ''' Runtime only: the designer still shows every button. New, edit and copy are hidden and
    ''' NovyDisabled is set, so rows come only from the order-selection bar, which is merged into
    ''' the main bar with the argument 1.
    ''' </summary>
    Public Sub New()

        ' Toto volanie je vyžadované Windows Form Designerom.
        InitializeComponent()
        If Not Systemove.IsDesignMode Then
            Me.BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Me.BarButtonItemOprava.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Me.BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            NovyDisabled = True
            PridajPolozkyNaHlavnyBar(BarVyber, 1)
        End If

    End Sub

    ''' <summary>
    ''' The handler is wired to the order-selection button and simply starts the selection flow.
    ''' </summary>
    Private Sub BarButtonVyberOrganizacie_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonVyberObjednavky.ItemClick
        VyberObjednavky()
    End Sub
#End Region
#Region " Dorovnanie rozdielu mezi objednavanym mnozstvom a fakturovanym mnozstvom "

    ''' <summary>
    ''' Builds a pipe-joined fingerprint of a line: card Oid, organisation Oid, linked order line,
    ''' issue and receipt quantities, and document date ticks. For example, card A, organisation B,
    ''' order line G, issue 0, receipt 12.5 and ticks T give "A|B|G|0|12.5|T". Invariant culture
    ''' keeps the decimal point fixed, so equal quantities compare equal whatever the user's locale.
    ''' A missing card or organisation gives an empty segment, but pol.DokladFS itself is
    ''' dereferenced.
    ''' </summary>
    Protected Shared Function StavPolozkyNakupu(ByVal pol As tPolFS) As String
        Dim s As String = "|"
        Return String.Join(s, pol.SkladKarta?.Oid.ToString,
                           pol.DokladFS.Organizacia?.Oid.ToString,
                           pol.PolozkaOPF.ToString,
                           pol.Vydaj_mj.ToString(Globalization.CultureInfo.InvariantCulture),
                           pol.Prijem_mj.ToString(Globalization.CultureInfo.InvariantCulture),
                           pol.DokladFS.Datum.Ticks.ToString())
    End Function
    ''' <summary>
    ''' Returns Nothing when the purchase service is off, which makes the later reservation offer
    ''' exit at once. Otherwise it maps every non-deleted line object to its fingerprint at this
    ''' moment.
    ''' </summary>
    Protected Function ZachytStavNakupov() As Dictionary(Of tPolFS, String)
        If Not NakupySluzba.Zapnute(Me.ParentDokladFS.Uow) Then Return Nothing
        Return Me.ParentDokladFS.Polozky.OfType(Of tPolFS).
            Where(Function(p) Not p.IsDeleted).
            ToDictionary(Function(p) p,
                         Function(p) StavPolozkyNakupu(p))
    End Function
    ''' <summary>
    ''' Lives as long as the panel. It records, per line, the fingerprint that line had when a
    ''' purchase selection was last shown, so later transfers of an unchanged line are not offered
    ''' again.
    ''' </summary>
    Private ReadOnly PonuknuteRezervacie As New Dictionary(Of tPolFS, String)
    ''' <summary>
    ''' Runs after a transfer, using the snapshot taken before it. It works only for a PE document
    ''' with an organisation and with the purchase service on. A Nothing snapshot means nothing to
    ''' compare against, so it returns.
    ''' </summary>
    Protected Sub PonukniRezervaciePoPrenose(pred As Dictionary(Of tPolFS, String))
        Dim doklad = Me.ParentDokladFS
        If pred Is Nothing OrElse doklad.Tpoh <> eTpoh.PE OrElse doklad.Organizacia Is Nothing Then Return
        If Not NakupySluzba.Zapnute(doklad.Uow) Then Return

        ' Only lines with a stock card are considered. ToList fixes the set before the loop, so
        ' changes made to Polozky while the selection UI is open do not disturb the iteration.
        For Each pol In doklad.Polozky.OfType(Of tPolFS).
                Where(Function(p) Not p.IsDeleted AndAlso p.SkladKarta IsNot Nothing).
                ToList
            'Skladanie klucu nakupu
            Dim key = StavPolozkyNakupu(pol)

            ' A line present in the snapshot with an identical fingerprint was not touched by this
            ' transfer. Lines absent from the snapshot, which are new, fall through and are
            ' checked.
            If pred.ContainsKey(pol) AndAlso pred(pol) = key Then Continue For

            'Ak sme riadok uz ponukli, neponukame ho znova
            If PonuknuteRezervacie.ContainsKey(pol) AndAlso PonuknuteRezervacie(pol) = key Then Continue For

            ' Skips lines that already carry a purchase selection, and lines whose purchase
            ' quantity is zero or negative.
            If pol.VyberNakupov IsNot Nothing OrElse NakupySluzba.MnozstvoVyberuNakupov(pol) <= 0 Then Continue For

            ' Failures are turned into a warning per line so that one bad line does not stop the
            ' offers for the rest.
            Try
                ' The line is recorded in PonuknuteRezervacie before the UI opens. An exception
                ' from the UI therefore still counts the line as offered for this fingerprint.
                If Not NakupySluzba.NavrhniVyberRezervacii(pol).Any Then Continue For

                'Mam vhodny vyber nakupov. Nasledujuce prenosy riadku nebudem ponukat
                PonuknuteRezervacie(pol) = key

                'Zobrazit vyber
                ZobrazVyberNakupov(pol)

            Catch ex As Exception
                'Pokracujem dalsim riadkom.
                Vystraha(ex.Message)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Protected, kvoli odisolovaniu v odvodenych
    ''' </summary>
    ''' <param name="pol"></param>
    ''' <remarks></remarks>
    Protected Overridable Sub ZobrazVyberNakupov(pol As tPolFS)
        ' The parent form is passed as the owner of the purchase selection window.
        VyberNakupovUi.Otvor(oAplikaciaWin, pol, Me.ParentForm)
    End Sub
#End Region
    ''' <summary>
    ''' Order of steps matters here. Criteria are built before the dialog, the snapshot is taken
    ''' before anything is linked, and the callback and reservation offer run only after linking.
    ''' Leaving through Cancel, the LorreRex branch, or No in the follow-up dialog skips the
    ''' reservation offer.
    ''' </summary>
    Public Sub VyberObjednavky()
        ' Without a parent document there is nothing to filter by or link to.
        If Me.ParentObject Is Nothing Then Exit Sub
#Region "Výber dokladov Doprava FS"

        ' Výber objdnávok
        Dim lTyp As System.Type
        Dim lTpoh As eTpoh

        ' Picks the movement kind handed to the selection dialog. An issue document lists
        ' tDokladOVPFD orders with OD_PFV; any other document lists tDokladODPFV orders with
        ' OV_PFD.
        If CType(Me.ParentDokladFS, tDokladFenrevelShop).TpohVydaj Then
            'Vydaj 
            lTyp = GetType(tDokladOVPFD)
            lTpoh = eTpoh.OD_PFV
        Else
            'Prijem
            lTyp = GetType(tDokladODPFV)
            lTpoh = eTpoh.OV_PFD
        End If

        ' Must be taken before any linking so that the comparison after the transfer sees only
        ' changes made by it.
        Dim pred = ZachytStavNakupov()
#Region "Vyber objednávky"
        ' A separate unit of work backs the selection dialog and is disposed when the Using block
        ' ends. Linked data is re-fetched into the panel's own Uow before it is attached.
        Using Uow As New UnitOfWorkEcoSun(Me.oAplikaciaData)
#Region ".Objednavky"

            'Filtrovanie OBJ, treba ich filtrovat, lebo sa tu mohu vyskytovat aj 
            'objednavky od ineho protistrany, kvoli obmedzeniu toho>filtrovat na 
            'tie, ktory vychadzaju z tej istej protistrany. filtrovanie prebieha tu, 
            'nie v tOrganization lebo by sa to dostalo do opf1 a tam by to zbytocne
            'overovalo ked ten ide osetreny tym, hore. 
            'len u vydaja to bolo potrebne rozdelit, lebo je len jedna vydajka
            'mala by napojat objednavky od viacerych odberatelov
            Dim lCritObj As CriteriaOperator
            ' Caption text for the dialog, built up by the Criteria* helpers. An organisation "X"
            ' with currency EUR gives " Org.: X Mena: EUR".
            Dim textOkna As String

            'Vyber objednávok
            '---------------------------------
            textOkna = " "
            ' Base filter for orders that are still open: Vybavena is null, a space, or a dash.
            ' Each Criteria* helper ANDs its own condition in front of this.
            lCritObj = CriteriaOperator.Parse("(isnull(Vybavena) or Vybavena=? or Vybavena=?)", " ", "-")

            ' The organisation filter comes first because under Ralletix it ORs a partner match
            ' with everything built so far. Conditions added after it then still narrow the
            ' result.
            CriteriaOrganizacia(textOkna, lCritObj, Me.ParentDokladFS)
            ' With FiltrovatObjNaDoklad on, a document that already has linked orders only accepts
            ' orders of the same currency and movement type. A document without linked orders gets
            ' the currency, foreign-currency and VAT-mode match only if it already has lines.
            If Me.ParentDokladFS.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.FiltrovatObjNaDoklad Then
                If Me.ParentDokladFS.Objednavky.Count > 0 Then
                    CriteriaMena(textOkna, lCritObj, Me.ParentDokladFS)
                    CriteriaTyp(textOkna, lCritObj, Me.ParentDokladFS)
                Else
                    CriteriaPolozky(textOkna, lCritObj, Me.ParentDokladFS)
                End If
            End If


            ' GridVyberVE 
            Dim formVyber = New GridVyberObjadnavok(lTpoh, Uow, Me.oAplikaciaWin, lCritObj,
                                                    textOkna, CType(Me.ParentForm, EditDoklad).EditMod,
                                                    Me.ParentObject)
#End Region

            ' Ak sme stlačili DialogResult.Cancel (Empty)
            Select Case formVyber.ShowDialog()
                ' Only OK links anything. Results other than OK and Cancel skip linking but still
                ' reach the callback and reservation offer.
                Case DialogResult.OK

                    ' Under Pelvino, overlapping lines of older orders are limited before linking,
                    ' through ListLimitPopozky and the document.
                    If oAplikaciaData.SpolocneAppData.Pelvino Then
                        VybavStareObjednavky(formVyber)
                    End If

#Region "Napojenie objednávok"

                    ' Holds the chosen orders in the dialog's unit of work. It is used for the
                    ' shared-catalog test and for the VAT-rate warnings below.
                    Dim ZoznamObjednavok As New XPCollectionSun(Of tDokladOPF)(formVyber.UPanelGridVE.Uow, False)
                    ' The value is True for a single focused order, meaning all its lines, and
                    ' False for multi-selected orders, meaning only lines flagged VyberTemp.
                    Dim vybraneObjednavky As Dictionary(Of tDokladOPF, Boolean) = VratVybraneObjednavky(formVyber)

                    'Neumozni napojit objednavky z predchadzajuceho roku ak nie je zaplatena aspon jedna preddavka v tomto roku
                    vybraneObjednavky = SpolFunES.NedovolitVytvoritDokladZObjVStaromRokuBezPreddavku(vybraneObjednavky)

                    For Each vybObj In vybraneObjednavky
                        ZoznamObjednavok.Add(vybObj.Key)
                    Next

                    ' napojenie MaterialLorreRex
                    If Me.NapojMaterialLorreRex(vybraneObjednavky) Then
                        If FuncZmenaObjednavok IsNot Nothing Then FuncZmenaObjednavok.Invoke()
                        Exit Sub
                    End If

                    'napojenie všetkých objednávok
                    If ParentDokladFS.MaNapojenePol Or Not MajuSpolocnePol(Me.ParentDokladFS, ZoznamObjednavok) Then
                        'Napojenie samotné
                        If oAplikaciaData.SpolocneAppData.DebugVybavObjednavky Then
                            ' Fixed modes are used: append to existing lines, price by the order,
                            ' no discounts applied.
                            ParentDokladFS.NapojObjednavky(vybraneObjednavky, eSposobNapojeniaObj.Pripojit, eSposobOceneniaPoloziekObj.PodlaOBJ, eSposobUplateniaZliav.NeUplatňovať) '  s prevodom suborov
                        Else
                            NapojObjednavkyNaFA(ParentDokladFS, vybraneObjednavky, eSposobNapojeniaObj.Pripojit, eSposobOceneniaPoloziekObj.PodlaOBJ, eSposobUplateniaZliav.NeUplatňovať) '  s prevodom suborov
                        End If
                    Else
                        ' Shared catalog items exist, so the user chooses how to merge, price and
                        ' apply discounts.
                        Dim myform As New DodatocneVybavenieObj
                        Select Case myform.ShowDialog()
                            Case DialogResult.Yes
                                If oAplikaciaData.SpolocneAppData.DebugVybavObjednavky Then
                                    ParentDokladFS.NapojObjednavky(vybraneObjednavky, myform.DajSposobNapojenia, myform.DajSposobOneneniaPoloziek, myform.DajSposobUplateniaZlavy)
                                Else
                                    NapojObjednavkyNaFA(ParentDokladFS, vybraneObjednavky, myform.DajSposobNapojenia, myform.DajSposobOneneniaPoloziek, myform.DajSposobUplateniaZlavy)
                                End If
                            ' No leaves without the callback and without the reservation offer;
                            ' any other answer except Yes falls through with nothing linked.
                            Case DialogResult.No
                                Exit Sub
                        End Select
                    End If

                    ' Under Zalsania, lines are reordered to follow the order after linking.
                    If oAplikaciaData.SpolocneAppData.Zalsania Then
                        'Ide o odobraný sortiment riadky zoradi poradie riadkov podla OBJ. Sortiment by sa mal vkladat jedno za druhym.
                        Me.ParentDokladFS.ZmenPoradieRiadkuNaPolozkach()
                    End If
                    'pomocná
                    If oAplikaciaData.SpolocneAppData.DebugVybavObjednavky Then
                        Dim Obj As tDokladOPF
                        For Each Obj In ZoznamObjednavok
                            SpolFunES.VystrahaObjednavkaADokladMajuRozdielneSadzbyDph2024(ParentDokladFS, Obj)
                        Next
                    End If
#End Region
                ' Cancel leaves straight away, so neither the callback nor the reservation offer
                ' runs.
                Case DialogResult.Cancel
                    Exit Sub
            End Select

            formVyber.Dispose()

            ' The callback runs before the reservation offer, so its effects are already on the
            ' document when fingerprints are compared.
            If FuncZmenaObjednavok IsNot Nothing Then FuncZmenaObjednavok.Invoke()
            PonukniRezervaciePoPrenose(pred)
        End Using
#End Region

#End Region
    End Sub
    ''' <summary>
    ''' Specificke napojenie pre prijem, pri ktorom su viacere nakupy jedneho materialu
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function NapojMaterialLorreRex(vybrane As Dictionary(Of tDokladOPF, Boolean)) As Boolean
        ' Returns False only when the case does not apply, which lets normal linking continue.
        ' Every other exit returns True. Validation refusals return before Napoj runs, so no
        ' partial link is left behind.
        If Not ObjednavkySumarnychKarietLorreRex.JePrijem(Me.ParentDokladFS) Then Return False
        Dim vybranePolozkyOBJ As New List(Of tPolOPF)
        For Each vybObj In vybrane
            ' The order is re-fetched by Oid into the panel's Uow, so linked lines belong to the
            ' session that edits the document. First expects every Oid from VratOidPoloziek to be
            ' among that order's lines.
            Dim vybObjektObj = Me.Uow.GetObjectByKey(Of tDokladOPF)(vybObj.Key.Oid)
            For Each OidVybPol In VratOidPoloziek(vybObj.Key, vybObj.Value)
                vybranePolozkyOBJ.Add(vybObjektObj.Polozky.Cast(Of tPolOPF).First(Function(p) p.Oid = OidVybPol))
            Next
        Next
        ' Applies only if at least one chosen line is a summary-card order line.
        If Not vybranePolozkyOBJ.Any(Function(p) ObjednavkySumarnychKarietLorreRex.JeObjednavka(p.DokladOPF) AndAlso ObjednavkySumarnychKarietLorreRex.JeSumarna(p.SkladKarta)) Then Return False
        ' Summary and ordinary lines must not be mixed in one selection. The mixed case is refused
        ' as handled, so nothing is linked.
        If vybranePolozkyOBJ.Any(Function(p) Not ObjednavkySumarnychKarietLorreRex.JeObjednavka(p.DokladOPF) OrElse Not ObjednavkySumarnychKarietLorreRex.JeSumarna(p.SkladKarta)) Then
            Vystraha("Vyberte samostatne riadky sumárneho materiálu. Ostatné položky napojte bežným postupom.")
            Return True
        End If
        'namapovat riadky sumarneho materialu do predpokladanych zvitkov
        Dim mapovanie As New Dictionary(Of tPolFS, tPolOPF)
        ' Candidate rolls are document lines not yet linked to an order line and not deleted. A
        ' roll matching no chosen line is left alone; more than one match aborts the whole link.
        For Each polZvitok In Me.ParentDokladFS.Polozky.Cast(Of tPolFS).Where(Function(p) p.PolozkaOPF = Guid.Empty AndAlso Not p.IsDeleted)
            Dim kMapovaniu = vybranePolozkyOBJ.Where(Function(p) ObjednavkySumarnychKarietLorreRex.MozeNapojit(polZvitok, p)).ToList
            If kMapovaniu.Count > 1 Then
                Vystraha($"Pre materiál {polZvitok.Katalog.Cislo} je vybraných viac riadkov objednávok. Označte jeden konkrétny riadok; prípadné rozdelenie zvitku zadajte v príjemke.")
                Return True
            ElseIf kMapovaniu.Count = 0 Then
            Else
                ' A non-empty error text from ChybaVazby aborts before any roll is linked.
                Dim chyba = ObjednavkySumarnychKarietLorreRex.ChybaVazby(polZvitok, kMapovaniu(0))
                If Not String.IsNullOrEmpty(chyba) Then
                    Vystraha(chyba)
                    Return True
                End If
                mapovanie.Add(polZvitok, kMapovaniu(0))
            End If
        Next
        ' None of the unlinked rolls matched a chosen line, so there is nothing to link.
        If mapovanie.Count = 0 Then
            Vystraha("Nie sú zadané nenapojené zvitky pre vybraný materiál. Najprv ich zadajte do príjemky.")
            Return True
        End If
        'kontrola nadprijmu
        For Each g In mapovanie.GroupBy(Function(x) x.Value)
            ' Receipts of all rolls mapped to one order line are added up. For example, an order
            ' line with 100 still due and rolls of 60 and 55 gives 115 > 100, so the user must
            ' confirm. No aborts with nothing linked.
            Dim prijem = g.Sum(Function(x) x.Key.Prijem_mj)
            If prijem > g.Key.PotrebneDodat_mj Then
                If Not Yn($"Príjem materiálu {g.Key.Katalog.Cislo} prevyšuje zostávajúce množstvo objednávky. Napojenie zaznamená skutočný nadpríjem. Pokračovať?") Then
                    Return True
                End If
            End If
        Next
        'napojenie
        For Each naparovane In mapovanie
            ' Links are written only after every check and confirmation has passed.
            ObjednavkySumarnychKarietLorreRex.Napoj(naparovane.Key, naparovane.Value)
        Next

        Return True
    End Function

    ''' <summary>
    ''' Adds conditions only when the document already has lines. Orders must then match its
    ''' currency, foreign-currency flag and VAT calculation mode. CType throws for a tDoklad that is
    ''' not a tDokladFenrevelShop.
    ''' </summary>
    Public Shared Sub CriteriaPolozky(ByRef textOkna As String, ByRef lCritObj As CriteriaOperator, ByVal ParentDokladFS As tDoklad)
        If ParentDokladFS.PolozkyBase.Count > 0 Then
            CriteriaMena(textOkna, lCritObj, ParentDokladFS)
            lCritObj = CriteriaOperator.And(CriteriaOperator.Parse(String.Format("({0} = ? )", "ZadavatVCudzejMene"), CType(ParentDokladFS, tDokladFenrevelShop).ZadavatVCudzejMenePF), lCritObj)
            lCritObj = CriteriaOperator.And(CriteriaOperator.Parse(String.Format("({0} = ? )", "DphVypocet"), ParentDokladFS.DphVypocet), lCritObj)
        End If

    End Sub
    ''' <summary>
    ''' LorleLor on a tDokladVI skips partner and address filtering entirely. Under Evvevio a
    ''' tDokladPE also accepts orders whose organisation's partner is the document's organisation.
    ''' </summary>
    Public Shared Sub CriteriaOrganizacia(ByRef textOkna As String, ByRef lCritObj As CriteriaOperator, ByVal ParentDokladFS As tDoklad)
        ' Without an organisation, no partner or address filter is added and the caption is
        ' unchanged.
        If CType(ParentDokladFS, tDokladFenrevelShop).Organizacia IsNot Nothing Then
            If ParentDokladFS.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.LorleLor AndAlso TypeOf ParentDokladFS Is tDokladVI Then
                Exit Sub
            End If

            ' Base partner condition: the order's organisation Oid equals the document's.
            Dim NewcritObjOr As CriteriaOperator = CriteriaOperator.Parse(String.Format("({0}.Oid = ? )", "Organizacia"), CType(ParentDokladFS, tDokladFenrevelShop).Organizacia.Oid)

            If ParentDokladFS.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Evvevio AndAlso TypeOf ParentDokladFS Is tDokladPE Then
                NewcritObjOr = CriteriaOperator.Or(NewcritObjOr, CriteriaOperator.Parse("Organizacia.Partner.Oid = ?", CType(ParentDokladFS, tDokladFenrevelShop).Organizacia.Oid))
            End If

            ' ANDed in front of the open-status filter passed in, so only open orders of that
            ' partner remain.
            lCritObj = CriteriaOperator.And(NewcritObjOr, lCritObj)

            ' Appends the organisation name to the dialog caption.
            textOkna = textOkna & " Org.: " & CType(ParentDokladFS, tDokladFenrevelShop).Organizacia.Nazov

            ' The delivery address narrows the filter except under Rallevik and on tDokladPE.
            If ParentDokladFS.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.FiltrovatObjNaDoklad Then
                If Not ParentDokladFS.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik Then
                    If ParentDokladFS.AdresaDorucenia IsNot Nothing AndAlso TypeOf ParentDokladFS Is tDokladPE = False Then
                        lCritObj = CriteriaOperator.And(CriteriaOperator.Parse(String.Format("({0}.Oid = ? )", "AdresaDorucenia"), ParentDokladFS.AdresaDorucenia.Oid), lCritObj)
                    End If
                End If
            End If

            ' Under Ralletix on tDokladPE this is OR'ed with everything built so far, so orders
            ' with this Partner pass the open-status filter too. Filters added later are still
            ' AND'ed on top.
            If ParentDokladFS.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Ralletix And TypeOf ParentDokladFS Is tDokladPE Then
                ' Result shape: (Partner.Oid = org) OR (partner and address conditions AND open
                ' status).
                Dim myCritobj As CriteriaOperator
                myCritobj = CriteriaOperator.Parse(String.Format("({0}.Oid = ? )", "Partner"), CType(ParentDokladFS, tDokladFenrevelShop).Organizacia.Oid)
                lCritObj = CriteriaOperator.Or(myCritobj, lCritObj)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Does nothing when the document has no Typ. Otherwise, orders must match the movement-type
    ''' code, foreign-currency flag and VAT calculation mode, and the code is appended to the
    ''' caption.
    ''' </summary>
    Public Shared Sub CriteriaTyp(ByRef textOkna As String, ByRef lCritObj As CriteriaOperator, ByVal ParentDokladFS As tDoklad)
        If ParentDokladFS.Typ IsNot Nothing Then
            lCritObj = CriteriaOperator.And(CriteriaOperator.Parse(String.Format("({0}.{1}.{2} = ? )", "Typ", "TypPohybu", "Kod"), ParentDokladFS.KodTypPohybuPF), lCritObj)
            textOkna = textOkna & " Typ: " & ParentDokladFS.KodTypPohybuPF.ToString
            lCritObj = CriteriaOperator.And(CriteriaOperator.Parse(String.Format("({0} = ? )", "ZadavatVCudzejMene"), CType(ParentDokladFS, tDokladFenrevelShop).ZadavatVCudzejMenePF), lCritObj)
            lCritObj = CriteriaOperator.And(CriteriaOperator.Parse(String.Format("({0} = ? )", "DphVypocet"), ParentDokladFS.DphVypocet), lCritObj)
        End If
    End Sub

    ''' <summary>
    ''' A document with a currency requires the same currency Oid. Without one, only orders whose
    ''' currency is null pass. The caption then shows the domestic currency code from global
    ''' settings, so ParentDokladFS.oAplikaciaData must be an AplikaciaDataEcosun.
    ''' </summary>
    Public Shared Sub CriteriaMena(ByRef textOkna As String, ByRef lCritObj As CriteriaOperator, ByVal ParentDokladFS As tDoklad)

        If CType(ParentDokladFS, tDokladFenrevelShop).Mena IsNot Nothing Then
            lCritObj = CriteriaOperator.And(CriteriaOperator.Parse(String.Format("({0}.Oid = ? )", "Mena"), CType(ParentDokladFS, tDokladFenrevelShop).Mena.Oid), lCritObj)
            textOkna = textOkna & " Mena: " & CType(ParentDokladFS, tDokladFenrevelShop).Mena.KodMeny
        Else
            lCritObj = CriteriaOperator.And(CriteriaOperator.Parse(String.Format("(isnull({0}))  ", "Mena")), lCritObj)
            textOkna = textOkna & " Mena: " & CType(ParentDokladFS.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.DomacaMena.KodMeny
        End If
    End Sub

    ''' <summary>
    ''' Compares every row in the dialog grid, selected or not, against the selected rows. Only
    ''' orders whose organisation has AktualizujDodod off are considered. When an older such order
    ''' has the same organisation, the same delivery address (or both have none) and a strictly
    ''' earlier date than a selected one, its lines sharing catalog items are recorded.
    ''' </summary>
    Private Sub VybavStareObjednavky(ByVal formvyber As GridVyberObjadnavok)

        Dim lZoznamObjednavokOrg As New List(Of tDokladODPFV)
        Dim x As Integer
        ' DataRowCount covers the rows the dialog grid currently shows; only tDokladODPFV rows
        ' with an organisation are collected.
        For x = 0 To formvyber.UPanelGridVE.GridView.DataRowCount - 1
            If TypeOf formvyber.UPanelGridVE.GridView.GetRow(x) Is tDokladODPFV AndAlso CType(formvyber.UPanelGridVE.GridView.GetRow(x), tDokladODPFV).Organizacia IsNot Nothing Then
                lZoznamObjednavokOrg.Add(CType(formvyber.UPanelGridVE.GridView.GetRow(x), tDokladODPFV))
            End If
        Next
        ' With no candidates, the document's ListLimitPolozky is left as it was.
        If lZoznamObjednavokOrg.Count = 0 Then Exit Sub

        For Each lobj In lZoznamObjednavokOrg.Where(Function(d) Not d.Organizacia.AktualizujDodod)
            'Ukoncim OBJ s datumom menším ako je dátum a organizaciou menší. 
            For Each mine As Integer In formvyber.UPanelGridVE.GridView.GetSelectedRows
                'ak sa organizacie rovnaju a maju rovnaku adresu dorucenia
                If lobj.Organizacia.Oid = CType(formvyber.UPanelGridVE.GridView.GetRow(mine), tDokladODPFV).Organizacia.Oid AndAlso
                         lobj.AdresaDorucenia IsNot Nothing AndAlso
                         CType(formvyber.UPanelGridVE.GridView.GetRow(mine), tDokladODPFV).AdresaDorucenia IsNot Nothing AndAlso
                         lobj.AdresaDorucenia.Oid = CType(formvyber.UPanelGridVE.GridView.GetRow(mine), tDokladODPFV).AdresaDorucenia?.Oid AndAlso
                         lobj.Datum < CType(formvyber.UPanelGridVE.GridView.GetRow(mine), tDokladODPFV).Datum Then

                    ' The strict date test keeps an order from matching itself when it is both a
                    ' candidate and selected.
                    OBJObsahujuSpolPolozku(lobj, CType(formvyber.UPanelGridVE.GridView.GetRow(mine), tDokladODPFV))

                ElseIf lobj.Organizacia.Oid = CType(formvyber.UPanelGridVE.GridView.GetRow(mine), tDokladODPFV).Organizacia.Oid AndAlso
                    lobj.AdresaDorucenia Is Nothing AndAlso 'samotny "organizacia" bez dorucovacej adresy
                    CType(formvyber.UPanelGridVE.GridView.GetRow(mine), tDokladODPFV).AdresaDorucenia Is Nothing AndAlso
                    lobj.Datum < CType(formvyber.UPanelGridVE.GridView.GetRow(mine), tDokladODPFV).Datum Then
                    'adresa je vzdy ulozena len v hlavicke, a nie v jednotlivych polozkach
                    OBJObsahujuSpolPolozku(lobj, CType(formvyber.UPanelGridVE.GridView.GetRow(mine), tDokladODPFV))

                End If
            Next
        Next

        ' The document receives the panel's list instance itself. Nothing here clears that list,
        ' so entries from earlier runs on the same panel remain in it.
        Me.ParentDokladFS.ListLimitPolozky = ListLimitPopozky
        Me.ParentDokladFS.KorekciaDodanychPoloziek()
    End Sub

    'Inicializacia objektu ListLimitPolozky na doklade ListLimitPolozky ukazuje aky maximum moze kopirovat z OBJ. v tomto pripade ListLimitPopozky
    Public ListLimitPopozky As New List(Of tLimitOBJPol)

    ''' <summary>
    ''' For each line of the older order whose catalog item also appears in the newer order, that
    ''' line is marked. Lines without a catalog item never match.
    ''' </summary>
    Private Sub OBJObsahujuSpolPolozku(ByVal Obj1 As tDokladODPFV, ByVal Obj2 As tDokladODPFV)
        For Each pol In CType(Obj1, tDokladOPF).Polozky

            Dim polOBJ As tPolOPF = pol

            If CType(Obj2, tDokladOPF).Polozky.Cast(Of tPolOPF).Any(Function(p) p.Katalog IsNot Nothing AndAlso polOBJ.Katalog IsNot Nothing AndAlso p.Katalog.Oid = polOBJ.Katalog.Oid) Then
                OznaceniePoloziek(Obj1, polOBJ.Oid)
            End If

        Next
    End Sub
    ''' <summary>
    ''' Omylne sa znaci prva inak sa vlozi do limitopf
    ''' </summary>
    ''' <param name="lobj"></param>
    ''' <remarks></remarks>
    Private Sub OznaceniePoloziek(ByVal lobj As tDokladODPFV, ByVal llimitOBJPol As Guid)
        ' Walks the order's lines to find the one with the given Oid. Clearing VyberTemp keeps
        ' that line out of multi-selection transfers, because VratOidPoloziek then takes only
        ' VyberTemp lines. The matching line is recorded as a header and line pair.
        Dim listPO As List(Of tPolOPF) = CType(lobj, tDokladOPF).Polozky.Cast(Of tPolOPF)().Select(Function(p) p).ToList()
        For Each po In listPO
            Dim POSOL As New tLimitOBJPol
            'Oznacuje sa tu polozka objednavky, ktora odpoveda polozke vo vydajke
            If po.Oid = llimitOBJPol Then
                If po.VyberTemp = True Then
                    po.VyberTemp = False
                End If

                POSOL.Polozka = po.Oid
                POSOL.Hlavicka = lobj.Oid

                ListLimitPopozky.Add(POSOL)

            End If

        Next
    End Sub
    ''' <summary>
    ''' A non-empty multi-selection transfers each order with only its VyberTemp lines. Otherwise
    ''' the focused order transfers all its lines. DirectCast requires the multi-selection to be an
    ''' XPBaseCollection.
    ''' </summary>
    Private Sub NapojObjednavku(ByVal formVyber As GridVyberObjadnavok, Optional ByVal zlucitPol As Boolean = False)
        If formVyber.UPanelGridVE.VybranyObjectMulti IsNot Nothing AndAlso DirectCast(formVyber.UPanelGridVE.VybranyObjectMulti, XPBaseCollection).Count > 0 Then
            For Each lobj As tDokladOPF In CType(formVyber.UPanelGridVE.VybranyObjectMulti, Collections.IEnumerable)
                'Prelozenie poloziek na FA
                VyberObjednavkyPrelozPolozky(lobj, False, zlucitPol)
            Next
        Else
            Dim lobj As tDokladOPF = CType(formVyber.UPanelGridVE.VybranyObject, tDokladOPF)
            If lobj IsNot Nothing Then
                'Prelozenie poloziek na FA
                VyberObjednavkyPrelozPolozky(lobj, True, zlucitPol)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Collects the Oids of the lines to transfer, re-fetches the order into the panel's Uow, and
    ''' attaches it only if the document does not already hold it. CInt(zlucitPol) gives 0 for False
    ''' and -1 for True, and that number is passed as the eSposobNapojeniaObj value.
    ''' </summary>
    Private Sub VyberObjednavkyPrelozPolozky(ByVal lobj As tDokladOPF, ByVal focused As Boolean, ByVal zlucitPol As Boolean)

        Dim ZoznamPoloziek As List(Of tPol)
        If focused Then
            'Prelozenie Polozek z objednavky medzi kotvami
            ZoznamPoloziek = lobj.Polozky.Cast(Of tPol)().Select(Function(p) p).ToList()
        Else
            ZoznamPoloziek = lobj.Polozky.Cast(Of tPol)().Where(Function(p) p.VyberTemp = True).Select(Function(p) p).ToList()
        End If
        'Naplnanie booleanovych hodnot "Scalit polozky"
        Dim lVyberObj As New ArrayList
        Dim lobjemp As tDokladOPF
        For Each pol As tPol In ZoznamPoloziek
            lVyberObj.Add(pol.Oid)
        Next

        lobjemp = Me.Uow.GetObjectByOid(lobj)

        If lobjemp IsNot Nothing Then
            If ParentDokladFS.ObjUzVybrana(lobjemp) = False Then
                ParentDokladFS.PriradObjednavku(lobjemp, lVyberObj, False, False, CType(CInt(zlucitPol), eSposobNapojeniaObj), eSposobOceneniaPoloziekObj.PodlaOBJ, eSposobUplateniaZliav.NeUplatňovať, Nothing, False, Nothing, False, False)
                ParentDokladFS.VybavovalObj = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' The order of the returned Oids follows Polozky. Example: an order with three lines,
    ''' VyberTemp set only on the second, returns three Oids when focused is True and one when it is
    ''' False.
    ''' </summary>
    Public Shared Function VratOidPoloziek(ByVal lobj As tDokladOPF, ByVal focused As Boolean) As List(Of Guid)
        Dim ZoznamPoloziek As List(Of tPol)
        If focused Then
            'Prelozenie Polozek z objednavky medzi kotvami
            ZoznamPoloziek = lobj.Polozky.Cast(Of tPol)().Select(Function(p) p).ToList()
        Else
            ZoznamPoloziek = lobj.Polozky.Cast(Of tPol)().Where(Function(p) p.VyberTemp = True).Select(Function(p) p).ToList()
        End If

        'zosumarizujem polozky z napojovanej OBJ
        Dim vyberOBJpoly As New List(Of Guid)
        For Each pol As tPol In ZoznamPoloziek
            vyberOBJpoly.Add(pol.Oid)
        Next
        Return vyberOBJpoly
    End Function


    ''' <summary>
    ''' Each chosen order becomes a key. Its value tells VratOidPoloziek whether to take all lines
    ''' (True, single focus) or only VyberTemp lines (False, multi-selection).
    ''' </summary>
    Public Shared Function VratVybraneObjednavky(formVyber As GridVyberObjadnavok) As Dictionary(Of tDokladOPF, Boolean)
        'Naplnanie booleanovych hodnot 'Scalit polozky'
        Dim vybrobj As New Dictionary(Of tDokladOPF, Boolean)
        If formVyber.UPanelGridVE.JeMultiVyber() Then
            For Each lobj As tDokladOPF In formVyber.UPanelGridVE.VybranyObjectMulti
                vybrobj.Add(lobj, False)
            Next
        Else
            If formVyber.UPanelGridVE?.VybranyObject IsNot Nothing Then
                vybrobj.Add(CType(formVyber.UPanelGridVE.VybranyObject, tDokladOPF), True)
            End If

        End If
        With CType(formVyber.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis
            ' Not binds tighter than Or, so this reads (no negative stock allowed, or the order
            ' goes to immediate stock) and the zero-quantity exclusion is on.
            If (Not .PovolitZaporNaSklade Or .ObjDoOkamzitehoStavu) AndAlso .PriVybaveniObjVyraditPolSNulovymMnozstvom Then
                For Each objektObj In vybrobj.Select(Function(v) v.Key)
                    ' Only OD_PFV orders lose lines whose deliverable quantity is 0. Clearing
                    ' VyberTemp affects just the False entries, because True entries take every
                    ' line regardless.
                    If CType(objektObj, tDokladFenrevelShop).Tpoh = eTpoh.OD_PFV Then
                        'Vyhodenie priznaku polozku, kde mozne dodat je 0
                        For Each polObj In CType(objektObj, tDokladOPF).Polozky.Cast(Of tPolOPF).Where(Function(p) p.MozneDodat = 0)
                            polObj.VyberTemp = False
                        Next
                    End If
                Next
            End If
        End With

        Return vybrobj
    End Function

    ''' <summary>
    ''' True as soon as any chosen order shares a catalog item with a document line; an empty list
    ''' gives False.
    ''' </summary>
    Private Function MajuSpolocnePol(ByVal DokladFS As tDokladFS, ByVal ZoznamObjednavok As XPCollectionSun(Of tDokladOPF)) As Boolean
        For Each Obj In ZoznamObjednavok
            If ObsahujuSpolPolozku(DokladFS, Obj) Then
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Same test as MajuSpolocnePol, but read from the dialog's multi-selection, or from the
    ''' focused order when nothing is multi-selected.
    ''' </summary>
    Private Function MaSpolocnePol(ByVal DokladFS As tDokladFS, ByVal formVyber As GridVyberObjadnavok) As Boolean
        If formVyber.UPanelGridVE.VybranyObjectMulti IsNot Nothing AndAlso DirectCast(formVyber.UPanelGridVE.VybranyObjectMulti, XPBaseCollection).Count > 0 Then
            For Each Obj As tDokladOPF In CType(formVyber.UPanelGridVE.VybranyObjectMulti, Collections.IEnumerable)
                If ObsahujuSpolPolozku(DokladFS, Obj) Then
                    Return True
                End If
            Next
        Else
            Dim lobj As tDokladOPF = CType(formVyber.UPanelGridVE.VybranyObject, tDokladOPF)
            If lobj IsNot Nothing Then
                Return ObsahujuSpolPolozku(DokladFS, lobj)
            End If
        End If
        Return False
    End Function
    ''' <summary>
    ''' Pairwise scan of order lines against document lines by catalog Oid. Lines without a catalog
    ''' item on either side never count as shared.
    ''' </summary>
    Private Function ObsahujuSpolPolozku(ByVal DokladFS As tDokladFS, ByVal Obj As tDokladOPF) As Boolean
        For Each Pol As tPolOPF In Obj.Polozky
            Dim Pol2 As tPolOPF = Pol
            If DokladFS.Polozky.Cast(Of tPolFS).Any(Function(p) p.Katalog IsNot Nothing AndAlso Pol2.Katalog IsNot Nothing AndAlso p.Katalog.Oid = Pol2.Katalog.Oid) Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Handles each order in turn. It re-fetches the order into the panel's Uow, asks whether to
    ''' transfer its lines, and then either tops up an already attached order or attaches it fresh.
    ''' Hlaska is passed to both document calls together with the starting warning text.
    ''' </summary>
    Private Sub NapojObjednavkyNaFA(ByVal faktura As tDokladFS, ByVal napajaneObjednavky As Dictionary(Of tDokladOPF, Boolean),
                                    ByVal sposobNapojenia As eSposobNapojeniaObj, ByVal sposobOcenenia As eSposobOceneniaPoloziekObj,
                                    ByVal sposobUplatneniaZliav As eSposobUplateniaZliav)


        Dim PlatiPovinneVybavovanie = 0
        Dim Hlaska As New StringBuilder
        Hlaska.Append("Neboli prenesené všetky položky do dokladu, suma na objednávke a faktúre je rozdielna. Skontrolujte si sklady v objednávke a prevody medzi skladmi!")

        ' Copy of the starting text taken before anything is appended, used for the warning when
        ' only one order is linked.
        Dim LHlaska As String = Hlaska.ToString
        'Neumozni napojit objednavky z predchadzajuceho roku ak nie je zaplatena aspon jedna preddavka v tomto roku
        napajaneObjednavky = SpolFunES.NedovolitVytvoritDokladZObjVStaromRokuBezPreddavku(napajaneObjednavky)
        For Each nObjednavka In napajaneObjednavky

            Dim dlzkaOprava As Integer
            ' With several orders, " (" is appended before each one, so the document calls can add
            ' text per order.
            If napajaneObjednavky.Count > 1 Then Hlaska.Append(" (")
            dlzkaOprava = Hlaska.Length


            Dim vebOBJ = CType(Uow.GetObjectByOid(nObjednavka.Key), tDokladOPF)
            If vebOBJ IsNot Nothing Then

                ' Only tDokladODPFV orders go through the JeMozneGenerovatPreRenvinia check.
                If TypeOf vebOBJ Is tDokladODPFV Then
                    ' Supplier orders failing JeMozneGenerovatPreRenvinia are skipped without a
                    ' message.
                    If Not CType(vebOBJ, tDokladODPFV).JeMozneGenerovatPreRenvinia() Then
                        Continue For
                    End If
                End If

                ' Declining the question does not skip the order: the link call still runs, but
                ' with an empty line list.
                Dim mozno As Boolean = True
                If oAplikaciaData.SpolocneAppData.ObrarelCentrala Then
                    If Not Yn("Preniesť položky z objednávky do dokladu?") Then
                        mozno = False
                    End If
                Else
                    If Not Yn("Preniesť položky z objednávky do dokladu?") Then
                        mozno = False
                    End If
                End If
                ' For an order already attached, only lines not yet on the document are passed.
                ' For example, order lines A, B, C with B already on the document pass A and C,
                ' together with the existing link record.
                If ParentDokladFS.ObjUzVybrana(vebOBJ) Then
                    Dim vyberOBJpoly As New Collections.ArrayList
                    For Each oidpolOBJ In VratOidPoloziek(nObjednavka.Key, nObjednavka.Value)
                        If Not ParentDokladFS.Polozky.Cast(Of tPolFS).Where(Function(o) o.PolozkaOPF = oidpolOBJ).Any Then vyberOBJpoly.Add(oidpolOBJ)
                    Next

                    If Not mozno Then vyberOBJpoly.Clear()
                    Dim objFS = ParentDokladFS.Objednavky.Cast(Of tDokladOPF2FS).Where(Function(o) o.Objednavka Is vebOBJ).FirstOrDefault
                    ParentDokladFS.NaplnPolozkyZObj(vebOBJ, vyberOBJpoly, sposobNapojenia, sposobOcenenia, sposobUplatneniaZliav, objFS, False, False, Hlaska, False)
                    ParentDokladFS.VybavovalObj = True
                Else
                    ' A new order passes all selected line Oids and gets the VAT-rate warning
                    ' after being attached.
                    Dim vyberOBJpoly As New Collections.ArrayList
                    For Each oidpolOBJ In VratOidPoloziek(nObjednavka.Key, nObjednavka.Value)
                        vyberOBJpoly.Add(oidpolOBJ)
                    Next
                    If Not mozno Then vyberOBJpoly.Clear()
                    ParentDokladFS.PriradObjednavku(vebOBJ, vyberOBJpoly, False, False, sposobNapojenia, sposobOcenenia, sposobUplatneniaZliav, Nothing, False, Hlaska, False, False)
                    ParentDokladFS.VybavovalObj = True
                    SpolFunES.VystrahaObjednavkaADokladMajuRozdielneSadzbyDph2024(ParentDokladFS, vebOBJ)
                End If

                ' Under Syreza, receipts warn about other orders that the stock will no longer
                ' cover.
                If oAplikaciaData.SpolocneAppData.Syreza Then
                    ' Runs after every linked order, so with several orders the report can appear
                    ' more than once.
                    If CType(Me.ParentDokladFS, tDokladFenrevelShop).Tpoh = eTpoh.PE Then
                        'Standard = kontrola ci sa pri napojeni OBJ nestane, ze pri dalsom napojeni sa vyberu 
                        'riadky s dublujucim materialom. Napr. napoja sa prijmky z dvoch prijmovych miest 
                        'na rozne objednavky. Vzhladom na to, ze 
                        'obvykle ide s takehoto prijemky skontrolovat celu objednavku, bolo by vhodne 
                        'ponuknut skontrolovanie uz vybavenych objednavok.
                        UpozornenieNaDalsieObjednavky()
                    End If
                End If
                ' Under Kaktus on a tDokladVE, one order shows the starting text. Several orders
                ' show the collected text with its last two characters replaced by ")".
                If oAplikaciaData.SpolocneAppData.Kaktus Then
                    If TypeOf ParentDokladFS Is tDokladVE Then
                        If napajaneObjednavky.Count = 1 Then
                            Vystraha(LHlaska)
                        Else
                            Hlaska.Remove(Hlaska.Length - 2, 2) 'odstránenie zadnej zatvorky
                            Hlaska.Append(")")
                            Vystraha(Hlaska.ToString)
                        End If
                    End If
                End If

            End If

        Next
    End Sub

    ''' <summary>
    ''' Only order-linked lines of Material cards are checked. Since Vydaj_mj is subtracted from
    ''' both stock and reserved, the test is really Rezervovane &gt; Stav. For example, Stav 50,
    ''' Rezervovane 80 and Vydaj 20 give free 30 and reserved 60, so the card is reported.
    ''' </summary>
    Private Sub UpozornenieNaDalsieObjednavky()
        Dim hlaska As String = ""
        For Each pol As tPolFS In Me.ParentDokladFS.Polozky
            If pol.PolozkaOPF.IsNotEmpty AndAlso pol.SkladKarta IsNot Nothing AndAlso pol.SkladKarta.Katalog.Charakter = eCharakterKarty.Material Then
                Dim volné As Decimal = pol.SkladKarta.Stav - pol.Vydaj_mj
                Dim rezervovaná As Decimal = pol.SkladKarta.Rezervovane - pol.Vydaj_mj
                If rezervovaná > volné Then
                    hlaska &= String.Format("Pre kartu {0} {1} existujú ďalšie objednávky v množstve {2:n2} {3}; po vybavení tohto dokladu zostane na sklade {4} na vybavenie {5:n2} {6}{7}", pol.Katalog.Cislo, pol.Katalog.Nazov, rezervovaná, pol.Katalog.MJ.Kod, pol.SkladKarta.Sklad.Cislo, volné, pol.Katalog.MJ.Kod, vbCrLf)
                End If
            End If
        Next
        If hlaska.IsNotEmpty Then
            ZobrazitText("Karty, pre ktoré nebude možné vybaviť iné objednávky:", hlaska, True, True)
        End If
    End Sub
    ''' <summary>
    ''' Holds the answer from the last Vymaz; the BeforeDelete handler reads it.
    ''' </summary>
    Private vymazatFSpolozky As DialogResult
    ''' <summary>
    ''' Yes deletes the related document lines, No only detaches them, and Cancel stops the
    ''' deletion. The answer is stored before the base deletion so the BeforeDelete handler sees the
    ''' current choice.
    ''' </summary>
    Public Overrides Sub Vymaz()
        vymazatFSpolozky = Info.Ync.ShowDialog("Odpojenie objednávok", "Zrušiť súvisiace položky na aktuálnom doklade?", "")
        If vymazatFSpolozky = Windows.Forms.DialogResult.Cancel Then Exit Sub

        MyBase.Vymaz()
    End Sub

    ''' <summary>
    ''' Each deleted row is a tDokladOPF2FS link record. The related lines are deleted or detached
    ''' according to the stored answer. The order is marked modified so it is saved with the change.
    ''' </summary>
    Private Sub uPanelGridObjednavkyFS_BeforeDelete(DeleteObject As XPObjectObneDor, ByRef CancelDelete As Boolean, ByRef HlaskaMazania As System.Collections.Generic.List(Of String)) Handles MyBase.BeforeDelete
        Dim lObj As tDokladOPF = CType(DeleteObject, tDokladOPF2FS).Objednavka

        If vymazatFSpolozky = Windows.Forms.DialogResult.Yes Then
            Me.ParentDokladFS.VymazObjPolozky(lObj)
        Else
            Me.ParentDokladFS.OdpojObjPolozky(lObj)
        End If
        lObj.SetModified()

        'uhrady automaticky priradene z OBJ na FA, treba vymazat, nakolko sa nedaju vysporiadat a v objednavke sa v tom nebude robit poriadok
        Dim UhradyNaVymaz As XPCollectionSun(Of tSaldoPol) = DajUhradyNaVymaz(Me.ParentDokladFS, lObj, Me.Uow)
        If UhradyNaVymaz.Count > 0 Then
            For Each polUhrada In UhradyNaVymaz
                If polUhrada.DokladPDF IsNot Nothing Then
                    polUhrada.DokladPDF.SetModified()
                End If
            Next
            ' VAT records are deleted first, then the payments they point to.
            Me.Uow.Delete(DajDphNaVymaz(Me.ParentDokladFS, UhradyNaVymaz, Me.Uow))
            Me.Uow.Delete(DajUhradyNaVymaz(Me.ParentDokladFS, lObj, Me.Uow))
        End If

    End Sub
    ''' <summary>
    ''' Matches invoice payments whose source payment is one of the order's payments. Only those
    ''' passing the delete validation are kept, and their advance flags are cleared here, before
    ''' deletion. MazemZDokladu stays set on the invoice afterwards.
    ''' </summary>
    Private Function DajUhradyNaVymaz(ByVal FA As tDokladFS, ByVal OBJ As tDokladOPF, uow As UnitOfWorkEcoSun) As XPCollectionSun(Of tSaldoPol)
        Dim uhradyNaVymaz As New XPCollectionSun(Of tSaldoPol)(uow, False)
        FA.MazemZDokladu = True 'aby mohol vytvarat PreFNeuverOK
        For Each uhOBJ In OBJ.Uhrady
            For Each uhFa In FA.Uhrady
                If uhFa.ZdrojovaUhradaPF IsNot Nothing Then
                    If uhFa.ZdrojovaUhradaPF.Oid = uhOBJ.Oid Then
                        If uhFa.Validator.ValidujVsetky(uhFa, eDruhPravidla.Delete) Then
                            uhFa.Preddavok = False
                            uhFa.zPreddavku = False
                            uhFa.zPredfaktury = False
                            uhradyNaVymaz.Add(uhFa)
                        End If
                    End If
                End If
            Next
        Next
        Return uhradyNaVymaz
    End Function
    ''' <summary>
    ''' For each payment, FindObject returns at most one tDph whose SaldoPol equals the payment Oid.
    ''' Payments without one are skipped.
    ''' </summary>
    Private Function DajDphNaVymaz(ByVal FA As tDokladFS, ByVal uhradyNaVymaz As XPCollectionSun(Of tSaldoPol), ByVal uow As UnitOfWorkEcoSun) As XPCollection(Of tDph)
        Dim dphNaVymaz As New XPCollectionSun(Of tDph)(uow, False)
        For Each uhrada In uhradyNaVymaz
            Dim dphp As tDph = uow.FindObject(Of tDph)(CriteriaOperator.Parse("SaldoPol = ?", uhrada.Oid))
            If dphp IsNot Nothing Then
                dphNaVymaz.Add(dphp)
            End If
        Next
        Return dphNaVymaz
    End Function

    Public Sub SkontrolujParentObject()
        ' Enables selection only while the parent panel has at least one selected row. ParentPanel
        ' must already be set.
        BarButtonVyberObjednavky.Enabled = Me.ParentPanel.GridView.GetSelectedRows.Length > 0
    End Sub
    ''' <summary>
    ''' Same rule as SkontrolujParentObject, re-checked whenever the row count changes, with a guard
    ''' for a panel not yet attached.
    ''' </summary>
    Private Sub ZmenaPoctuRiadkov() Handles GridView.RowCountChanged
        If Me.ParentPanel IsNot Nothing Then
            BarButtonVyberObjednavky.Enabled = Me.ParentPanel.GridView.GetSelectedRows.Length > 0
        End If
    End Sub
    Private Sub GridView_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles GridView.DoubleClick
        If Me.Rezim = ePanelRezim.GridFiltr Then Exit Sub
    End Sub
    Private Sub GridView_ShowingEditor(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GridView.ShowingEditor
        ' In GridFiltr mode the grid is read-only: in-cell editors are cancelled and popup edit
        ' forms are closed.
        If Me.Rezim = ePanelRezim.GridFiltr Then e.Cancel = True
    End Sub
    Private Sub GridView_ShowingPopupEditForm(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.ShowingPopupEditFormEventArgs) Handles GridView.ShowingPopupEditForm
        If Me.Rezim = ePanelRezim.GridFiltr Then e.EditForm.Close()
    End Sub


#Region "XXXX"

    ''' <summary>
    ''' Builds settlement proposals from the payments of linked orders and from the organisation's
    ''' open advances. It allocates them over the invoice's unsettled total and, after confirmation,
    ''' writes one payment record per non-zero allocation. It returns False when the document is not
    ''' an invoice or nothing qualifies. Otherwise it returns True, even if the dialog is cancelled.
    ''' </summary>
    Public Shared Function VysporiadatUhradyPF(pFaVysporiadanie As tDokladPEVE, pAplikaciaWin As AplikaciaWin, pParentForm As Form, pVolatAkoFunkciu As Boolean, Optional BezVizualnychPrvkov As Boolean = False) As Boolean
        If pFaVysporiadanie Is Nothing OrElse Not pFaVysporiadanie.JeFA Then Return False

        Dim uhradyNaVysporiadanie As XPCollectionSun(Of tVysporiadatUhrady)

        Dim ut As tVysporiadatUhrady
        Dim uch As tSaldoPol
        Dim dokladOBJ As tDokladOPF
        Dim celkova As Decimal
        Dim celkovaVHotovosti As Decimal
        ' Sums what is already paid on the invoice, in domestic amounts and in CmUhrada amounts
        ' separately.
        For Each uhrada In pFaVysporiadanie.Uhrady 'ak uz v nejakej inej FA boli vysporiadane
            celkova = celkova + uhrada.Uhrada
            celkovaVHotovosti = celkovaVHotovosti + uhrada.CmUhrada
        Next
        Dim TrebaVysporiadat As Decimal
        ' A positive total is floored at zero after subtracting payments; a non-positive total
        ' keeps its sign. For example, 1000 against 1200 paid gives 0, while -500 with nothing
        ' paid stays -500.
        If pFaVysporiadanie.Celkom > 0 Then
            TrebaVysporiadat = pFaVysporiadanie.Celkom - celkova
            If TrebaVysporiadat < 0 Then TrebaVysporiadat = 0
        Else
            TrebaVysporiadat = pFaVysporiadanie.Celkom - celkova
        End If
        Dim TrebaVysporiadatHostovosti As Decimal
        If pFaVysporiadanie.CmCelkom > 0 Then
            TrebaVysporiadatHostovosti = pFaVysporiadanie.CmCelkom - celkovaVHotovosti
            If TrebaVysporiadatHostovosti < 0 Then TrebaVysporiadatHostovosti = 0
        Else
            TrebaVysporiadatHostovosti = pFaVysporiadanie.CmCelkom - celkovaVHotovosti
        End If

        'natiekanie uhrad na vysporiadanie
        uhradyNaVysporiadanie = New XPCollectionSun(Of tVysporiadatUhrady)(pFaVysporiadanie.Uow, False)

        Dim ObjednavkyFS As XPCollectionSun = Nothing
        ' A collective invoice also takes the order links of its delivery notes, followed by its
        ' own links.
        If pFaVysporiadanie.TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA Then
            ObjednavkyFS = DajObjednavkyZberFa(pFaVysporiadanie)
        End If

        If ObjednavkyFS Is Nothing Then
            ObjednavkyFS = pFaVysporiadanie.Objednavky
        Else
            ObjednavkyFS.AddRange(pFaVysporiadanie.Objednavky)
        End If

        Dim lPocet As Integer = 0
        Dim vsporiadanePF2 As New List(Of Guid)
        For Each objFS As tDokladOPF2FS In ObjednavkyFS
            ' Payments are taken in ascending amount. The Oid list stops a payment reached through
            ' two link records from being proposed twice.
            For Each Uhrada In objFS.Objednavka.Uhrady.Cast(Of tSaldoPol).OrderBy(Function(x) x.Uhrada)
                If vsporiadanePF2.Contains(Uhrada.Oid) Then Continue For
                vsporiadanePF2.Add(Uhrada.Oid)
                ut = New tVysporiadatUhrady(pFaVysporiadanie.Uow)
                ut.Oid = Guid.NewGuid
                ut.OidOrginalu = Uhrada.Oid
                ut.Datum = pFaVysporiadanie.DatumDanPln
                ut.DatumPovodnejUhrady = Uhrada.Datum
                ut.Doklad = pFaVysporiadanie
                ut.PredfakturaCislo = objFS.Objednavka.CisloPF
                ut.Payment = Uhrada
                ' The already used share is the sum of settlements recorded against this payment
                ' so far.
                ut.Pouzite = Uhrada.UhradyVysporiadane.Sum(Function(x) x.Uhrada)
                ut.CMPouzite = Uhrada.UhradyVysporiadane.Sum(Function(x) x.CmUhrada)
                'Podmienka znižovania základu daň z príjmov, aby sa odpočítalo aktuálne vyúčtovanie
                Dim NaDoklade As Decimal = 0
                Dim cmNadoklade As Decimal = 0
                ' NaDoklade is the VAT-inclusive total of the invoice lines that came from this
                ' order, rounded to two decimals away from zero.
                For Each polozka As tPolFS In CType(pFaVysporiadanie, tDokladFS).Polozky
                    If polozka.DokladOPF IsNot Nothing Then
                        If polozka.DokladOPF.Equals(objFS.Objednavka) Then
                            NaDoklade += polozka.CelkomDph
                            cmNadoklade += polozka.CelkomDphZah
                        End If
                    End If
                Next
                ut.Preddavok = Uhrada.Preddavok
                ut.NaDoklade = Math.Round(NaDoklade, 2, MidpointRounding.AwayFromZero)
                ut.UzUhradene = Math.Round(celkova, 2, MidpointRounding.AwayFromZero)
                ut.CmNaDoklade = Math.Round(cmNadoklade, 2, MidpointRounding.AwayFromZero)
                ut.CmUzUhradene = Math.Round(celkovaVHotovosti, 2, MidpointRounding.AwayFromZero)
                'ak je vysporiadanie plne, neukladam ju sem
                If ut.Payment.Uhrada <> ut.Pouzite Or ut.Payment.CmUhrada <> ut.CMPouzite Then
                    uhradyNaVysporiadanie.Add(ut)
                    lPocet += 1
                End If
            Next
        Next

        'preddavky od zaciatku roka

        Dim uhradyOdZaciatku As XPCollectionSun(Of tSaldoPol)
        ' Open advances of the invoice's organisation: Preddavok set and PreddavokVysporiadany not
        ' set.
        uhradyOdZaciatku = New XPCollectionSun(Of tSaldoPol)(pFaVysporiadanie.Uow, CriteriaOperator.Parse(String.Format("({0} = ?) And ({1} = ?) And ({2}.{3} = ?)", "Preddavok", "PreddavokVysporiadany", "Saldo", "Organizacia"), True, False, pFaVysporiadanie.Organizacia))

        For Each uhrada In uhradyOdZaciatku
            dokladOBJ = TryCast(uhrada.Saldo.Doklad, tDokladOPF)
            ' Only advances whose document is a tDokladOPF that is not an order qualify, and only
            ' if the invoice code derived from it equals its own type code. Advances already
            ' listed by OidOrginalu are skipped; these are added without the full-use check.
            If dokladOBJ IsNot Nothing AndAlso Not dokladOBJ.JeOBJ() Then
                If dokladOBJ.DajKodFAzOD(pFaVysporiadanie.Typ.TypPohybu.Kod, False) = dokladOBJ.Typ.TypPohybu.Kod Then
                    'preddavok vydany z objednavky
                    If uhradyNaVysporiadanie.NajdiObjekt(CriteriaOperator.Parse("OidOrginalu=?", uhrada.Oid)) Is Nothing Then
                        ut = New tVysporiadatUhrady(pFaVysporiadanie.Uow)
                        ut.Oid = Guid.NewGuid
                        ut.Datum = pFaVysporiadanie.DatumDanPln
                        ut.DatumPovodnejUhrady = dokladOBJ.Datum
                        ut.Doklad = pFaVysporiadanie
                        ut.PredfakturaCislo = dokladOBJ.CisloPF
                        ut.Payment = uhrada
                        ut.Pouzite = uhrada.UhradyVysporiadane.Sum(Function(x) x.Uhrada)
                        ut.CMPouzite = uhrada.UhradyVysporiadane.Sum(Function(x) x.CmUhrada)
                        ut.Preddavok = uhrada.Preddavok
                        ut.UzUhradene = Math.Round(celkova, 2, MidpointRounding.AwayFromZero)
                        ut.CmUzUhradene = Math.Round(celkovaVHotovosti, 2, MidpointRounding.AwayFromZero)
                        uhradyNaVysporiadanie.Add(ut)
                        lPocet += 1
                        If pAplikaciaWin.AplikaciaData.SpolocneAppData.ObrarelCentrala Then
                            ut.NezobrazovatKolko = True
                        End If
                    End If
                End If
            End If
        Next

        Dim poumvysporiadat As Decimal = 0
        Dim poumvysporiadatCM As Decimal = 0

        For Each uhrVysporiadatUhr In uhradyNaVysporiadanie
            ' The opening balance from PocStavVysporiadaniaZalohHodnota is added to the used share
            ' before the available amount is computed.
            uhrVysporiadatUhr.Pouzite += uhrVysporiadatUhr.Payment.PocStavVysporiadaniaZalohHodnota

            poumvysporiadat = uhrVysporiadatUhr.Payment.Uhrada - uhrVysporiadatUhr.Pouzite
            poumvysporiadatCM = uhrVysporiadatUhr.Payment.CmUhrada - uhrVysporiadatUhr.CMPouzite

            ' Entries flagged NezobrazovatKolko get no allocation in this pass.
            If uhrVysporiadatUhr.NezobrazovatKolko Then
            Else
                ' Allocation is greedy in list order, each entry taking the smaller of its
                ' available amount and what remains. For example, remaining 1000 with 300 and 900
                ' available gives 300, then 700, and any later entry gets 0. Foreign-currency
                ' invoices allocate in CmAmount and convert with the payment's rate; domestic ones
                ' work the other way round.
                If pFaVysporiadanie.CudziaMena Then

                    If poumvysporiadatCM > TrebaVysporiadatHostovosti Then
                        uhrVysporiadatUhr.CmAmount = TrebaVysporiadatHostovosti
                        TrebaVysporiadatHostovosti = 0
                    Else
                        uhrVysporiadatUhr.CmAmount = poumvysporiadatCM
                        TrebaVysporiadatHostovosti = TrebaVysporiadatHostovosti - poumvysporiadatCM
                    End If
                    uhrVysporiadatUhr.Amount = PrepoctyOasis.DajCenuZoZahranicnej(uhrVysporiadatUhr.CmAmount, uhrVysporiadatUhr.Payment.Kurz, eZaokruhlenie.EnumDec2)

                Else
                    If poumvysporiadat > TrebaVysporiadat Then
                        uhrVysporiadatUhr.Amount = TrebaVysporiadat
                        TrebaVysporiadat = 0
                    Else
                        uhrVysporiadatUhr.Amount = poumvysporiadat
                        TrebaVysporiadat = TrebaVysporiadat - poumvysporiadat
                    End If
                    uhrVysporiadatUhr.CmAmount = PrepoctyOasis.DajCenuZTuzemskej(uhrVysporiadatUhr.Amount, uhrVysporiadatUhr.Payment.Kurz, eZaokruhlenie.EnumDec2)
                End If
            End If
        Next

        ' Nothing to propose.
        If lPocet = 0 Then Return False

        'upravy natiekaneho vysporiadania
        If pVolatAkoFunkciu Then
            Return True
        End If

        Dim NenuloveUhrady As XPCollectionSun(Of tVysporiadatUhrady) = DajNenuloveVysporiadaneUhrady(uhradyNaVysporiadanie, pFaVysporiadanie.Uow)
        If NenuloveUhrady Is Nothing Then
            Return False
        End If
        ' The date sort applies to the list shown to the user only. Amounts were already allocated
        ' in the earlier list order.
        NenuloveUhrady.Sorting = New SortingCollection(New SortProperty("DatumPovodnejUhrady", DevExpress.Xpo.DB.SortingDirection.Ascending))

        Dim vform As New VysporiadanieUhradPF(pAplikaciaWin, pParentForm, NenuloveUhrady)


        ' BezVizualnychPrvkov writes the records without showing the dialog. Records are then
        ' built from every entry with a non-zero Amount in the full list.
        If BezVizualnychPrvkov OrElse vform.ShowDialog = Windows.Forms.DialogResult.OK Then

            Dim listUnitOfWork As New List(Of UnitOfWorkSun)
            For Each vysporiadanie As tVysporiadatUhrady In uhradyNaVysporiadanie.Where(Function(x) x.Amount <> 0)
                ' Each settlement becomes a payment on the invoice's saldo. It points to the
                ' source payment and copies its currency, rate, account and advance links.
                uch = New tSaldoPol(pFaVysporiadanie.Uow)
                uch.Saldo = pFaVysporiadanie.Saldo
                uch.OidZdroj = pFaVysporiadanie.Oid
                uch.Tabulka = pFaVysporiadanie.GetType.ToString
                uch.RokZdroja = pFaVysporiadanie.AplikaciaDataEcoSun.ROT.AppRok.Rok
                uch.Typ = eSaldoPolTyp.Úhrada
                uch.Datum = vysporiadanie.Datum
                uch.Uhrada = vysporiadanie.Amount
                uch.FormaUhrady = eFormaUhrady.ZauctPreddavku
                uch.DruhDokladu = pFaVysporiadanie.DruhUctDokladu
                uch.CisloDokladu = CType(pFaVysporiadanie, tDokladFS).CisloFa
                uch.Ucet = vysporiadanie.Payment.Saldo.Ucet
                uch.HS = vysporiadanie.Payment.HS
                uch.ZdrojovaUhradaPF = vysporiadanie.Payment
                uch.zPreddavku = vysporiadanie.Payment.Preddavok
                uch.zPredfaktury = True
                uch.PreddavokOid = vysporiadanie.Payment.PreddavokOid
                uch.PreddavokRok = vysporiadanie.Payment.PreddavokRok
                uch.CudziaMena = vysporiadanie.Payment.CudziaMena
                uch.Kurz = vysporiadanie.Payment.Kurz
                uch.Mena = vysporiadanie.Payment.Mena
                uch.CmUhrada = vysporiadanie.CmAmount

                Dim PrvaObjednavkaDF As Object
                ' A non-zero Objednavky.Count is read as True. The first link record is then used
                ' in late-bound form to reach its order.
                If pFaVysporiadanie IsNot Nothing AndAlso CType(pFaVysporiadanie, tDokladFS).Objednavky.Count Then
                    PrvaObjednavkaDF = CType(pFaVysporiadanie, tDokladFS)?.Objednavky(0)
                End If
                ' Under Torvenex the accounting entry is skipped only when the invoice date equals
                ' the first linked order's date and that order's Zdroj is PredchOdober. In every
                ' other case AktualizujKR runs.
                If PrvaObjednavkaDF IsNot Nothing AndAlso pAplikaciaWin.AplikaciaData.SpolocneAppData.Torvenex Then
                    If CObj(CType(pFaVysporiadanie, tDokladFenrevelShop)?.Datum) = PrvaObjednavkaDF?.objednavka?.datum Then
                        'Datum PDF a Datum OBJ su zhodné Preddavok OBJ prevzaty z predchadzajuceho obdobia a bezprostredne preneseny
                        If PrvaObjednavkaDF?.objednavka?.Zdroj <> eZdrojOBJD.PredchOdober Then 'OBJ nie je zalozena z neskontovaneho odberu z predchadzajuceho roka
                            uch.AktualizujKR(True)
                        End If
                    Else
                        'OBJ je z predchadzajuceho roka
                        uch.AktualizujKR(True)
                    End If
                Else
                    uch.AktualizujKR(True)
                End If

                ' The accounting entry, when one exists, carries the invoice number.
                If uch.PolozkaKR IsNot Nothing Then
                    uch.PolozkaKR.CisloDokladu = CType(pFaVysporiadanie, tDokladFS).CisloFa
                End If

                ' An advance document held in a different unit of work is recorded once, so it can
                ' be committed after the invoice.
                If vysporiadanie.Payment.DokladPDF IsNot Nothing Then
                    vysporiadanie.Payment.DokladPDF.SetModified()
                    If vysporiadanie.Payment.DokladPDF.Uow IsNot pFaVysporiadanie.Uow Then
                        If Not listUnitOfWork.Contains(vysporiadanie.Payment.DokladPDF.Uow) Then
                            listUnitOfWork.Add(vysporiadanie.Payment.DokladPDF.Uow)
                        End If
                    End If
                End If
            Next

            ' The invoice is committed first, then every other unit of work collected above.
            pFaVysporiadanie.SaveAndCommit()
            For Each uow As UnitOfWorkSun In listUnitOfWork
                uow.CommitChanges()
            Next


        End If
        Return True
    End Function

    ''' <summary>
    ''' Keeps only entries that still have something usable in either domestic or CM terms. The
    ''' result may be empty but is always a new collection.
    ''' </summary>
    Public Shared Function DajNenuloveVysporiadaneUhrady(ByVal zoznamUhrad As XPCollectionSun(Of tVysporiadatUhrady), ByVal uow As UnitOfWorkEcoSun) As XPCollectionSun(Of tVysporiadatUhrady)
        Dim NenuloveUhrady As New XPCollectionSun(Of tVysporiadatUhrady)(uow, False)
        For Each uhrada In zoznamUhrad.Where(Function(x) x.MoznePouzit <> 0 OrElse x.MoznePouzitCM <> 0)
            NenuloveUhrady.Add(uhrada)
        Next

        Dim KolkoNenulove As Decimal = NenuloveUhrady.Select(Function(u) u).Sum(Function(x) x.Amount)
        If KolkoNenulove = 0 Then
        End If

        Return NenuloveUhrady
    End Function

    ''' <summary>
    ''' For a tDokladVE or tDokladPE collective invoice, collects the order link records of each of
    ''' its delivery notes. Any other type gives an empty collection.
    ''' </summary>
    Public Shared Function DajObjednavkyZberFa(ByVal zbernaFa As tDokladPEVE) As XPCollectionSun
        Dim objednavky As New XPCollectionSun(zbernaFa.Uow, GetType(tDokladOPF2FS), False)
        If TypeOf zbernaFa Is tDokladVE Then
            For Each DLVE In CType(zbernaFa, tDokladVE).ZberneDl
                objednavky.AddRange(CType(DLVE, tDokladVE).Objednavky)
            Next
        ElseIf TypeOf zbernaFa Is tDokladPE Then
            For Each DLPE In CType(zbernaFa, tDokladPE).ZberneDl
                objednavky.AddRange(CType(DLPE, tDokladPE).Objednavky)
            Next
        End If
        Return objednavky
    End Function

#End Region

    ''' <summary>
    ''' Notifies the owner through the callback when the delete button is clicked.
    ''' </summary>
    Private Sub BarButtonItemVymaz_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVymaz.ItemClick
        If FuncZmenaObjednavok IsNot Nothing Then FuncZmenaObjednavok.Invoke()
    End Sub

    ''' <summary>
    ''' The edit form opens the order behind the focused link record, not the link record itself.
    ''' GridFiltr mode makes it view-only. The exact runtime type picks the form: tDokladOVPFD gets
    ''' EditOVPFD, and every other type, subclasses included, gets EditODPFV.
    ''' </summary>
    Public Sub Objednavka_PredEditFormCreate(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre) Handles Me.PredEditFormCreate
        '2. Tu definuje a priraduje objekt
        EDP.EditObject = CType(Me.FocusedObject, tDokladOPF2FS).Objednavka
        EDP.EditMod = If(Me.Rezim = ePanelRezim.GridFiltr, ObneDor.Fw.Win.EditMod.Vizual, ObneDor.Fw.Win.EditMod.Edit)
        If EDP.EditObject.GetType = GetType(tDokladOVPFD) Then
            EditForm = GetType(EditOVPFD)
        Else
            EditForm = GetType(EditODPFV)

        End If

        '3. Potom spusta klasu Upravy dokladu

    End Sub

    ''' <summary>
    ''' In GridFiltr mode, an order carried over from another year (ZdrojRok set) can instead be
    ''' opened in its original year. When the user agrees, nespusti is set to True so the usual edit
    ''' form does not start.
    ''' </summary>
    Public Sub Objednavka_PredEditForm(ByVal EditMod As ObneDor.Fw.Win.EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm
        If Me.Rezim = ePanelRezim.GridFiltr Then
            EditMod = EditMod.Vizual
            Dim objednavka = CType(Me.FocusedObject, tDokladOPF2FS).Objednavka
            If objednavka IsNot Nothing AndAlso EditMod = EditMod.Vizual AndAlso objednavka.ZdrojRok IsNot Nothing Then
                If Yn($"Tento doklad je prevedený z roku {objednavka.ZdrojRok}.", "Chcete upraviť pôvodný doklad?") Then
                    Call SpolFunES.OtvorMinulorocnuObjednavku(objednavka)
                    nespusti = True
                End If
            End If
        Else
            EditMod = EditMod.Edit
        End If

    End Sub

End Class
End Namespace
