' Handles part of the FENREVEL import from VFP DBF tables into EcoSun persistent objects.
' ImportRiadokFENREVEL routes each incoming row to a table-specific routine, chosen by the target
' persistent type and, for several types, by the helper's import kind. Individual price lists are
' imported in two levels: a header row from the list table is upserted, then PridajPolozkyCennika
' imports the list's items from ind_cen.dbf, passing the header through the helper's XpObjekt so
' that each item row can attach to it. Other members total one month's stock values from a grouped
' XPView into a Dranodor_S, cache one unit of work per accounting year, and set the FENREVEL
' licence count.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Dbf.Import.Pomocne
Imports ObneDor.EcoSun.Dbf.Import
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Partial Public Class ImportVfpFENREVEL
    Inherits ImportVfpEcosun

    ''' <summary>
    ''' Clears any properties already on the view, adds one SUM aggregate per column suffixed with a
    ''' two-digit month, and adds up the values across all grouped rows. The opening balance comes
    ''' from the previous month's A_Hodnota column. For i = 3 the suffixes are "03" and "02"; for i
    ''' = 12 they are "12" and "11"; for i = 1 the previous suffix is Right("00", 2) = "00".
    ''' </summary>
    Public Function DajDranodorSum(lGroupedQuery As XPView, i As Integer) As Dranodor_S
        Dim mesiac As String = Right("0" & i.ToString, 2)
        Dim mesiacMinus As String = Right("0" & (i - 1).ToString, 2)

        ' Clearing first is needed because the same view may be reused for each month, and earlier
        ' aggregates with the same names would otherwise remain on it.
        lGroupedQuery.Properties.Clear()

        lGroupedQuery.AddProperty("PociatocnyStav", String.Format("SUM(A_Hodnota{0})", mesiacMinus))
        lGroupedQuery.AddProperty("PrijemVNC", String.Format("SUM(SumaPE{0})", mesiac))
        lGroupedQuery.AddProperty("ObstarNaklady", String.Format("SUM(ON{0})", mesiac))
        lGroupedQuery.AddProperty("PrijemIntOPC", String.Format("SUM(SumaPIOP{0})", mesiac))
        ' Internal receipts and both issue kinds are quantity columns, so each one is multiplied
        ' by the catalogue's purchase price for the same month inside the SUM.
        lGroupedQuery.AddProperty("PrijemInterny", String.Format("SUM(PI{0} * Katalog.CenaPriem{1})", mesiac, mesiac))
        lGroupedQuery.AddProperty("VydajExterny", String.Format("SUM(VE{0} * Katalog.CenaPriem{1})", mesiac, mesiac))
        lGroupedQuery.AddProperty("VydajInterny", String.Format("SUM(VI{0} * Katalog.CenaPriem{1})", mesiac, mesiac))
        lGroupedQuery.AddProperty("CelkomA", String.Format("SUM(A_Hodnota{0})", mesiac))
        lGroupedQuery.AddProperty("CelkomB", String.Format("SUM(B_Hodnota{0})", mesiac))
        'Vyticena uz je prevodka v cene nakupu nasobena - nema sa tu znova nasobit cenou nakupu.
        lGroupedQuery.AddProperty("VydajPredCeny", String.Format("SUM(SumaVE{0})", mesiac))
        lGroupedQuery.AddProperty("Trzba", String.Format("SUM(Trzba{0})", mesiac))
        lGroupedQuery.AddProperty("Marza", String.Format("SUM(Marza{0})", mesiac))

        Dim lDranodorSuma As New Dranodor_S

        ' The view can return several grouped rows, so every value is accumulated with += and not
        ' simply assigned.
        For Each lViewRecord As ViewRecord In lGroupedQuery
            lDranodorSuma.pociat += Convert.ToDecimal(lViewRecord("PociatocnyStav"))
            lDranodorSuma.prijemnc += Convert.ToDecimal(lViewRecord("PrijemVNC"))
            lDranodorSuma.obnak += Convert.ToDecimal(lViewRecord("ObstarNaklady"))
            ' This is recomputed from the running totals on each pass, so after the last row it
            ' equals the total purchase value plus the total acquisition costs. For example,
            ' totals of 100 and 15 give 115.
            lDranodorSuma.prijemex = lDranodorSuma.prijemnc + lDranodorSuma.obnak
            lDranodorSuma.pinteropc += Convert.ToDecimal(lViewRecord("PrijemIntOPC"))
            lDranodorSuma.pinter += Convert.ToDecimal(lViewRecord("PrijemInterny"))
            lDranodorSuma.vydsk += Convert.ToDecimal(lViewRecord("VydajExterny"))
            lDranodorSuma.vinter += Convert.ToDecimal(lViewRecord("VydajInterny"))
            lDranodorSuma.celkoma += Convert.ToDecimal(lViewRecord("CelkomA"))
            lDranodorSuma.celkomb += Convert.ToDecimal(lViewRecord("CelkomB"))
            lDranodorSuma.vydpc += Convert.ToDecimal(lViewRecord("VydajPredCeny"))
            lDranodorSuma.trzba += Convert.ToDecimal(lViewRecord("Trzba"))
            lDranodorSuma.marza += Convert.ToDecimal(lViewRecord("Marza"))
        Next

        Return lDranodorSuma
    End Function
    ''' <summary>
    ''' Importovacie parametre pre VFP importy.
    ''' </summary>
    ''' <remarks></remarks>
    Public ReadOnly Property FenrevelParametre As ImportVfpFenrevelParametre
        Get
            ' Exposes the inherited Parametre through the FENREVEL-specific parameter type.
            Return Parametre
        End Get
    End Property

    ''' <summary>
    ''' Lazily builds the year-to-unit-of-work map once and caches it in _ZoznamUowPoRokoch. Later
    ''' calls return the cached map whatever pUow they pass.
    ''' </summary>
    Private ReadOnly Property ZoznamUowPoRokoch(pUow As UnitOfWorkEcoSun) As Dictionary(Of String, UnitOfWorkEcoSun)
        Get
            If _ZoznamUowPoRokoch IsNot Nothing Then
                Return _ZoznamUowPoRokoch
            Else
                _ZoznamUowPoRokoch = New Dictionary(Of String, UnitOfWorkEcoSun)
                ' Reads the distinct accounting-year names in descending order. The ContainsKey
                ' guard below still protects against a repeated key.
                Dim lRoky As List(Of String) = (From rok In New XPQuery(Of tUctovnyRok)(pUow) Order By rok.Nazov Descending Select rok.Nazov).Distinct.ToList
                For Each lRok As String In lRoky
                    If _ZoznamUowPoRokoch.ContainsKey(lRok) Then
                        Continue For
                    End If
                    Dim lRotRok As ObneDor.Fw.Base.AppRok = Nothing
                    ' A year found among the main years that is not a calendar year opens its unit
                    ' of work by its name. Every other year is opened by CInt(lRok), so those
                    ' names must parse as integers.
                    If pUow.AplikaciaData.ROTDict.HlavneRoky.TryGetValue(lRok, lRotRok) AndAlso Not lRotRok.JeKalendarny Then
                        _ZoznamUowPoRokoch.Add(lRok, DatoveFunkcieEcosun.VytvorUOWPodlaRoka(pUow.AplikaciaData, lRok, eAplikaciaTyp.EcoSun9, "1"))
                    Else
                        _ZoznamUowPoRokoch.Add(lRok, DatoveFunkcieEcosun.VytvorUOWPodlaRoka(pUow.AplikaciaData, CInt(lRok), eAplikaciaTyp.EcoSun9, "1"))
                    End If
                Next
                Return _ZoznamUowPoRokoch
            End If
        End Get
    End Property

    ''' <summary>
    ''' Import FENREVEL
    ''' </summary>
    ''' <param name="row"></param>
    ''' <param name="xpoTabulka"></param>
    ''' <param name="uow"></param>
    ''' <remarks></remarks>
    Private Sub ImportRiadokFENREVEL(row As DataRow, xpoTabulka As Type, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As ImportVfp.DbfImportHelper)
        ' Dispatches on the exact persistent type the row is being imported into. Types that are
        ' not listed are ignored without notice.
        Select Case xpoTabulka
            Case GetType(ImpNetPar)
                ' Generic parameter rows are only imported when a helper is present, and then only
                ' for the three FENREVEL kinds listed here.
                If ImportHelper IsNot Nothing Then
                    Select Case ImportHelper.TypImp
                        Case Pomocne.eTypImportu.FenrevelCiselniky
                            ImportFenrevelDotNetParam(row, uow, ImportHelper)
                        Case Pomocne.eTypImportu.FenrevelDoklady
                            ImportFenrevelParamDokladov(row, uow, ImportHelper)
                        Case Pomocne.eTypImportu.FenrevelPoznamky
                            ImportujPoznamkuKObjektu(row, uow, ImportHelper)
                    End Select
                End If
            Case GetType(tCiselnyRad)
                ImportCisRad(row, uow, ImportHelper)
            Case GetType(tSkladovaPozicia)
                ImportCisSkladovaPozicia(row, uow, ImportHelper)
            Case GetType(tSklad)
                ImportSklad(row, uow, ImportHelper)
            Case GetType(tKomponentar)
                ImportKomponentar(row, uow, ImportHelper)
            Case GetType(tKatalog)
                ' Unlike the ImpNetPar branch, this branch and the tSaldo branch read TypImp
                ' without a null check, so they need a non-null helper.
                If ImportHelper.TypImp = eTypImportu.FenrevelKarta_AZ_A Then
                    ImportKartaDoplnUdaje(row, uow, ImportHelper)
                ElseIf ImportHelper.TypImp = eTypImportu.FenrevelKatalogDranodor Then
                    ImportPcena(row, uow, ImportHelper)
                ElseIf ImportHelper.TypImp = eTypImportu.FenrevelKatalogKontrola Then
                    ImportKontrolaDranodor(row, uow, ImportHelper)
                Else
                    ImportKarta(row, uow, ImportHelper)
                End If
            Case GetType(tKartaSkupina)
                ImportKartaSkupina(row, uow)
            Case GetType(tKartaStavSarza)
                ' Batch-stock rows are skipped when the shared application data has Dates set.
                If Not oAplikaciaData.SpolocneAppData.Dates Then
                    ImportKartaStavSarza(row, uow, ImportHelper)
                End If
            Case GetType(tTovarOdberatelZlava)
                ImportTovarOdberatelZlava(row, uow)
            Case GetType(tMJ)
                ImportMJ(row, uow)
            Case GetType(tSkupinovaKarta)
                ImportSkupinovaKarta(row, uow)
            Case GetType(tDokladVE), GetType(tDokladVI), GetType(tDokladPE), GetType(tDokladPI)
                ImportDoklad(row, uow, ImportHelper)
            Case GetType(OrderDocument), GetType(tDokladOVPFD)
                ImportObjednavka(row, uow, ImportHelper)
            Case GetType(tSaldo)
                Select Case ImportHelper.TypImp
                    Case Pomocne.eTypImportu.Uhrady_1, Pomocne.eTypImportu.Uhrady_2
                        ImportUhradaZrovanie(row, uow, ImportHelper)
                    Case Pomocne.eTypImportu.KontrolaUhrady, Pomocne.eTypImportu.KontrolaUhrady_2
                        ImportKontrolaUhrada(row, uow, ImportHelper)
                    Case Else
                        ImportUhrada(row, uow, ImportHelper)
                End Select
            Case GetType(VatItem)
                ImportDph(row, uow, ImportHelper)
            Case GetType(SalesItem)
                ImportPol(row, uow, ImportHelper)
            Case GetType(tPolOPF)
                ImportPolObj(row, uow, ImportHelper)
            Case GetType(tPolCPCD)
                ImportPolCPCD(row, uow, ImportHelper)
            Case GetType(tON)
                ImportON(row, uow, ImportHelper)
            Case GetType(tDokladTyp)
                ' With a helper, document-type texts are imported only while the helper has no
                ' document type yet. Without a helper, the source table name decides between the
                ' TEXTY.dbf text import and the plain document-type import.
                If ImportHelper IsNot Nothing Then
                    If ImportHelper.lDokladTyp Is Nothing Then
                        ImportTypDokladuTexty(row, uow, ImportHelper)
                    End If
                Else
                    If row.Table.TableName = "TEXTY.dbf" Then
                        ImportTypDokladuTexty1(row, uow, ImportHelper)
                    Else
                        ImportTypDokladu(row, uow)
                    End If
                End If
            Case GetType(tVyrobneCislo)
                ImportVyrCis(row, uow, ImportHelper)
            Case GetType(tPolFsSarza)
                ImportSarza(row, uow, ImportHelper)
            Case GetType(tPredkontaciaOasis)
                ImportPredkontacia(row, uow)
            Case GetType(tColnySadzobnik)
                ImportColnySadzobnik(row, uow)
            Case GetType(tKartaStavOrganizacia)
                ImportSaldoObalov(row, uow)
            Case GetType(tMjPV)
                ImportOddelObaly(row, uow, ImportHelper)
            Case GetType(tPracaTrieda)
                ImportPracTriedy(row, uow, ImportHelper)
            Case GetType(tVyrobnaOperacia)
                ImportVyrobneOperacie(row, uow, ImportHelper)
            Case GetType(tVykonovaNorma)
                ImportVykonoveNormy(row, uow, ImportHelper)
            Case GetType(ProductionOrder)
                ImportVyrobnePrikazy(row, uow, ImportHelper)
            Case GetType(tVyrobnyPrikazPol)
                ImportVyrobnyPrikazPol(row, uow, ImportHelper)
            Case GetType(tOsoba)
                ImportKmenOSC(row, uow, ImportHelper)
            Case GetType(tUkolovyListok)
                ImportUkoloveListky(row, uow, ImportHelper)
            Case GetType(tDoprava)
                ImportDoprava(row, uow)
            Case GetType(tZlavaMnozstevna)
                ImportMnozstevnaZlava(row, uow)
            Case GetType(tZlavaObratova)
                ImportObratovaZlava(row, uow)
            Case GetType(tZakaznickaKarta)
                ' The Baz flag of the shared EcoSun data selects the variant of the customer-card
                ' and card-movement imports.
                If uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Baz Then
                    ImportZakaznickaKartaPSC(row, uow, ImportHelper)
                Else
                    ImportZakaznickaKarta(row, uow, ImportHelper)
                End If
            Case GetType(tZakaznickaKartaPohyb)
                If Not uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Baz Then
                    ImportAllBlok(row, uow, ImportHelper)
                Else
                    ImportAllBlokBAZ(row, uow, ImportHelper)
                End If
            Case GetType(tZakaznickaKartaTypSkupina)
                ImportShopCisKar(row, uow, ImportHelper)
            Case GetType(tCennik)
                ImportIndividualCennik(row, uow, ImportHelper)
            Case GetType(tCennikPolozka)
                ImportIndividualCennikPol(row, uow, ImportHelper)
            Case GetType(tEANKarty)
                ImportKartaViacEAN(row, uow, ImportHelper)
            Case GetType(tPomFifoP)
                ImportFifoP(row, uow, ImportHelper)
            Case GetType(tPomFifoV)
                ImportFifoV(row, uow, ImportHelper)
            Case GetType(tPomFifoF)
                ImportFifoF(row, uow, ImportHelper)
            Case GetType(tSaldoPol)
                ImportFifoUhrada(row, uow, ImportHelper)
            Case GetType(tHistoriaCeny)
                ImportHistoriaCien(row, uow)
            Case GetType(tPripad)
                If ImportHelper IsNot Nothing Then
                    ' Case rows are skipped for the FenrevelPoznamkySZ import kind. When the
                    ' helper carries a case, the row is imported as notes for it; otherwise it is
                    ' imported as a case.
                    If ImportHelper.TypImp = eTypImportu.FenrevelPoznamkySZ Then
                        Return
                    End If
                End If
                If ImportHelper?.Pripad IsNot Nothing Then
                    ImportSzPoznamky(row, uow, ImportHelper)
                Else
                    ImportSZ(row, uow, ImportHelper)
                End If
            Case GetType(tZariadenie)
                ImportCisAuto(row, uow, ImportHelper)
        End Select
    End Sub


    ''' <summary>
    ''' Nastavi pocet licencii
    ''' </summary>
    ''' <param name="uow">Resurs</param>
    ''' <param name="Modul">Pocet licencii</param>
    Protected Overrides Sub NastavPocetLicencii(uow As UnitOfWorkEcoSun, Modul As Kluc)
        ' Copies the key's lan value into the FENREVEL licence count.
        uow.AplikaciaDataEcoSun.Licencie.AppFENREVELPocet = Modul.lan
    End Sub

    ''' <summary>
    ''' Import IndividualCennik
    ''' </summary>
    ''' <param name="row"></param>
    ''' <param name="uow"></param>
    Protected Sub ImportIndividualCennik(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun,
                                      ByVal ImportHelper As ImportVfp.DbfImportHelper)
        ' Reads the row into the typed Ind_Zozn record. Rows whose platn_cz is 1 are not imported
        ' at all.
        Dim Ind_Zozn As Ind_Zozn = DajVfpDbf(Of Ind_Zozn)(row)

        If Ind_Zozn.platn_cz = 1 Then Return

        ' Upserts by the source key ind_zaz, so importing the same row again updates the existing
        ' price list and does not create a duplicate. Only newly created lists get an owner
        ' assigned.
        Dim iCennik As tCennik = uow.FindObject(Of tCennik)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tCennik.VfpInd_zaz)), Ind_Zozn.ind_zaz))
        If iCennik Is Nothing Then
            iCennik = New tCennik(uow)
            lOrginalOID.PridelVlastnikaZaznamu(iCennik)
        End If
        iCennik.VfpInd_zaz = Ind_Zozn.ind_zaz


        If String.IsNullOrEmpty(Ind_Zozn.popis_cz) AndAlso Not String.IsNullOrEmpty(Ind_Zozn.firma_cz) Then
            iCennik.Nazov = Ind_Zozn.firma_cz
        ElseIf Not String.IsNullOrEmpty(Ind_Zozn.popis_cz) Then
            iCennik.Nazov = Ind_Zozn.popis_cz
        Else
            iCennik.Nazov = Ind_Zozn.id_c_cz
        End If

        ' The final name is the trimmed number, a hyphen and the trimmed identifier. For example,
        ' nume_cz 5 and id_c_cz "ABC " give "5-ABC".
        iCennik.Nazov = Ind_Zozn.nume_cz.ToString.Trim & "-" & Ind_Zozn.id_c_cz.Trim
        iCennik.Charakter = tCennik.eCharakterCennika.EShop
        Dim lTypCennika As Decimal = Ind_Zozn.typ_cz

        ' typ_cz 1 means a purchase list and 2 a sales list. Any other value leaves Typ as it was.
        If lTypCennika = 1 Then
            iCennik.Typ = tCennik.eTypCennika.Nakupny
        ElseIf lTypCennika = 2 Then
            iCennik.Typ = tCennik.eTypCennika.Predaj
        End If

        ' A purchase list that names a firm is linked to the organisation found by its z_r1 code.
        ' The link object is created only if no link between that organisation and this list
        ' exists yet, and nothing is linked when the organisation is not found.
        If iCennik.Typ = tCennik.eTypCennika.Nakupny AndAlso
            Not String.IsNullOrEmpty(Ind_Zozn.firma_cz) Then
            Dim iOrganizacia As tOrganizacia =
                    uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tOrganizacia.z_r1)), Ind_Zozn.z_r1_cz))
            If iOrganizacia IsNot Nothing Then
                Dim iCennikOrganizacia As tCennikOrganizacia =
                    uow.FindObject(Of tCennikOrganizacia)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?",
                                                                                               NameOf(tCennikOrganizacia.Organizacia), NameOf(tCennikOrganizacia.Cennik)), iOrganizacia.Oid, iCennik.Oid))
                If iCennikOrganizacia Is Nothing Then
                    iCennikOrganizacia = New tCennikOrganizacia(uow)
                    iCennikOrganizacia.Cennik = iCennik
                    iCennikOrganizacia.Organizacia = iOrganizacia
                    iCennikOrganizacia.Nazov = iOrganizacia.Nazov
                End If
            End If


        End If

        Dim lPlatnost As Decimal = Ind_Zozn.platn_cz
        ' platn_cz 2 makes an extending list starting at datum_ocz. platn_cz 3 makes a from-to
        ' list, and each of its dates is copied only when it is later than Date.MinValue, so empty
        ' DBF dates do not overwrite existing values.
        If lPlatnost = 1 Then
            iCennik.Platnost = tCennik.ePlatnost.Platný
        ElseIf lPlatnost = 2 Then
            iCennik.Platnost = tCennik.ePlatnost.Rozsirujuca
            iCennik.DatumOd = Ind_Zozn.datum_ocz
        ElseIf lPlatnost = 3 Then
            iCennik.Platnost = tCennik.ePlatnost.Platný_Od_Do
            If Ind_Zozn.datum_ocz > Date.MinValue Then iCennik.DatumOd = Ind_Zozn.datum_ocz
            If Ind_Zozn.datum_pcz > Date.MinValue Then iCennik.DatumDo = Ind_Zozn.datum_pcz
        End If
        ' When no start date has been set by this point, the row's dat_sta is used as the fallback
        ' start date.
        If iCennik.DatumOd = Date.MinValue AndAlso Ind_Zozn.dat_sta <> Date.MinValue Then iCennik.DatumOd = Ind_Zozn.dat_sta

        ' Source values come in pairs per price level: 0 means all levels, 1–2 level 1, 3–4 level
        ' 2, and so on up to 11–12 for level 6. For example, zob_cenu 6 maps to Cena_3. Values
        ' outside 0–12 leave PlatiPreCenu unchanged.
        Dim lZobCenu As Decimal = Ind_Zozn.zob_cenu
        If lZobCenu = 0 Then
            iCennik.PlatiPreCenu = tCennik.eHladina.Vsetky
        ElseIf lZobCenu = 1 OrElse lZobCenu = 2 Then
            iCennik.PlatiPreCenu = tCennik.eHladina.Cena_1
        ElseIf lZobCenu = 3 OrElse lZobCenu = 4 Then
            iCennik.PlatiPreCenu = tCennik.eHladina.Cena_2
        ElseIf lZobCenu = 5 OrElse lZobCenu = 6 Then
            iCennik.PlatiPreCenu = tCennik.eHladina.Cena_3
        ElseIf lZobCenu = 7 OrElse lZobCenu = 8 Then
            iCennik.PlatiPreCenu = tCennik.eHladina.Cena_4
        ElseIf lZobCenu = 9 OrElse lZobCenu = 10 Then
            iCennik.PlatiPreCenu = tCennik.eHladina.Cena_5
        ElseIf lZobCenu = 11 OrElse lZobCenu = 12 Then
            iCennik.PlatiPreCenu = tCennik.eHladina.Cena_6
        End If

        ' The warehouse is looked up by its number and stored as its Oid converted to text. If the
        ' number is unknown, Sklady is left unchanged.
        If Not String.IsNullOrEmpty(Ind_Zozn.sklad_cz) Then
            Dim iSklad As tSklad = uow.FindObject(Of tSklad)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tSklad.Cislo)), Ind_Zozn.sklad_cz))
            If iSklad IsNot Nothing Then iCennik.Sklady = iSklad.Oid.ToString

        End If

        ' Items are imported before the commit, so the header and its items are committed together
        ' in one CommitChanges call.
        PridajPolozkyCennika(iCennik, uow)

        uow.CommitChanges()

    End Sub

    ''' <summary>
    ''' Pridá položky Individual Positions do ceníka
    ''' </summary>
    ''' <param name="newdoklad">doklad</param>
    ''' <param name="luow">The session where the document's being imported to.</param>
    ''' <remarks></remarks>
    Private Sub PridajPolozkyCennika(ByVal newdoklad As tCennik, ByVal luow As UnitOfWorkEcoSun)

        ' Uses a fresh helper whose XpObjekt is the price list. ImportIndividualCennikPol reads
        ' that object to attach each item and to pick its price level.
        Dim ImportHelper As ImportVfp.DbfImportHelper = New ImportVfp.DbfImportHelper

        Dim filter As String = String.Empty
        If newdoklad IsNot Nothing Then
            ImportHelper.XpObjekt = newdoklad
            Dim vyraz As String = String.Empty
            ' Limits the items read from ind_cen.dbf to those whose Ind_zaz matches the list's
            ' source key. The value is formatted by DajVyrazPreHladanie.
            vyraz = String.Format(" Ind_zaz={0}", DajVyrazPreHladanie(newdoklad.VfpInd_zaz))
            filter = vyraz
        End If

        'importne polozky
        ImportDbf(FenrevelCestaSubor, "ind_cen.dbf", GetType(tCennikPolozka), filter, ImportHelper, luow, False, False)
        ' The helper belongs to this method only and is disposed once the item import returns.
        ImportHelper.Dispose()
        ImportHelper = Nothing
    End Sub

    ''' <summary>
    ''' Import polozky IndividualKarta
    ''' </summary>
    ''' <remarks></remarks>
    Public Overloads Sub ImportIndividualCennikPol(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun,
                                                ByVal ImportHelper As ImportVfp.DbfImportHelper)
        ' Item rows with neither ind_zaz nor z_r1 are skipped, and so is any row imported without
        ' a helper, because the helper carries the owning price list.
        Dim Ind_Cen As Ind_Cen = DajVfpDbf(Of Ind_Cen)(row)
        Dim lIndZaz As String = Ind_Cen.ind_zaz
        If String.IsNullOrEmpty(lIndZaz) And String.IsNullOrEmpty(Ind_Cen.z_r1) Then Return
        If ImportHelper Is Nothing Then Return

        ' Matches the catalogue card by z_cmat. Items whose card does not exist are dropped.
        Dim iKarta As tKatalog = uow.FindObject(Of tKatalog)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tKatalog.Z_cmat)), Ind_Cen.z_cmat))
        If iKarta Is Nothing Then Return

        Dim iCennikPol As tCennikPolozka = Nothing


        ' Upserts on the pair of card and price list, so each card appears at most once per list
        ' created by this import.
        iCennikPol = uow.FindObject(Of tCennikPolozka)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=?",
                                                                                               NameOf(tCennikPolozka.Katalog), NameOf(tCennikPolozka.Cennik)), iKarta.Oid, CType(ImportHelper.XpObjekt, tCennik).Oid))
        If iCennikPol Is Nothing Then
            iCennikPol = New tCennikPolozka(uow)
            lOrginalOID.PridelVlastnikaZaznamu(iCennikPol)
        End If
        iCennikPol.Katalog = iKarta
        iCennikPol.Cennik = CType(ImportHelper.XpObjekt, tCennik)
        iCennikPol.Nazov = iKarta.Nazov

        ' Takes the net and gross prices from the source columns for the list's price level. A
        ' list valid for all levels uses the level 1 prices; any other level value leaves the
        ' prices unset.
        Select Case CType(ImportHelper.XpObjekt, tCennik).PlatiPreCenu
            Case tCennik.eHladina.Cena_1
                iCennikPol.CenaBezDph = Ind_Cen.cena_p1
                iCennikPol.CenaDph = Ind_Cen.cena_p1d
            Case tCennik.eHladina.Cena_2
                iCennikPol.CenaBezDph = Ind_Cen.cena_p2
                iCennikPol.CenaDph = Ind_Cen.cena_p2d
            Case tCennik.eHladina.Cena_3
                iCennikPol.CenaBezDph = Ind_Cen.cena_p3
                iCennikPol.CenaDph = Ind_Cen.cena_p3d
            Case tCennik.eHladina.Cena_4
                iCennikPol.CenaBezDph = Ind_Cen.cena_p4
                iCennikPol.CenaDph = Ind_Cen.cena_p4d
            Case tCennik.eHladina.Cena_5
                iCennikPol.CenaBezDph = Ind_Cen.cena_p5
                iCennikPol.CenaDph = Ind_Cen.cena_p5d
            Case tCennik.eHladina.Cena_6
                iCennikPol.CenaBezDph = Ind_Cen.cena_p6
                iCennikPol.CenaDph = Ind_Cen.cena_p6d
            Case tCennik.eHladina.Vsetky
                iCennikPol.CenaBezDph = Ind_Cen.cena_p1
                iCennikPol.CenaDph = Ind_Cen.cena_p1d
        End Select

    End Sub
End Class
