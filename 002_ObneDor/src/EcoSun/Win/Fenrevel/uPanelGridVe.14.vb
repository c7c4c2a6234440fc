' Partial panel class for a grid of issued invoices that connects ribbon buttons to bulk
' operations. Some handlers act on the marked or focused rows: one attaches a signed PDF to a
' document, one copies organization and addresses from a linked order, one splits a single
' document, and one emails invoices after filtering them. The other handlers only open dialogs or
' call shared routines for exports, imports and eFaktúra operations, passing in the panel or the
' application object. The organization repair saves through the panel's Uow. Option Compare Text
' makes its name comparison case-insensitive.
Option Compare Text

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.Xpo
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data.Ui
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering
Imports System.IO
Imports DevExpress
Imports DevExpress.XtraGrid.Columns

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridVe
    Inherits uPanelGrid
    Implements iFiscalEcoSunForm


    Private Sub PodpisovanieDokladu()
        Dim podpis As New PodpisujDoklad(oAplikaciaWin, Uow, "<SIGNATURE_SDK_LICENSE_KEY>")
        Dim oPanelGridVe = New uPanelGridVe
        Dim doklad As tDokladFS = EditDoklad



        ' Without an edited document, a warning is shown and no signing starts.
        If doklad Is Nothing Then
            Info.Vystraha("Nie je vybraný žiadny dodací list.")
            Exit Sub
        End If

        ' PodpisAPriloz receives the document, its annotation type and class, the labels "DL" and
        ' "Prevzal", selectors for the key and number, a callback that stores the signed file, and
        ' a factory for the print object.
        Dim ok = podpis.PodpisAPriloz(Nothing, oPanelGridVe, doklad, eObjektAnotaciiTyp.tDokladVe, GetType(tDokladVE),
              "DL", "Prevzal", Function(d As tDokladFS) d.Oid, Function(d As tDokladFS) d.Cislo,
              Sub(uow, dokl, cesta, nazov)
                  ' The callback is handed its own unit of work, so the document is reloaded there
                  ' by Oid. If the document is gone, an exception is thrown before any attachment
                  ' is created.
                  Dim dklad = uow.GetObjectByKey(Of tDokladFS)(dokl.Oid)
                  If dklad Is Nothing Then
                      Throw New Exception("Doklad už nie je dostupný.")
                  End If

                  ' The signed file at cesta is read in full. Its byte count becomes Velkost, so a
                  ' 120000-byte PDF stores Velkost = 120000, and the bytes stay inside the
                  ' database.
                  Dim t = File.ReadAllBytes(cesta)
                  Dim pRocna = New tPrilohaRocna(uow) With {
                      .Doklad = dklad,
                      .NazovSuboru = nazov,
                      .Pripona = ".pdf",
                      .Data = t,
                      .Velkost = t.Length,
                      .Podpisana = True,
                      .DatumPridania = Date.Now,
                      .JeMimoDatabazy = False
                  }

                  ' The attachment is added to the document reloaded in the callback's unit of
                  ' work, and that unit of work is committed.
                  dklad.Prilohy.Add(pRocna)
                  uow.CommitChanges()
              End Sub,
          Function(lp, tid, app) New TlacakObjektFenrevel(lp, tid, Nothing, app)
        )
    End Sub


    Private Sub BarButtonItem7_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOpravaFakturBaz.ItemClick
        ' Nothing or an empty selection ends the handler with no change.
        Dim vybraneFaktury = DajOznacene("Oprava organizácie a adries faktúr base", "Okay", Nothing)
        If vybraneFaktury Is Nothing OrElse vybraneFaktury.Count = 0 Then Exit Sub


        For Each faktura As tDokladVE In vybraneFaktury
            ' Only the first linked order is checked. Invoices with no orders, a missing order, or
            ' an order whose source is not BASE are skipped.
            If faktura.Objednavky.Count <> 0 Then
                Dim prislObjednavka As tDokladODPFV = faktura.Objednavky(0).objednavka
                If prislObjednavka IsNot Nothing Then
                    If prislObjednavka.Zdroj = eZdrojOBJD.BASE Then
                        ' Under Option Compare Text, "ABC s.r.o." and "abc S.R.O." count as equal
                        ' and nothing is copied. Otherwise the organization, billing address and
                        ' delivery address are copied from the order.
                        If CType(prislObjednavka, tDokladFenrevelShop).Organizacia.Nazov <> CType(faktura, tDokladFenrevelShop).Organizacia.Nazov Then
                            CType(faktura, tDokladFenrevelShop).Organizacia = CType(prislObjednavka, tDokladFenrevelShop).Organizacia
                            CType(faktura, tDoklad).FakturacnaAdresa = CType(prislObjednavka, tDoklad).FakturacnaAdresa
                            CType(faktura, tDoklad).AdresaDorucenia = CType(prislObjednavka, tDoklad).AdresaDorucenia
                            ' Each changed invoice is committed on its own, so invoices fixed
                            ' before a later failure stay saved.
                            Uow.CommitChanges()
                        End If
                    End If
                End If
            End If
        Next

    End Sub

    Private Sub BarButtonItem6_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Dim vyberoveRiadky = GetSelectedOrFocusedRows()
        ' Exactly one selected or focused row is required. Zero or several rows do nothing.
        If vyberoveRiadky.Count <> 1 Then Return

        Dim doklad As tDoklad = GridView.GetRow(vyberoveRiadky(0))
        ' The split works from the document's Oid and application data. The grid is refreshed
        ' afterwards to reload rows the split changed.
        SpolfunOasis.RozdelitDoklad202(doklad.Oid, doklad.AplikaciaDataEcoSun)
        RefreshGrid()
    End Sub

    Private Sub BarButtonItemHromadneOdoslanieFakturEmailom_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemHromadneOdoslanieFakturEmailom.ItemClick
        Dim sef = New FormVyberZGridu2(Uow, oAplikaciaWin, ParentForm, "Hromadné odosielanie faktúr emailom", "Odoslať", False, False, True, False, eTypVyberu.NIC, Date.Today, GetType(tDokladTyp), 2)
        ' Any result other than OK disposes the dialog and stops. Otherwise the dialog stays alive
        ' until its selection-type value has been read below.
        If sef.ShowDialog = DialogResult.OK = False Then
            sef.Dispose()
            Exit Sub
        End If

        Dim vybraneFaktury = DajOznacene(sef.BLookUpEditTypVyberu.EditValue, Nothing)
        If vybraneFaktury Is Nothing OrElse vybraneFaktury.Count = 0 Then
            sef.Dispose()
            Exit Sub
        End If

        sef.Dispose()

        ' Only invoices whose MailFA is not True go into this collection. For five marked invoices
        ' of which two are flagged, three are sent and the count passed on is 3.
        Dim nevyhovujuceFaktury = New XPCollectionSun(Uow, GetType(tDokladVE), False)
        For Each faktura As tDokladVE In vybraneFaktury
            If faktura.MailFA = True Then
                Continue For
            End If

            nevyhovujuceFaktury.Add(faktura)
        Next

        Dim nevyhovujucichFakturCount = nevyhovujuceFaktury.Count
        vybraneFaktury = nevyhovujuceFaktury
        ' When every marked invoice is already flagged, a notice is shown and the sender is not
        ' called.
        If vybraneFaktury.Count = 0 Then
            Info.Oznam("Žiadne faktúry nevyhovujú zvoleným kritériám alebo už boli odoslané.")
            Exit Sub
        End If

        PosliFakturyEmailom(vybraneFaktury, nevyhovujucichFakturCount)
    End Sub

    Private Sub PosliFakturyEmailom(vybraneFaktury As XPCollectionSun, Optional pocetFiltrovanychFA As Integer = 0)
        Try

            ' The shared routine sends the invoices by email using the default sending method and
            ' returns a log that is shown to the user. Any exception is caught and its message
            ' displayed, so a failure stays inside the handler.
            Dim logText As System.Text.StringBuilder = SpolFunES.OdosliFakturyEmailomBase(vybraneFaktury, oAplikaciaWin, GetType(uPanelGridVe), eMailySposobOdoslania.Predvolene)
            Info.Oznam(logText.ToString)
        Catch ex As Exception
            Info.Oznam($"Chyba pri generovaní PDF a odosielaní emailov: {ex.Message}")
        End Try
    End Sub

    Private Sub BarButtonItemKrosOmegaT00TXTsadzby_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemKrosOmegaT00TXTsadzby.ItemClick
        ' The exporter is given the panel itself and runs in the "SAD" mode tied to this button.
        Dim vyexportujFakutry = New ExportKrosOmegaFV(Me)
        vyexportujFakutry.Spust("SAD")
    End Sub

    Private Sub BarButtonItemImportFVEcoSunOnline_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportFVEcoSunOnline.ItemClick
        SpolFunES.ImportEcoSunOnline(SpolFunES.eTypImportEcoSunOnline.FV, oAplikaciaWin)
    End Sub

    Private Sub BarButtonItemOdoslatEfaktury_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOdoslatEfaktury.ItemClick
        EFakturaCore(eEFakturaDruhOperacie.OdoslatDoSapi)
    End Sub

    Private Sub btnVytvoritEfakturaXml_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnVytvoritEfakturaXml.ItemClick
        EFakturaCore(eEFakturaDruhOperacie.ExportovatDoXml)
    End Sub

    Private Sub btnImportovatEfakturaXmlDoVystavenych_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImportovatEfakturaXmlDoVystavenych.ItemClick
        EFakturaCore(eEFakturaDruhOperacie.ImportovatXmlDoVystavenych)
    End Sub

    ''' <summary>
    ''' All three eFaktúra buttons share one modal dialog and differ only in the operation value
    ''' passed to it.
    ''' </summary>
    Private Sub EFakturaCore(operacia As eEFakturaDruhOperacie)
        Dim efakturaDialog = New eFakturaDialog(oAplikaciaWin, Me, operacia)
        efakturaDialog.ShowDialog()
    End Sub

    Private Sub btnEFakturaDemoRegistrujPartnera_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnEFakturaDemoRegistrujPartnera.ItemClick

        ' Demo partner registration is blocked. The handler only shows a refusal message with an
        ' explanation.
        Info.Zakaz("Funkcia zablokovaná. Partneri sa musia sa do siete eFaktúry registrovať sami cez svojho ePoštára.",
                   "Ak si chcete eFaktúru vyskúšať, musíte nájsť organizáciu, ktorá ich vie prijímať - t. j. ktorá už je zaregistrovaná.")
    End Sub

    Private Sub BarButtonItemExportObrarelVp_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemExportObrarelVp.ItemClick
        ExportCSV_OBRAREL()
    End Sub

    ''' <summary>
    ''' The export dialog is given this panel as its argument and shown modally.
    ''' </summary>
    Private Sub ExportCSV_OBRAREL()
        Dim dialog = New ExportObrarelVp(Me)
        dialog.ShowDialog()
    End Sub


End Class
End Namespace
