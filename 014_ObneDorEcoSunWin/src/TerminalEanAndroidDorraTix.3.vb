' Builds or updates one stock document from a list of scanned rows and saves it through the given
' unit of work. The first row decides the source document, partner, warehouse and movement kind; a
' supplied optional type field replaces the row's movement kind and the document flags, and a
' transfer or production-order source overrides both. Either a new document of the matching class
' is created or, for receipt, issue, grouped or inventory sources, the source document itself is
' reused. Each row is then matched to a stock card and added to an existing item or a new one,
' after which extended-type and source-document steps run, totals are recomputed, validation runs
' and the unit of work is committed, with every outcome appended to pChyby. Option Compare Text
' makes string equality in this file, such as item numbers, unit codes and the "VP"/"NV" cases,
' ignore letter case.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Partial Public Class TerminalEanAndroidDorraTix
    Inherits TerminalEanAutomat


#Region "Spracovanie dokladov rozdelenie podla typu - OASIS"
    ''' <summary>
    ''' Vytvori doklad so zadanym typom dokladu zo scanu
    ''' </summary>
    ''' <param name="pChyby">List s chybami nevalidacnymi</param>
    ''' <param name="pRiadky">List s vysledkom skenu - riadky skenu</param>
    ''' <param name="pUow">Aktualna pracovna jednotka pre tvorbu dokladu</param>
    Private Function ImportDoklady_Doklad_Oasis(ByRef pChyby As List(Of Info.ListRiadok),
                                                pRiadky As List(Of clsRiadokVystupny),
                                                pUow As UnitOfWorkEcoSun,
                                                pDokladTypVolitelnePole As tDorraTixTypDokladu) As Boolean
        ' Set only when the source document is a tDokladPIVI; it later clears JeFaktura, so no
        ' partner lookup is done for such a source.
        Dim DoklPrijemSkupinovy As Boolean
        Dim FirstRiadok As clsRiadokVystupny = Nothing
        Dim TypDoklad As eTypDoklad
        Dim ImpDoklad As tDoklad
        Dim ImpZdrojovyDoklad As tDoklad
        Dim ImpDokladTyp As tDokladTyp = Nothing
        Dim ImpPol As tPol
        Dim Organizacia As tOrganizacia = Nothing
        Dim Pripad As tPripad = Nothing
        Dim Sklad As tSklad = Nothing                   'Objekt identifickeho skladu z prichadzajucich riadkov
        Dim SkladCiel As tSklad = Nothing               'Objekt identifickeho ciela pri prevode
        Dim Mnoz As Decimal
        Dim HlasChyba As String = String.Empty
        Dim PocSpracPol As Integer
        Dim JeFaktura As Boolean
        Dim JePrevodka As Boolean                       'Uplatnuje sa ,ak sa vytvara rozpad interny prijem a vydaj
        Dim JeZdrojovyTypPrevodka As Boolean
        Dim JeZdrojovyTypVP As Boolean                  'Uplatnuje sa ,ak sa vytvara doklad na zaklade vyrobneho prikazu
        Dim JeZdrojovyTypPrijemVydaj As Boolean         'Uplatnuje sa ,ak sa vytvara doklad na zaklade prijemka alebo vydajka
        Dim MJPV As tMjPV = Nothing
        Dim MjPVBalenie As tMjPV = Nothing
        Dim PrinoRel As clsPrinoRel
        Dim PrinoRelCislo As String = String.Empty

        ' A null or empty row list leaves FirstRiadok as Nothing. That is reported as a critical
        ' error, and the function returns before any object is created in the unit of work.
        If pRiadky IsNot Nothing AndAlso pRiadky.Count > 0 Then FirstRiadok = pRiadky(0)

        If FirstRiadok Is Nothing Then
            pChyby.Add(New Info.ListRiadok With {
                       .Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical,
                       .Text = "Doklad nemá žiadne riadky!"})
            Return False
        End If

        ' A supplied field whose document type is missing or has no movement type is rejected
        ' here, because the later Select reads DokladTyp.TypPohybu.Tpoh without null checks.
        If pDokladTypVolitelnePole IsNot Nothing AndAlso pDokladTypVolitelnePole.DokladTyp?.TypPohybu Is Nothing Then
            pChyby.Add(New Info.ListRiadok With {
                       .Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical,
                       .Text = "Neznámy druh dokladu vo voliteľnom poli!"})
            Return False
        End If

        ' The signing helper is built up front with the first row's user id. It is used only after
        ' a successful commit of a new issue document.
        PrinoRel = New clsPrinoRel(AWE, FirstRiadok.EcoSun_IdUzivatel)

        ' The source document comes from the first row. Classification runs in order and stops at
        ' the first match: movement code 425 is tested before the class checks, so a transfer
        ' source is never also treated as a receipt or issue source. No flag is set when the
        ' source or its movement type is missing.
        ImpZdrojovyDoklad = FirstRiadok.ZdrojovyDoklad(pUow)
        If ImpZdrojovyDoklad?.Typ?.TypPohybu IsNot Nothing Then
            If ImpZdrojovyDoklad.Typ.TypPohybu.Kod = 425 Then
                JeZdrojovyTypPrevodka = True
            ElseIf TypeOf ImpZdrojovyDoklad Is tDokladPEVE Then
                JeZdrojovyTypPrijemVydaj = True
            ElseIf TypeOf ImpZdrojovyDoklad Is tDokladPIVI Then
                JeZdrojovyTypPrijemVydaj = True
                DoklPrijemSkupinovy = True
            ElseIf TypeOf ImpZdrojovyDoklad Is tDokladInventura Then
                JeZdrojovyTypPrijemVydaj = True
            ElseIf TypeOf ImpZdrojovyDoklad Is tVyrobnyPrikaz Then
                JeZdrojovyTypVP = True
            End If
        End If

        'Položky Zdrojového dokladu
        Dim ZdrojoveItemsList As New List(Of tPol)
        If ImpZdrojovyDoklad IsNot Nothing Then
            ' Snapshot of the source items, used later to decide whether rows may be merged by
            ' item number. The list starts empty rather than Nothing, so it is always available.
            ZdrojoveItemsList = ImpZdrojovyDoklad.PolozkyBase.Cast(Of tPol)().Select(Function(x) x).ToList()
        End If

        ' Without an optional field, the first row's movement kind decides the class. Only
        ' Prevodka sets JePrevodka, which later demands a target warehouse. Inventory needs no
        ' partner, so JeFaktura stays False for it.
        If pDokladTypVolitelnePole Is Nothing Then
            Select Case FirstRiadok.TypPoh
                Case clsRiadok.eDruhPohybu.Vydaj
                    JeFaktura = True
                    TypDoklad = eTypDoklad.Vydaj
                Case clsRiadok.eDruhPohybu.Prijem
                    JeFaktura = True
                    TypDoklad = eTypDoklad.Prijem
                Case clsRiadok.eDruhPohybu.Objednavka
                    JeFaktura = True
                    TypDoklad = eTypDoklad.ObjednavkaDosla
                Case clsRiadok.eDruhPohybu.Prevodka
                    JePrevodka = True
                    TypDoklad = eTypDoklad.InternyVydaj
                Case clsRiadok.eDruhPohybu.Inventura
                    TypDoklad = eTypDoklad.Inventura
                Case Else
                    TypDoklad = eTypDoklad.Nedefinovany
            End Select
        Else
            'ak existuje voliteľné pole
            Select Case pDokladTypVolitelnePole.DokladTyp.TypPohybu.Tpoh
                Case eTpoh.VE
                    JeFaktura = True
                    TypDoklad = eTypDoklad.Vydaj
                Case eTpoh.PE
                    JeFaktura = True
                    TypDoklad = eTypDoklad.Prijem
                Case eTpoh.OD_PFV
                    JeFaktura = True
                    TypDoklad = eTypDoklad.ObjednavkaDosla
                Case eTpoh.OV_PFD
                    JeFaktura = True
                    TypDoklad = eTypDoklad.ObjednavkaVystavena
                Case eTpoh.VI
                    TypDoklad = eTypDoklad.InternyVydaj
                Case eTpoh.PI
                    TypDoklad = eTypDoklad.InternyPrijem
                Case eTpoh.INV
                    TypDoklad = eTypDoklad.Inventura
                Case Else
                    TypDoklad = eTypDoklad.Nedefinovany
            End Select
        End If

        ' These overrides run after both mappings, so a transfer source always yields an internal
        ' issue with a target warehouse, whatever the row or the field says.
        If JeZdrojovyTypPrevodka Then
            JeFaktura = False
            JePrevodka = True
            TypDoklad = eTypDoklad.InternyVydaj
        End If

        ' A production-order source also forces an internal issue, but without the transfer path.
        ' Setting JePrevodka to False here means no target warehouse is required.
        If JeZdrojovyTypVP Then
            JeFaktura = False
            JePrevodka = False
            TypDoklad = eTypDoklad.InternyVydaj
        End If

        ' A grouped receipt or issue source needs no partner, even when the mapping above set
        ' JeFaktura.
        If DoklPrijemSkupinovy Then
            JeFaktura = False
        End If

        ' Reached when the row kind or the field's movement type matched no case above.
        If TypDoklad = eTypDoklad.Nedefinovany Then
            pChyby.Add(New Info.ListRiadok With {
                       .Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical,
                       .Text = "Neznámy druh pohybu!"})
            Return False
        End If

        ' A partner is required only for invoiceable kinds. For a case, its organization is used
        ' and the case itself is later stored as Zakazka. A partner type that is neither kind
        ' leaves Organizacia as Nothing, which the check below rejects.
        If JeFaktura Then
            Select Case FirstRiadok.TypPartnera
                Case clsRiadok.eTypPartnera.Organizacia
                    Organizacia = pUow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse(
                        $"{NameOf(tOrganizacia.Oid)} = ?", FirstRiadok.PartnerOid))

                    If Organizacia Is Nothing Then
                        pChyby.Add(New Info.ListRiadok() With {
                                   .Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical,
                                   .Text = $"Nie je možné nájsť organizáciu s Oid: ""{FirstRiadok.PartnerOid}""!"})
                        Return False
                    End If
                Case clsRiadok.eTypPartnera.Pripad
                    Pripad = pUow.FindObject(Of tPripad)(CriteriaOperator.Parse(
                        $"{NameOf(tPripad.Oid)} = ?", FirstRiadok.PartnerOid))

                    If Pripad Is Nothing Then
                        pChyby.Add(New Info.ListRiadok() With {
                                   .Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical,
                                   .Text = $"Nie je možné nájsť prípad s Oid: ""{FirstRiadok.PartnerOid}""!"})
                        Return False
                    End If

                    Organizacia = Pripad.Organizacia
            End Select

            If Organizacia Is Nothing Then
                pChyby.Add(New Info.ListRiadok() With {
                           .Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical,
                           .Text = "Nie je priradená organizácia!"})
                Return False
            End If
        End If

        'Najdeme objekt identifikovaneho skladu
        '-----------------------------------------------------------
        Sklad = pUow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)} = ?",
                                                                  FirstRiadok.Sklad))

        ' Orders without a known warehouse number fall back to the configured default order
        ' warehouse. Other movement kinds have no fallback.
        If Sklad Is Nothing AndAlso FirstRiadok.TypPoh = clsRiadok.eDruhPohybu.Objednavka Then
            Sklad = pUow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)} = ?",
                                                                      ADE.Nastavenia.Pocitac.AndroidDorraTixSkladObjD))
        End If

        If Sklad Is Nothing Then
            pChyby.Add(New Info.ListRiadok() With {
                       .Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical,
                       .Text = $"Nenájdený sklad ""{FirstRiadok.Sklad}""!"})
            Return False
        End If

        ' The target warehouse is read from the row's SkladCiel number. For a transfer source it
        ' is taken instead from the counter-warehouse Oid of the source's document type.
        If JePrevodka Then
            If Not JeZdrojovyTypPrevodka Then
                SkladCiel = pUow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)} = ?",
                                                                              FirstRiadok.SkladCiel))
            Else
                SkladCiel = pUow.FindObjectByOid(Of tSklad)(ImpZdrojovyDoklad.Typ.ProtiSkladOid, False)
            End If

            If SkladCiel Is Nothing Then
                pChyby.Add(New Info.ListRiadok() With {
                           .Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical,
                           .Text = "Nenájdený cieľový sklad!"})
                Return False
            End If
        End If

        ' Creates a new document only when the source is not being reused. When there is no
        ' optional field, the flags and document type come from computer settings, and
        ' VratTypDokladu also receives the organization's preferred type for the kind, which is
        ' Nothing when there is no organization.
        If Not JeZdrojovyTypPrijemVydaj Then
            Select Case TypDoklad
                Case eTypDoklad.Vydaj
                    ImpDoklad = New tDokladVE(pUow)
                    If pDokladTypVolitelnePole Is Nothing Then
                        CType(ImpDoklad, tDokladVE).FA = ADE.Nastavenia.Pocitac.AndroidDorraTixTypVydajFa
                        CType(ImpDoklad, tDokladVE).DL = True
                        ImpDokladTyp = VratTypDokladu(ADE.Nastavenia.Pocitac.AndroidDorraTixTypVydaj, Organizacia?.TypDokladuVE, pUow)
                    Else
                        CType(ImpDoklad, tDokladVE).FA = pDokladTypVolitelnePole.FA
                        CType(ImpDoklad, tDokladVE).DL = pDokladTypVolitelnePole.DL
                        ImpDokladTyp = pDokladTypVolitelnePole.DokladTyp
                    End If
                Case eTypDoklad.Prijem
                    ImpDoklad = New tDokladPE(pUow)
                    If pDokladTypVolitelnePole Is Nothing Then
                        CType(ImpDoklad, tDokladPE).FA = ADE.Nastavenia.Pocitac.AndroidDorraTixTypPrijemFa
                        CType(ImpDoklad, tDokladPE).DL = True
                        ImpDokladTyp = VratTypDokladu(ADE.Nastavenia.Pocitac.AndroidDorraTixTypPrijem, Organizacia?.TypDokladuPE, pUow)
                    Else
                        CType(ImpDoklad, tDokladPE).FA = pDokladTypVolitelnePole.FA
                        CType(ImpDoklad, tDokladPE).DL = pDokladTypVolitelnePole.DL
                        ImpDokladTyp = pDokladTypVolitelnePole.DokladTyp
                    End If
                ' Internal issue and receipt documents carry both warehouses. SkladCiel is Nothing
                ' unless the transfer path resolved it.
                Case eTypDoklad.InternyVydaj
                    ImpDoklad = New tDokladVI(pUow)
                    CType(ImpDoklad, tDokladPIVI).Sklad = Sklad
                    CType(ImpDoklad, tDokladPIVI).Protisklad = SkladCiel
                    If pDokladTypVolitelnePole Is Nothing Then
                        ImpDokladTyp = pUow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?",
                                                                                  ADE.Nastavenia.Pocitac.AndroidDorraTixTypPrev))
                    Else
                        ImpDokladTyp = pDokladTypVolitelnePole.DokladTyp
                    End If
                Case eTypDoklad.InternyPrijem
                    ImpDoklad = New tDokladPI(pUow)
                    CType(ImpDoklad, tDokladPIVI).Sklad = Sklad
                    CType(ImpDoklad, tDokladPIVI).Protisklad = SkladCiel
                    If pDokladTypVolitelnePole Is Nothing Then
                        ImpDokladTyp = pUow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?",
                                                                                  ADE.Nastavenia.Pocitac.AndroidDorraTixTypPrev))
                    Else
                        ImpDokladTyp = pDokladTypVolitelnePole.DokladTyp
                    End If
                Case eTypDoklad.ObjednavkaDosla
                    ImpDoklad = New tDokladODPFV(pUow)
                    If pDokladTypVolitelnePole Is Nothing Then
                        CType(ImpDoklad, tDokladODPFV).OBJ = True
                        CType(ImpDoklad, tDokladODPFV).PF = ADE.Nastavenia.Pocitac.AndroidDorraTixTypObjDPFa
                        ImpDokladTyp = VratTypDokladu(ADE.Nastavenia.Pocitac.AndroidDorraTixTypObjD, Organizacia?.TypDokladuOD, pUow)
                    Else
                        CType(ImpDoklad, tDokladODPFV).OBJ = pDokladTypVolitelnePole.OBJ
                        CType(ImpDoklad, tDokladODPFV).PF = pDokladTypVolitelnePole.PFA
                        ImpDokladTyp = pDokladTypVolitelnePole.DokladTyp
                    End If
                Case eTypDoklad.ObjednavkaVystavena
                    ImpDoklad = New tDokladOVPFD(pUow)
                    If pDokladTypVolitelnePole IsNot Nothing Then
                        CType(ImpDoklad, tDokladOVPFD).OBJ = pDokladTypVolitelnePole.OBJ
                        CType(ImpDoklad, tDokladOVPFD).PF = pDokladTypVolitelnePole.PFA
                        ImpDokladTyp = pDokladTypVolitelnePole.DokladTyp
                    End If
                Case eTypDoklad.Inventura
                    ' Inventory always takes its document type from the configured code, even when
                    ' an optional field is supplied.
                    ImpDoklad = New tDokladInventura(pUow)
                    CType(ImpDoklad, tDokladInventura).Sklad = Sklad
                    ImpDokladTyp = pUow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(tDokladTyp.Kod)} = ?",
                                                                                  ADE.Nastavenia.Pocitac.AndroidDorraTixTypInv))
                Case Else
                    ImpDoklad = Nothing
                    ImpDokladTyp = Nothing
            End Select
        Else
            ' A reused source keeps its own type, and its header is not rewritten below. Only the
            ' items and scan names change.
            ImpDoklad = ImpZdrojovyDoklad
            ImpDokladTyp = ImpZdrojovyDoklad.Typ
        End If

        ' Catches the Case Else path, where no document class matched the kind.
        If ImpDoklad Is Nothing Then
            pChyby.Add(New Info.ListRiadok() With {
                       .Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical,
                       .Text = "Neznámy typ dokladu!"})
            Return False
        End If

        ' The type can be Nothing when the configured code is not found in the database, or when
        ' the optional field gives none.
        If ImpDokladTyp Is Nothing Then
            pChyby.Add(New Info.ListRiadok() With {
                       .Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical,
                       .Text = "Nenájdený typ pohybu!"})
            Return False
        End If

        ' Header fields are filled only on newly created documents. The VAT id is the first entry
        ' of the organization's list, or empty when there is no organization or the list is empty.
        If Not JeZdrojovyTypPrijemVydaj Then
            CType(ImpDoklad, tDokladFenrevelShop).Organizacia = Organizacia
            CType(ImpDoklad, tDokladFenrevelShop).ICDPH = If(CType(ImpDoklad, tDokladFenrevelShop).Organizacia Is Nothing OrElse CType(ImpDoklad, tDokladFenrevelShop).Organizacia.ICDPHAll.Count <= 0, String.Empty, CType(ImpDoklad, tDokladFenrevelShop).Organizacia.ICDPHAll(0).IcDPH)
            ImpDoklad.FakturacnaAdresa = Organizacia?.FakturacnaAdresa
            ImpDoklad.Typ = ImpDokladTyp
            CType(ImpDoklad, tDokladFenrevelShop).Datum = DatumDoklad
            ImpDoklad.DatumDanPln = DatumDoklad
            ImpDoklad.DatumV = DatumDoklad
            ImpDoklad.Ucet = ImpDokladTyp.Pokladna?.Ucet
            ImpDoklad.Zakazka = Pripad
        End If

        Dim Ecscan_Zaznamenaj_Path As String
        ' The scan name comes from the first row evaluated with pUow. The same value is written to
        ' the document and to every item it touches.
        Ecscan_Zaznamenaj_Path = FirstRiadok(pUow)

        ' When Pelvino is set, the document's download state picks the field: the second-scan
        ' state writes NazovScan2, and every other state writes NazovScan.
        If Not ADE.SpolocneAppDataEcoSun.Pelvino Then
            ImpDoklad.NazovScan = Ecscan_Zaznamenaj_Path
        Else
            Select Case ImpDoklad.StiahnutyScanStav
                Case tDoklad.eStavStiahnutyScan.Prvy
                    ImpDoklad.NazovScan = Ecscan_Zaznamenaj_Path
                Case tDoklad.eStavStiahnutyScan.Druhe
                    ImpDoklad.NazovScan2 = Ecscan_Zaznamenaj_Path
                Case Else
                    ImpDoklad.NazovScan = Ecscan_Zaznamenaj_Path
            End Select
        End If

        'Nastavenie cien do karty
        CType(ImpDoklad, tDokladFenrevelShop).CenyNaKarte = New CenyNaKarte(True)
        ' Card pricing is prepared after the header and before any item is added. It uses the
        ' first row's warehouse Neviazany flag and the document's own unit of work.
        CType(ImpDoklad, tDokladFenrevelShop).CenyNaKarte.SkladNeviazany = Sklad.Neviazany
        CType(ImpDoklad, tDokladFenrevelShop).CenyNaKarte.PripravPoliaPreCenuKarty(ImpDoklad.Uow)
        CType(ImpDoklad, tDokladFenrevelShop).NastavCenyNaKarte()

        'Vynulovanie mnozstva scan pre nenalezene polozky ak je vypnuta kontrola viacerych zariadeni
        If Not ADE.Nastavenia.Pocitac.AndroidDorraTixKontrolaViacZariadeni Then
            ' With the multi-device check off, a reused source has every item's scan quantity
            ' reset before the rows are added again. Non-stock cards are preset instead to issue
            ' plus receipt; for example, Vydaj 5 and Prijem 0 give MnozstvoScan 5.
            If JeZdrojovyTypPrijemVydaj Then
                For Each ImpPloZdroj As tPol In ImpDoklad.PolozkyBase
                    ImpPloZdroj.MnozstvoScan = 0
                    If ImpPloZdroj.SkladKarta Is Nothing Then Continue For
                    If Not TypeOf ImpPloZdroj.SkladKarta Is tKartaNeskladova Then Continue For
                    ImpPloZdroj.MnozstvoScan = ImpPloZdroj.Vydaj + ImpPloZdroj.Prijem
                Next
            End If

        End If

        ' PocSpracPol counts every row, including rows whose card is not found. The warehouse is
        ' resolved per row with the same order fallback. A missing warehouse ends the whole import
        ' with False and no commit.
        For Each Riadok As clsRiadokVystupny In pRiadky
            PocSpracPol += 1
            Sklad = pUow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)} = ?",
                                                                      Riadok.Sklad))

            If Sklad Is Nothing AndAlso Riadok.TypPoh = clsRiadok.eDruhPohybu.Objednavka Then
                Sklad = pUow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)} = ?",
                                                                          ADE.Nastavenia.Pocitac.AndroidDorraTixSkladObjD))
            End If

            If Sklad Is Nothing Then
                pChyby.Add(New Info.ListRiadok() With {
                           .Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical,
                           .Text = $"Nenájdený sklad ""{Riadok.Sklad}""!"})
                Return False
            End If

            ' The card is looked up by the warehouse Oid and the catalog number. A missing card
            ' adds a critical error, but the loop goes on and the document is still validated and
            ' committed; the final result is then False.
            Dim Karta As tKarta = CType(ImpDoklad, tDokladFenrevelShop).Uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"({NameOf(tKarta.Sklad)} = ?) And ({NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ?)", Sklad.Oid, Riadok.Cislo))
            If Karta Is Nothing Then
                pChyby.Add(New Info.ListRiadok() With {
                           .Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical,
                           .Text = $"Nenájdená skladová karta, sklad: ""{Riadok.Sklad}"", číslo: ""{Riadok.Cislo}""!"})
            Else
                ' Picks the first catalog unit whose code equals the row's unit. It is Nothing
                ' when the row uses no listed alternative unit.
                MJPV = Karta.Katalog.VsetkyMJ.Where(Function(x) x.MJ IsNot Nothing AndAlso x.MJ.Kod = Riadok.MJ).Select(Function(x) x).FirstOrDefault

                Mnoz = Riadok.Mnozstvo
                ' When both accumulation settings are on, the row quantity is converted by
                ' PrepocitajMJ and MJPV is cleared. The row is then treated like a base-unit row,
                ' so it can merge into an existing item.
                If MJPV IsNot Nothing AndAlso ADE.Nastavenia.Pocitac.AndroidDorraTixKumulovat AndAlso ADE.Nastavenia.Pocitac.AndroidDorraTixKumulovatDalsieMJ Then
                    Mnoz = MJPV.PrepocitajMJ(Riadok.Mnozstvo, False)
                    MJPV = Nothing
                End If


                ' The first packaging-type unit of the catalog. When one is present, packaging
                ' generation runs below for every row of this card.
                MjPVBalenie = Karta.Katalog.VsetkyMJ.Where(Function(x) x.Typ = eTypMJ.Balenie).Select(Function(x) x).FirstOrDefault

                ImpPol = Nothing
                'Ak ma zdrojovy doklad k rovnakemu cislu polozky s roznymi cenami, nekumuluje sa
                If Not JeZdrojovyTypPrijemVydaj AndAlso ADE.Nastavenia.Pocitac.AndroidDorraTixKumulovat AndAlso MJPV Is Nothing Then
                    ' Rows merge into an existing item with the same number only when the source
                    ' holds at most one distinct net price for that number. For example, source
                    ' items for one number priced 10 and 12 give a count of 2, so no merge happens
                    ' and a separate item is created.
                    Dim JeAkumulacievPohlade As Boolean = True

                    If ZdrojoveItemsList IsNot Nothing Then

                        Dim totalItemCodes = ZdrojoveItemsList.Where(Function(z) z.Cislo = Riadok.Cislo).Select(Function(z) z.CenaBezDph).Distinct().Count()
                        If totalItemCodes > 1 Then JeAkumulacievPohlade = False
                    End If

                    If JeAkumulacievPohlade Then

                        ImpPol = ImpDoklad.PolozkyBase.OfType(Of tPol)().Where(Function(pol) pol.Cislo = Karta.Katalog.Cislo).Select(
                         Function(pol) pol).FirstOrDefault
                    End If

                End If
                'Spracovanie Vyrobneho prikazu
                If Not JeZdrojovyTypPrijemVydaj AndAlso ImpPol Is Nothing _
                    AndAlso SpracujPolozkaVP_JeZadanaSarza(Riadok) Then
                    ' Rows with a batch look for an item with the same number, batch and expiry.
                    ' Two empty batches count as equal, and two missing expiries count as equal.
                    ' This runs only when no item was found above.
                    ImpPol = ImpDoklad.PolozkyBase.OfType(Of tPol)().Where(Function(pol) CBool(IIf(pol.Cislo = Karta.Katalog.Cislo AndAlso (pol.SarzaCislo = Riadok.SarzaCislo OrElse (String.IsNullOrEmpty(pol.SarzaCislo) AndAlso String.IsNullOrEmpty(Riadok.SarzaCislo))) AndAlso (pol.DatumExp = Riadok.PolDatumExp OrElse (pol.DatumExp Is Nothing AndAlso Riadok.PolDatumExp Is Nothing)), True, False))).Select(Function(pol) pol).FirstOrDefault

                End If

                If JeZdrojovyTypPrijemVydaj AndAlso ImpPol Is Nothing Then
                    ' For a reused source, the match needs the same number and the very same stock
                    ' card object, so one number kept in another warehouse is not matched.
                    ImpPol = ImpDoklad.PolozkyBase.OfType(Of tPol)().Where(Function(pol) CBool(IIf(pol.Cislo = Karta.Katalog.Cislo AndAlso pol.SkladKarta Is Karta, True, False))).Select(Function(pol) pol).FirstOrDefault
                End If

                ' The new item's class follows the document kind: stock items for issues, receipts
                ' and internal movements, order items for both order kinds, and inventory items
                ' for inventory.
                If ImpPol Is Nothing Then
                    Select Case TypDoklad
                        Case eTypDoklad.Vydaj,
                             eTypDoklad.Prijem,
                             eTypDoklad.InternyVydaj,
                             eTypDoklad.InternyPrijem
                            ImpPol = New tPolFS(pUow)
                        Case eTypDoklad.ObjednavkaDosla,
                             eTypDoklad.ObjednavkaVystavena
                            ImpPol = New tPolOPF(pUow)
                        Case eTypDoklad.Inventura
                            ImpPol = New tPolInv(pUow)
                        Case Else
                            ImpPol = Nothing
                    End Select
                End If

                If ImpPol Is Nothing Then
                    pChyby.Add(New Info.ListRiadok() With {
                               .Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical,
                               .Text = "Neznámy typ položky!"})
                Else
                    ' Card data, unit and price level are set only on new items. Existing or
                    ' merged items keep their values.
                    If ImpPol.NovyZaznam Then

                        ImpPol.SetDokladFenrevel(ImpDoklad)
                        ImpPol.SkladKarta = Karta
                        ImpPol.Cislo = Karta.Katalog.Cislo
                        ImpPol.Nazov = Karta.Katalog.NazovAleboVariantNazov
                        ImpPol.DphSadzba = Karta.DajDphSadzba()
                        ImpPol.MJ = Karta.Katalog.MJ
                        ImpPol.CenovaHladina = ADE.Nastavenia.Pocitac.AndroidDorraTixCena
                    End If

                    If Not ADE.SpolocneAppDataEcoSun.Pelvino Then
                        ImpPol.NazovScan = Ecscan_Zaznamenaj_Path
                    Else
                        Select Case ImpDoklad.StiahnutyScanStav
                            Case tDoklad.eStavStiahnutyScan.Prvy
                                ImpPol.NazovScan = Ecscan_Zaznamenaj_Path
                            Case tDoklad.eStavStiahnutyScan.Druhe
                                ImpPol.NazovScan2 = Ecscan_Zaznamenaj_Path
                            Case Else
                                ImpPol.NazovScan = Ecscan_Zaznamenaj_Path
                        End Select
                    End If

                    ' The scan quantity grows in every case. Issue and receipt quantities change
                    ' only on created documents. An incoming order counts as issue and an issued
                    ' order as receipt, and the _mj fields mirror the new running totals.
                    ImpPol.MnozstvoScan += Mnoz
                    If Not JeZdrojovyTypPrijemVydaj Then

                        Select Case TypDoklad
                            Case eTypDoklad.Vydaj,
                                 eTypDoklad.ObjednavkaDosla,
                                 eTypDoklad.InternyVydaj
                                ImpPol.Vydaj += Mnoz
                                ImpPol.Vydaj_mj = ImpPol.Vydaj
                            Case eTypDoklad.Prijem,
                                 eTypDoklad.Inventura,
                                 eTypDoklad.ObjednavkaVystavena,
                                 eTypDoklad.InternyPrijem
                                ImpPol.Prijem += Mnoz
                                ImpPol.Prijem_mj = ImpPol.Prijem
                        End Select

                        ' Runs only when the alternative unit was not cleared by the conversion
                        ' above. The raw, unconverted row quantity is added to Balenie before
                        ' PrepocetMJ recalculates.
                        If MJPV IsNot Nothing Then
                            ImpPol.MJPV = MJPV
                            ImpPol.MJ = MJPV.MJ
                            If ImpPol.MJPV IsNot Nothing Then
                                ImpPol.MJ = ImpPol.MJPV.MJ
                                ImpPol.Balenie += Riadok.Mnozstvo
                                ImpPol.PrepocetMJ(False)
                            End If
                        End If

                        ' Runs after the alternative-unit step, so a packaging unit replaces any
                        ' MJPV set just before. Packaging items newly generated by GenerujObaly
                        ' get the parent item's scan names.
                        If MjPVBalenie IsNot Nothing Then
                            ImpPol.MJPV = MjPVBalenie
                            ImpPol.MJ = MjPVBalenie.MJ
                            If ImpPol.MJPV IsNot Nothing Then
                                ImpPol.MJ = ImpPol.MJPV.MJ
                                ImpPol.Balenie += Riadok.Mnozstvo
                                ImpPol.GenerujObaly()

                                Dim ImpPolOblec As IEnumerable(Of tPol) = ImpDoklad.PolozkyBase.OfType(Of tPol)().Where(Function(x) x.GenerovanyObal AndAlso x.NovyZaznam)
                                For Each ImpPloOblec As tPol In ImpPolOblec
                                    ImpPloOblec.NazovScan = ImpPol.NazovScan
                                    ImpPloOblec.NazovScan2 = ImpPol.NazovScan2
                                Next
                            End If
                        End If
                    End If

                    ' Every matched or created item goes through SpracujPolozkaVP with the
                    ' converted quantity and the reuse flag.
                    SpracujPolozkaVP(Riadok, ImpPol, Mnoz, JeZdrojovyTypPrijemVydaj)
                End If
            End If
        Next

        ' The extended text from the optional field, when present, overwrites CisloOP on both new
        ' and reused documents.
        If Not String.IsNullOrEmpty(pDokladTypVolitelnePole?.DokladTextRozsireny) Then ImpDoklad.CisloOP = pDokladTypVolitelnePole?.DokladTextRozsireny

        ' The extended type codes are handled only for tDokladFS documents. Any other code, or any
        ' other document class, is ignored here.
        If Not String.IsNullOrEmpty(pDokladTypVolitelnePole?.DokladTypRozsireny) Then
            Select Case pDokladTypVolitelnePole?.DokladTypRozsireny
                Case "VP"
                    If TypeOf ImpDoklad Is tDokladFS Then SpracujDokladTypRozsirenyVyrobnyPrikaz(ImpDoklad, pDokladTypVolitelnePole.DokladCisloRozsireny)
                Case "NV"
                    If TypeOf ImpDoklad Is tDokladFS Then SpracujDokladTypRozsirenyVyrobnyPrikazNedokoncenaVyroba(ImpDoklad, pDokladTypVolitelnePole.DokladCisloRozsireny)
            End Select
        End If

        ' The source is linked only for these pairs: a received order into an issue or into a
        ' transfer issue, an issued order into a receipt, and a production order into an internal
        ' issue.
        If ImpZdrojovyDoklad IsNot Nothing Then
            If TypeOf ImpZdrojovyDoklad Is tDokladODPFV AndAlso TypeOf ImpDoklad Is tDokladVE Then SpracujZdrojovyDokladObjednavka(ImpDoklad, CType(ImpZdrojovyDoklad, tDokladODPFV), pDokladTypVolitelnePole?.DokladTyp)
            If TypeOf ImpZdrojovyDoklad Is tDokladOVPFD AndAlso TypeOf ImpDoklad Is tDokladPE Then SpracujZdrojovyDokladObjednavka(ImpDoklad, CType(ImpZdrojovyDoklad, tDokladOVPFD), pDokladTypVolitelnePole?.DokladTyp)
            If TypeOf ImpZdrojovyDoklad Is tDokladODPFV AndAlso TypeOf ImpDoklad Is tDokladVI AndAlso JeZdrojovyTypPrevodka Then SpracujZdrojovyDokladObjednavka(ImpDoklad, CType(ImpZdrojovyDoklad, tDokladODPFV), pDokladTypVolitelnePole?.DokladTyp)
            If TypeOf ImpZdrojovyDoklad Is tVyrobnyPrikaz AndAlso TypeOf ImpDoklad Is tDokladVI AndAlso JeZdrojovyTypVP Then SpracujZdrojovyDokladVyrobnyPrikaz(ImpDoklad, ImpZdrojovyDoklad)
        End If

        ' Scanner quantities are applied to a reused stock document only when the list-update
        ' setting is on.
        If JeZdrojovyTypPrijemVydaj AndAlso TypeOf (ImpDoklad) Is tDokladFS AndAlso ADE.Nastavenia.Pocitac.AndroidDorraTixZoznamyAktualizovatSklad Then
            SpracujZdrojovyDokladAplikujMnozstvoZoSkenera(ImpDoklad)

        End If

        ' Totals are recomputed before validation, so the validation sees the final item sums.
        ImpDoklad.Sumcen(True)
        If Not ImpDoklad.Validacia Then
            pChyby.Add(New Info.ListRiadok() With {
                       .Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical,
                       .Text = "Validácia dokladu zlyhala!"})

            If ImpDoklad.ValidacnaSprava.IsNotEmpty Then
                Dim SpravaTemp() As String
                ' Splitting on CR and LF as separate characters leaves empty pieces between them,
                ' which the IsNotEmpty check drops.
                SpravaTemp = ImpDoklad.ValidacnaSprava.Split(vbCrLf.ToCharArray)
                For Each Spr As String In SpravaTemp
                    If Spr.IsNotEmpty Then pChyby.Add(New Info.ListRiadok() With {
                           .Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical,
                           .Text = $" - {Spr}"})
                Next
            End If

            Return False
        End If

        'Nastavime premennu kvoli dokoncovaceho scanu
        If JeZdrojovyTypPrijemVydaj AndAlso TypeOf (ImpDoklad) Is tDokladFS Then
            ' A reused document that was removed from stock is put back only when its scan check
            ' reads "ok" in any letter case.
            If CType(ImpDoklad, tDokladFS).VyradenyZoSkladu AndAlso CType(ImpDoklad, tDokladFS).KontrolaScan.ToLower = "ok" Then
                CType(ImpDoklad, tDokladFS).ZaradDoSkladu()
            End If
        End If


        ' The new-record flag is read before the commit, so the result message and the signing
        ' step both use the state from before saving.
        Dim bDokladNovy = ImpDoklad.NovyZaznam
        Try
            pUow.CommitChanges()
        Catch ex As Exception
            ' A commit failure is not rethrown. Its message is reported through pChyby instead.
            HlasChyba = ex.Message
        End Try

        If HlasChyba.IsEmpty Then

            ' The note combines the document's runtime type name and the application year.
            pChyby.Add(New Info.ListRiadok() With {
                       .Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information,
                       .Text = $"{If(bDokladNovy, "Nový", "Existujúci")} doklad sa uložil, počet spracovaných položiek: {PocSpracPol}, počet položiek dokladu: {ImpDoklad.PolozkyBase.Count}.",
                       .Poznamka = $"{ImpDoklad.GetType()}_{ImpDoklad.AplikaciaDataEcoSun.ROT.AppRok.Rok}"})

            'Posielanie dokladu na podpis
            If bDokladNovy AndAlso TypeOf ImpDoklad Is tDokladVE AndAlso PrinoRel.OK Then
                ' Only new issue documents are sent for signing, and only when the helper reports
                ' OK. PrinoRelCislo starts empty and becomes the note of the failure entry.
                Dim PrinoRelOK As Boolean = PrinoRel.GenerujPodpis(ImpDoklad.Oid, PrinoRelCislo)
                If PrinoRelOK Then
                    pChyby.Add(New Info.ListRiadok() With {
                               .Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information,
                               .Text = "Odoslanie dokladu na podpis do PrinoRel bolo úspešné.",
                               .Poznamka = String.Empty})
                Else
                    pChyby.Add(New Info.ListRiadok() With {
                               .Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical,
                               .Text = "Odoslanie dokladu na podpis do PrinoRel zlyhalo!",
                               .Poznamka = PrinoRelCislo})
                End If
            End If

        Else
            ' Both the generic failure text and the exception message are added as critical
            ' entries.
            pChyby.Add(New Info.ListRiadok() With {
                       .Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical,
                       .Text = "Uloženie dokladu zlyhalo!"})
            pChyby.Add(New Info.ListRiadok() With {
                       .Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical,
                       .Text = HlasChyba})
        End If

        ' Counts critical entries across the whole list, including any already present when the
        ' function was called and any missing-card errors. One such entry makes the result False
        ' even after a successful commit.
        Return pChyby.Where(Function(x) x.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical).Count() = 0
    End Function


#End Region


End Class
