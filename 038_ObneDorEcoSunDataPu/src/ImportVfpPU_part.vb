' Imports bank and cash-register parameter rows into persistent objects inside a unit of work.
' Each method converts the row with DajVfpDbf, then looks for an existing object by its number,
' then through the lOrginalOID mapping, and creates a new one only when both fail. It reports and
' logs whether the record is new or updated, copies the fields, resolves the linked lookups and
' accounts, and commits. Both methods write the shared InfoText before reporting it.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Dbf.Import
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Partial Public Class ImportVfpPU
    Inherits ImportVfpEcosun

#Region "Číselne katalogy Pokladne  "

    ''' <summary>
    ''' Creates or updates one bank from a BanPar row and commits at the end, so each imported row
    ''' is saved on its own.
    ''' </summary>
    Private Sub ImportBankaPar(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun)
        Dim banpar As BanPar = DajVfpDbf(Of BanPar)(row)

        ' Povinne polia
        Dim CisloBanka As String = banpar.banka.ToString()    ' Banka
        ' The deviz flag decides whether a currency is resolved and which opening-balance fields
        ' are filled.
        Dim DevBanka As Boolean = banpar.deviz

        Dim nadpis As String = String.Empty
        Dim bNovyZaznam As Boolean = False

        ' 1. pokus o lokalne hladanie
        Dim band As tBanka = uow.FindObject(Of tBanka)(CriteriaOperator.Parse(String.Format("{0}=?", "Cislo"), CisloBanka))
        ' 2. vytvorime kluc pre orig oid
        Dim lockey As Guid = If(band Is Nothing, Guid.NewGuid, band.Oid)
        ' 3. pokus o hladanie podľa originalneho oid
        If band Is Nothing Then
            ' The lookup uses the PUBANKA group and the bank number. Its Boolean result is not
            ' checked. The object is then fetched by lockey, so the key lockey holds after this
            ' call decides whether an existing bank is matched.
            Dim vysledok As Boolean = lOrginalOID.GetOidOrginal(uow, OriginalOID.HladaneSkupiny.PUBANKA, CisloBanka, lockey, True)   ' Import !!!!!!!!!!!
            band = lOrginalOID.GetObjectByKey(Of tBanka)(uow, lockey)
        End If
        If band Is Nothing Then
            ' A new bank takes lockey as its Oid, so the object and the original-OID lookup share
            ' the same key.
            band = New tBanka(uow)
            band.Oid = lockey
            bNovyZaznam = True

            ' Prideleni zaznamu novemu vlastnikovi
            lOrginalOID.PridelVlastnikaZaznamu(band)
        End If

        ' The heading tells a created record from an updated one in the progress display and the
        ' log.
        If bNovyZaznam Then nadpis = "Nová banka:" Else nadpis = "Oprava banky:"
        InfoText = String.Format("{0} č.:{1} ", nadpis, CisloBanka)
        ImportPriebeh(InfoText, String.Empty, String.Empty, -7, False, False)
        zapisLogovyRiadok(InfoText)

        band.Cislo = CisloBanka
        band.Nazov = banpar.nazov                               ' Nazov banky
        band.BankaUcet = banpar.cbu                             ' Cislo uctu
        band.BankaKod = banpar.kbu                              ' Kod banky
        band.ImportVypisCesta = banpar.homeb_ad

        ' When deviz is False, Mena is not touched, so an updated bank keeps any currency it
        ' already had.
        If DevBanka = False Then
            band.Devizova = False
        Else
            band.Devizova = True
            band.Mena = DataSpolFun.GetObject(Of tMena)("KodMeny", banpar.mena, uow, True)
        End If
        ' The main account is always resolved. The HS lookup below runs only for a non-empty code;
        ' otherwise the previous HS stays.
        band.Ucet = GetAnalytika(uow, banpar.ucet)
        If String.IsNullOrEmpty(banpar.hs) = False Then
            band.HS = DataSpolFun.GetObject(Of tHS)("Cislo", banpar.hs, uow, True)
        End If
        band.DruhDokladu = DataSpolFun.GetObject(Of tDruhUctDokladu)("Druh", banpar.druh, uow, True)

        ' An empty date string clears PocStavDatum instead of leaving an old value.
        If String.IsNullOrEmpty(banpar.datpstav) = False Then band.PocStavDatum = banpar.datpstav Else band.PocStavDatum = Nothing
        ' For a foreign-currency bank with pstav 100 and pstav_sk 3000, PocStav becomes 3000 and
        ' PocStavCM becomes 100. A domestic bank just gets PocStav 100.
        If band.Devizova = False Then
            band.PocStav = banpar.pstav
        Else
            band.PocStav = banpar.pstav_sk
            band.PocStavCM = banpar.pstav
        End If

        ' 19.4.2012 Zaverecny kurzovy listok
        band.ZavKurzDatum = banpar.zavkr_dat
        band.ZavKurzEur = banpar.zavkr_skk
        ' The gain and loss accounts for the closing exchange rate are set only when given, so
        ' empty codes leave earlier accounts in place.
        If String.IsNullOrEmpty(banpar.ucet_kz) = False Then
            band.ZavKurzUcetZisk = GetAnalytika(uow, banpar.ucet_kz)
        End If
        If String.IsNullOrEmpty(banpar.ucet_ks) = False Then
            band.ZavKurzUcetStrata = GetAnalytika(uow, banpar.ucet_ks)
        End If
        uow.CommitChanges()
    End Sub


    ''' <summary>
    ''' Uses the same find-or-create and commit sequence as ImportBankaPar for a cash register. It
    ''' also links receipt and expense document kinds and numbering series, then sets the VAT
    ''' settings.
    ''' </summary>
    Private Sub ImportPokladnaPar(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun)
        Dim Poklpar As Poklpar = DajVfpDbf(Of Poklpar)(row)

        ' Povinne polia
        Dim Cislo As String = Poklpar.pokladna.ToString()    ' Cislo pokladna
        Dim DevPokladna As Boolean = Poklpar.deviz

        Dim nadpis As String = String.Empty
        Dim bNovyZaznam As Boolean = False

        ' 1. pokus o lokalne hladanie
        Dim pokl As tPokladna = uow.FindObject(Of tPokladna)(CriteriaOperator.Parse(String.Format("{0}=?", "Cislo"), Cislo))
        ' 2. vytvorime kluc pre orig oid
        Dim lockey As Guid = If(pokl Is Nothing, Guid.NewGuid, pokl.Oid)
        ' 3. pokus o hladanie podľa originalneho oid
        If pokl Is Nothing Then
            Dim vysledok As Boolean = lOrginalOID.GetOidOrginal(uow, OriginalOID.HladaneSkupiny.PUPOKL, Cislo, lockey, True)   ' Import !!!!!!!!!!!
            pokl = lOrginalOID.GetObjectByKey(Of tPokladna)(uow, lockey)
        End If
        If pokl Is Nothing Then
            pokl = New tPokladna(uow)
            pokl.Oid = lockey
            bNovyZaznam = True

            ' Prideleni zaznamu novemu vlastnikovi
            lOrginalOID.PridelVlastnikaZaznamu(pokl)
        End If

        If bNovyZaznam Then nadpis = "Nová pokladňa:" Else nadpis = "Oprava pokladne:"
        InfoText = String.Format("{0} č.:{1} ", nadpis, Cislo)
        ImportPriebeh(InfoText, String.Empty, String.Empty, -7, False, False)
        zapisLogovyRiadok(InfoText)

        pokl.Cislo = Cislo
        pokl.Nazov = Poklpar.naz_pok                               ' Nazov pokladna
        If DevPokladna = False Then
            pokl.Devizova = False
        Else
            pokl.Devizova = True
            pokl.Mena = DataSpolFun.GetObject(Of tMena)("KodMeny", Poklpar.mena, uow, True)
        End If
        pokl.Ucet = GetAnalytika(uow, Poklpar.ucet)
        If String.IsNullOrEmpty(Poklpar.hs) = False Then
            pokl.HS = DataSpolFun.GetObject(Of tHS)("Cislo", Poklpar.hs, uow, True)
        End If

        ' Nastavenie prijmoveho dokladu
        pokl.PrijemDruhDokladu = DataSpolFun.GetObject(Of tDruhUctDokladu)("Druh", Poklpar.pdoklad, uow, True)

        ' Nastavenie rady pokladneho prijmu
        Dim rad_pprijem As tCiselnyRad = uow.FindObject(Of tCiselnyRad)(CriteriaOperator.Parse(String.Format("{0} = ? and {1} = ?", "MinCislo", "MaxCislo"), Poklpar.cis_rpod, Poklpar.cis_rpdo))
        ' A series is matched only by its exact MinCislo and MaxCislo pair. Two registers whose
        ' rows both give the range 1 to 999 therefore share one series object. A new series is
        ' named after the register and has logging turned off.
        If rad_pprijem Is Nothing Then
            rad_pprijem = New tCiselnyRad(uow)
            rad_pprijem.WriteLog = False
            rad_pprijem.Nazov = "Pokladna prijem " & Poklpar.pokladna.ToString()
            ' Convert.ToInt64 throws if the range value cannot be read as a number, which stops
            ' this row before the commit.
            rad_pprijem.MinCislo = Convert.ToInt64(Poklpar.cis_rpod)
            rad_pprijem.MaxCislo = Convert.ToInt64(Poklpar.cis_rpdo)
        End If
        ' The register is linked to whichever series was found or created. No check is made that
        ' the series belongs to this register.
        pokl.PrijemCiselnyRad = rad_pprijem

        ' Nastavenie vydajoveho dokladu
        pokl.VydajDruhDokladu = DataSpolFun.GetObject(Of tDruhUctDokladu)("Druh", Poklpar.vdoklad, uow, True)

        ' Nastavenie rady pokladneho vydaja
        Dim rad_pvydaj As tCiselnyRad = uow.FindObject(Of tCiselnyRad)(CriteriaOperator.Parse(String.Format("{0} = ? and {1} = ?", "MinCislo", "MaxCislo"), Poklpar.cis_rvod, Poklpar.cis_rvdo))
        ' The expense series follows the same exact-range matching as the receipt series.
        If rad_pvydaj Is Nothing Then
            rad_pvydaj = New tCiselnyRad(uow)
            rad_pvydaj.WriteLog = False
            rad_pvydaj.Nazov = "Pokladna vydaj " & Poklpar.pokladna.ToString()
            rad_pvydaj.MinCislo = Convert.ToInt64(Poklpar.cis_rvod)
            rad_pvydaj.MaxCislo = Convert.ToInt64(Poklpar.cis_rvdo)
        End If
        pokl.VydajCiselnyRad = rad_pvydaj

        ' Nastavenie cisel DPH
        pokl.NastavPlneniaDPH()

        ' This date handling matches the bank import: an empty string sets the date to Nothing.
        If String.IsNullOrEmpty(Poklpar.datpocstav) = False Then pokl.PocStavDatum = Poklpar.datpocstav Else pokl.PocStavDatum = Nothing
        ' The foreign-currency split of the opening balance works the same way as in the bank
        ' import: pocstav_sk goes to PocStav, and pocstav goes to PocStavCM.
        If pokl.Devizova = False Then
            pokl.PocStav = Poklpar.pocstav
        Else
            pokl.PocStav = Poklpar.pocstav_sk
            pokl.PocStavCM = Poklpar.pocstav
        End If

        ' 19.4.2012 Zaverecny kurzovy listok
        pokl.ZavKurzDatum = Poklpar.zavkr_dat
        pokl.ZavKurzEur = Poklpar.zavkr_skk
        If String.IsNullOrEmpty(Poklpar.ucet_kz) = False Then
            pokl.ZavKurzUcetZisk = GetAnalytika(uow, Poklpar.ucet_kz)
        End If
        If String.IsNullOrEmpty(Poklpar.ucet_ks) = False Then
            pokl.ZavKurzUcetStrata = GetAnalytika(uow, Poklpar.ucet_ks)
        End If

        ' One commit saves the register together with any series created for it above.
        uow.CommitChanges()
    End Sub

#End Region

End Class
