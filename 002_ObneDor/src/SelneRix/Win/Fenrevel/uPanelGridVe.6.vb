' Adds toolbar actions to the uPanelGridVe grid panel that change documents in bulk. One action
' copies a selected document into a zero-VAT CZK document for the organization whose ICO is
' configured as IcoPelvinoCZ, and links the two both ways through GeneratorFaOid. Other actions
' check parcel and e-shop order statuses through DpdWorkflow, move the dates of type 202
' documents, turn marked documents into invoices and clear carrier "sent" flags. The invoice,
' check and cancel actions run only when the Baz flag of the shared app data is set. Handlers
' either commit through the panel's Uow or open their own UnitOfWorkSelneRix, and then refresh the
' grid.
Imports ObneDor.SelneRix.Win.Fenrevel
Imports ObneDor.SelneRix.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Runtime.CompilerServices
Imports ObneDor.SelneRix.Data.Fenrevel
Imports ObneDor.SelneRix.Win.Pu
Imports ObneDor.SelneRix.Data.Pu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraBars
Imports DevExpress.XtraRichEdit.Export.Rtf
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid
Imports ObneDor.Fw.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.SelneRix.Services
Imports ObneDor.SelneRix.Win.Interfaces
Imports DevExpress.Printing
Imports DevExpress.XtraPrinting
Imports ObneDor.SelneRix.Data.Interfaces
Imports TaxisDrvAPI
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Pdf

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridVe
    Inherits ObneDor.Fw.Win.uPanelGrid

    ''' <summary>
    ''' Builds the CZ document only while the source's GeneratorFaOid is empty, so a second call on
    ''' the same source warns and returns Nothing instead of creating a duplicate. The new document
    ''' is committed here, but the back-link written onto VybranyDoklad is not, so the caller has to
    ''' commit it.
    ''' </summary>
    Private Function GenerujDokladPelvinoCZ(ByRef VybranyDoklad As tDokladVE) As tDokladVE

        Dim u As New UnitOfWorkSelneRix(oAplikaciaWin.AplikaciaData)
        Dim dlPelvino As New tDokladVE(u)
        dlPelvino = Nothing

        Dim icoPelvino = CType(oAplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalOasis.IcoPelvinoCZ
        If ExtensionsGuid.IsEmpty(VybranyDoklad.GeneratorFaOid) Then

            ' All later edits apply to the copy from Kopia; the source document only receives the
            ' two back-link values at the end.
            dlPelvino = VybranyDoklad.Kopia

            ' The organization is found in Me.Uow by its ICO; if none matches, the method warns
            ' and returns Nothing before any commit.
            dlPelvino.Organizacia = Me.Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tOrganizacia.ICO)), icoPelvino))
            If dlPelvino.Organizacia Is Nothing Then
                Info.Vystraha("Organizácia pre Pelvino CZ nie je vytvorená.")
                Return Nothing
            End If

            ' The type is taken from ProtiTypCP_Fa of the panel's edited document type, not from
            ' the source document's type.
            dlPelvino.Typ = EditDoklad.Typ.ProtiTypCP_Fa

            dlPelvino.FA = True

            ' Both the billing and the delivery address come from the organization's billing
            ' address.
            dlPelvino.FakturacnaAdresa = dlPelvino.Organizacia.FakturacnaAdresa
            dlPelvino.AdresaDorucenia = dlPelvino.Organizacia.FakturacnaAdresa

            ' The exchange rate is taken for the copy's own Datum, so the CZK conversion of the
            ' item prices below uses that day's rate.
            dlPelvino.Mena = Me.Uow.FindObject(Of tMena)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tMena.KodMeny)), "CZK"))
            dlPelvino.Kurz = dlPelvino.Mena.DajKurzPreDatum(dlPelvino.Datum)

            dlPelvino.GeneratorFaOid = VybranyDoklad.Oid

            'ak VD nie je proti faktúre, tak to znamená, že VD je zápozička z ERP a obdobie zápož.
            'berieme z faktúry, ktorá bola navrhnutá v ERP

            dlPelvino.VlastnyBU = dlPelvino.Organizacia.HlavnyUcet
            dlPelvino.OrganizaciaNazov = dlPelvino.Organizacia.Nazov
            dlPelvino.ICDPH = dlPelvino.Organizacia.ICDPH

            'tuto zmenu treba robit ešte pred vytvorením položiek na DLT
            dlPelvino.ZaradDoSkladu()

            ' The lending period refers to the source by its invoice number when the source is
            ' already an invoice (FA), and otherwise by its document number.
            If VybranyDoklad.FA Then
                dlPelvino.ObdobieZapozicky = VybranyDoklad.CisloFa
            Else
                dlPelvino.ObdobieZapozicky = VybranyDoklad.Cislo
            End If

            Dim koef = CType(oAplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalOasis.KoeficientCZ

            For Each pVD As tPolFS In dlPelvino.Polozky

                ' Every item gets the VAT rate whose Percento is 0, whatever rate it had on the
                ' source.
                pVD.DphSadzba = Me.Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse("Percento=?", 0))

                'nastavenie DPH plnenia
                If Not dlPelvino?.Typ?.DphPlnenieNulova?.PlnenieDph Is Nothing Then
                    Dim plnenie = Me.Uow.FindObject(Of tDphPlnenie)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tDphPlnenie.Oid)), dlPelvino.Typ.DphPlnenieNulova.PlnenieDph.Oid))
                    If Not plnenie Is Nothing Then
                        pVD.DphPlnenie = plnenie
                    End If
                End If

                'priemerná cena bez DPH * koeficient

                pVD.CenaBezDph = pVD.PriemernaCena * koef
                ' For example, PriemernaCena 10 with KoeficientCZ 1.2 gives CenaBezDph 12, which
                ' is then converted with the copy's Kurz and the item's rounding setting into the
                ' CZK price.
                pVD.CmCenaBezDph = PrepoctyOasis.DajCenuZTuzemskej(pVD.CenaBezDph, dlPelvino.Kurz, pVD.ZaokruhlenieCMpriPrepocte)

                ' Scanned quantity starts at zero on the new document.
                pVD.MnozstvoScan = 0
            Next
            ' The copy is committed first, and then its Oid and CisloFa are written onto the
            ' source.
            dlPelvino.SaveAndCommit()

            VybranyDoklad.GeneratorFaOid = dlPelvino.Oid
            VybranyDoklad.ObdobieZapozicky = dlPelvino.CisloFa

        Else
            Info.Vystraha("Doklad pre Pelvino CZ je už vytvorený.")
            Return Nothing
        End If

        Return dlPelvino

    End Function
    ''' <summary>
    ''' Shows a wait screen, runs the parcel delivery check and passes its result list to
    ''' DpdWorkflow with a PDF service bound to this panel. When Miverio is set, it also checks
    ''' e-shop orders, using the PDF service for tDokladODPFV. The wait screen is hidden after the
    ''' logger is disposed.
    ''' </summary>
    Private Sub OnNacitanieStavuBalikovItemClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNacitanieStavuBalikov.ItemClick
        SpolFun.WaitForStartApp(True, "Kontrola doručenia stavu balíkov.", "ČP")
        Dim l As AplikaciaDataSelnerix = CType(Me.oAplikaciaWin.AplikaciaData, AplikaciaDataSelnerix)
        Using _logger = Logger.GetLogger(l, "DpdLogSubor")
            Dim _list = l.KontrolaDoruceniaBalika(_logger)
            DpdWorkflow.SpracujDoklady(l, _logger, New SelneRixPdfService(Me), _list)
            'Kontrola stavu balíkov

            'dáme podmienku, aby sme zamedzili chybe ak vypásaja API a balíky visia v PPL

            If l.SpolocneAppData.Miverio Then
                Dim list2 = l.KontrolaPrijatiaObjednavkyEshop(_logger)
                Dim _pdfService = New SelneRixServices()

                ' The e-shop order check runs only when Miverio is set, and it uses the PDF
                ' service for tDokladODPFV.
                DpdWorkflow.SpracujDoklady(l, _logger, _pdfService.DajEcoSunPdfService(oAplikaciaWin, GetType(tDokladODPFV)), list2)
            End If

        End Using
        SpolFun.WaitForStartApp(False, "PS", "ČP")
    End Sub

    Private Sub BarButtonItemZmenaDatumovNaType202_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZmenaDatumovNaType202.ItemClick
        ZmenaDatumovNaType202()
    End Sub

    ''' <summary>
    ''' Asks for three dates. The first two bound the document dates to select, and the third
    ''' becomes the new Datum, DatumDanPln, DatumV and DatumSplatnosti of each selected document.
    ''' </summary>
    Friend Sub ZmenaDatumovNaType202(Optional ByVal predfiltrovanyZoznam As List(Of tDokladVE) = Nothing, Optional ByVal uowPoslane As UnitOfWorkSun = Nothing)
        Dim dtOd = Date.Now
        Dim dtDo = Date.Now
        Dim dtSplatnost = Date.Now
        If Info.ZadajTriDatumy("Zadajte dátumy", "Zmena dátumov na type 202 bez paragónu.", dtOd, dtDo, dtSplatnost) Then
            ' All three dates must share one year; for example, 2024-01-01, 2024-01-31 and
            ' 2025-01-05 are rejected.
            If Not (dtOd.Year = dtDo.Year AndAlso dtOd.Year = dtSplatnost.Year) Then
                Info.Vystraha("Dátumy nemožu byť z rozdielnych rokov.")
                Return
            End If
            Dim vybranySubor As List(Of tDokladVE)
            ' Without a list, the query takes the panel's documents in the range whose type code
            ' starts with "202" and whose CisloFa is 0. A list passed in is filtered by date only.
            If predfiltrovanyZoznam Is Nothing Then
                Dim query As New XPQuery(Of tDokladVE)(Me.Uow)
                vybranySubor = (From doklad As tDokladVE In query Where
                                  doklad.Datum.Date >= dtOd.Date And doklad.Datum.Date <= dtDo.Date And
                                  doklad.Typ.Kod.StartsWith("202") And doklad.CisloFa = 0).ToList
            Else
                vybranySubor = predfiltrovanyZoznam.Where(Function(z) z.Datum.Date >= dtOd AndAlso z.Datum.Date <= dtDo).ToList
            End If

            For Each doklad As tDokladVE In vybranySubor
                ' Only the first receipt is checked; a document whose first receipt has Stav "U"
                ' keeps its dates.
                If doklad.Paragony.Count > 0 Then
                    Dim paragon As tParagon = DirectCast(doklad.Paragony(0), tParagon)
                    If paragon.Stav = "U"c Then
                        Continue For
                    End If
                End If

                doklad.Datum = dtSplatnost
                doklad.DatumDanPln = dtSplatnost
                doklad.DatumV = dtSplatnost
                doklad.DatumSplatnosti = dtSplatnost

            Next
            ' Commits through the panel's Uow when it exists, and otherwise through the unit of
            ' work passed in.
            If Uow Is Nothing Then
                uowPoslane.CommitChanges()
            Else
                Uow.CommitChanges()
            End If
            ' The count shown is the size of the selected set, including documents skipped because
            ' of their receipt.
            Info.Oznam("Zmena dátumov dokončená (" & vybranySubor.Count & " dokladov)")
        End If
    End Sub

    Private Sub BarButtonItemExportPohodaSadzby_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemExportPohodaSadzby.ItemClick
        ExportPohodaSadzby()
    End Sub

    Private Sub BarButtonItemEDITXT6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemEDITXT6.ItemClick
        ExportTXTD(6, False)
    End Sub

    Private Sub BarButtonItemTXT7_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemTXT7.ItemClick
        ExportTXTT(7, False)
    End Sub

    Private Sub OnPocetBalikovPacketaItemClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPocetBalikovPacketa.ItemClick
        NastavPocetBalikov(False)
    End Sub

    Private Sub OnObjednavkaPrepravyPacketaItemClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemObjednavkaPrepravyPacketa.ItemClick
        PacketaExportObjednavok()
    End Sub

    Private Sub OnNacitanieStavuBalikovPacketaItemClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNacitanieStavuBalikovPacketa.ItemClick
        PacketNacitanieStavuBalikov()
    End Sub

    Private Sub BarButtonItemKontrolaDL_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemKontrolaDL.ItemClick
        KontrolaDLBaz()
    End Sub

    ''' <summary>
    ''' Opens the GridKontrolaVE check dialog modally, disposes it and refreshes the grid; it does
    ''' nothing unless Baz is set.
    ''' </summary>
    Private Sub KontrolaDLBaz()
        Dim pl As SpolocneAppData = ADE.SpolocneAppDataSelneRix
        If pl.Baz Then
            Dim grid As New ObneDor.SelneRix.Win.Fenrevel.GridKontrolaVE(Me.oAplikaciaWin, Me.EditDoklad)
            grid.ShowDialog()
            grid.Dispose()
            RefreshGrid()
        End If
    End Sub

    Private Sub BarButtonItemKrosOmegaT00Txt_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemKrosOmegaT00Txt.ItemClick
        Dim krosom = New ExportKrosOmegaFV(Me)
        ' The same export class serves both buttons; only the "EUD" or "FAK" argument passed to
        ' Spust differs.
        krosom.Spust("EUD")
    End Sub

    Private Sub BarButtonItemKrosOmegaT01Txt_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemKrosOmegaT01Txt.ItemClick
        Dim krosom = New ExportKrosOmegaFV(Me)
        krosom.Spust("FAK")
    End Sub

    Private Sub BarButtonItemSdsObjednavkaPrepravyAPI_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSdsObjednavkaPrepravyAPI.ItemClick
        SdsExportObjednavok()
    End Sub

    Private Sub BarButtonItemSdsNacitanieStavuBalikovAPI_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSdsNacitanieStavuBalikovAPI.ItemClick
        SdsNacitanieStavuBalikov()
    End Sub


    Private Sub BarButtonItemGenerovatFA_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGenerovatFA.ItemClick
        GenerujFa()
    End Sub

    ''' <summary>
    ''' Turns marked documents into invoices. A document qualifies only if it is not yet an invoice,
    ''' has orders, satisfies ZaplatenePFPlusMinus and has EmailExp1 = Uhradena.
    ''' </summary>
    Private Sub GenerujFa()
        Dim pl As SpolocneAppData = ADE.SpolocneAppDataSelneRix
        If pl.Baz Then


            Dim dtSplatnost As Date
            Dim datumVystavenia As Date
            Dim ger As New Fw.Win.GenerovanieFaktur(Me.oAplikaciaWin, Me.ParentForm)


            ' If Oznacene returns Nothing, lDoklady is Nothing, the comparison on the next line
            ' yields Nothing and the "none qualify" message is shown.
            Dim lDoklady = ger.Oznacene(Me, dtSplatnost, datumVystavenia)?.Cast(Of tDokladVE)()?.Where(
                            Function(dl) Not dl.FA AndAlso
                                  dl.Objednavky.Count > 0 AndAlso
                                  dl.ZaplatenePFPlusMinus AndAlso
                                  dl.EmailExp1 = eEmailExp1.Uhradena)?.ToList

            If lDoklady?.Count > 0 Then
                Info.ListInicializacia("Generovanie FV", "Priebeh spracovania:",, Int32.MinValue, Int32.MaxValue)
                Info.OknoList.StartPosition = FormStartPosition.CenterScreen
                Info.OknoList.ShowInTaskbar = True
                Info.ListShow(True)
                Application.DoEvents()
                ' Each document is reloaded by Oid into a separate unit of work, so edits and
                ' commits stay out of the panel's Uow; the grid is refreshed afterwards.
                Using l As UnitOfWorkSelneRix = New UnitOfWorkSelneRix(Me.oAplikaciaData)
                    Try
                        Dim datumSplatnosti As Date
                        For Each doklad As tDokladVE In lDoklady
                            Dim x = l.GetObjectByKey(Of tDokladVE)(doklad.Oid)
                            If x Is Nothing Then
                                Info.ListRiadokPridat(ErrorType.Critical, $"Doklad s OID {doklad.Oid} nebol nájdený")
                            Else

                                'odporucam z rovnakého dôvodu ak je rok DL < PF
                                If x.Datum.Year = 2024 AndAlso x.DatumPoslednejUhradyNaPF.Year = 2025 Then
                                    Info.ListRiadokPridat(ErrorType.Critical, $"Z DL {x.Cislo} nie je možné generovať FA - DL je z 2024 a PF bola uhradená v 2025")
                                    Continue For
                                End If

                                ' The tax and document date is the last PF payment date, or Now
                                ' when that is empty, raised to the issue date if its year is
                                ' earlier. For example, a payment on 2024-12-20 with an issue date
                                ' of 2025-01-10 gives 2025-01-10.
                                datumSplatnosti = If(IsDBNull(x.DatumPoslednejUhradyNaPF) OrElse x.DatumPoslednejUhradyNaPF.IsEmpty, Now, x.DatumPoslednejUhradyNaPF)
                                If datumSplatnosti.Year < datumVystavenia.Year Then
                                    datumSplatnosti = datumVystavenia
                                End If
                                ' FA = True plus EmailExp1 = FaVytvorena stops the document from
                                ' passing the selection filter again.
                                x.FA = True
                                x.DatumV = datumVystavenia
                                x.DatumDanPln = datumSplatnosti
                                x.Datum = datumSplatnosti
                                x.EmailExp1 = eEmailExp1.FaVytvorena

                                'aktualizacia pd platnych na pau
                                x.Prepocet()

                                'vysporiadanie uhrad PF na KF

                                uPanelGridObjednavkyFS.VysporiadatUhradyPF(x, oAplikaciaWin, Nothing, False, True)
                                Info.ListRiadokPridat(ErrorType.Information, $"Z DL {x.Cislo} bola vygenerovaná FA {x.CisloFa}")
                                ' Commits after each document, so invoices already produced stay
                                ' saved when a later document throws; the catch ends the whole
                                ' loop at the first exception.
                                l.CommitChanges()

                                Application.DoEvents()
                            End If
                        Next

                    Catch ex As Exception
                        Info.ListRiadokPridat(ErrorType.Critical, $"Chyba pri generovaní FA: {ex.Message}")
                    End Try
                End Using
                ' The progress list is reopened as a dialog so the user can read the per-document
                ' results.
                Info.ListShowDialog()
            Else
                Info.Oznam("Žiaden z označených DL nespĺňa podmienky generovania FA!")
            End If

            RefreshGrid()
        End If
    End Sub


    Private Sub BarButtonItemZrusitPrepravu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZrusitPrepravu.ItemClick
        If Me.oAplikaciaData.SpolocneAppData.Baz Then
            ' All carrier "sent" flags, the GLS print flag and the EmailExp1 state are reset on
            ' each marked document, then committed through the panel's Uow. The grid is refreshed
            ' even when nothing was marked.
            Dim dokc = Me.DajOznacene("Zrušenie objednávky dopravy", "Zrušiť objednanú dopravu").Cast(Of tDokladVE)()
            If dokc.Count > 0 Then

                For Each d As tDokladVE In dokc
                    d.DPDPoslane = False
                    d.Kurier123CzPoslane = False
                    d.Kurier123Poslane = False
                    d.PacketaPoslane = False
                    d.SdsPoslane = False
                    d.UPSPoslane = False
                    d.TopTransPoslane = False
                    d.EmailExp1 = eEmailExp1.Nedefinovany
                    d.GLSTlac = False
                    d.CalririoPoslane = False
                Next
                Uow.CommitChanges()

            End If
            RefreshGrid()
        End If

    End Sub

End Class
End Namespace
