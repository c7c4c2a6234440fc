' Exports the shop's stock cards to an XML file and records the run as a separate event record.
' First it gathers cards from the configured warehouses and groups them into export items. Then it
' narrows the items by the rows selected in an open grid or by the configured selection type. Each
' item becomes a plain shop item or one with variants, and the whole list is serialized to the
' given path. The event is saved in its own unit of work, which is committed only after the file
' has been written.
Imports System.IO
Imports System.Windows.Forms
Imports System.Xml.Serialization
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class WebObchodShoptet
    Inherits WebObchodBase

    ''' <summary>
    ''' Builds the export items, writes them as XML to cestaPreXML, logs the item count and commits
    ''' the event; an exception before the final commit leaves the event unsaved.
    ''' </summary>
    Private Sub SpracujDataAVytvorXML(cestaPreXML As String)
        Dim uowUdalost As New UnitOfWorkEcoSun(ADE)
        Dim udalost As New tWebObchodUdalost(uowUdalost)
        udalost.DatumSpustenia = Now

        ' The shop record is loaded again inside uowUdalost because an XPO object assigned to a
        ' property must belong to the same session as the object that holds it.
        udalost.WebObchod = (From w In New XPQuery(Of tWebObchod)(uowUdalost)
                             Where w.Oid = WebZaznam.Oid).FirstOrDefault
        udalost.Typ = tWebObchodUdalost.eTypUdalosti.ZapisDoSuboru

        ' Deferred query: it matches each warehouse Oid as text inside the KartyExpSklady string,
        ' and it runs again at each enumeration and inside the later card queries.
        Dim sklady = From sklad In New XPQuery(Of tSklad)(Uow)
                     Where WebZaznam.KartyExpSklady.Contains(sklad.Oid.ToString)


        ' Each inner list is one export item; the filters below judge the whole item by its first
        ' card, x(0).
        Dim listKarty As New List(Of List(Of tKarta))
        ' doplnenie ceny v exporte
        If Not WebZaznam.KartyExpSklady.IsEmpty Then
            Dim cenyNaKarte As New CenyNaKarte(False) With {.ZaDatum = Today,
                                                            .CenovaHladina = WebZaznam.KartyExpCena,
                                                            .CenaVypocet = eDphVypocet.Zdola}
            Dim kartySklady As New List(Of tKarta)
            For Each sklad In sklady
                ' Keeps cards on this warehouse whose catalog is marked for the web shop and whose
                ' WebObchody text contains this shop's Oid.
                Dim kartyNaSklade = From karta In New XPQuery(Of tKarta)(Uow)
                                    Where karta.Sklad Is sklad AndAlso karta.Katalog.WebObchod AndAlso karta.Katalog.WebObchody.Contains(WebZaznam.Oid.ToString)
                kartySklady.AddRange(kartyNaSklade)
            Next


            If WebZaznam.KartyExportovatSkupinoveKartyAkoVarianty Then

                ' Cards outside any group are grouped by catalog, so a catalog stocked on two
                ' warehouses gives one item holding two cards.
                Dim cartsSingletons As List(Of List(Of tKarta)) = (From tk In kartySklady
                                                                   Where tk.Katalog.SkupinovaOid = Guid.Empty
                                                                   Group tk By tk.Katalog Into grouped = Group
                                                                   Select grouped.ToList()).ToList
                ' Cards whose catalog has the raw VariantTyp 20 and no variant parent each become
                ' a one-card item.
                Dim cartsVariants As List(Of List(Of tKarta)) = (From tk In kartySklady
                                                                 Where (tk.Katalog.VariantTyp = 20) AndAlso tk.VariantRodic Is Nothing
                                                                 Select New List(Of tKarta)({tk})).ToList

                listKarty.AddRange(cartsSingletons)
                listKarty.AddRange(cartsVariants)
            Else
                Dim cartsNoVariants = (From tk In kartySklady Where tk.Katalog.VariantTyp <> tKatalog.eVariantTyp.[Variant] Group tk By tk.Katalog Into grouped = Group Select grouped.ToList()).ToList
                listKarty.AddRange(cartsNoVariants)

                ' Each variant card that has a parent adds a one-card item holding that parent, so
                ' three variants of one parent add three such items.
                Dim cartsVariants = (From tk In kartySklady Where tk.Katalog.VariantTyp = tKatalog.eVariantTyp.[Variant] AndAlso tk.VariantRodic IsNot Nothing Select New List(Of tKarta)({tk.VariantRodic})).ToList
                listKarty.AddRange(cartsVariants)


            End If

            ' A non-empty KartyVyberV2 names an open form, and the rows selected or focused in its
            ' grid decide which items stay.
            If ExtensionsString.IsNotEmpty(WebZaznam.KartyVyberV2) Then
                Dim oForm As Form = Application.OpenForms(WebZaznam.KartyVyberV2)
                Dim vyplneneKartySAV2 As uPanelGrid
                Dim vybraneOid As List(Of Guid)
                ' For "GridKatalog" the selection matches catalog Oids; otherwise it matches card
                ' Oids.
                If WebZaznam.KartyVyberV2 = "GridKatalog" Then
                    vyplneneKartySAV2 = CType(NajdiUPanelPomocoulControls(oForm, "UPanelGridKatalog"), uPanelGrid)
                    vybraneOid = vyplneneKartySAV2.GetObjectsOfSelectedOrFocusedRows.Cast(Of tKatalog).Select(Function(y) y.Oid).ToList
                    listKarty = listKarty.Where(Function(x) vybraneOid.Contains(x(0).Katalog.Oid)).ToList
                Else
                    vyplneneKartySAV2 = CType(NajdiUPanelPomocoulControls(oForm, "UPanelGridKarta"), uPanelGrid)
                    vybraneOid = vyplneneKartySAV2.GetObjectsOfSelectedOrFocusedRows.Cast(Of tKartaSkladova).Select(Function(y) y.Oid).ToList
                    listKarty = listKarty.Where(Function(x) vybraneOid.Contains(x(0).Oid)).ToList
                End If

            Else

                ' Selection types not listed here leave listKarty unchanged.
                Select Case WebZaznam.KartyVyber
                    Case eTypVyberu.KusovaEvidencia
                        listKarty = listKarty.Where(Function(w) w(0).Katalog.MaVyrobneCisla).ToList
                    Case eTypVyberu.BezKusovejEvidencie
                        listKarty = listKarty.Where(Function(w) w(0).Katalog.MaVyrobneCisla = False).ToList
                    Case eTypVyberu.Posledny
                        ' Only the item whose first card is the last exported card is kept.
                        Dim poslednyExport = WebZaznam.KartyPoslednaExportovanaKarta
                        listKarty = listKarty.Where(Function(hpe) hpe(0).Oid = poslednyExport).ToList
                End Select
            End If
        End If

        exportovaneTagy = tWebObchodExportovanyTag.DajProperties(WebZaznam, True)

        Dim kartyShoptetVSupore As New tWebObchodExportovanyTag.ShoptetKarty
        kartyShoptetVSupore.ShopItems = New List(Of tWebObchodExportovanyTag.ShoptetKarty.ShopItem)

        ' Both branches assign the query, and it searches the same warehouses for the variant
        ' cards that the items below may attach.
        Dim kartyNaExport As IQueryable(Of tKarta)
        If WebZaznam.KartyExportovatSkupinoveKartyAkoVarianty Then
            kartyNaExport = From karta In New XPQuery(Of tKarta)(Uow)
                            Where sklady.Contains(karta.Sklad) _
                            AndAlso karta.Katalog.SkupinovaOid <> Guid.Empty
        Else
            kartyNaExport = From karta In New XPQuery(Of tKarta)(Uow)
                            Where sklady.Contains(karta.Sklad) _
                            AndAlso karta.Katalog.VariantTyp = eVariantTyp.[Variant] _
                            AndAlso karta.VariantRodic IsNot Nothing
        End If

        ' Evaluated once; when it is False, kartaVariantVarianty stays Nothing and every item is
        ' built by DajShopItem.
        Dim existujuVarianty As Boolean? = kartyNaExport?.Count > 0

        For Each jedinecna As List(Of tKarta) In listKarty
            Dim kartaVariantRodic As tKarta = Nothing
            Dim kartaVariantVarianty As IQueryable(Of tKarta) = Nothing

            If existujuVarianty Then
                If WebZaznam.KartyExportovatSkupinoveKartyAkoVarianty Then
                    ' The parent is the item's first card whose catalog has no serial numbers; its
                    ' variants are candidates whose catalog SkupinovaOid equals the parent's
                    ' catalog Oid.
                    kartaVariantRodic = jedinecna.Where(Function(k) k.Katalog.MaVyrobneCisla = False).FirstOrDefault
                    kartaVariantVarianty = From k In kartyNaExport Where k.Katalog.SkupinovaOid = kartaVariantRodic.Katalog.Oid
                Else
                    kartaVariantRodic = jedinecna.Where(Function(k) k.Katalog.MaVyrobneCisla = False).FirstOrDefault
                    kartaVariantVarianty = From k In kartyNaExport Where k.Katalog.VariantTyp = eVariantTyp.[Variant] AndAlso k.VariantRodic Is kartaVariantRodic
                End If
            End If

            Dim kartyProperty As tWebObchodExportovanyTag.ShoptetKarty.ShopItem = Nothing
            ' Nothing?.Count yields Nothing, and the comparison with 0 then counts as false.
            If kartaVariantVarianty?.Count > 0 Then
                kartyProperty = DajShopItemSVariantami(jedinecna, kartaVariantRodic, kartaVariantVarianty)
            Else
                kartyProperty = DajShopItem(jedinecna, False, False)
            End If

            kartyShoptetVSupore.ShopItems.Add(kartyProperty)
        Next

        Dim cestaSerializer As New XmlSerializer(GetType(tWebObchodExportovanyTag.ShoptetKarty))
        ' StreamWriter(path) overwrites an existing file, and Close flushes the XML to disk.
        Dim streamCesta As New StreamWriter(cestaPreXML)
        cestaSerializer.Serialize(streamCesta, kartyShoptetVSupore)
        streamCesta.Close()

        ' Counts export items, not cards, so one catalog on two warehouses counts once.
        Dim celkovaPocet As Integer = listKarty.Count
        LogZapis($"Súbor: ""{cestaPreXML}"", počet položiek: {celkovaPocet}.")
        udalost.Popis = $"Počet exportovaných položiek: {celkovaPocet}; Rozsah: {WebZaznam.KartyVyberPopis}"
        udalost.DatumUkoncenia = Now
        uowUdalost.CommitChanges()
    End Sub

End Class
