' Imports one row of a production-order item table into a production order item, updating the item
' with the same record key or creating a new one. The parent order must already sit in
' ImportHelper.XpObjekt. The row's prices, receipt quantity, VAT rate and VAT treatment are copied
' first, then a stock card is resolved: by catalog, by the dot card of the warehouse, or the line
' becomes text only. The item's catalog is finally taken from whichever card was chosen.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Dph
Imports ObneDor.EcoSun.Data.Materialy
Imports ObneDor.EcoSun.Data.Obchod
Imports ObneDor.EcoSun.Data.Skladoveho.Hospodarstva

Partial Public Class ImportVfpFENREVEL
    Inherits ImportVfpEcosun

    ''' <summary>
    ''' Rows without a record key, or calls without a helper, are skipped silently.
    ''' </summary>
    Public Sub ImportVyrobnyPrikazPol(row As DataRow, uow As UnitOfWorkEcoSun, ImportHelper As DbfImportHelper)
        Dim par As DBF.Import.Pol_Vp = DajVfpDbf(Of DBF.Import.Pol_Vp)(row)
        Dim cisloVp = par.zaznam
        If String.IsNullOrEmpty(cisloVp) Then
            Exit Sub
        End If
        If ImportHelper Is Nothing Then
            Exit Sub
        End If

        Dim NovaPolozka As Boolean = False
        Dim Pol As tVyrobnyPrikazPol = Nothing
        ' Matching on Zaznam makes a repeated import update the same item instead of adding a
        ' duplicate; only new items get an owner assigned.
        Pol = uow.FindObject(Of tVyrobnyPrikazPol)(CriteriaOperator.Parse("Zaznam=?", cisloVp))
        If Pol Is Nothing Then
            Pol = New tVyrobnyPrikazPol(uow)
            lOrginalOID.PridelVlastnikaZaznamu(Pol)
            NovaPolozka = True
        End If
        ' The counter grows on every processed row, updates included, and is not reset here, so
        ' row order follows call order.
        porCisloPol += 1
        Pol.PoradieRiadku = porCisloPol
        Dim vp As ProductionOrder = DirectCast(ImportHelper.XpObjekt, ProductionOrder)
        Dim aa As String = String.Empty
        If NovaPolozka Then aa = " Nová pol. " Else aa = " Oprava pol. "
        InfoText = $"{aa} VP {vp.Cislo} Číslo: {par.cmat}"
        ImportPriebeh(ImportHelper.Priebeh & InfoText)
        zapisLogovyRiadok(InfoText)

        PridelZakazku(Pol.Zakazka, par.czak, uow)

        Pol.ObjednavkaPol = DajObjekt(Of tPolOPF)(uow, CriteriaOperator.Parse($"{NameOf(tPolOPF.Zaznam)} = ?", par.zaznam1))

        Pol.CenaBezDph = par.cena_bez
        Pol.Cena_mj = par.cena_bez
        Pol.CenaDph = par.cena_dph

        ' Foreign-currency prices are kept only when the order has a currency and a positive rate,
        ' e.g. cena_bez 100, cena_dph 120, cena_zah 40 gives CmCenaDph 40 * 1.2 = 48.
        If vp.Mena IsNot Nothing And Decimal.Compare(vp.Kurz, 0) > 0 Then
            Pol.CmCenaBezDph = par.cena_zah
            ' A zero net price would divide by zero, so the gross foreign price is set to 0
            ' instead.
            If Decimal.Compare(par.cena_bez, 0) = 0 Then
                Pol.CmCenaDph = 0
            Else
                Pol.CmCenaDph = par.cena_zah * (par.cena_dph / par.cena_bez)
            End If
        Else
            Pol.CmCenaBezDph = 0
            Pol.CmCenaDph = 0
        End If


        ' Items are recorded as receipts: issue stays zero and kusy_p fills both receipt
        ' quantities.
        Pol.Vydaj = 0
        Pol.Vydaj_mj = 0
        Pol.Prijem = par.kusy_p
        Pol.Prijem_mj = par.kusy_p

        Pol.Nazov = par.nazov
        Pol.Cislo = par.cmat


        Pol.Zaznam = par.zaznam
        Pol.Zaznam1 = par.zaznam1
        Pol.Zaz_hov = par.zaz_hov
        Pol.Zaz_hpr = par.zaz_hpr


        Pol.VyrobnyPrikaz = vp
        Pol.DatumExpedicie = par.rozv_dat

        Pol.DphSadzba = DajObjekt(Of VatRate)(uow, CriteriaOperator.Parse("Percento=?", par.dph))
        ' An unknown percentage falls back to the 0 % rate.
        If Pol.DphSadzba Is Nothing Then Pol.DphSadzba = DajObjekt(Of VatRate)(uow, CriteriaOperator.Parse("Percento=?", 0))
        ' The VAT treatment comes from the order type. It stays Nothing when the type or its
        ' setting is missing.
        If Pol.DphSadzba.TypDph = eDphTyp.Nulová Then
            Pol.DphPlnenie = vp.Typ?.DphPlnenieNulova?.PlnenieDph
        Else
            Pol.DphPlnenie = vp.Typ?.DphPlnenieZakladZnizen?.PlnenieDph
        End If
        Dim vytvorKartu As Boolean = False
        If Not String.IsNullOrEmpty(par.mj) Then Pol.MJ = DajObjekt(Of tMJ)(uow, CriteriaOperator.Parse("Kod=?", par.mj))
        Dim s As tSklad = Nothing
        If Not String.IsNullOrEmpty(par.sklad) Then s = DajObjekt(Of tSklad)(uow, CriteriaOperator.Parse("Cislo=?", par.sklad))
        ' A real material number is one that is neither empty nor ".". Rows with one, or with any
        ' z_cmat, are resolved through the catalog.
        If Not (par.cmat.IsEmpty() OrElse par.cmat.Trim() = ".") OrElse Not par.z_cmat.IsEmpty() Then

            Dim NameKey As String = String.Empty
            ' For NEVYDANE rows the catalog key is taken from zaznam2 instead of z_cmat.
            If (Not String.IsNullOrEmpty(par.z_cmat)) AndAlso par.z_cmat.Trim() = "NEVYDANE" Then
                NameKey = par.zaznam2
            Else
                NameKey = par.z_cmat
            End If
            If Not String.IsNullOrEmpty(NameKey) Then
                Dim i As List(Of Guid) = (From Katalogy In New XPQuery(Of tKatalog)(uow)
                             Where Katalogy.Z_cmat = NameKey
                             Select Katalogy.Oid).ToList()

                ' A non-zero count converts to True. Only the first matching catalog is used.
                If i.Count Then

                    Dim k As Guid = i(0)
                    If Not k = Guid.Empty Then
                        If s Is Nothing Then
                            vytvorKartu = True
                        Else
                            ' The card for this catalog and warehouse may not exist, leaving the
                            ' item without a card.
                            Dim p As tKarta = DajObjekt(Of tKarta)(uow, CriteriaOperator.Parse("Katalog.Oid = ? And Sklad.Oid = ? ", k, s.Oid))
                            Pol.SkladKarta = p
                            Pol.Cislo = par.cmat
                            Pol.Nazov = par.nazov
                        End If
                    Else
                        vytvorKartu = True
                    End If
                Else
                    ' 25.09.2017
                    'v dbf sa robi polozka s cenou 0
                    If s Is Nothing Then
                        ' A zero-priced row with no warehouse has nothing to attach a card to, so
                        ' it is kept as a text-only line.
                        If par.cena_bez = 0 And par.cena_dph = 0 And Pol.CenaBezDph = 0 And Pol.CenaDph = 0 Then
                            'pri cene 0 a neexistujucom sklade
                            ' ani nemam kalatalog aby som vytovril kartu na tento sklad
                            Pol.SkladKarta = Nothing
                            Pol.Katalog = Nothing
                            Pol.Nazov = par.nazov
                            Pol.IbaText = True
                        Else
                            vytvorKartu = True

                        End If
                    Else
                        'zoberiem hlavnu kartu na nULU
                        Dim p As tKarta = DajObjekt(Of tKarta)(uow, CriteriaOperator.Parse("Katalog.Cislo = ? And Sklad.Oid = ? ", ".", s.Oid))
                        Pol.SkladKarta = p
                        Pol.Cislo = par.cmat
                        Pol.Nazov = par.nazov
                    End If
                End If
            Else
                vytvorKartu = True
            End If
        ElseIf (String.IsNullOrEmpty(par.z_cmat) Or par.z_cmat.Trim() = "NEVYDANE") AndAlso par.styp.Trim() = "E" Then
            If par.cena_bez = 0 And par.cena_dph = 0 And Pol.CenaBezDph = 0 And Pol.CenaDph = 0 Then
                Pol.SkladKarta = Nothing
                Pol.Katalog = Nothing
                Pol.Nazov = String.Empty
                Pol.IbaText = True
            End If


        Else
            vytvorKartu = True
        End If
        If vytvorKartu Then
            ' The dot card is requested even when s is Nothing.
            Dim p As tKartaNeskladova = tKarta.PriradKartuBodkovuNaSklad(uow, s)
            Pol.SkladKarta = p
            Pol.Cislo = par.cmat
            Pol.Nazov = par.nazov
        End If

        ' This runs on every path, so the catalog always matches the card and is Nothing when
        ' there is no card.
        Pol.Katalog = Pol.SkladKarta?.Katalog

    End Sub


End Class
