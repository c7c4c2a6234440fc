' Adds two things to tDoklad: rounding corrections and the VAT summation used when totals are
' recalculated. ZaokruhliDokladNovouPolozkou works out the gap between the document's totals and a
' rounding amount or target sums. It fills that gap with a new line item when the global setting
' NeplatcaDPH is on, and otherwise with a new VAT breakdown row marked as a correction; it can
' then recalculate and commit the unit of work. The Napocet methods fold one VAT row per call into
' the shared l-prefixed accumulators, picking the method from DphVypocet. ZapisHodnoty then copies
' those accumulators into the domestic totals, the foreign-currency totals, or both.
Imports System.Runtime.CompilerServices
Imports System.Xml.Serialization
Imports DevExpress.Data.Extensions
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.POSTA
Imports ObneDor.Fw.Base.Funkcie
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.XMLSun


Partial Public MustInherit Class tDoklad
    Inherits tDokladFenrevelShop
    Implements iSchvalovanie

#Region "Iné zmeny tDoklad"

    ''' <summary>
    ''' Zaokrúhli Celkom (vrátane korekcie celkom) pomocou novej polozky
    ''' </summary>
    ''' <param name="zaokruhlenieDokladu">eSposobZaokruhleniaDokladu</param>
    Public Sub ZaokruhliDokladNovouPolozkou(ByVal zaokruhlenieDokladu As eSposobZaokruhleniaDokladu)

        ' The current total is handed to ZaokruhliCelkomBase, and the difference it leaves in
        ' rozdiel becomes the rounding amount.
        Dim sumaCelkom As Decimal = Celkom
        Dim rozdiel As Decimal = 0
        ZaokruhliCelkomBase(zaokruhlenieDokladu, sumaCelkom, rozdiel)

        ' A zero difference still reaches the overload as 0 rather than -9999, so it gets past the
        ' first check. All three deltas are then zero and the overload exits without creating
        ' anything.
        ZaokruhliDokladNovouPolozkou(rozdiel)
    End Sub

    ''' <summary>
    ''' Ak dokladia hodnoty tak vytvorí novú/é položky, ktoré doplnia kladné alebo zápornú hodnotu medzi súčasnými položkami a cieľovými sumami
    ''' </summary>
    Public Sub ZaokruhliDokladNovouPolozkou(Optional ByVal hodnotaZaokruhleniaCenySDph As Decimal = -9999D,
                                            Optional ByVal cielovaDphPercento As Decimal = -9999D,
                                            Optional ByVal cieloveDphPlnKod As String = "",
                                            Optional ByVal cielovaCenaZaklad As Decimal = -9999D,
                                            Optional ByVal cielovaCenaDph As Decimal = -9999D,
                                            Optional ByVal cielovaCenaCelkom As Decimal = -9999D,
                                            Optional spustiPrepocet As Boolean = False,
                                            Optional spravCommit As Boolean = False,
                                            Optional riesitSumyCM As Boolean = False,
                                            Optional ignorujCudziuMenu As Boolean = False
                                           )

        ' -9999D is the sentinel for "not supplied". The VAT percent and fulfilment code are left
        ' out of this check because they only pick the VAT rate and cannot produce an amount
        ' alone. With no amount and no target, nothing is added, and no recalculation or commit
        ' runs.
        If {hodnotaZaokruhleniaCenySDph, cielovaCenaZaklad, cielovaCenaDph, cielovaCenaCelkom}.All(Function(f) f = -9999D) Then
            Return
        End If

        ' A non-VAT-payer gets its correction as an ordinary line item. A VAT payer gets an extra
        ' VAT breakdown row instead.
        If AplikaciaDataEcoSun.Nastavenia.Global.NeplatcaDPH Then
            Dim rZaklad As Decimal
            Dim rCena As Decimal
            ' An explicit rounding amount goes wholly into the price with VAT and takes priority
            ' over any target sums.
            If hodnotaZaokruhleniaCenySDph <> -9999D Then
                rZaklad = 0D
                rCena = hodnotaZaokruhleniaCenySDph
            Else
                'Nastav koĺko treba doplniť k súčasnému stavu, aby sme získali cieľové hodnoty
                If cielovaCenaZaklad <> -9999D OrElse cielovaCenaCelkom <> -9999D Then
                    ' Each delta is target minus current, taken from the foreign-currency sums
                    ' when riesitSumyCM is set. For example, a target Celkom of 100.00 against a
                    ' current 100.03 gives rCena = -0.03, and an absent target base leaves rZaklad
                    ' at 0.
                    If cielovaCenaZaklad = -9999D Then
                        rZaklad = 0D
                    Else
                        If riesitSumyCM Then
                            rZaklad = cielovaCenaZaklad - Me.CmZaklad
                        Else
                            rZaklad = cielovaCenaZaklad - Me.Zaklad
                        End If
                    End If

                    If cielovaCenaCelkom = -9999D Then
                        rCena = 0D
                    Else
                        If riesitSumyCM Then
                            rCena = cielovaCenaCelkom - Me.CmCelkom
                        Else
                            rCena = cielovaCenaCelkom - Me.Celkom
                        End If

                    End If
                Else
                    rZaklad = 0D
                    rCena = 0D
                End If

            End If

            'ak nie je zaokruhlenie tak ani nedorábaj
            If rZaklad = 0D AndAlso rCena = 0D Then Exit Sub

            ' The line item type must match the concrete document type; any other document type
            ' stops the rounding with an exception.
            Dim lPol As tPol
            If TypeOf Me Is tDokladFS Then
                lPol = New tPolFS(Uow)
            ElseIf TypeOf Me Is tDokladOPF Then
                lPol = New tPolOPF(Uow)
            ElseIf TypeOf Me Is tDokladCPCD Then
                lPol = New tPolCPCD(Uow)
            ElseIf TypeOf Me Is tDokladInventura Then
                lPol = New tPolInv(Uow)
            ElseIf TypeOf Me Is tVyrobnyPrikaz Then
                lPol = New tVyrobnyPrikazPol(Uow)
            Else
                Throw New Exception("Neočakávaný typ dokladu - zaokrúhlenie zlyhalo!")
            End If

            lPol.SetDokladFenrevel(Me)

            ' The item is tied to the first non-stock card whose catalog number is ".", taking the
            ' lowest warehouse number. If there is no such card, SkladKarta stays Nothing.
            lPol.SkladKarta = (From k As tKartaNeskladova In New XPQuery(Of tKartaNeskladova)(Uow) Where k.Katalog.Cislo = "." Order By k.Sklad.Cislo).FirstOrDefault

            lPol.Nazov = "zaokrúhlenie"
            Dim mod1 As Integer = 1
            ' The quantity is +1 or -1, following the sign of hodnotaZaokruhleniaCenySDph. It is
            ' booked as a receipt or an issue depending on TpohPrijem.
            If hodnotaZaokruhleniaCenySDph < 0 Then mod1 *= -1
            If TpohPrijem Then
                lPol.Prijem_mj = mod1
                lPol.Prijem = mod1
            Else
                lPol.Vydaj_mj = mod1
                lPol.Vydaj = mod1
            End If

            ' When no VAT percent is supplied, the rate defaults to 0 percent; when no fulfilment
            ' code is supplied, it defaults to "N01". If either lookup finds nothing, an exception
            ' is thrown below.
            If cielovaDphPercento = -9999D Then cielovaDphPercento = 0D
            If cieloveDphPlnKod.IsEmpty Then cieloveDphPlnKod = "N01"
            lPol.DphSadzba = (From s As tDphSadzba In New XPQuery(Of tDphSadzba)(Uow)
                              Where s.Percento = cielovaDphPercento).FirstOrDefault
            lPol.DphPlnenie = (From pln In New XPQuery(Of tDphPlnenie)(Uow)
                               Where pln.Kod = cieloveDphPlnKod).FirstOrDefault

            If lPol.DphSadzba Is Nothing Then
                Throw New Exception(String.Format("Počas zaokrúhľovania sa nenašla DPH {0}", cielovaDphPercento))
            End If

            If lPol.DphPlnenie Is Nothing Then
                Throw New Exception(String.Format("Počas zaokrúhľovania sa nenašlo DPH plnenie {0}", cieloveDphPlnKod))
            End If


            ' Foreign-currency fields are filled whenever the document has a foreign currency and
            ' ignorujCudziuMenu is off. In every other case riesitSumyCM decides: True writes the
            ' Cm fields, False writes the domestic fields.
            If If(Not CudziaMena OrElse ignorujCudziuMenu, riesitSumyCM, True) Then
                lPol.CmCenaBezDph = rZaklad
                lPol.CmCenaDph = rCena
            Else
                lPol.CenaBezDph = rZaklad
                lPol.CenaDph = rCena
            End If
        Else
            Dim rZaklad As Decimal
            Dim rCena As Decimal
            Dim rDph As Decimal
            ' An explicit rounding amount changes only the total. The base and the VAT stay
            ' untouched.
            If hodnotaZaokruhleniaCenySDph <> -9999D Then
                rZaklad = 0D
                rCena = hodnotaZaokruhleniaCenySDph
                rDph = 0D
            ElseIf {cielovaCenaZaklad, cielovaCenaDph, cielovaCenaCelkom}.Any(Function(f) f <> -9999D) Then
                'Nastav koĺko treba doplniť k súčasnému stavu, aby sme získali cieľové hodnoty
                If cielovaCenaZaklad = -9999D Then
                    rZaklad = 0D
                Else
                    If riesitSumyCM Then
                        rZaklad = cielovaCenaZaklad - Me.CmZaklad
                    Else
                        rZaklad = cielovaCenaZaklad - Me.Zaklad
                    End If
                End If

                If cielovaCenaCelkom = -9999D Then
                    rCena = 0D
                Else
                    If riesitSumyCM Then
                        rCena = cielovaCenaCelkom - Me.CmCelkom
                    Else
                        rCena = cielovaCenaCelkom - Me.Celkom
                    End If
                End If

                ' Without a VAT target, the VAT delta is whatever the total and base deltas leave
                ' over. With the example above, rCena = -0.03 and rZaklad = 0 give rDph = -0.03.
                If cielovaCenaDph = -9999D Then
                    rDph = rCena - rZaklad
                Else
                    If riesitSumyCM Then
                        rDph = cielovaCenaDph - Me.CmDph
                    Else
                        rDph = cielovaCenaDph - Me.Dph
                    End If
                End If
            Else
                rZaklad = 0D
                rCena = 0D
                rDph = 0D
            End If
            'ak nie je zaokruhlenie tak ani nedorábaj
            If rZaklad = 0D AndAlso rDph = 0D AndAlso rCena = 0D Then Exit Sub

            ' Only tDokladFS gets a tDph row; the other supported documents get tDphNedanova. Any
            ' other type throws, as in the line item branch.
            Dim xDph As tDphBase
            If TypeOf Me Is tDokladFS Then
                xDph = New tDph(Uow)
            ElseIf TypeOf Me Is tDokladOPF Then
                xDph = New tDphNedanova(Uow)
            ElseIf TypeOf Me Is tDokladCPCD Then
                xDph = New tDphNedanova(Uow)
            ElseIf TypeOf Me Is tDokladInventura Then
                xDph = New tDphNedanova(Uow)
            ElseIf TypeOf Me Is tVyrobnyPrikaz Then
                xDph = New tDphNedanova(Uow)
            Else
                Throw New Exception("Neočakávaný typ dokladu - zaokrúhlenie zlyhalo.")
            End If

            ' The template row is first matched by VAT percent. If a fulfilment code is supplied,
            ' a second match by code replaces the first, even when the first one succeeded.
            Dim pDph As tDphBase = Nothing
            If cielovaDphPercento <> -9999D Then
                pDph = (From i As tDphBase In DphPolozkyBase.Cast(Of tDphBase)()
                        Where i.DphSadzba.Percento = cielovaDphPercento).FirstOrDefault
            End If
            If cieloveDphPlnKod.IsNotEmpty Then
                pDph = (From i As tDphBase In DphPolozkyBase.Cast(Of tDphBase)()
                        Where i.DphPlnenie.Kod = cieloveDphPlnKod).FirstOrDefault
            End If
            ' With no match, the document's first VAT row becomes the template, so this path
            ' relies on at least one VAT row existing.
            If pDph Is Nothing Then
                pDph = CType(DphPolozkyBase(0), tDphBase)
            End If

            ' Copying the template carries over the rate, the fulfilment code and the other
            ' attributes. CharakterPolozky then marks the row as an added correction, so it stays
            ' apart from the rows computed from items.
            xDph.ImportPropertyFrom(pDph, False)
            xDph.CharakterPolozky = eCharakterPolozkyDph.DopisanaKorekcia

            If xDph.DphSadzba Is Nothing Then
                ' The same defaults as for the line item, 0 percent and "N01", apply only when the
                ' template row had no rate or no fulfilment code.
                If cielovaDphPercento = -9999D Then cielovaDphPercento = 0D
                xDph.DphSadzba = (From x As tDphSadzba In New XPQuery(Of tDphSadzba)(Uow)
                                  Where x.Percento = cielovaDphPercento).FirstOrDefault
            End If

            If xDph.DphPlnenie Is Nothing Then
                If cieloveDphPlnKod.IsEmpty Then cieloveDphPlnKod = "N01"
                xDph.DphPlnenie = (From x In New XPQuery(Of tDphPlnenie)(Uow)
                                   Where x.Kod = cieloveDphPlnKod).FirstOrDefault
            End If

            ' All copied amounts are cleared first, so that the new row holds only the deltas.
            ' CisloKV and DruhDokladu are taken from the template again after the clearing.
            xDph.ZakladPredOdpoctom = 0D
            xDph.DphPredOdpoctom = 0D
            xDph.CelkomPredOdpoctom = 0D
            xDph.CisloKV = pDph.CisloKV
            xDph.DruhDokladu = pDph.DruhDokladu

            xDph.ZakladVykaz = 0D
            xDph.DphVykaz = 0D
            xDph.CelkomVykaz = 0D
            xDph.Zaklad = 0D
            xDph.Dph = 0D
            xDph.Celkom = 0D
            xDph.DphVykazNezaokruhlena = 0D
            ' In the domestic case, the deltas also go into the report (Vykaz) and pre-deduction
            ' (PredOdpoctom) amounts. In the foreign-currency case, those amounts stay zero.
            If If(Not CudziaMena OrElse ignorujCudziuMenu, riesitSumyCM, True) Then
                xDph.CmZaklad = rZaklad
                xDph.CmCelkom = rCena
                xDph.CmDph = rDph
            Else
                xDph.Zaklad = rZaklad
                xDph.Celkom = rCena
                xDph.Dph = rDph

                xDph.ZakladVykaz = rZaklad
                xDph.CelkomVykaz = rCena
                xDph.DphVykaz = rDph

                xDph.ZakladPredOdpoctom = rZaklad
                xDph.DphPredOdpoctom = rDph
                xDph.CelkomPredOdpoctom = rCena
            End If


            ' The row is only added here. The document totals are recomputed only if
            ' spustiPrepocet is set, and nothing reaches the database without spravCommit or a
            ' later commit.
            Me.DphPolozkyBase.Add(xDph)
        End If

        If spustiPrepocet Then Me.Prepocet()
        If spravCommit Then Uow.CommitChanges()
    End Sub


    ''' <summary>
    '''     Zapíše napočítané hodnoty do dokladu.
    ''' </summary>
    Private Sub ZapisHodnoty(ByVal lAke As Integer)

        'Korekcie Daň
        ZakladKorekcia = lZakladKorekcia
        ' The corrections are written for every value of lAke. Values 0 and 1 also write the
        ' domestic subtotals, values 0 and 2 also write the foreign-currency subtotals, and any
        ' other value writes only the corrections.
        DphKorekcia = lDphKorekcia
        'Korekcie Celkom
        CelkomKorekcia = lCelkomKorekcia

        'Medzisúčty zaokrúhlené
        If lAke = 0 Or lAke = 1 Then
            'Tuzemskom
            ZakladNulova = lZakladNulova
            ' The zero-rate rate has only a base here; no zero-rate VAT or total is written.
            ZakladZakladna = lZakladZakladna
            ZakladZnizena = lZakladZnizena
            Zaklad = lZaklad
            'Dane
            DphZakladna = lDphZakladna
            DphZnizena = lDphZnizena
            Dph = lDph
            'Celkom
            CelkomZnizena = lCelkomZnizena
            CelkomZakladna = lCelkomZakladna
            Celkom = lCelkom

            ' Rounding runs after the fresh sums are assigned, so it applies to this pass's
            ' totals.
            ZaokruhliCelkom()
        End If

        'Medzisúčty zaokrúhlené
        If lAke = 0 Or lAke = 2 Then
            ' This block fills the foreign-currency subtotals in the same layout as the domestic
            ' block above.
            CmZakladNulova = lCmZakladNulova
            CmZakladZakladna = lCmZakladZakladna
            CmZakladZnizena = lCmZakladZnizena
            CmZaklad = lCmZaklad
            'Dane
            CmDphZakladna = lCmDphZakladna
            CmDphZnizena = lCmDphZnizena
            CmDph = lCmDph
            'Celkom
            CmCelkomZnizena = lCmCelkomZnizena
            CmCelkomZakladna = lCmCelkomZakladna
            CmCelkom = lCmCelkom

            ' The foreign-currency total is rounded separately from the domestic one.
            ZaokruhliCmCelkom()
        End If
    End Sub

