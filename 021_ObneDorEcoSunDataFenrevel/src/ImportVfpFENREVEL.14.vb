' Turns rows from a VFP order-item table and a VAT table into persistent items and document flags
' on an XPO unit of work. Each item row is read into an Objednavky_P record and matched to an
' existing item by its record key, or a new item is created. Its prices, quantities, VAT rate,
' unit and stock card are then filled in, and its note is imported. The shared counter porCisloPol
' numbers the items in import order. ImportHelper must already hold the parent document for the
' current movement type. ImportPolObj reads the SdsPoslane flag that ImportDph sets, so its result
' depends on whether the VAT rows were imported first.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data.Extension
Imports ObneDor.EcoSun.Dbf.Import
Partial Public Class ImportVfpFENREVEL
    Inherits ImportVfpEcosun

    ''' <summary>
    ''' Imports one order-item row into a tPolOPF under ImportHelper.DokladOBJ, updating an existing
    ''' item with the same record key instead of adding a duplicate.
    ''' </summary>
    Private Sub ImportPolObj(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun,
                            ByVal ImportHelper As DbfImportHelper)
        Dim dbf As Objednavky_P = DajVfpDbf(Of Objednavky_P)(row)
        Dim zaznam As String = dbf.zaznam
        Dim pol As tPolOPF = Nothing
        ' Rows without a key, or a call without a helper, return before porCisloPol is
        ' incremented, so skipped rows do not use up a line number.
        If String.IsNullOrEmpty(zaznam) Then Exit Sub

        If ImportHelper Is Nothing Then Exit Sub

        Dim tpoh As MovementType = ImportHelper.Tpoh
        ' The class-level counter gives each imported item the next sequence number, which is
        ' stored below as the item's row order.
        porCisloPol += 1
        Dim novaPolOBJ As Boolean = False


        ' With Jalmevia on, the record key is matched only within the same order number. Otherwise the
        ' first item with that key anywhere is reused.
        If oAplikaciaData.SpolocneAppData.Jalmevia Then
            pol = uow.FindObject(Of tPolOPF)(CriteriaOperator.Parse($"{NameOf(tPolOPF.Zaznam)}=? and {NameOf(tPolOPF.DokladOPF)}.{NameOf(tDokladOPF.CisloOBJ)}=?",
                                                                zaznam, dbf.cisobj))
        Else
            pol = uow.FindObject(Of tPolOPF)(CriteriaOperator.Parse($"{NameOf(tPolOPF.Zaznam)}=?", zaznam))
        End If


        ' Only newly created items are registered with lOrginalOID; updated items keep their
        ' existing owner.
        If pol Is Nothing Then
            pol = New tPolOPF(uow)
            lOrginalOID.PridelVlastnikaZaznamu(pol)
            novaPolOBJ = True
        End If


        pol.PoradieRiadku = porCisloPol
        Dim dokladOBJ As tDokladOPF = ImportHelper.DokladOBJ
        Dim aktivita As String = String.Empty
        If novaPolOBJ = True Then
            aktivita = " Nová pol.obj. "
        Else
            aktivita = " Oprava pol.obj. "
        End If

        ' InfoText is a shared field, so it ends up holding the text for the last row imported.
        InfoText = $"{aktivita} č. {dokladOBJ.CisloOBJ} Záznam: {zaznam}"
        ImportPriebeh(ImportHelper.Priebeh & InfoText, String.Empty, String.Empty, -7, False, False)
        zapisLogovyRiadok(InfoText)

        PridelZakazku(pol.Zakazka, CStr(row("czak")), uow)
        ' The price without VAT goes into both the base field and the per-unit field.
        pol.CenaBezDph = dbf.cena_bez
        pol.cena_mj = dbf.cena_bez
        pol.CenaDph = dbf.cena_dph


        Dim strED2 As String = String.Empty
        Dim strED3 As String = String.Empty

        ' The movement type decides the direction of the quantity: under OD_PFV, kusy 5 gives
        ' Vydaj 5 and Prijem 0, and under OV_PFD it gives Prijem 5 and Vydaj 0. Any other type
        ' leaves both quantities and strED3 unchanged.
        If tpoh = MovementType.OD_PFV Then
            strED2 = "ODT"
            strED3 = "OD"
            pol.Vydaj = dbf.kusy
            pol.vydaj_mj = dbf.kusy
            pol.Prijem = 0
            pol.Prijem_mj = 0
        ElseIf tpoh = MovementType.OV_PFD Then
            strED2 = "OVT"
            strED3 = "OV"
            pol.Vydaj = 0
            pol.Vydaj_mj = 0
            pol.Prijem = dbf.kusy
            pol.prijem_mj = dbf.kusy
            ' Koeficient is only ever set to True here and never cleared, so an existing item
            ' keeps an earlier True. It is set only if ImportDph has already marked the order
            ' document.
            If dokladOBJ.SdsPoslane Then
                pol.Koeficient = True
            End If
        End If

        ' The opening delivered quantity is taken only for documents with no source year, outside
        ' Rallevik. Otherwise an existing item keeps its stored value.
        If dokladOBJ.ZdrojRok.IsEmpty AndAlso Not uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik Then
            pol.DodanePocStav = dbf.vydane
            pol.DodanePocStav_mj = dbf.vydane
        End If

        ' The manual correction is always overwritten, unlike the opening delivered quantity
        ' above.
        pol.DodaneKorekcia = dbf.rucn_ks
        pol.DodaneKorekcia_mj = dbf.rucn_ks
        pol.Nazov = dbf.nazov
        pol.Cislo = dbf.cmat
        pol.Zaznam = dbf.zaznam
        pol.DokladOPF = dokladOBJ

        PridelZakazku(pol.Zakazka, dbf.czak, uow)

        ' The VAT rate is looked up by its percentage. If no rate matches, for example 23 with no
        ' 23 percent rate, the 0 percent rate is used instead.
        pol.DphSadzba = DajObjekt(Of VatRate)(uow, CriteriaOperator.Parse(NameOf(VatRate.Percento) & "=?", dbf.dph), False, "", Nothing)
        If pol.DphSadzba Is Nothing Then
            pol.DphSadzba = DajObjekt(Of VatRate)(uow, CriteriaOperator.Parse(NameOf(VatRate.Percento) & "=?", 0), False, "", Nothing)
        End If

        ' A zero-rate VAT type takes the document type's zero-rate setting, and any other type
        ' takes its standard or reduced setting. If the type or the setting is missing, the
        ' null-conditional leaves DphPlnenie as Nothing.
        If pol.DphSadzba.TypDph = eDphTyp.Nulová Then
            pol.DphPlnenie = dokladOBJ.Typ?.DphPlnenieNulova?.PlnenieDph
        Else
            pol.DphPlnenie = dokladOBJ.Typ?.DphPlnenieZakladZnizen?.PlnenieDph
        End If

        If uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Rallevik Then
            pol.DatumExpedicie = dbf.rozv_dat
        End If


        ' The unit is changed only when the row gives a code, so an existing item keeps its unit
        ' if the code is empty.
        If Not String.IsNullOrEmpty(dbf.mj) Then

            pol.MJ = DajObjekt(Of tMJ)(uow, CriteriaOperator.Parse(NameOf(tMJ.Kod) & "=?", dbf.mj), False, "", Nothing)
        End If


        ' The warehouse stays Nothing when the row has no warehouse number or when no warehouse
        ' matches it.
        Dim sklad As tSklad = Nothing
        If Not String.IsNullOrEmpty(dbf.sklad) Then sklad = DajObjekt(Of tSklad)(uow, CriteriaOperator.Parse(NameOf(tSklad.Cislo) & "=?", dbf.sklad), False, "", Nothing)

        ' bodka falls back to the non-stock "dot" card. It becomes True when cmat is empty or ".",
        ' z_cmat is empty, no catalog entry has that z_cmat, the first match has an empty Oid, or
        ' there is no warehouse. Only a catalog match together with a warehouse leads to the
        ' lookup of a specific card.
        Dim bodka As Boolean = False
        If Not String.IsNullOrEmpty(dbf.cmat) Then
            If Not dbf.cmat.Trim = "." Then
                Dim zCmat As String = String.Empty
                If Not String.IsNullOrEmpty(dbf.z_cmat) Then zCmat = dbf.z_cmat
                If Not String.IsNullOrEmpty(zCmat) Then
                    Dim katalogQuery = New XPQuery(Of tKatalog)(uow)

                    Dim zoznamOID As List(Of Guid) = (From Katalogy In katalogQuery
                                Where Katalogy.Z_cmat = zCmat
                                Select Katalogy.Oid).ToList

                    If zoznamOID.Count <> 0 Then

                        If zoznamOID(0) <> Guid.Empty Then

                            If sklad Is Nothing Then
                                bodka = True
                            Else
                                ' If several catalog entries share the z_cmat, the first Oid
                                ' returned is used. If no card exists for that catalog and
                                ' warehouse, SkladKarta is set to Nothing and no dot card is
                                ' assigned.
                                Dim karta As tKarta = DajObjekt(Of tKarta)(uow, CriteriaOperator.Parse(NameOf(tKarta.Katalog) & ".Oid = ? And " & NameOf(tKarta.Sklad) & ".Oid = ? ", zoznamOID(0), sklad.Oid), False, "", Nothing)
                                pol.SkladKarta = karta
                                pol.Cislo = dbf.cmat
                                pol.Nazov = dbf.nazov
                            End If
                        Else
                            bodka = True
                        End If

                    Else
                        bodka = True
                    End If


                Else
                    bodka = True
                End If
            Else
                bodka = True
            End If
        Else
            bodka = True
        End If

        If bodka = True Then
            ' Example: cmat "A1" with z_cmat "X" found in the catalog, but warehouse "01" not
            ' found, gives sklad Nothing. The dot card is then requested with Nothing as the
            ' warehouse.
            Dim karta As tKartaNeskladova = tKarta.PriradKartuBodkovuNaSklad(uow, sklad)
            pol.SkladKarta = karta
            pol.Cislo = dbf.cmat
            pol.Nazov = dbf.nazov
        End If

        ' The note is imported under the record key with strED3, which is empty when the movement
        ' type matched neither branch.
        ImportujPoznamkuKObjektu(pol, NameOf(pol.Poznamka), dbf.zaznam, strED3, uow)
    End Sub


    ''' <summary>
    ''' Works like ImportPolObj but fills a tPolCPCD under ImportHelper.DokladCPCD. The key is
    ''' always matched on its own, and CP counts as an issue while CD counts as a receipt. No
    ''' opening delivered quantity, correction, shipping date or Koeficient is set.
    ''' </summary>
    Private Sub ImportPolCPCD(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun,
                            ByVal ImportHelper As DbfImportHelper)
        Dim dbf As Objednavky_P = DajVfpDbf(Of Objednavky_P)(row)

        Dim zaznam As String = dbf.zaznam
        Dim pol As tPolCPCD = Nothing
        If String.IsNullOrEmpty(zaznam) Then Exit Sub
        If ImportHelper Is Nothing Then Exit Sub

        Dim tpoh As MovementType = ImportHelper.Tpoh
        porCisloPol += 1
        Dim novaPol As Boolean = False

        pol = uow.FindObject(Of tPolCPCD)(CriteriaOperator.Parse($"{NameOf(tPolCPCD.Zaznam)}=?", zaznam))

        If pol Is Nothing Then
            pol = New tPolCPCD(uow)
            lOrginalOID.PridelVlastnikaZaznamu(pol)
            novaPol = True
        End If


        pol.PoradieRiadku = porCisloPol
        Dim dokladCPCD As tDokladCPCD = ImportHelper.DokladCPCD
        Dim aktivita As String = String.Empty
        If novaPol = True Then
            aktivita = " Nová pol. CPCD: "
        Else
            aktivita = " Oprava pol. CPCD: "
        End If

        InfoText = $"{aktivita} č. {dokladCPCD.Cislo} Záznam: {zaznam}"
        ImportPriebeh(ImportHelper.Priebeh & InfoText, String.Empty, String.Empty, -7, False, False)
        zapisLogovyRiadok(InfoText)

        PridelZakazku(pol.Zakazka, CStr(row("czak")), uow)
        pol.CenaBezDph = dbf.cena_bez
        pol.cena_mj = dbf.cena_bez
        pol.CenaDph = dbf.cena_dph


        Dim strED2 As String = String.Empty
        Dim strED3 As String = String.Empty

        ' Under CP, kusy becomes the issued quantity, and under CD it becomes the received
        ' quantity. Any other type leaves both quantities untouched.
        If tpoh = MovementType.CP Then
            strED2 = "ODT"
            strED3 = "OD"
            pol.Vydaj = dbf.kusy
            pol.vydaj_mj = dbf.kusy
            pol.Prijem = 0
            pol.Prijem_mj = 0
        ElseIf tpoh = MovementType.CD Then
            strED2 = "OVT"
            strED3 = "OV"
            pol.Vydaj = 0
            pol.Vydaj_mj = 0
            pol.Prijem = dbf.kusy
            pol.prijem_mj = dbf.kusy
        End If


        pol.Nazov = dbf.nazov
        pol.Cislo = dbf.cmat
        pol.Zaznam = dbf.zaznam
        pol.DokladCPCD = dokladCPCD

        PridelZakazku(pol.Zakazka, dbf.czak, uow)

        ' Uses the same percentage lookup with a 0 percent fallback as ImportPolObj.
        pol.DphSadzba = DajObjekt(Of VatRate)(uow, CriteriaOperator.Parse(NameOf(VatRate.Percento) & "=?", dbf.dph), False, "", Nothing)
        If pol.DphSadzba Is Nothing Then
            pol.DphSadzba = DajObjekt(Of VatRate)(uow, CriteriaOperator.Parse(NameOf(VatRate.Percento) & "=?", 0), False, "", Nothing)
        End If

        If pol.DphSadzba.TypDph = eDphTyp.Nulová Then
            pol.DphPlnenie = dokladCPCD.Typ?.DphPlnenieNulova?.PlnenieDph
        Else
            pol.DphPlnenie = dokladCPCD.Typ?.DphPlnenieZakladZnizen?.PlnenieDph
        End If

        If Not String.IsNullOrEmpty(dbf.mj) Then

            pol.MJ = DajObjekt(Of tMJ)(uow, CriteriaOperator.Parse(NameOf(tMJ.Kod) & "=?", dbf.mj), False, "", Nothing)
        End If


        Dim sklad As tSklad = Nothing
        If Not String.IsNullOrEmpty(dbf.sklad) Then sklad = DajObjekt(Of tSklad)(uow, CriteriaOperator.Parse(NameOf(tSklad.Cislo) & "=?", dbf.sklad), False, "", Nothing)

        ' Uses the same stock-card rules as ImportPolObj: a catalog match by z_cmat together with
        ' a warehouse picks a specific card, and every other case falls back to the dot card.
        Dim bodka As Boolean = False
        If Not String.IsNullOrEmpty(dbf.cmat) Then
            If Not dbf.cmat.Trim = "." Then
                Dim zCmat As String = String.Empty
                If Not String.IsNullOrEmpty(dbf.z_cmat) Then zCmat = dbf.z_cmat
                If Not String.IsNullOrEmpty(zCmat) Then
                    Dim katalogQuery = New XPQuery(Of tKatalog)(uow)

                    Dim zoznamOID As List(Of Guid) = (From Katalogy In katalogQuery
                                Where Katalogy.Z_cmat = zCmat
                                Select Katalogy.Oid).ToList

                    If zoznamOID.Count <> 0 Then

                        If zoznamOID(0) <> Guid.Empty Then

                            If sklad Is Nothing Then
                                bodka = True
                            Else
                                Dim karta As tKarta = DajObjekt(Of tKarta)(uow, CriteriaOperator.Parse(NameOf(tKarta.Katalog) & ".Oid = ? And " & NameOf(tKarta.Sklad) & ".Oid = ? ", zoznamOID(0), sklad.Oid), False, "", Nothing)
                                pol.SkladKarta = karta
                                pol.Cislo = dbf.cmat
                                pol.Nazov = dbf.nazov
                            End If
                        Else
                            bodka = True
                        End If

                    Else
                        bodka = True
                    End If


                Else
                    bodka = True
                End If
            Else
                bodka = True
            End If
        Else
            bodka = True
        End If

        If bodka = True Then
            Dim karta As tKartaNeskladova = tKarta.PriradKartuBodkovuNaSklad(uow, sklad)
            pol.SkladKarta = karta
            pol.Cislo = dbf.cmat
            pol.Nazov = dbf.nazov
        End If

        ImportujPoznamkuKObjektu(pol, NameOf(pol.Poznamka), dbf.zaznam, strED3, uow)
    End Sub

    ''' <summary>
    ''' Reads one VAT-table row and marks the current document from ImportHelper. It acts only for
    ''' VE and OV_PFD, and any other movement type returns without changes.
    ''' </summary>
    Public Sub ImportDph(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As DbfImportHelper)
        Dim DphDBF As Dph = DajVfpDbf(Of Dph)(row)

        Dim zaznam As String = DphDBF.zaznam
        If String.IsNullOrEmpty(zaznam) Then Exit Sub

        If ImportHelper Is Nothing Then Exit Sub

        Dim tpoh As MovementType = ImportHelper.Tpoh
        ' For VE, the VAT row number is always stored on the document, while the spv flag decides
        ' SdsPoslane.
        If tpoh = MovementType.VE Then
            Dim dokladFS As tDokladPEVE = ImportHelper.DokladFS
            dokladFS.VfpDphRiadok = DphDBF.riadok
            ' An spv value of "3" sets SdsPoslane only if the document's own movement type matches
            ' too. The flag is only ever set to True, never reset to False.
            If DphDBF.spv = "3" Then
                If dokladFS.Tpoh = MovementType.VE Then dokladFS.SdsPoslane = True
            End If
        End If

        ' For OV_PFD, only the flag is set. Items imported afterwards through ImportPolObj then
        ' get Koeficient set.
        If tpoh = MovementType.OV_PFD Then
            Dim dokladOBJ As tDokladOPF = ImportHelper.DokladOBJ
            If DphDBF.spv = "3" Then
                If dokladOBJ.Tpoh = MovementType.OV_PFD Then dokladOBJ.SdsPoslane = True
            End If

        End If
    End Sub

End Class
