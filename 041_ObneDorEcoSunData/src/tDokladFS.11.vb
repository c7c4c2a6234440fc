' Holds the part of a document class that is built on tDoklad and links to order documents
' (tDokladOPF and their items). NaplnOrganizaciu, JePolozkaUrcenaNaImport, VymazObjPolozky and
' OdpojObjPolozky take header data and item rows from orders, and link or unlink them. OnDeleting
' clears the links that other records hold to a document before the base deletion runs. Kopia
' copies a document and rebuilds its pallet links through the CopyXPOHelper that made the copy.
' The ZakaznickaKarta overrides first call the base and then work out the loyalty discount or
' write card movements, using the Celkom, ZakaznickaKartaNarok and ZakaznickaKartaUplatnene values
' the document shares.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering

Partial Public MustInherit Class tDokladFS
    Inherits tDoklad

#Region "Enumeration, Enum..."

#End Region

#Region "Method, Function, Procedure..."

    ''' <summary>
    ''' Copies the customer, addresses, contact data and mail from the given document, and does
    ''' nothing when it is Nothing. With ElneNex set, Osoba is left as it is.
    ''' </summary>
    Private Sub NaplnOrganizaciu(Objednavka As tDoklad)
        If Objednavka IsNot Nothing Then
            Organizacia = Objednavka.Organizacia
            FakturacnaAdresa = Objednavka.FakturacnaAdresa
            AdresaDorucenia = Objednavka.AdresaDorucenia

            ' With ElneNex set, Osoba keeps its current value.
            If Not AplikaciaDataEcoSun.SpolocneAppData.ElneNex Then
                Osoba = Objednavka.Osoba
            End If
            Mobil = Objednavka.Mobil
            DokladMail = Objednavka.DokladMail

            ' VB's And checks both operands. Inside the block, Objednavka.Organizacia must not be
            ' Nothing, because its Partner is read.
            If AplikaciaDataEcoSun.SpolocneAppData.Obrarel And Tpoh = eTpoh.PE Then
                If Objednavka.Organizacia.Partner IsNot Nothing Then
                    '!!!Zámerne - Výrobku robime faktúru na partnera aby sme vedeli urobiť odpočty zo zálohy voči partnerovi a odhlasovanie voči pôvodnej organizácii.
                    Organizacia = Objednavka.Organizacia.Partner
                    ' Organizacia already holds the partner at this point, so the billing address
                    ' taken here is the partner's. The order's own organization is kept in
                    ' Partner.
                    FakturacnaAdresa = Organizacia.FakturacnaAdresa
                    Partner = Objednavka.Organizacia
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' When ZoznamPol is Nothing, every item counts as selected. Otherwise an item is selected only
    ''' if its Oid is in the list, after the filter below.
    ''' </summary>
    Private Function JePolozkaUrcenaNaImport(ZoznamPol As ArrayList, PolObj As tPolOPF) As Boolean
        If ZoznamPol Is Nothing Then
            Return True
        End If

        'ReDataFind - pomocou zoznamu Poloziek vybera polozky do newDL
        If PolObj.PotrebneDodat_mj = 0 And (ExtensionsString.IsEmpty(PolObj.DokladOPF.Vybavena) Or PolObj.DokladOPF.Vybavena = " " Or PolObj.DokladOPF.Vybavena = "-") Then
            If Not PolObj.IbaText Then
                Return False
            End If
        End If

        ' Each ArrayList element is cast to Guid. An element of any other type throws
        ' InvalidCastException.
        For Each i As Guid In ZoznamPol
            If i = PolObj.Oid Then
                Return True
            End If
        Next
        Return False
    End Function

    Public Function ObjUzVybrana(obj As tDokladOPF) As Boolean
        ' Builds the criterion "Objednavka=?" with NameOf, so renaming the property keeps the text
        ' in step. The result is True if any order link in Objednavky already points to obj.
        Return (Objednavky.NajdiObjekt(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tDokladOPF2FS.Objednavka)), obj)) IsNot Nothing)
    End Function

    Public Sub ZmenPoradieRiadkuNaPolozkach()

        ' Runs only for tDokladVE documents with Zalsania switched on and at least one linked
        ' order. Every other document keeps its row order unchanged.
        If TypeOf (Me) Is tDokladVE AndAlso Uow.AplikaciaData.SpolocneAppData.Zalsania AndAlso Objednavky.Count > 0 Then
            For Each itemPolFa As tPolFS In From p As tPolFS In Polozky Where p.DokladOPF IsNot Nothing
                ' Looks up the order row by the Guid stored in PolozkaOPF. The next line assumes
                ' that row is still in the order's Polozky.
                Dim polObj As tPolOPF = (From item As tPolOPF In itemPolFa.DokladOPF.Polozky Where item.Oid = itemPolFa.PolozkaOPF).FirstOrDefault
                ' & joins the values as text, so order 15 with row 3 gives "153". This keeps rows
                ' from different orders grouped and sorted together.
                itemPolFa.iPoradieRiadku = CStr(polObj.DokladOPF.CisloOBJ) & polObj.iPoradieRiadku

                ' The print label uses the order's VS when it has one, as in "VS-3", and otherwise
                ' the order number, as in "15-3".
                If polObj.DokladOPF.VS_OBJ IsNot Nothing Then
                    'úprava kvôli zobrazovaniu čísla objednávky ktorá má VS, alebo ID objednávky ktorá VS nemá, ale zároveň aj poradie riadku k číslu objednávky
                    itemPolFa.PoradieRiadkuNaTlacak = polObj.DokladOPF.VS_OBJ & "-" & polObj.iPoradieRiadku
                Else
                    itemPolFa.PoradieRiadkuNaTlacak = CStr(polObj.DokladOPF.CisloOBJ) & "-" & polObj.iPoradieRiadku
                End If
            Next
        End If
    End Sub

    Public Sub VymazObjPolozky(obj As tDokladOPF)

        ' Collects the rows into a separate collection before deleting. That way Polozky is not
        ' changed while it is being walked.
        Dim filteredCollection As New XPCollectionSun(Of tPolFS)(obj.Uow, False)
        For Each p As tPolFS In Polozky
            If p.DokladOPF Is obj Then
                filteredCollection.Add(p)
            End If
        Next

        Uow.Delete(filteredCollection)
    End Sub

    Protected Overrides Sub OnDeleting()

        ' The unique numbers are released first, before any linked record is touched.
        ClearUniqueCislo()

        ClearUniqueCisloFa()

        ' Undoes the link that the original document holds to this document. This happens only
        ' when Dobropis is set and an original number exists.
        If Dobropis AndAlso CisloPovodnejFANum <> 0 Then
            Dim tPovodnyFA As tDokladFS = PovodnyDoklad
            If tPovodnyFA IsNot Nothing Then
                Dim uowFA As UnitOfWorkEcoSun = tPovodnyFA.Uow

                ' Switched on before the changes below, so they are made with application logic
                ' turned off on the original.
                tPovodnyFA.AplikacnaLogikaVypnuta = True
                tPovodnyFA.CisloDobropisu = 0

                If TypeOf (tPovodnyFA) Is tDokladPEVE Then
                    ' Collective items are re-linked only when the original is a ZbernaFA.
                    If CType(tPovodnyFA, tDokladPEVE).TypZbernehoDokladu = eTypZbernyDoklad.ZbernaFA Then 'vymazavanie dobropisu len zo zbernej FA
                        UpravPolozkyAZberFa(CType(tPovodnyFA, tDokladPEVE))
                    End If
                End If

                ' The original's unit of work is committed only when RokPovoduDobropisu had a
                ' value. Otherwise its changes wait for a later commit.
                If ExtensionsString.IsNotEmpty(RokPovoduDobropisu) Then
                    RokPovoduDobropisu = String.Empty
                    uowFA.CommitChanges()
                End If

            End If
        End If

        If VyrobnyPrikaz IsNot Nothing Then
            VyrobnyPrikaz.SetModified()
        End If

        If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Ellarel Then
            ' Uses a separate unit of work that is committed right away. It clears GeneratorFaOid
            ' on every document that points to this one, whether or not this deletion is later
            ' committed.
            Using UnitOfWork1 As New UnitOfWorkEcoSun(AplikaciaDataEcoSun)
                Dim PrepojeneDodacieListy As New XPCollectionSun(Of tDokladFS)(UnitOfWork1, CriteriaOperator.Parse("GeneratorFaOid = ?", Oid))
                For Each dlJeTo As tDokladFS In PrepojeneDodacieListy
                    dlJeTo.AplikacnaLogikaVypnuta = True
                    dlJeTo.GeneratorFaOid = Nothing
                Next
                UnitOfWork1.CommitChanges()
            End Using
        End If

        ' upraví stav eFakturyPrijima a odstrani odkaz na vymazavany Doklad
        If eFakturaPrijatie IsNot Nothing AndAlso eFakturaPrijatie.Stav = eFakturaStavPrijatia.Naimportovana Then
            eFakturaPrijatie.Stav = eFakturaStavPrijatia.PripravenaNaNaimportovanie
            eFakturaPrijatie.Doklad = Nothing
        End If

        ' The base deletion runs only after all the links above are cleared.
        MyBase.OnDeleting()

        ' The manual posting is removed only when the unit of work does not have Nemazat set.
        If Not Uow.Nemazat Then
            ManualnaKontaciaSluzba.OdstranKontaciu(Me, True)
        End If
    End Sub

    ''' <summary>
    ''' Goes through the rows of the collective document that still carry ProtiOid. It finds each
    ''' counterpart row by Oid, which must exist in this unit of work, and pairs the two rows.
    ''' </summary>
    Private Sub UpravPolozkyAZberFa(lnajdenyDoklad As tDokladPEVE)
        For Each itemPolFa As tPolFS In lnajdenyDoklad.Polozky
            If itemPolFa.ProtiOid <> Guid.Empty Then
                Dim lzbernapolozka As tPolFS = Uow.FindObjectByOid(Of tPolFS)(itemPolFa.ProtiOid, False)
                If lzbernapolozka.DokladFS IsNot Nothing Then
                    lzbernapolozka.AplikacnaLogikaVypnuta = True
                    ' Any counterpart document that is not tDokladPE is cast to tDokladVE, so a
                    ' different type throws InvalidCastException.
                    If TypeOf (lzbernapolozka.DokladFS) Is tDokladPE Then
                        ' A counterpart that already belongs to another collective document is
                        ' skipped. One with no collective document is claimed for this one and
                        ' marked ZbernyDL.
                        If CType(lzbernapolozka.DokladFS, tDokladPE).ZbernaFa Is Nothing OrElse CType(lzbernapolozka.DokladFS, tDokladPE).ZbernaFa Is lnajdenyDoklad Then
                            If CType(lzbernapolozka.DokladFS, tDokladPE).ZbernaFa Is Nothing Then
                                CType(lzbernapolozka.DokladFS, tDokladPE).ZbernaFa = lnajdenyDoklad
                                CType(lzbernapolozka.DokladFS, tDokladPE).TypZbernehoDokladu = eTypZbernyDoklad.ZbernyDL
                            End If
                            UpravPolozkuZberFa(itemPolFa, lzbernapolozka)
                        End If
                    Else
                        If (CType(lzbernapolozka.DokladFS, tDokladVE).ZbernaFa Is Nothing OrElse CType(lzbernapolozka.DokladFS, tDokladVE).ZbernaFa Is lnajdenyDoklad) Then
                            If CType(lzbernapolozka.DokladFS, tDokladVE).ZbernaFa Is Nothing Then
                                CType(lzbernapolozka.DokladFS, tDokladVE).ZbernaFa = lnajdenyDoklad
                                CType(lzbernapolozka.DokladFS, tDokladVE).TypZbernehoDokladu = eTypZbernyDoklad.ZbernyDL
                            End If
                            UpravPolozkuZberFa(itemPolFa, lzbernapolozka)
                        End If
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Links the two rows to each other in both directions. ProtiOid is cleared so the same pair is
    ''' not processed again.
    ''' </summary>
    Private Shared Sub UpravPolozkuZberFa(ByRef itemPolFa As tPolFS, ByRef lzbernapolozka As tPolFS)
        itemPolFa.ZbernaPolozka = lzbernapolozka
        lzbernapolozka.ZbernaPolozka = itemPolFa
        itemPolFa.ProtiOid = Guid.Empty
    End Sub

    ''' <summary>
    ''' Unlike VymazObjPolozky, this keeps the rows and only removes their reference to the order
    ''' and order row.
    ''' </summary>
    Public Sub OdpojObjPolozky(obj As tDokladOPF)
        For Each p As tPolFS In Polozky
            If p.DokladOPF Is obj Then
                p.DokladOPF = Nothing
                p.PolozkaOPF = Guid.Empty
            End If
        Next
    End Sub

    Public Overrides Function ClearReferences(theObject As Object, member As XPMemberInfo) As Object
        ' theObject is typed Object, so KontrolovatReferencie is resolved at run time. Only
        ' tParagon and tDennaUzavierka get their member cleared and reference checking turned off
        ' before the base handling.
        If TypeOf (theObject) Is tParagon OrElse TypeOf (theObject) Is tDennaUzavierka Then
            XPObjectObneDor.ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
        End If
        Return MyBase.ClearReferences(theObject, member)
    End Function

    Public Overrides Sub VyrobUdalost(lUdalostiDokladu As eUdalostZaznamu, lTypUdalostiDokladu As eUdalostZaznamuTyp, pEmaily As String)
        ' The base creates the event, and then the same arguments are written as a document event.
        MyBase.VyrobUdalost(lUdalostiDokladu, lTypUdalostiDokladu, pEmaily)
        MyBase.ZapisUdalostDokladu(lUdalostiDokladu, lTypUdalostiDokladu, pEmaily)
    End Sub

    Public Overrides Sub VyrobUdalost(lUdalostiDokladu As eUdalostZaznamu, lTypUdalostiDokladu As eUdalostZaznamuTyp, pEmaily As String, pPoznamka As String)
        ' This overload follows the same pattern as the one above, and also passes the note.
        MyBase.VyrobUdalost(lUdalostiDokladu, lTypUdalostiDokladu, pEmaily, pPoznamka)
        MyBase.ZapisUdalostDokladu(lUdalostiDokladu, lTypUdalostiDokladu, pEmaily, pPoznamka)
    End Sub

    ''' <summary>
    ''' First resets the print phone strings on the organization and the delivery branch. It then
    ''' stores a "number (name)" text on the contact person's branch, or on the person's
    ''' organization if there is no branch.
    ''' </summary>
    Public Sub NastavTelefonneCislaPreTlac()
        If Organizacia Is Nothing Then Exit Sub
        Organizacia.TelefonneCislaPreTlaczDokladu = ""
        If AdresaDorucenia IsNot Nothing Then
            If AdresaDorucenia?.Prevadzka IsNot Nothing Then
                AdresaDorucenia.Prevadzka.TelefonneCislaPreTlaczDokladu = ""
            End If
        End If
        If Osoba IsNot Nothing Then
            Dim Cislo As String = ""
            ' Uses the person's mobile first, so " 123 " with name N gives "123 (N)". If Mobil
            ' exists but its Cislo is Nothing, the stored text stays empty.
            If Osoba?.Mobil?.Cislo IsNot Nothing Then Cislo = String.Format("{0} ({1})", Osoba.Mobil.Cislo.Trim, Osoba.CeleMenoBezFunkcie)
            If Osoba.Prevadzka IsNot Nothing Then
                Osoba.Prevadzka.TelefonneCislaPreTlaczDokladu = ""
                ' Without a mobile, the stored phone text of the branch is used in its place.
                If Osoba.Mobil Is Nothing Then
                    Cislo = String.Format("{0} ({1})", Osoba.Prevadzka.TelefonneCislaPreTlac, Osoba.CeleMenoBezFunkcie)
                End If
                Osoba.Prevadzka.TelefonneCislaPreTlaczDokladu = Cislo
            ElseIf Osoba.Organizacia IsNot Nothing Then
                Osoba.Organizacia.TelefonneCislaPreTlaczDokladu = ""
                If Osoba.Mobil Is Nothing Then
                    Cislo = String.Format("{0} ({1})", Osoba.Organizacia.TelefonneCislaPreTlac, Osoba.CeleMenoBezFunkcie)
                End If
                Osoba.Organizacia.TelefonneCislaPreTlaczDokladu = Cislo
            End If
        End If
    End Sub

    Public Sub KorekciaDodanychPoloziek()
        ' A nonzero Count converts to True, so the loop runs only when there are limit rows.
        If ListLimitPolozky.Count Then
            For Each item As tLimitOBJPol In ListLimitPolozky
                ' Loads each limited order by its key. It marks the listed row as fully delivered
                ' by copying PotrebneDodat into DodaneKorekcia.
                Dim ObjItemTemp As tDokladODPFV = Uow.GetObjectByKey(Of tDokladODPFV)(item.Hlavicka)
                For Each p As tPolOPF In (From pp As tPolOPF In ObjItemTemp.Polozky Select pp).ToList
                    If p.Oid = item.Polozka Then
                        p.DodaneKorekcia = p.PotrebneDodat
                    End If
                Next
            Next

        End If
    End Sub

    Public Overridable Sub VyradZoSkladu()
        ' VyradenyZoSkladu and DL are always set as opposites.
        VyradenyZoSkladu = True
        DL = False
    End Sub

    Public Overridable Sub ZaradDoSkladu()
        VyradenyZoSkladu = False
        DL = True
    End Sub

    ''' <summary>
    ''' Vracia rovnako ako Kopia(ByVal kopirovatVazbyObalov As Boolean) skoipirovanú FA s tým, že sú zachované vzby medzi obalovými položkami.
    ''' </summary>
    Public Overrides Function Kopia() As XPObjectObneDor
        Return Kopia(True)
    End Function

    ''' <summary>
    ''' Vracia rovnako ako Kopia() skoipirovanú FA s tým, že sú zachované vzby medzi obalovými položkami podľa parametra kopirovatVazbyObalov.
    ''' </summary>
    Public Overloads Function Kopia(ByVal kopirovatVazbyObalov As Boolean) As tDokladFS
        ' Source and target are the same session, so the copy lives beside the original. The
        ' helper is kept so originals can later be matched to their copies.
        Dim copyHelper As New CopyXPOHelper(Session, Session)
        Dim kopiaDokladu As tDokladFS = CType(MyBase.Kopia(copyHelper), tDokladFS)

        ' Pallet links are rebuilt only for tDokladVE and tDokladPE, and only when the caller asks
        ' for it.
        If kopirovatVazbyObalov AndAlso (TypeOf (Me) Is tDokladVE OrElse TypeOf (Me) Is tDokladPE) Then
            ZapamatajVazbyPaletovychObalov(copyHelper, kopiaDokladu)

        End If

        ' The copy gets the current user as its creator for each role it has.
        If kopiaDokladu.FA Then
            kopiaDokladu.VytvorilFA = AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(Uow)
        End If

        If kopiaDokladu.DL Then
            kopiaDokladu.Vytvoril = AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(Uow)
        End If

        If TypeOf (Me) Is tDokladPE Then
            CType(kopiaDokladu, tDokladPE).NedavatDoPrikazu = CType(Me, tDokladPE).NedavatDoPrikazu
        End If

        ' Signed attachments are not carried over. They are deleted from the copy through this
        ' document's unit of work.
        Dim Prilohyvodpisane As List(Of tPrilohaRocna) = (From p As tPrilohaRocna In kopiaDokladu.Prilohy Where p.Podpisana).ToList
        Uow.Delete(Prilohyvodpisane)

        Return kopiaDokladu
    End Function

    Private Sub ZapamatajVazbyPaletovychObalov(copyHelper As CopyXPOHelper, kopiaDokladu As tDokladFS)
        ' Deleted rows are ignored.
        Dim vsetkyPolozkyDokladu As List(Of tPolFS) = (From p As tPolFS In Polozky Where Not p.IsDeleted).ToList()

        ' Maps each row that serves as the pallet of another row in this document to itself. A
        ' key's count is the number of rows that use it as their pallet.
        Dim vsetkyMoznePalety As ILookup(Of tPolFS, tPolFS) = (From p As tPolFS In vsetkyPolozkyDokladu Where p.ObalPolozka?.DokladFS Is Me AndAlso Not p.ObalPolozka.IsDeleted AndAlso TypeOf (p.ObalPolozka.SkladKarta) Is tKartaObal Select p.ObalPolozka).ToLookup(Function(p) p)

        ' pre všetky polozky dokladu
        For Each polozka As tPolFS In vsetkyPolozkyDokladu
            ' zisti (povolene) moze byt len 1 mznozstvo
            Dim mj As tMjPV = polozka.MJPV

            ' Only rows whose unit is a separable packaging unit, with a package set and matching
            ' the row's own unit, get a pallet link.
            If mj IsNot Nothing AndAlso mj.Typ = eTypMJ.ObalOddeliteľný AndAlso mj.Obal IsNot Nothing AndAlso polozka.MJ Is mj.MJ Then

                Dim paleta As tPolFS = polozka.ObalPolozka

                ' The link is copied only if the pallet serves exactly this one row and the row is
                ' not a pallet itself. For example, two rows sharing one pallet give a count of 2,
                ' and no link is copied.
                If paleta IsNot Nothing AndAlso vsetkyMoznePalety(paleta).Count = 1 AndAlso Not vsetkyMoznePalety.Contains(polozka) _
                   AndAlso paleta.Katalog Is mj.Obal Then

                    Dim kopiaPol As tPolFS = TryCast(copyHelper.NajdiKopiu(polozka), tPolFS)
                    Dim kopiaPaletovyObal As tPolFS = TryCast(copyHelper.NajdiKopiu(paleta), tPolFS)

                    ' Both copies must belong to the new document before the link is set.
                    If kopiaPol?.DokladFS Is kopiaDokladu AndAlso kopiaPaletovyObal?.DokladFS Is kopiaDokladu Then
                        kopiaPol.ObalPolozkaZKopie = kopiaPaletovyObal
                    End If
                End If
            End If
        Next polozka
    End Sub

#End Region

#Region "Eshop..."

    Public Overrides Function VratSumaPolozkyPodlaZlavy(pNazovPolozky As String) As Decimal
        ' String.Contains is an ordinal, case-sensitive match, and rows with no name are skipped.
        ' An empty search text matches every named row, and no match gives 0.
        Dim sumPol As Decimal = (From pol In Polozky.OfType(Of tPolFS)().Where(
                Function(pol) pol.Nazov IsNot Nothing _
                          AndAlso pol.Nazov.Contains(pNazovPolozky)
                 ) Select pol).Sum(Function(x) x.CenaDph)
        Return sumPol
    End Function

#End Region

#Region "Zakaznicka karta..."

    Public Overrides Sub ZakaznickaKartaVyhodnotitKumulovanaObratova()
        MyBase.ZakaznickaKartaVyhodnotitKumulovanaObratova()
        ' Apart from the base evaluation, nothing else happens here.
        If Not FA Then
            Exit Sub
        End If
        If ZakaznickaKartaUplatnene <> 0 Then
            Exit Sub
        End If
    End Sub

    Public Overrides Sub ZakaznickaKartaVyhodnotitOkamzitaObratovaPlusKumulovanaObratova()
        MyBase.ZakaznickaKartaVyhodnotitOkamzitaObratovaPlusKumulovanaObratova()
        If Not FA Then
            Exit Sub
        End If
        If ZakaznickaKartaUplatnene <> 0 Then
            Exit Sub
        End If

        ' The discount works only on the total after the document discount. A total of zero or
        ' less leaves the document unchanged.
        Dim CelkomMinuZlavaDokladCelkom As Decimal = Celkom - ZlavaDokladCelkom
        If CelkomMinuZlavaDokladCelkom <= 0 Then
            Exit Sub
        End If
        Dim maxZlavaCislo As Decimal
        Dim zakaznickaKartaTypSkupina As tZakaznickaKartaTypSkupina

        ' First pass: each row whose catalogue group appears in the card type gets that group's
        ' percentage as its own discount. ZakaznickaKarta must not be Nothing.
        For Each pol As tPolFS In Polozky
            If pol.SkladKarta?.Katalog?.KartaSkupina Is Nothing Then
                Continue For
            End If
            zakaznickaKartaTypSkupina = (From sku In ZakaznickaKarta.Typ.Skupiny.OfType(Of tZakaznickaKartaTypSkupina)().Where(
                    Function(sku) sku.SkupinaOid = If(pol.SkladKarta.Katalog.KartaSkupina Is Nothing, Guid.Empty, pol.SkladKarta.Katalog.KartaSkupina.Oid)
                    ) Select sku).FirstOrDefault
            If zakaznickaKartaTypSkupina Is Nothing Then
                Continue For
            End If
            pol.ZlavaIndividPercento = zakaznickaKartaTypSkupina.Percento
        Next

        ' Recalculates so that the totals below include the per-row percentages.
        CType(Me, tDoklad).Prepocet()

        CelkomMinuZlavaDokladCelkom = Celkom - ZlavaDokladCelkom
        ' Second pass: rebuilds the accumulated card amount from scratch. Rows marked NieZlavy are
        ' skipped.
        ZakaznickaKartaKumulovanePolozky = 0

        For Each pol As tPolFS In Polozky
            If pol.SkladKarta?.Katalog?.KartaSkupina Is Nothing Then
                Continue For
            End If
            If pol.SkladKarta.Katalog.NieZlavy Then
                Continue For
            End If
            zakaznickaKartaTypSkupina = (From sku In ZakaznickaKarta.Typ.Skupiny.OfType(Of tZakaznickaKartaTypSkupina)().Where(
                    Function(sku) sku.SkupinaOid = If(pol.SkladKarta.Katalog.KartaSkupina Is Nothing, Guid.Empty, pol.SkladKarta.Katalog.KartaSkupina.Oid)
                    ) Select sku).FirstOrDefault
            If zakaznickaKartaTypSkupina Is Nothing Then
                Continue For
            End If
            ' For each row, subtracts VypocitajZlavuNaCene's result for the group percentage,
            ' rounded to 2 places, from CenaDph, and multiplies by Vydaj.
            ZakaznickaKartaKumulovanePolozky += (pol.CenaDph - PrepoctyOasis.VypocitajZlavuNaCene(pol.CenaDph, zakaznickaKartaTypSkupina.Percento, 2)) * pol.Vydaj
        Next

        If AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaZakaznickeKartyMaxPercUhrady > 0 Then
            ' Limits the discount to a share of the total. For example, a total of 200 at 50
            ' percent gives 100.00.
            maxZlavaCislo = Math.Round((CelkomMinuZlavaDokladCelkom * (AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZlavaZakaznickeKartyMaxPercUhrady / 100)), 2, MidpointRounding.AwayFromZero)

        Else
            maxZlavaCislo = CelkomMinuZlavaDokladCelkom
        End If

        ' Limits it further to the customer's entitlement. For example, 100 with Narok 30 gives
        ' 30.
        If maxZlavaCislo > ZakaznickaKartaNarok Then
            maxZlavaCislo = ZakaznickaKartaNarok
        End If

        If maxZlavaCislo = 0 Then
            Exit Sub
        End If
        ' When no confirmation callback is set, the discount is applied without asking.
        If FuncZakaznickaKartaUplatnenieZlavyOtazka IsNot Nothing Then
            If Not FuncZakaznickaKartaUplatnenieZlavyOtazka(String.Format("Zákazník {0} má nárok na kumulovanú zľavu {1:C2}, uplatniť ju teraz?", ZakaznickaKarta.OsobaOrganizacia, maxZlavaCislo)) Then
                Exit Sub
            End If
        End If
        ZakaznickaKartaUplatnene = maxZlavaCislo
        ' The applied amount becomes discount rows split by VAT rate, and recalculating brings
        ' Celkom up to date.
        ZakaznickaKartaVytvorPolozkyZlavaPodlaSadzbyDPH("Kumulovaná zľava", ZakaznickaKartaUplatnene)
        CType(Me, tDoklad).Prepocet()
    End Sub

    Public Overrides Sub ZakaznickaKartaVyhodnotitKumulovanaBodyDarceky()
        MyBase.ZakaznickaKartaVyhodnotitKumulovanaBodyDarceky()
        ' As with the cumulative turnover case, only the base evaluation takes effect.
        If Not FA Then
            Exit Sub
        End If
        If ZakaznickaKartaUplatnene <> 0 Then
            Exit Sub
        End If
    End Sub

    Public Overrides Sub ZakaznickaKartaGenerovatPohybOkamzitaObratova()
        MyBase.ZakaznickaKartaGenerovatPohybOkamzitaObratova()
        ' The whole total is recorded as both movement values.
        ZakaznickaKartaPohybZapis(Celkom, Celkom)
    End Sub

    Public Overrides Sub ZakaznickaKartaGenerovatPohybKumulovanaObratova()
        MyBase.ZakaznickaKartaGenerovatPohybKumulovanaObratova()
        Dim zakaznickaKartaObrat As Decimal
        If ZakaznickaKartaNarok <> 0 AndAlso ZakaznickaKartaUplatnene <> 0 Then
            ' When an entitlement was redeemed, a negative movement comes first, computed by the
            ' card's coefficient from turnover, entitlement and redeemed amount.
            zakaznickaKartaObrat = -1 * tZakaznickaKarta.VratZakaznickaKartaKoeficient(ZakaznickaKartaObrat, ZakaznickaKartaNarok, ZakaznickaKartaUplatnene)
            ZakaznickaKartaPohybZapis(zakaznickaKartaObrat, zakaznickaKartaObrat)
        End If
        ' The redeemed amount is added back, so Celkom 90 with 10 redeemed records 100.
        ZakaznickaKartaPohybZapis(Celkom + ZakaznickaKartaUplatnene, Celkom + ZakaznickaKartaUplatnene)
    End Sub

    Public Overrides Sub ZakaznickaKartaGenerovatPohybOkamzitaObratovaPlusKumulovanaObratova()
        MyBase.ZakaznickaKartaGenerovatPohybOkamzitaObratovaPlusKumulovanaObratova()
        If ZakaznickaKartaUplatnene <> 0 Then
            ' A redeemed amount is written as a negative movement, with 0 as the second value.
            ZakaznickaKartaPohybZapis(-ZakaznickaKartaUplatnene, 0)
        End If
        ' The first value is the accumulated row amount and the second is the total plus the
        ' redeemed amount.
        ZakaznickaKartaPohybZapis(ZakaznickaKartaKumulovanePolozky, Celkom + ZakaznickaKartaUplatnene)
    End Sub

    Public Overrides Sub ZakaznickaKartaGenerovatPohybKumulovanaBodyDarceky()
        MyBase.ZakaznickaKartaGenerovatPohybKumulovanaBodyDarceky()
        If ZakaznickaKartaUplatnene <> 0 Then
            ZakaznickaKartaPohybZapis(-ZakaznickaKartaUplatnene, 0)
        End If
        ' Only whole units count for the first value, so 123.75 gives 123, while the full total
        ' goes into the second value.
        ZakaznickaKartaPohybZapis(Math.Floor(Celkom), Celkom)
    End Sub

#End Region

End Class
