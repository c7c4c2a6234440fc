' Builds the print-time helper collections and extra persisted fields of the abstract document
' base tDokladFS. ZlavyPreTlac and SumarPreTlac rebuild their cached collections on every read.
' The discount rows take their headings from IdTlace and, for a tDokladVE, include nested blocks
' from the documents in ZberneDl. For some print ids in a foreign currency they use the
' Cm-prefixed amounts. The summary gathers totals, payments, weight, issuer and own-company
' contacts into one row. The remaining members are lazily created collections, flags computed over
' items and VAT lines, and properties persisted through SetPropertyValue, including an e-invoice
' state evaluated from an alias expression.
Imports DevExpress.Office.Utils
Imports DevExpress.Xpo
Imports LinqToDB.Common
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Retazce
Imports ObneDor.Fw.Data
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data.DataSpol
Imports System.Linq

Partial Public MustInherit Class tDokladFS : Inherits tDoklad
    ''' <summary>
    ''' Every read clears and refills the same cached collection, so a reference obtained earlier
    ''' changes on the next read. Rows are appended in order: the blocks from ZberneDl, then the
    ''' item discount or markup, then the individual, turnover and partner discounts, and finally a
    ''' closing total row if anything was added.
    ''' </summary>
    Public Overrides ReadOnly Property ZlavyPreTlac As XPCollectionSun(Of tZlavyPreTlac)
        Get
            ' On first read the collection is created without loading; on later reads it is
            ' emptied and ZlavaPrilozenyDoklad is zeroed, so the accumulation below is not added
            ' on top of the previous read.
            If _ZlavyPreTlac Is Nothing Then
                _ZlavyPreTlac = New XPCollectionSun(Of tZlavyPreTlac)(Uow, False)
            Else
                _ZlavyPreTlac.RemoveAll()
                ZlavaPrilozenyDoklad = 0
            End If
            ' Headings default to this Slovak text. The Select below overwrites all eight only for
            ' the ids that have assignments; 132, the empty cases and any unlisted id keep these
            ' defaults.
            Dim nadpis_zlavy_poloz As String = "Položkové zľavy"          '132 - Slovak
            Dim nadpis_prir_celkom As String = "Položkové zľavy/prirážky" '132 - Slovak
            Dim nadpis_zlavy_ind As String = "Individuálna zľava"         '132 - Slovak
            Dim nadpis_zlavy_obr As String = "Obratová zľava"             '132 - Slovak
            Dim nadpis_zlavy_par As String = "Zákaznícka zľava"           '132 - Slovak
            Dim nadpis_prir_spolu As String = "Zľavy/prirážky celkom"     '132 - Slovak
            Dim nadpis_zlavy_spolu As String = "Zľavy celkom"             '132 - Slovak
            Dim nadpis_zlavy_dl As String = "Dokl.zľavy na DL "           '132 - Slovak
            Select Case IdTlace
                Case 132 'Slovenčina
                    'insert nic
                Case 1355 'English
                    nadpis_zlavy_poloz = "Item Discount"
                    nadpis_prir_celkom = "Item Discount/Markup"
                    nadpis_zlavy_ind = "Individual Discount"
                    nadpis_zlavy_obr = "Revenue Discount"
                    nadpis_zlavy_par = "Customer Discount"
                    nadpis_prir_spolu = "Total Discount/Markup"
                    nadpis_zlavy_spolu = "Total Discount"
                    nadpis_zlavy_dl = "Doc.discounts for "
                Case 146 'Čeština
                    nadpis_zlavy_poloz = "Položkové slevy"
                    nadpis_prir_celkom = "Položkové slevy/přirážky"
                    nadpis_zlavy_ind = "Individuální sleva"
                    nadpis_zlavy_obr = "Obratová sleva"
                    nadpis_zlavy_par = "Zákaznícka sleva"
                    nadpis_prir_spolu = "Slevy/přirážky celkem"
                    nadpis_zlavy_spolu = "Slevy celkem"
                    nadpis_zlavy_dl = "Dokl.slevy na DL "
                Case 147 'Čeština
                    nadpis_zlavy_poloz = "Položkové slevy"
                    nadpis_prir_celkom = "Položkové slevy/přirážky"
                    nadpis_zlavy_ind = "Individuální sleva"
                    nadpis_zlavy_obr = "Obratová sleva"
                    nadpis_zlavy_par = "Zákaznícka sleva"
                    nadpis_prir_spolu = "Slevy/přirážky celkem"
                    nadpis_zlavy_spolu = "Slevy celkem"
                    nadpis_zlavy_dl = "Dokl.slevy na DL "
                ' Several print ids share an identical heading set; for example 136, 139 and 1355
                ' assign the same English text, as do the paired Czech, German and Hungarian ids.
                Case 136 'English
                    nadpis_zlavy_poloz = "Item Discount"
                    nadpis_prir_celkom = "Item Discount/Markup"
                    nadpis_zlavy_ind = "Individual Discount"
                    nadpis_zlavy_obr = "Revenue Discount"
                    nadpis_zlavy_par = "Customer Discount"
                    nadpis_prir_spolu = "Total Discount/Markup"
                    nadpis_zlavy_spolu = "Total Discount"
                    nadpis_zlavy_dl = "Doc.discounts for "
                Case 139 'English
                    nadpis_zlavy_poloz = "Item Discount"
                    nadpis_prir_celkom = "Item Discount/Markup"
                    nadpis_zlavy_ind = "Individual Discount"
                    nadpis_zlavy_obr = "Revenue Discount"
                    nadpis_zlavy_par = "Customer Discount"
                    nadpis_prir_spolu = "Total Discount/Markup"
                    nadpis_zlavy_spolu = "Total Discount"
                    nadpis_zlavy_dl = "Doc.discounts for "
                Case 137 'german
                    nadpis_zlavy_poloz = "Abschlag vom Preis"
                    nadpis_prir_celkom = "Abschlag vom Preis/Zuschlagsgebühr"
                    nadpis_zlavy_ind = "Individuellen Abschlag"
                    nadpis_zlavy_obr = "Umsatzskonto"
                    nadpis_zlavy_par = "Kundenskonto"
                    nadpis_prir_spolu = "Skonto/Zuschlag im ganzen"
                    nadpis_zlavy_spolu = "Skonto im ganzen"
                    nadpis_zlavy_dl = "Bew.Abchlag für "
                Case 148 'german
                    nadpis_zlavy_poloz = "Abschlag vom Preis"
                    nadpis_prir_celkom = "Abschlag vom Preis/Zuschlagsgebühr"
                    nadpis_zlavy_ind = "Individuellen Abschlag"
                    nadpis_zlavy_obr = "Umsatzskonto"
                    nadpis_zlavy_par = "Kundenskonto"
                    nadpis_prir_spolu = "Skonto/Zuschlag im ganzen"
                    nadpis_zlavy_spolu = "Skonto im ganzen"
                    nadpis_zlavy_dl = "Bew.Abchlag für "
                Case 138 'maďarčina
                    nadpis_zlavy_poloz = "Tétel kedvezmény"
                    nadpis_prir_celkom = "Tétel kedvezmény/pótdíj"
                    nadpis_zlavy_ind = "Különálló kedvezmény"
                    nadpis_zlavy_obr = "Forgalmi kedvezmény"
                    nadpis_zlavy_par = "Vásárlói kedvezmény"
                    nadpis_prir_spolu = "Teljes kedvezmény/pótdíj"
                    nadpis_zlavy_spolu = "Teljes kedvezmény"
                    nadpis_zlavy_dl = "Dok.kedvezmény "
                Case 149 'maďarčina
                    nadpis_zlavy_poloz = "Tétel kedvezmény"
                    nadpis_prir_celkom = "Tétel kedvezmény/pótdíj"
                    nadpis_zlavy_ind = "Különálló kedvezmény"
                    nadpis_zlavy_obr = "Forgalmi kedvezmény"
                    nadpis_zlavy_par = "Vásárlói kedvezmény"
                    nadpis_prir_spolu = "Teljes kedvezmény/pótdíj"
                    nadpis_zlavy_spolu = "Teljes kedvezmény"
                    nadpis_zlavy_dl = "Dok.kedvezmény "
                Case 145 'rumunsky
                    nadpis_zlavy_poloz = "Discount pe articol"
                    nadpis_prir_celkom = "Discount pe articol/taxa suplimentara"
                    nadpis_zlavy_ind = "Discount individual "
                    nadpis_zlavy_obr = "Discount la valoare"
                    nadpis_zlavy_par = "Discount client"
                    nadpis_prir_spolu = "Discount/taxa suplimentara totala"
                    nadpis_zlavy_spolu = "Discount total"
                    nadpis_zlavy_dl = "Doc.discount "
                Case 133 'česky - moravsky
                'insert nic
                Case 134 'Česky - polsky
                'insert nic
                Case 135 'Čeština_Slovak
                'insert nic
                Case 140 'French
                'insert nic
                Case 141 'Spanish
                'insert nic
                Case 142 'Russian
                'insert nic
                Case 143 'italian
                'insert nic
                Case 144 'upravit
                'insert nic

            End Select
            ' For a tDokladVE, each document in ZberneDl with a non-zero total discount
            ' contributes a block: a heading row ending with its Cislo, its own discount rows, and
            ' an empty summary row as a separator.
            If TypeOf Me Is tDokladVE Then
                For Each dokladDL As tDokladFS In DirectCast(Me, tDokladVE).ZberneDl
                    Dim celkom_zlavy As Decimal = dokladDL.ZlavaDokladCelkom
                    ' Print id 135 tests and accumulates the Cm total of the nested document
                    ' instead of its plain total.
                    If IdTlace = 135 Then
                        celkom_zlavy = dokladDL.CmZlavaDokladCelkom
                    End If
                    If celkom_zlavy <> 0 Then
                        ' The nested document gets this document's print id before its rows are
                        ' read, so its headings come out in the same language; the id stays set on
                        ' it afterwards.
                        dokladDL.IdTlace = Me.IdTlace
                        _ZlavyPreTlac.Add(ZlavaPreTlacCore(nadpis_zlavy_dl & dokladDL.Cislo.ToString, 0, 0, True))
                        ' Item discounts of the nested document are hidden only while its
                        ' ZlavyPreTlac is read, and the flag is then restored. That read clears
                        ' and refills the nested document's own cache, and its rows are then added
                        ' here.
                        dokladDL.SkryPolozkoveZlavyPreTlac = True
                        _ZlavyPreTlac.AddRange(dokladDL.ZlavyPreTlac)
                        dokladDL.SkryPolozkoveZlavyPreTlac = False
                        _ZlavyPreTlac.Add(ZlavaPreTlacCore("", 0, 0, True))
                        ' Negative totals are summed as well; for example, nested totals of 10 and
                        ' -3 leave ZlavaPrilozenyDoklad at 7.
                        ZlavaPrilozenyDoklad += celkom_zlavy
                    End If
                Next
            End If
            ' Ids in this array switch to the Cm amounts when Mena is set and is not the same
            ' object as the global home currency. The comparison is by reference, and if the
            ' settings chain is missing it yields Nothing, so any non-null Mena then counts as
            ' different.
            Dim DL_2_caste_jazyka() As Integer = {135, 146, 136, 137, 138, 145, 147, 139, 148, 149}
            If DL_2_caste_jazyka.Contains(IdTlace) AndAlso Mena IsNot Nothing AndAlso Mena IsNot Uow?.AplikaciaDataEcoSun?.Nastavenia?.Global?.DomacaMena Then
                ' A positive item total prints under the discount heading, a negative one under
                ' the markup heading, and zero prints nothing. SkryPolozkoveZlavyPreTlac
                ' suppresses both.
                If CmZlavyPolozkoveCelkom > 0 And SkryPolozkoveZlavyPreTlac = False Then
                    _ZlavyPreTlac.Add(ZlavaPreTlacCore(nadpis_zlavy_poloz, 0, CmZlavyPolozkoveCelkom, False)) 'Zľavy položkové celkom
                ElseIf CmZlavyPolozkoveCelkom < 0 And SkryPolozkoveZlavyPreTlac = False Then
                    _ZlavyPreTlac.Add(ZlavaPreTlacCore(nadpis_prir_celkom, 0, CmZlavyPolozkoveCelkom, False)) 'Prirážky položkové celkom
                End If
                ' Each document-level discount is listed with its percentage, and only when its
                ' amount is non-zero.
                If CmZlavaIndivid <> 0 Then
                    _ZlavyPreTlac.Add(ZlavaPreTlacCore(nadpis_zlavy_ind, ZlavaIndividPercento, CmZlavaIndivid, False))
                End If
                If CmZlavaObrat <> 0 Then
                    _ZlavyPreTlac.Add(ZlavaPreTlacCore(nadpis_zlavy_obr, ZlavaObratPercento, CmZlavaObrat, False))
                End If
                If CmZlavaPartner <> 0 Then
                    _ZlavyPreTlac.Add(ZlavaPreTlacCore(nadpis_zlavy_par, ZlavaPartnerPercento, CmZlavaPartner, False))
                End If
                ' The count here includes rows from ZberneDl blocks. The total heading follows the
                ' sign of the item total: for example, -5 picks the discount/markup heading, while
                ' 0 or a positive value picks the plain discount heading.
                If _ZlavyPreTlac.Count > 0 Then
                    If CmZlavyPolozkoveCelkom < 0 Then
                        _ZlavyPreTlac.Add(ZlavaPreTlacCore(nadpis_prir_spolu, 0, CmZlavySpolu, True))
                    Else
                        _ZlavyPreTlac.Add(ZlavaPreTlacCore(nadpis_zlavy_spolu, 0, CmZlavySpolu, True))
                    End If
                End If
            Else
                ' Same sequence as the branch above, using the home-currency amounts.
                If ZlavyPolozkoveCelkom > 0 And SkryPolozkoveZlavyPreTlac = False Then
                    _ZlavyPreTlac.Add(ZlavaPreTlacCore(nadpis_zlavy_poloz, 0, ZlavyPolozkoveCelkom, False)) 'Zľavy položkové celkom
                ElseIf ZlavyPolozkoveCelkom < 0 And SkryPolozkoveZlavyPreTlac = False Then
                    _ZlavyPreTlac.Add(ZlavaPreTlacCore(nadpis_prir_celkom, 0, ZlavyPolozkoveCelkom, False)) 'Prirážky položkové celkom
                End If
                If ZlavaIndivid <> 0 Then
                    _ZlavyPreTlac.Add(ZlavaPreTlacCore(nadpis_zlavy_ind, ZlavaIndividPercento, ZlavaIndivid, False))
                End If
                If ZlavaObrat <> 0 Then
                    _ZlavyPreTlac.Add(ZlavaPreTlacCore(nadpis_zlavy_obr, ZlavaObratPercento, ZlavaObrat, False))
                End If
                If ZlavaPartner <> 0 Then
                    _ZlavyPreTlac.Add(ZlavaPreTlacCore(nadpis_zlavy_par, ZlavaPartnerPercento, ZlavaPartner, False))
                End If
                If _ZlavyPreTlac.Count > 0 Then
                    If ZlavyPolozkoveCelkom < 0 Then
                        _ZlavyPreTlac.Add(ZlavaPreTlacCore(nadpis_prir_spolu, 0, ZlavySpolu, True))
                    Else
                        _ZlavyPreTlac.Add(ZlavaPreTlacCore(nadpis_zlavy_spolu, 0, ZlavySpolu, True))
                    End If
                End If
            End If
            Return _ZlavyPreTlac
        End Get
    End Property
    ''' <summary>
    ''' Creates one unsaved row in the same unit of work. Heading, separator and total rows pass
    ''' True for SumarnyRiadok, and every row except the three document-level discounts passes 0 as
    ''' the percentage.
    ''' </summary>
    Private Function ZlavaPreTlacCore(ByVal pText As String, ByVal pPercento As Decimal, ByVal pSuma As Decimal, Optional SumarnyRiadok As Boolean = False) As tZlavyPreTlac
        Dim ZlavaPol As New tZlavyPreTlac(Uow)
        ZlavaPol.Text = pText
        ZlavaPol.Percento = pPercento
        ZlavaPol.Suma = pSuma
        ZlavaPol.SumarnyRiadok = SumarnyRiadok
        Return ZlavaPol
    End Function
    ''' <summary>
    ''' Every read rebuilds the collection so that it holds exactly one tSumarPreTlac row.
    ''' </summary>
    Public Overrides ReadOnly Property SumarPreTlac As XPCollectionSun(Of tSumarPreTlac)
        Get
            ' Ziadost and Zadana sum the UhradyPFaPreTlac payments in home and Cm amounts, and
            ' Prijata sums UhradyPDFaPreTlac. All three stay 0 when their list is empty.
            Dim Ziadost As Decimal
            Dim Zadana As Decimal
            Dim Prijata As Decimal
            Dim AppEcoSun = DirectCast(Uow.AplikaciaData, AplikaciaDataEcosun)
            If _SumarPreTlac Is Nothing Then
                _SumarPreTlac = New XPCollectionSun(Of tSumarPreTlac)(Uow, False)
            Else
                _SumarPreTlac.RemoveAll()
            End If
            Dim NovySumar As New tSumarPreTlac(Uow)
            Dim vyrobca = AppEcoSun.Nastavenia.VlastnaOrganizaciaFromUnit(Uow)
            NovySumar.PocetUhradPFa = Me.UhradyPFaPreTlac.Count
            If NovySumar.PocetUhradPFa > 0 Then
                ' The home-currency sum includes each payment's KurzRozdielPreTlac, and this
                ' combined value is what gets subtracted from Celkom.
                Ziadost = UhradyPFaPreTlac.Sum(Function(x) x.Uhrada + x.KurzRozdielPreTlac)
                Zadana = UhradyPFaPreTlac.Sum(Function(x) x.CmUhrada)
            End If
            NovySumar.PocetUhradPDFa = Me.UhradyPDFaPreTlac.Count
            If NovySumar.PocetUhradPDFa > 0 Then
                Prijata = UhradyPDFaPreTlac.Sum(Function(x) x.Uhrada)
            End If
            ' When DphVypocet is Zdola, the printed total is the base without VAT; otherwise it is
            ' the total with VAT. The labels are fixed Slovak text whatever IdTlace is.
            If Me.DphVypocet = eDphVypocet.Zdola Then
                NovySumar.Celkom = Me.Zaklad
                NovySumar.CelkomText = "Celkom bez DPH"
            Else
                NovySumar.Celkom = Me.Celkom
                NovySumar.CelkomText = "Celkom s DPH"
            End If
            ' The amount to pay is Celkom minus the payments. For example, Celkom 120 with a
            ' payment of 100 and a rate difference of 20 gives 0. In that case the Cm amount is
            ' set to 0 rather than computed as CmCelkom minus Zadana.
            NovySumar.CelkomKUhrade = Me.Celkom - Ziadost
            If NovySumar.CelkomKUhrade = 0 Then
                NovySumar.CmCelkomKUhrade = 0
            Else
                NovySumar.CmCelkomKUhrade = Me.CmCelkom - Zadana
            End If

            ' The currency code always comes from the global home currency, and the three amounts
            ' are also spelled out through DecimalSlovom.
            NovySumar.KodMeny = AppEcoSun.Nastavenia.Global.DomacaMena.KodMeny
            NovySumar.CelkomSlovom = DecimalSlovom(NovySumar.Celkom)
            NovySumar.CelkomKUhradeSlovom = DecimalSlovom(NovySumar.CelkomKUhrade)
            NovySumar.CmCelkomKUhradeSlovom = DecimalSlovom(NovySumar.CmCelkomKUhrade)

            ' Weight adds quantity times catalog weight for each item, using Prijem_mj on
            ' TpohPrijem documents and Vydaj_mj otherwise. Items lacking a SkladKarta or Katalog
            ' are skipped.
            For Each pol As tPolFS In Polozky()
                If pol.SkladKarta?.Katalog IsNot Nothing Then
                    If Me.TpohPrijem Then
                        NovySumar.HmotnostCelkom = NovySumar.HmotnostCelkom + (pol.Prijem_mj * pol.SkladKarta.Katalog.Hmotnost)
                    Else
                        NovySumar.HmotnostCelkom = NovySumar.HmotnostCelkom + (pol.Vydaj_mj * pol.SkladKarta.Katalog.Hmotnost)
                    End If
                End If
            Next

            Dim umiestnenie As tUzivatel
            ' With VystavilAktualnyUzivatel off the issuer is Vytvoril; with it on, the current
            ' user of the unit of work. Surname is preferred and LoginMeno is the fallback when it
            ' is empty; no user prints a single space.
            umiestnenie = If(Not AppEcoSun.Nastavenia.GlobalOasis.VystavilAktualnyUzivatel, Vytvoril, AppEcoSun.AktualnyUzivatelFromUnit(Uow))
            If umiestnenie Is Nothing Then
                NovySumar.Vystavil = " "
            End If
            If umiestnenie IsNot Nothing Then
                If umiestnenie.Priezvisko.IsEmpty Then
                    NovySumar.Vystavil = umiestnenie.LoginMeno
                Else
                    NovySumar.Vystavil = umiestnenie.Priezvisko
                End If
                NovySumar.VystavilMail = umiestnenie.Mail
                NovySumar.VystavilTelefon = umiestnenie.Telefon
            End If

            ' Same choice for the second issuer, based on VytvorilFA. Its mail and phone overwrite
            ' the first issuer's only for the listed print ids; otherwise the earlier values
            ' remain.
            umiestnenie = If(Not AppEcoSun.Nastavenia.GlobalOasis.VystavilAktualnyUzivatel, VytvorilFA, AppEcoSun.AktualnyUzivatelFromUnit(Uow))
            If umiestnenie Is Nothing Then
                NovySumar.VystavilFA = " "
            Else
                If umiestnenie.Priezvisko.IsEmpty Then
                    NovySumar.VystavilFA = umiestnenie.LoginMeno
                Else
                    NovySumar.VystavilFA = umiestnenie.Priezvisko
                End If
                If Me.IdTlace = 132 OrElse Me.IdTlace = 135 OrElse Me.IdTlace = 146 OrElse Me.IdTlace = 136 OrElse Me.IdTlace = 137 OrElse Me.IdTlace = 138 OrElse Me.IdTlace = 145 Then
                    NovySumar.VystavilMail = umiestnenie.Mail
                    NovySumar.VystavilTelefon = umiestnenie.Telefon
                End If
            End If

            ' Own phone and mail start from the own organization. They are replaced by the HS
            ' premises' non-empty phone or mail only when that premises has a billing address,
            ' which also supplies its name and address.
            NovySumar.VlastnyTelefon = vyrobca?.Telefon?.Cislo
            NovySumar.VlastnyMail = vyrobca?.Mail?.Cislo
            If HS?.Prevadzka?.FakturacnaAdresa IsNot Nothing Then
                NovySumar.VlastnaPrevadzkaNazov = HS.Prevadzka.Nazov
                NovySumar.VlastnaPrevadzkaAdresa = HS.Prevadzka.FakturacnaAdresa.CelaAdresabezStatu
                If HS.Prevadzka.Telefon?.Cislo.IsEmpty = False Then NovySumar.VlastnyTelefon = HS.Prevadzka.Telefon.Cislo
                If HS.Prevadzka.Mail?.Cislo.IsEmpty = False Then NovySumar.VlastnyMail = HS.Prevadzka.Mail.Cislo
            End If
            ' The document's own VAT id wins when it is non-empty; otherwise the organization's is
            ' read, which needs vyrobca to be set because this access has no null check.
            If Not VlastneICDPH.IsEmpty Then
                NovySumar.VlastneICDPH = VlastneICDPH
            Else
                NovySumar.VlastneICDPH = vyrobca.ICDPH
            End If
            _SumarPreTlac.Add(NovySumar)
            Return _SumarPreTlac
        End Get
    End Property
