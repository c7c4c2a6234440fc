' Turns a list of loan entries into the lines of a loan invoice, fills in the invoice header, and
' handles the form's setup and teardown. MainInit creates the units of work and loads or creates
' the current user's parameter object, whose dates NovyDokladZapozicky copies onto each new
' invoice. NovyDokladZapozicky builds the header and its CenyNaKarte price context, which
' PridajPolozkyDokladuZapozicky reads when it adds lines. GetNovyVygFADoklad counts and logs each
' generated invoice. Closing the form commits the parameter unit of work.
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Win
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.SelneRix.Data.Fenrevel
Imports ObneDor.SelneRix.Win.Pu
Imports Elcomm
Imports DevExpress.Spreadsheet
Imports ObneDor.SelneRix.Data.Enums
Imports DevExpress.XtraDialogs
Imports AplikaciaDataSelnerix = ObneDor.SelneRix.Data.AplikaciaDataSelneRix

Namespace EcoSun.Win.Fenrevel
    Partial Public Class FormVypocetZapozicek
        Inherits bXtraForm









        ''' <summary>
        ''' Reads doklad.CenyNaKarte, so the document must already have a price context, as
        ''' NovyDokladZapozicky sets up. Each line's quantity is pieces times days. For example, 3
        ''' pieces for 10 days gives Vydaj 30.
        ''' </summary>
        Private Shared Sub PridajPolozkyDokladuZapozicky(ByVal doklad As tDokladVE, ByVal podklady As List(Of tKartaStavPripad.tGenerovanieZapozicky), ByVal samostatnyDoklad As Boolean)
            Dim uow = doklad.Uow

            Dim lSpolocneAppData = uow.AplikaciaDataSelneRix.SpolocneAppData

            ' The primary order is warehouse number, then catalog number.
            Dim podkopriprav = From x As tKartaStavPripad.tGenerovanieZapozicky In podklady Order By x.KartaStavPripad.Karta.Sklad.Cislo, x.KartaStavPripad.Karta.Katalog.Cislo

            ' Under Welsalio, the card Oid and the percentage are added to the sort. Two entries
            ' for one card with different percentages then stay apart rather than interleave.
            If lSpolocneAppData.Welsalio Then podkopriprav = podkopriprav.ThenBy(Function(x) x.KartaStavPripad.Karta.Oid).ThenBy(Function(x) x.Percento)

            Dim lPolPredosla As tPolFS = Nothing
            ' Loans merge into the previous line only when they sit next to it, so this sort must
            ' keep entries for the same card (and, under Welsalio, the same percentage) adjacent,
            ' ordered by start date.
            For Each lprip In podkopriprav.ThenBy(Function(x) x.OdDatum)
                Dim lSkladKartaOid = lprip.KartaStavPripad.Karta.Oid
                ' Under Welsalio each loan entry carries its own percentage; otherwise the card
                ' state's TagNum1 is used.
                Dim nasledujucaPercento As Decimal = If(lSpolocneAppData.Welsalio, lprip.Percento, lprip.KartaStavPripad.TagNum1)
                ' A loan for the same card as the previous line adds to it instead of opening a
                ' new line; under Welsalio the percentage must match as well.
                If lPolPredosla IsNot Nothing AndAlso lPolPredosla.SkladKarta.Oid = lSkladKartaOid AndAlso (Not lSpolocneAppData.Welsalio OrElse lPolPredosla.TagNum1 = nasledujucaPercento) Then
                    With lPolPredosla
                        ' Continuing the example, a further entry of 2 pieces for 5 days on the
                        ' same card raises Vydaj from 30 to 40, and the unit quantity follows.
                        .Vydaj += lprip.Kusy * lprip.PocetDni
                        .Vydaj_mj = .Vydaj
                    End With
                    ' True marks the entry as appended to an existing line. A new line's first
                    ' entry passes False below.
                    DajTextZapozickyDoPoznamky(lPolPredosla, lprip, True)
                Else
                    Dim itemfp = New tPolFS(uow) With {.DokladFS = doklad}
                    Dim itemfp2 = itemfp
                    ' The line joins the document's Polozky before its card is set.
                    doklad.Polozky.Add(itemfp2)

                    itemfp2.SkladKarta = uow.GetObjectByKey(Of tKarta)(lSkladKartaOid)
                    ' The price context switches to the warehouse of each new line's card, so the
                    ' valid-price lookup further down resolves against that warehouse.
                    doklad.CenyNaKarte.OidSkladu = itemfp2.SkladKarta.Sklad.Oid
                    doklad.CenyNaKarte.SkladNeviazany = itemfp2.SkladKarta.Sklad.Neviazany

                    ' For a standalone document, it is flagged as neither delivery note nor
                    ' invoice and as removed from stock. Its number is recomputed each time a new
                    ' line is opened, and the line is text only.
                    If samostatnyDoklad Then
                        doklad.DL = False
                        doklad.FA = False
                        doklad.VyradenyZoSkladu = True
                        doklad.Cislo = doklad.NajdiMaxCisloDokladu("Cislo", "Datum", 10)
                        itemfp2.IbaText = True
                    End If
                    itemfp2.Vydaj = lprip.Kusy * lprip.PocetDni
                    itemfp2.Vydaj_mj = itemfp2.Vydaj
                    itemfp2.MJ = itemfp2.SkladKarta.Katalog.MJ
                    itemfp2.Zapozicka = Not samostatnyDoklad

                    If lSpolocneAppData.Welsalio Then
                        itemfp2.TagNum1 = nasledujucaPercento
                    End If
                    If lSpolocneAppData.Welsalio OrElse lSpolocneAppData.Bratetra Then
                        ' Monthly price scaled to a day and by a percentage. For a card price of
                        ' 600 and 15, 600 / 30 = 20, then 20 / 100 × 15 = 3.
                        itemfp2.CenaBezDph = lprip.KartaStavPripad.CenaBezDPH / 30 / 100 * nasledujucaPercento
                    ElseIf lSpolocneAppData.Welbenex Then
                        ' Welbenex takes the card's current valid price without a percentage. When
                        ' none of the three flags is set, the price is left unset here.
                        itemfp2.CenaBezDph = doklad.CenyNaKarte.DajPlatnuCenuBez(itemfp2.SkladKarta) / 30
                    End If
                    itemfp2.Zapozicka = True
                    DajTextZapozickyDoPoznamky(itemfp2, lprip, False)
                    lPolPredosla = itemfp2
                    ' Runs once per newly opened line, not for merged entries.
                    DirectCast(doklad, tDoklad).NacitajPriradeneho(doklad)
                End If
            Next

            ' v zozname polozok budu text zapozicky ktory som si vyppocital, ulozime si ho ako poznamku:
            For Each lpol As tPolFS In DirectCast(doklad, tDokladFS).Polozky
                ' The loop runs over every line in the document, including any that were present
                ' before this call. Each plain-text note built by DajTextZapozickyDoPoznamky is
                ' converted to RTF.
                lpol.Poznamka = Text2Rtf(lpol.PoznamkaText)
            Next
        End Sub

        ''' <summary>
        ''' The new document is handed back through the ByRef FaktZap. CenovaHladina and
        ''' otGenZberParametre must already be set, the latter by MainInit.
        ''' </summary>
        Private Sub NovyDokladZapozicky(ByVal uowDoklady As UnitOfWorkSelneRix, lltypdokl As tDokladTyp, ldatumdokladu As Date, oPripad As tPripad, ByRef FaktZap As tDokladVE, ByVal ObdobieZapozicky As String)
            FaktZap = New tDokladVE(uowDoklady)
            FaktZap.CenyNaKarte = New CenyNaKarte
            FaktZap.DocasnaCenovaHladina = CenovaHladina
            FaktZap.DL = False
            FaktZap.FA = True
            FaktZap.Organizacia = oPripad.Organizacia

            FaktZap.CenyNaKarte.PotlacitNastavenieGridu = True
            FaktZap.CenyNaKarte.NechcemCennik = True
            ' The organization's invoice account is used if it can be found. Otherwise the own
            ' organization's main account is the fallback.
            FaktZap.VlastnyBU = uowDoklady.FindObjectByOid(Of tBankovyUcet)(FaktZap.Organizacia.UcetNaDoklady, False)
            If FaktZap.VlastnyBU Is Nothing Then
                FaktZap.VlastnyBU = Uow.AplikaciaData.Nastavenia.VlastnaOrganizaciaFromUnit(uowDoklady).HlavnyUcet
            End If

            FaktZap.VlastneICDPH = Uow.AplikaciaData.Nastavenia.VlastnaOrganizaciaFromUnit(uowDoklady).ICDPH
            ' The customer's VAT ID is copied only when the document has none yet.
            If String.IsNullOrEmpty(FaktZap.ICDPH) Then FaktZap.ICDPH = FaktZap.Organizacia.ICDPH


            ' The case's HS is carried over only under Welbenex.
            If uowDoklady.AplikaciaDataSelneRix.SpolocneAppData.Welbenex AndAlso oPripad IsNot Nothing AndAlso oPripad.HS IsNot Nothing Then
                FaktZap.HS = oPripad.HS
            End If

            FaktZap.FakturacnaAdresa = oPripad.Organizacia.FakturacnaAdresa
            FaktZap.Zakazka = oPripad
            FaktZap.Typ = lltypdokl
            FaktZap.Datum = ldatumdokladu
            FaktZap.DatumDanPln = otGenZberParametre.DatumDP
            FaktZap.DatumV = otGenZberParametre.DatumV
            FaktZap.ObdobieZapozicky = ObdobieZapozicky

            ' After the type, date and organization are set, JeZapozicka is flagged and the card
            ' prices are initialised.
            FaktZap.JeZapozicka = True

            FaktZap.NastavCenyNaKarte()
        End Sub

        Private Sub GenZberneFA_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
            ' Detaches the progress handler so the closed form no longer receives progress
            ' updates.
            RemoveHandler Priebeh, AddressOf ObneDor.Fw.Win.AplikaciaWin.AktualizujProgress
            If lInfoList IsNot Nothing Then
                lInfoList.CloseWindow()
                lInfoList = Nothing
            End If
            ' Persists whatever the user changed in the parameter object.
            EditParamUow.CommitChanges()
        End Sub

        Private Sub GetNovyVygFADoklad(itemprip As tPripad, itemfa As tDokladVE)
            ' Both counters rise together, one case per invoice, and their values number the
            ' logged row.
            PocetZakaz += 1
            PocetFA += 1

            PridajRiadok(String.Format(" Zákazka: [{0}] popis: {1}", PocetZakaz.ToString, itemprip.CisloPopis), String.Format(" Faktúra: {0} číslo: {1} odberateľ: {2} - {3} ", PocetFA.ToString, itemfa.CisloFa, itemfa.Organizacia.Nazov, itemfa.Organizacia.ICO), EnumObrazok.UspesneCerveny)
        End Sub

        Private Sub InicializaciaData()
            ' The grid list holds loan entries in the main unit of work and is shown read-only
            ' with double-click actions disabled.
            Zoznam = New XPCollectionSun(Of tKartaStavPripad.tGenerovanieZapozicky)(Uow, False)
            UPanelGridZoznam.ZobrazitBarNadpis = False
            UPanelGridZoznam.SchovajToolbar(False)
            UPanelGridZoznam.ZakazEdit = True
            UPanelGridZoznam.NechcemNovyDvojklik = True
            UPanelGridZoznam.NieBaseGridDvojklik = True
            UPanelGridZoznam.InitAsParent(Zoznam, Nothing, AplikaciaWin, False, False, Nothing)
        End Sub

        Private Sub MainInit(lAplikaciaWin As AplikaciaWinSelneRix)
            AWE = lAplikaciaWin
            ADE = AWE.AplikaciaDataSelneRix
            Uow = New UnitOfWorkSelneRix(ADE)
            JeGridPanel = True

            EditParamUow = New UnitOfWorkSelneRix(ADE)

            Dim lUlogin = AplikaciaData.AktualnyUzivatelFromUnit(EditParamUow)
            ' Parameters are stored per user. The collection is filtered to the logged-in user in
            ' its own unit of work, so they commit independently of the documents.
            EditCollection = New XPCollectionSun(EditParamUow, GetType(tGenZapPar), CriteriaOperator.Parse("UzivatelPar = ?", lUlogin))

            ' The first matching record is used. If none exists, a new one with a fresh Guid is
            ' created for this user and added to the collection.
            If EditCollection.Count > 0 Then otGenZberParametre = DirectCast(EditCollection(0), tGenZapPar)
            If otGenZberParametre Is Nothing Then
                otGenZberParametre = New tGenZapPar(EditParamUow)
                otGenZberParametre.Oid = Guid.NewGuid
                otGenZberParametre.UzivatelPar = lUlogin
                EditCollection.Add(otGenZberParametre)
            End If

            EditObject = otGenZberParametre

            ' The price-level combo is filled from the enum, then trimmed by the Oasis setting and
            ' five explicitly removed levels.
            SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditCena, GetType(eCenoveHladiny), String.Empty, Nothing, False)
            parOasis.odstranNePouzivaneCeny(BImageComboBoxEditCena, ADE.Nastavenia.GlobalOasis)
            BImageComboBoxEditCena.OdstranItem(eCenoveHladiny.Oasis_CenaShop)
            BImageComboBoxEditCena.OdstranItem(eCenoveHladiny.Cena)
            BImageComboBoxEditCena.OdstranItem(eCenoveHladiny.Cena_8)
            BImageComboBoxEditCena.OdstranItem(eCenoveHladiny.Zakladna_bez_DPH_nepouziva_sa)
            BImageComboBoxEditCena.OdstranItem(eCenoveHladiny.Nákupná_cena)
        End Sub

    End Class

End Namespace