#Region "Prepočet"
    ''' <summary>
    ''' Every VAT row of a pass should go through the same method, because each one builds the
    ''' shared accumulators differently.
    ''' </summary>
    Private Sub NapocetPolozkyPodlaSposobuVypoctu(ByVal itemtDph As tDphBase)
        ' ZdolaAjZhora uses the same summation as Zhora. Any value other than the three named ones
        ' keeps the row's stored amounts unchanged.
        If DphVypocet = eDphVypocet.ZdolaAjZhora Or DphVypocet = eDphVypocet.Zhora Then
            NapocetPolozkyZhora(itemtDph)
        ElseIf DphVypocet = eDphVypocet.Zdola Then
            NapocetPolozkyZdola(itemtDph)
        Else
            ' This fallback adds the stored amounts as they are and computes no VAT.
            NapocetPolozkyZachovanieCien(itemtDph)
        End If
    End Sub


    ''' <summary>
    '''     Vypočítaj zo súm zakladov, dani a celkov novú sumu
    '''     Z položiek sčítaj sumy
    ''' </summary>
    Private Sub NapocetPolozkyZachovanieCien(ByVal itemtDph As tDphBase)
        ' Rows are bucketed by the rate's TypDph, and unrecognised types go into the standard-rate
        ' sums. Each bucket remembers the last rate seen in it, for later use.
        Select Case itemtDph.DphSadzba.TypDph
            Case eDphTyp.Nulová
                ' Zero-rate rows add only to the base, since they carry no VAT.
                lZakladNulova += itemtDph.Zaklad
                lCmZakladNulova += itemtDph.CmZaklad
                lNulova = itemtDph.DphSadzba
            Case eDphTyp.Znížená
                lZakladZnizena += itemtDph.Zaklad
                lDphZnizena += itemtDph.Dph
                lCelkomZnizena += itemtDph.Celkom
                lCmZakladZnizena += itemtDph.CmZaklad
                lCmDphZnizena += itemtDph.CmDph
                lCmCelkomZnizena += itemtDph.CmCelkom
                lZnizena = itemtDph.DphSadzba
            Case eDphTyp.Základná
                lZakladZakladna += itemtDph.Zaklad
                lDphZakladna += itemtDph.Dph
                lCelkomZakladna += itemtDph.Celkom
                lCmZakladZakladna += itemtDph.CmZaklad
                lCmDphZakladna += itemtDph.CmDph
                lCmCelkomZakladna += itemtDph.CmCelkom
                lZakladna = itemtDph.DphSadzba
            Case Else
                lZakladZakladna += itemtDph.Zaklad
                lDphZakladna += itemtDph.Dph
                lCelkomZakladna += itemtDph.Celkom
                lCmZakladZakladna += itemtDph.CmZaklad
                lCmDphZakladna += itemtDph.CmDph
                lCmCelkomZakladna += itemtDph.CmCelkom
                lZakladna = itemtDph.DphSadzba
        End Select
    End Sub

    ''' <summary>
    '''     Zoberiem základ a vypočítam z neho DPH a cenu s DPH
    ''' </summary>
    Private Sub NapocetPolozkyZdola(ByVal itemtDph As tDphBase)
        ' Only the base is accumulated. The VAT is recomputed each time from the running base and
        ' replaces the previous value, so it is rounded once on the bucket's sum. For example,
        ' after rows with bases 10 and 5, it comes from 15, not from two separately rounded parts.
        Select Case itemtDph.DphSadzba.TypDph
            Case eDphTyp.Nulová
                lZakladNulova += itemtDph.Zaklad
                lCmZakladNulova += itemtDph.CmZaklad
                lNulova = itemtDph.DphSadzba
            Case eDphTyp.Znížená
                lZakladZnizena += itemtDph.Zaklad
                ' The total is always base plus VAT, so any rounding ends up in the VAT.
                lDphZnizena = DatoveFunkcieEcosun.DajDphZoZakladu(lZakladZnizena, itemtDph.DphSadzba.Percento, eZaokruhlenie.Ekonomicky)
                lCelkomZnizena = lZakladZnizena + lDphZnizena
                lCmZakladZnizena += itemtDph.CmZaklad
                lCmDphZnizena = DatoveFunkcieEcosun.DajDphZoZakladu(lCmZakladZnizena, itemtDph.DphSadzba.Percento, eZaokruhlenie.Ekonomicky)
                lCmCelkomZnizena = lCmZakladZnizena + lCmDphZnizena
                lZnizena = itemtDph.DphSadzba
            Case eDphTyp.Základná
                lZakladZakladna += itemtDph.Zaklad
                lDphZakladna = DatoveFunkcieEcosun.DajDphZoZakladu(lZakladZakladna, itemtDph.DphSadzba.Percento, eZaokruhlenie.Ekonomicky)
                lCelkomZakladna = lZakladZakladna + lDphZakladna
                lCmZakladZakladna += itemtDph.CmZaklad
                lCmDphZakladna = DatoveFunkcieEcosun.DajDphZoZakladu(lCmZakladZakladna, itemtDph.DphSadzba.Percento, eZaokruhlenie.Ekonomicky)
                lCmCelkomZakladna = lCmZakladZakladna + lCmDphZakladna
                lZakladna = itemtDph.DphSadzba
            Case Else
                lZakladZnizena += itemtDph.Zaklad
                lDphZnizena = DatoveFunkcieEcosun.DajDphZoZakladu(lZakladZnizena, itemtDph.DphSadzba.Percento, eZaokruhlenie.Ekonomicky)
                lCelkomZnizena = lZakladZnizena + lDphZnizena
                lCmZakladZnizena += itemtDph.CmZaklad
                lCmDphZnizena = DatoveFunkcieEcosun.DajDphZoZakladu(lCmZakladZnizena, itemtDph.DphSadzba.Percento, eZaokruhlenie.Ekonomicky)
                lCmCelkomZnizena = lCmZakladZnizena + lCmDphZnizena
                lZakladna = itemtDph.DphSadzba
        End Select
    End Sub

    ''' <summary>
    ''' This is the mirror image of NapocetPolozkyZdola. The running total with VAT is accumulated,
    ''' the VAT is derived from that sum with economic rounding, and the base is the remainder. Any
    ''' rounding difference therefore lands in the base, while the gross total equals the sum of the
    ''' rows' totals.
    ''' </summary>
    Private Sub NapocetPolozkyZhora(ByVal itemtDph As tDphBase)
        Select Case itemtDph.DphSadzba.TypDph
            Case eDphTyp.Nulová
                lZakladNulova += itemtDph.Zaklad
                lCmZakladNulova += itemtDph.CmZaklad
                lNulova = itemtDph.DphSadzba
            Case eDphTyp.Znížená
                lCelkomZnizena += itemtDph.Celkom
                ' The VAT is overwritten, not added, so it always reflects the whole accumulated
                ' total of this rate type. Unrecognised types go into the standard-rate sums.
                lDphZnizena = DatoveFunkcieEcosun.DajDphZCelku(lCelkomZnizena, itemtDph.DphSadzba.Percento, eZaokruhlenie.Ekonomicky)
                lZakladZnizena = lCelkomZnizena - lDphZnizena
                lCmCelkomZnizena += itemtDph.CmCelkom
                lCmDphZnizena = DatoveFunkcieEcosun.DajDphZCelku(lCmCelkomZnizena, itemtDph.DphSadzba.Percento, eZaokruhlenie.Ekonomicky)
                lCmZakladZnizena = lCmCelkomZnizena - lCmDphZnizena
                lZnizena = itemtDph.DphSadzba
            Case eDphTyp.Základná
                lCelkomZakladna += itemtDph.Celkom
                lDphZakladna = DatoveFunkcieEcosun.DajDphZCelku(lCelkomZakladna, itemtDph.DphSadzba.Percento, eZaokruhlenie.Ekonomicky)
                lZakladZakladna = lCelkomZakladna - lDphZakladna
                lCmCelkomZakladna += itemtDph.CmCelkom
                lCmDphZakladna = DatoveFunkcieEcosun.DajDphZCelku(lCmCelkomZakladna, itemtDph.DphSadzba.Percento, eZaokruhlenie.Ekonomicky)
                lCmZakladZakladna = lCmCelkomZakladna - lCmDphZakladna
                lZakladna = itemtDph.DphSadzba
            Case Else
                lCelkomZakladna += itemtDph.Celkom
                lDphZakladna = DatoveFunkcieEcosun.DajDphZCelku(lCelkomZakladna, itemtDph.DphSadzba.Percento, eZaokruhlenie.Ekonomicky)
                lZakladZakladna = lCelkomZakladna - lDphZakladna
                lCmCelkomZakladna += itemtDph.CmCelkom
                lCmDphZakladna = DatoveFunkcieEcosun.DajDphZCelku(lCmCelkomZakladna, itemtDph.DphSadzba.Percento, eZaokruhlenie.Ekonomicky)
                lCmZakladZakladna = lCmCelkomZakladna - lCmDphZakladna
                lZakladna = itemtDph.DphSadzba
        End Select
    End Sub

#End Region

#End Region
End Class