#Region "Pomocne objekty"
    'Tieto objekty nebudu ukladane do databazy. Dodane pracovne iba pre uchovanie medzivysledkov

    ''' <summary>
    ''' cisla objednavok, na ktory sa DL vztahuje
    ''' </summary>
    <ShowInGrid(InGrid.Nie)>
    Public ReadOnly Property CislaObjednavokPreTlac As String
        Get
            ' Joins VS_OBJ of the linked orders and trims separators from both ends; for example,
            ' orders A1 and B2 give "A1, B2". With no orders, a tDokladVE falls back to
            ' CisloExternejOBJ, and anything else returns an empty string.
            Dim ret = String.Empty
            If Objednavky.Count > 0 Then
                For Each dod_obj As tDokladOPF2FS In Objednavky
                    ret &= $"{dod_obj.Objednavka.VS_OBJ}, "
                Next
            Else
                If TypeOf Me Is tDokladVE Then
                    If Not String.IsNullOrEmpty(DirectCast(Me, tDokladVE).CisloExternejOBJ) Then
                        ret = DirectCast(Me, tDokladVE).CisloExternejOBJ
                    End If
                End If
            End If
            Return ret.Trim(" ", ",")
        End Get
    End Property
    ''' <summary>
    ''' Má doklad prenesené základy a DPH ?
    ''' </summary>
    <ShowInGrid(InGrid.Nie)>
    Public ReadOnly Property PrenesenaDP As Boolean
        Get
            ' True as soon as any VAT line's DphPlnenie has Kod N03.
            Return DphPolozky.Cast(Of tDph).Where(Function(d) d.DphPlnenie.Kod = "N03").Any
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Returns False at the first item whose PolozkaOPF fails MaHodnotu. Otherwise it returns True,
    ''' including when there are no items.
    ''' </summary>
    Public Function MaNapojenePol() As Boolean
        For Each pol As tPolFS In Polozky()
            If Not MaHodnotu(pol.PolozkaOPF) Then
                Return (False)
            End If
        Next
        Return True
    End Function

    Private _KontacieFA As XPCollectionSun(Of tKontacia)
    Public ReadOnly Property KontacieFA As XPCollectionSun(Of tKontacia)
        Get
            ' Created once without loading and then reused for the lifetime of this object.
            If _KontacieFA Is Nothing Then _KontacieFA = New XPCollectionSun(Of tKontacia)(Uow, False)
            Return _KontacieFA
        End Get
    End Property

    Private _KontacieSkl As XPCollectionSun(Of tKontacia)
    Public ReadOnly Property KontacieSkl As XPCollectionSun(Of tKontacia)
        Get
            ' Same lazy creation as KontacieFA, but as a separate collection.
            If _KontacieSkl Is Nothing Then _KontacieSkl = New XPCollectionSun(Of tKontacia)(Uow, False)
            Return _KontacieSkl
        End Get
    End Property

    ''' <summary>
    ''' Reference to tRozvoz through the Rozvoz-Doklad association. The setter passes the STR_Rozvoz
    ''' name constant to SetPropertyValue so that XPO tracks the change.
    ''' </summary>
    <DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", NameOf(Rozvoz), "Rozvoz")>
    <AssociationAttribute("Rozvoz-Doklad")>
    <GroupField("Rozvoz")>
    <Nekopirovat>
    Public Property Rozvoz As tRozvoz
        Get
            Return _rozvoz
        End Get
        Set(value As tRozvoz)
            SetPropertyValue(Of tRozvoz)(STR_Rozvoz, _rozvoz, value)
        End Set
    End Property

    <ShowInGrid(InGrid.Nie)>
    <GroupField("Doplnkové polia")>
    <DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "SuPolozkyZRoznychSkladov", "Sú položky z rôznych skladov")>
    Public ReadOnly Property SuPolozkyZRoznychSkladov As Boolean
        Get
            ' Groups items by the Sklad of their SkladKarta. Items without a SkladKarta form a
            ' separate Nothing group, so one item with a card and one without already give True.
            Return Polozky.Cast(Of tPolFS) _
                .GroupBy(Function(p) p.SkladKarta?.Sklad, Function(Sklad, Group) New With {Sklad, Group}) _
                .Count > 1
        End Get
    End Property

    ''' <summary>
    ''' cislo CP v ucto musi byt ULOZENE AJ V DOKLADE!!! </summary>
    Public Property CisloCP As String
        Get
            Return _cisloCP
        End Get
        Set(value As String)
            ' Persisted through SetPropertyValue with a literal name, so renaming the property
            ' also requires changing this string.
            SetPropertyValue(Of String)("CisloCP", _cisloCP, value)
        End Set
    End Property

    <GroupField("eFaktúra")>
    <DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", NameOf(eFakturaOdoslanie), "eFaktúra")>
    <Nekopirovat()>
    Public Property eFakturaOdoslanie As tEfakturaOdoslana
        Get
            Return _eFakturaOdoslanie
        End Get
        Set(value As tEfakturaOdoslana)
            SetPropertyValue(Of tEfakturaOdoslana)("eFakturaOdoslanie", _eFakturaOdoslanie, value)
        End Set
    End Property

    <GroupField("eFaktúra")>
    <DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", NameOf(eFakturaPrijatie), "eFaktúra")>
    <Nekopirovat()>
    Public Property eFakturaPrijatie As tEfakturaPrijata
        Get
            Return _eFakturaPrijatie
        End Get
        Set(value As tEfakturaPrijata)
            SetPropertyValue(Of tEfakturaPrijata)("eFakturaPrijatie", _eFakturaPrijatie, value)
        End Set
    End Property

    ''' <summary>
    ''' XPO evaluates the alias. With no Stav on eFakturaOdoslanie, an eFakturaPovinnostOdoslat of 0
    ''' defers to the auto value (0→0, 1→1, 2→0, else 6), and other values map 1→1, 2→1, 3→0, else
    ''' 6. With a Stav, 300, 350, 400 or 450 give 8 and anything else gives 9. For example, no Stav,
    ''' obligation 0 and auto 1 yields 1.
    ''' </summary>
    <DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "eFakturaPovinnostOdoslat", "eFA stav odoslania")>
    <GroupField("eFaktúra")>
    <PersistentAlias("Iif(IsNull(eFakturaOdoslanie.Stav), Iif(eFakturaPovinnostOdoslat = 0, Iif(eFakturaPovinnostAutoVyhodnotenie = 0, 0, Iif(eFakturaPovinnostAutoVyhodnotenie = 1, 1, Iif(eFakturaPovinnostAutoVyhodnotenie = 2, 0, 6))), Iif(eFakturaPovinnostOdoslat = 1, 1, Iif(eFakturaPovinnostOdoslat = 2, 1, Iif(eFakturaPovinnostOdoslat = 3, 0, 6)))), Iif(eFakturaOdoslanie.Stav = 300 Or eFakturaOdoslanie.Stav = 350 Or eFakturaOdoslanie.Stav = 400 Or eFakturaOdoslanie.Stav = 450, 8, 9))")>
    Public ReadOnly Property eFakturaStavOdoslania As eEfakturaStavOdoslaniaVE
        Get
            ' The expression is evaluated from the current field values of this object rather than
            ' read from a stored column.
            Return EvaluateAlias(NameOf(eFakturaStavOdoslania))
        End Get
    End Property

    <DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "eFakturaPovinnostOdoslat", "eFA povinnosť odoslať")>
    <GroupField("eFaktúra")>
    <HromadnaZmenaPovolena>
    <Nekopirovat()>
    Public Property eFakturaPovinnostOdoslat As eEfakturaPovinnostOdoslat
        Get
            Return _eFakturaPovinnostOdoslat
        End Get
        Set(value As eEfakturaPovinnostOdoslat)
            ' Its value drives the first branch of eFakturaStavOdoslania whenever the sent
            ' e-invoice has no Stav.
            SetPropertyValue(Of eEfakturaPovinnostOdoslat)("eFakturaPovinnostOdoslat", _eFakturaPovinnostOdoslat, value)
        End Set
    End Property

    <DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "eFakturaPovinnostAutoVyhodnotenie", "eFA povinnosť odoslať automatické vyhodnotenie")>
    <GroupField("eFaktúra")>
    <Nekopirovat()>
    Public Property eFakturaPovinnostAutoVyhodnotenie As eEfakturaPovinnostAutoVyhodnotenie
        Get
            Return _eFakturaPovinnostAutoVyhodnotenie
        End Get
        Set(value As eEfakturaPovinnostAutoVyhodnotenie)
            ' Consulted by eFakturaStavOdoslania only when eFakturaPovinnostOdoslat is 0 and no
            ' Stav exists.
            SetPropertyValue(Of eEfakturaPovinnostAutoVyhodnotenie)("eFakturaPovinnostAutoVyhodnotenie", _eFakturaPovinnostAutoVyhodnotenie, value)
        End Set
    End Property

    <Nekopirovat()>
    <Size(300)>
    <DXDisplayName(GetType(tDokladFS), "EcoSunDataRes", "eFakturaPovinnostAutoVyhodnotenieDovod", "eFA povinnosť odoslať automatické vyhodnotenie dôvod")>
    <GroupField("eFaktúra")>
    Public Property eFakturaPovinnostAutoVyhodnotenieDovod As String
        Get
            Return _eFakturaPovinnostAutoVyhodnotenieDovod
        End Get
        Set(value As String)
            ' The Size(300) attribute limits the stored length of this reason text.
            SetPropertyValue(Of String)("eFakturaPovinnostAutoVyhodnotenieDovod", _eFakturaPovinnostAutoVyhodnotenieDovod, value)
        End Set
    End Property

End Class
