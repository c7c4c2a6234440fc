' Supplies the data for printable grid reports by overriding four hooks of TlacDoGridu, all keyed
' by the same eIndexTlacDoGridu value: the row type, the title, the row collection and the column
' names. The NepohyblivaZasoba report reuses the collection it is given. The four movement
' overviews build new rows from tDokladFS documents that are filtered by a FormParametrePrehladu.
' PO and PD sum DL and FA lines into one row per stock card, while DO and DD produce one row per
' document. PO and DO read documents with Tpoh Izs, and PD and DD read documents with Tpoh Prij.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Public Class TlacDoGriduEcoSunWin
    Inherits ObneDor.Fw.Win.TlacDoGridu

    Public Sub New()

    End Sub

#Region " Dáta pre grid "

    ''' <summary>
    ''' Picks the row class for the grid index. PO and PD share the per-card row type, DO and DD
    ''' share the per-document row type, and any other index falls back to Object.
    ''' </summary>
    Protected Overrides Function DajTypKolekciePreGrid(ByVal GridIndex As eIndexTlacDoGridu, ByVal objektTyp As Type) As System.Type

        Dim typ As System.Type = GetType(Object)

        Select Case GridIndex
            Case eIndexTlacDoGridu.NepohyblivaZasoba
                typ = GetType(tTlacakNepohyblivaZasoba)
            Case eIndexTlacDoGridu.KartaPohybyPO, eIndexTlacDoGridu.KartaPohybyPD
                typ = GetType(tTlacakKartaPohybyDLvsFA)
            Case eIndexTlacDoGridu.KartaPohybyDO, eIndexTlacDoGridu.KartaPohybyDD
                typ = GetType(tTlacakDokladyPohybyDLvsFA)
        End Select

        Return typ
    End Function

    Protected Overrides Function DajNadpisPreGrid(ByVal GridIndex As eIndexTlacDoGridu, ByVal MainCollection As XPCollectionSunDisplay,
                                                  ByVal objektTyp As Type, ByVal lUow As UnitOfWorkSun) As String

        Dim nadpis As String = String.Empty

        Select Case GridIndex
            Case eIndexTlacDoGridu.NepohyblivaZasoba
                ' The title is the NadpisStrana of the first row, so the rows must be
                ' tTlacakNepohyblivaZasoba or the cast in the query fails. A missing or empty
                ' collection gets the fixed title instead.
                If Not MainCollection Is Nothing AndAlso MainCollection.Count > 0 Then
                    nadpis = (From nz As tTlacakNepohyblivaZasoba In MainCollection Select nz.NadpisStrana).FirstOrDefault()
                Else
                    nadpis = "Nepohyblivé zásoby"
                End If
            Case eIndexTlacDoGridu.KartaPohybyPO
                nadpis = "Prehľad - odbyt po položkách"
            Case eIndexTlacDoGridu.KartaPohybyDO
                nadpis = "Prehľad - odbyt po dokladoch"
            Case eIndexTlacDoGridu.KartaPohybyPD
                nadpis = "Prehľad - nákup po položkách"
            Case eIndexTlacDoGridu.KartaPohybyDD
                nadpis = "Prehľad - nákup po dokladoch"
        End Select

        ' An index not listed above returns an empty string.
        Return nadpis
    End Function

    ''' <summary> Načítanie zdrojov pre grid podľa indexu zostavy. </summary>
    ''' <param name="lUow"> unit of work </param>
    ''' <param name="GridIndex"> Index gridu, pre ktorého načítavame dáta</param>
    ''' <param name="GridObjectsTyp"> Typ zobrazovaného objektu nad ktorým je zostava postavená</param>
    ''' <param name="MainCollection">Hlavná/master kolekcia objektov, ktoré sa majú načítať</param>
    ''' <param name="paramsGridu"> Objekt obsahuje názov a string vlastností objektu, ktoré sa majú vytlačiť </param>
    ''' <param name="parametreTlace">Parametre na filtrovanie údajov pri tlači prehľadov (doklady, karty)</param>
    Protected Overrides Function DajKolekciuPreGrid(ByVal lUow As UnitOfWorkSun, ByVal GridIndex As eIndexTlacDoGridu,
                                                    ByVal GridObjectsTyp As Type, ByVal MainCollection As XPCollectionSunDisplay,
                                                    ByVal paramsGridu As GridBezTypuParametre, ByVal parametreTlace As Object) As XPCollectionSunDisplay

        ' Only the movement overviews fill this collection. NepohyblivaZasoba returns
        ' MainCollection and leaves it unused, and an unhandled index returns it empty.
        Dim dataGrid As New XPCollectionSunDisplay(lUow, GridObjectsTyp, False)

        Select Case GridIndex
            Case eIndexTlacDoGridu.NepohyblivaZasoba
                Return MainCollection
            Case eIndexTlacDoGridu.KartaPohybyPO, eIndexTlacDoGridu.KartaPohybyPD
                Dim tpoh As eTpoh
                If (GridIndex = eIndexTlacDoGridu.KartaPohybyPO) Then
                    tpoh = eTpoh.Izs
                ElseIf (GridIndex = eIndexTlacDoGridu.KartaPohybyPD) Then
                    tpoh = eTpoh.Prij
                End If
                ' parametreTlace is typed Object and converted implicitly, so any other object
                ' type fails with a cast error here.
                Dim fp As FormParametrePrehladu = parametreTlace
                Dim sklady As List(Of tSklad) = fp.DajZvoleneSklady().Item2
                ' Both bounds are truncated to midnight and compared with Datum.Date, so both ends
                ' are inclusive: a range from 1 to 31 March keeps documents timed late on 31
                ' March.
                Dim datOd As Date = fp.DajDatumOd().Date
                Dim datDo As Date = fp.DajDatumDo().Date
                Dim cisloDokladuOd As Long = fp.DajCisloDokladuOd()
                Dim cisloDokladuDo As Long = fp.DajCisloDokladuDo()
                Dim zoznamVytvoril As List(Of Guid) = fp.DajZvoleneVytvorilOid()
                Dim zoznamVytvorilFA As List(Of Guid) = fp.DajZvoleneVytvorilFAOid()
                Dim aMonth As Integer = 0
                ' aMonth is set only when the range starts on the 1st and ends on the last day of
                ' the same month number. Example: 1 to 30 April gives 4, while 1 to 29 April gives
                ' 0.
                If (datOd.Day = 1 AndAlso datOd.Month = datDo.Month AndAlso datDo.JePoslednyDenVMesiaci()) Then
                    aMonth = datOd.Month
                End If
                ' Reads the card's period margin by building a member name from the padded month.
                ' For example, aMonth 4 gives "004", whose last two characters make "Marza04".
                ' With no whole month selected the margin is 0.
                Dim marzaObdobie = Function(k As tKarta) As Decimal
                                       If aMonth = 0 Then Return 0D
                                       Dim cMesiac As String = Right(String.Format("00{0}", aMonth), 2)
                                       Return CType(k.GetMemberValue(String.Format("Marza{0}", cMesiac)), Decimal)
                                   End Function
                Dim zoznOids As List(Of Guid) = fp.DajZvoleneOrganizacieOid()
                Dim dokFS_List As New List(Of tPolFS)()
                ' Organization Oids are queried in chunks of at most 2000 so that each Contains
                ' list stays bounded. Example: 4500 Oids give chunks of 2000, 2000 and 500. An
                ' empty list still runs once with an empty chunk, which can match no document.
                For i = 0 To zoznOids.Count Step 2000
                    Dim ids As List(Of Guid) = zoznOids.Skip(i).Take(2000).ToList()
                    ' Keeps documents of the chosen organizations, movement type and inclusive
                    ' date range that have at least one line, then flattens them into their tPolFS
                    ' lines.
                    Dim polozky = New XPQuery(Of tDokladFS)(lUow).Where(Function(d) ids.Contains(d.Organizacia.Oid) AndAlso d.Tpoh = tpoh AndAlso
                                  d.Datum.Date >= datOd AndAlso d.Datum.Date <= datDo AndAlso d.Polozky.Count > 0).SelectMany(Function(d) d.Polozky.Cast(Of tPolFS))
                    ' A Long compared with Nothing is compared with 0, so a zero number bound adds
                    ' no filter.
                    If cisloDokladuOd <> Nothing Then
                        polozky = polozky.Where(Function(p) p.DokladFS.Cislo >= cisloDokladuOd)
                    End If
                    If cisloDokladuDo <> Nothing Then
                        polozky = polozky.Where(Function(p) p.DokladFS.Cislo <= cisloDokladuDo)
                    End If
                    ' A Nothing list means no filter, while an empty list removes every line.
                    ' Lines whose document has no Vytvoril are always dropped once the filter
                    ' applies.
                    If zoznamVytvoril IsNot Nothing Then
                        polozky = polozky.Where(Function(p) p.DokladFS.Vytvoril IsNot Nothing AndAlso zoznamVytvoril.Contains(p.DokladFS.Vytvoril.Oid))
                    End If
                    If zoznamVytvorilFA IsNot Nothing Then
                        polozky = polozky.Where(Function(p) p.DokladFS.VytvorilFA IsNot Nothing AndAlso zoznamVytvorilFA.Contains(p.DokladFS.VytvorilFA.Oid))
                    End If
                    ' AddRange enumerates the query, so the database is read once per chunk and
                    ' the results are gathered in memory.
                    dokFS_List.AddRange(polozky)
                Next

                ' This is a deferred query over the in-memory lines, so Count and the For Each
                ' below each evaluate it. Lines without a card are skipped, and each card yields
                ' one row.
                Dim karty = From f As tPolFS In dokFS_List Where CObj(f.SkladKarta) IsNot Nothing Select f.SkladKarta Distinct
                Dim celkKartPocet As Integer = karty.Count()
                Dim aktualne As Integer = 0

                ' The progress total is the number of distinct cards, which matches the aktualne
                ' counter incremented per card.
                AplikaciaWin.ProgressBarInit(paramsGridu.Nadpis, celkKartPocet)

                For Each karta As tKarta In karty
                    aktualne += 1
                    Dim tmpObj As New tTlacakKartaPohybyDLvsFA(lUow)
                    tmpObj.Karta = karta
                    ' When ProgressBarUpdate returns True the loop stops. The current card is not
                    ' added, and the rows built so far are returned.
                    If AplikaciaWin.ProgressBarUpdate(String.Format("Napočítavanie údajov pre kartu: sklad {0} číslo {1} názov {2}", tmpObj.Sklad, tmpObj.Cislo, tmpObj.Nazov), aktualne) Then
                        Exit For
                    End If
                    tmpObj.MarzaObdobie = marzaObdobie(karta)
                    ' Lines are matched to the card by reference with Is, not by key.
                    Dim polDLList = From pol As tPolFS In dokFS_List Where pol.SkladKarta Is karta
                    ' Each line is classified by the DL and FA flags of its document. A document
                    ' with both flags set counts in both the DL and the FA columns.
                    Dim polDL = From pol As tPolFS In polDLList Where pol.DokladFS.DL Select pol
                    tmpObj.Mnozstvo_DL = Aggregate pol2 As tPolFS In polDL Into Sum(pol2.Vydaj_mj + pol2.Prijem_mj)
                    tmpObj.CenaBezDph_DL = Aggregate pol1 As tPolFS In polDL Into Sum(pol1.SpoluBezDPH)
                    tmpObj.CenaDph_DL = Aggregate pol5 As tPolFS In polDL Into Sum(pol5.SpoluDPH)
                    ' SpoluPriemCena is summed from DL lines only.
                    tmpObj.SpoluPriemCena = Aggregate pol2 As tPolFS In polDL Into Sum(pol2.SpoluPriemCena)
                    Dim polFA = From pol As tPolFS In polDLList Where pol.DokladFS.FA Select pol
                    tmpObj.Mnozstvo_FA = Aggregate pol4 As tPolFS In polFA Into Sum(pol4.Vydaj + pol4.Prijem)
                    ' With Jalmevia set, the invoice quantity sums Vydaj and Prijem. Otherwise it sums
                    ' Vydaj_mj and Prijem_mj.
                    If lUow.AplikaciaData.SpolocneAppData.Jalmevia = True Then
                        tmpObj.Mnozstvo_FA = Aggregate pol4 As tPolFS In polFA Into Sum(pol4.Vydaj + pol4.Prijem)
                    Else
                        tmpObj.Mnozstvo_FA = Aggregate pol4 As tPolFS In polFA Into Sum(pol4.Vydaj_mj + pol4.Prijem_mj)
                    End If
                    tmpObj.CenaBezDph_FA = Aggregate pol3 As tPolFS In polFA Into Sum(pol3.SpoluBezDPH)
                    tmpObj.CenaDph_FA = Aggregate pol6 As tPolFS In polFA Into Sum(pol6.SpoluDPH)
                    ' Rows are added through the XPCollection base type of the display collection.
                    DirectCast(dataGrid, XPCollection).Add(tmpObj)
                Next
                ' Runs after the loop both when it completes and when the user stops it with Exit
                ' For.
                AplikaciaWin.ProgressBarClose()
            Case eIndexTlacDoGridu.KartaPohybyDO, eIndexTlacDoGridu.KartaPohybyDD
                Dim tpoh As eTpoh
                If (GridIndex = eIndexTlacDoGridu.KartaPohybyDO) Then
                    tpoh = eTpoh.Izs
                ElseIf (GridIndex = eIndexTlacDoGridu.KartaPohybyDD) Then
                    tpoh = eTpoh.Prij
                End If
                Dim fp As FormParametrePrehladu = parametreTlace
                Dim zoznOids As List(Of Guid) = fp.DajZvoleneOrganizacieOid()
                Dim datOd As Date = fp.DajDatumOd().Date
                Dim datDo As Date = fp.DajDatumDo().Date
                Dim cisloDokladuOd As Long = fp.DajCisloDokladuOd()
                Dim cisloDokladuDo As Long = fp.DajCisloDokladuDo()
                Dim zoznamVytvoril As List(Of Guid) = fp.DajZvoleneVytvorilOid()
                Dim zoznamVytvorilFA As List(Of Guid) = fp.DajZvoleneVytvorilFAOid()
                Dim zvoleneSklady = fp.DajZvoleneSklady()
                ' When Item1 of the selection is False, the sums are rebuilt from the lines of the
                ' warehouses in Item2. Otherwise the document totals are copied.
                Dim fVsetkySklady As Boolean = Not zvoleneSklady.Item1
                Dim dokFS_List As New List(Of tDokladFS)()
                ' Uses the same 2000-Oid chunking and filters as the per-card branch, but without
                ' the line-count test, so documents that have no lines also get a row.
                For i = 0 To zoznOids.Count Step 2000
                    Dim ids As List(Of Guid) = zoznOids.Skip(i).Take(2000).ToList()
                    Dim dokFSList = New XPQuery(Of tDokladFS)(lUow).Where(Function(d) ids.Contains(d.Organizacia.Oid) AndAlso d.Tpoh = tpoh AndAlso
                                    d.Datum.Date >= datOd AndAlso d.Datum.Date <= datDo)
                    If cisloDokladuOd <> Nothing Then
                        dokFSList = dokFSList.Where(Function(d) d.Cislo >= cisloDokladuOd)
                    End If
                    If cisloDokladuDo <> Nothing Then
                        dokFSList = dokFSList.Where(Function(d) d.Cislo <= cisloDokladuDo)
                    End If
                    If zoznamVytvoril IsNot Nothing Then
                        dokFSList = dokFSList.Where(Function(d) d.Vytvoril IsNot Nothing AndAlso zoznamVytvoril.Contains(d.Vytvoril.Oid))
                    End If
                    If zoznamVytvorilFA IsNot Nothing Then
                        dokFSList = dokFSList.Where(Function(d) d.VytvorilFA IsNot Nothing AndAlso zoznamVytvorilFA.Contains(d.VytvorilFA.Oid))
                    End If
                    dokFS_List.AddRange(dokFSList)
                Next
                ' Sorting follows the merge because the chunks are appended one after another and
                ' are not in date order across chunks.
                dokFS_List = dokFS_List.OrderBy(Function(f) f.Datum).ToList()    ' pre prehľad po dokladov zoradím podľa Dátumu dokladu

                Dim CelkPocet As Integer = dokFS_List.Count
                Dim Aktualne As Integer = 0

                ' The progress total is the number of documents, one step per row.
                AplikaciaWin.ProgressBarInit(paramsGridu.Nadpis, CelkPocet)
                For Each dFS In dokFS_List
                    Aktualne += 1
                    Dim tmpObj As New tTlacakDokladyPohybyDLvsFA(lUow)
                    tmpObj.DokladFS = dFS
                    ' A True result ends the loop early, and only the documents processed so far
                    ' appear.
                    If AplikaciaWin.ProgressBarUpdate(String.Format("Napočítavanie údajov pre doklad: číslo {0} číslo FA {1} organizácia {2}", tmpObj.Cislo, tmpObj.CisloFA, tmpObj.Organizacia), Aktualne) Then
                        Exit For
                    End If
                    If fVsetkySklady Then
                        ' Every line here belongs to dFS, so the DL and FA filters below keep
                        ' either all selected lines or none. A document flagged DL and not FA
                        ' therefore gets zero FA sums.
                        Dim polDLList = From p As tPolFS In dFS.Polozky.Cast(Of tPolFS)() Where p.SkladKarta IsNot Nothing AndAlso zvoleneSklady.Item2.Contains(p.SkladKarta.Sklad)
                        Dim polDL = From p As tPolFS In polDLList Where p.DokladFS.DL Select p
                        tmpObj.CenaBezDph_DL = Aggregate pol1 As tPolFS In polDL Into Sum(pol1.SpoluBezDPH)
                        tmpObj.Dph_DL = 0D    ' hoci zbytočne ráta property Dph_DL, kvôli tomu aby sa nerátala, som to tu nastavil na vynulovanie
                        tmpObj.CenaDph_DL = Aggregate pol5 As tPolFS In polDL Into Sum(pol5.SpoluDPH)
                        Dim polFA = From p As tPolFS In polDLList Where p.DokladFS.FA Select p
                        tmpObj.CenaBezDph_FA = Aggregate pol3 As tPolFS In polFA Into Sum(pol3.SpoluBezDPH)
                        tmpObj.Dph_FA = 0D    ' hoci zbytočne ráta property Dph_FA, kvôli tomu aby sa nerátala, som to tu nastavil na vynulovanie
                        tmpObj.CenaDph_FA = Aggregate pol6 As tPolFS In polFA Into Sum(pol6.SpoluDPH)
                    Else
                        ' The document's own Zaklad, Dph and Celkom go to the DL columns, the FA
                        ' columns or both, according to its flags. A document with neither flag
                        ' keeps the row's defaults.
                        If dFS.DL Then
                            tmpObj.CenaBezDph_DL = dFS.Zaklad
                            tmpObj.Dph_DL = dFS.Dph
                            tmpObj.CenaDph_DL = dFS.Celkom
                        End If
                        If dFS.FA Then
                            tmpObj.CenaBezDph_FA = dFS.Zaklad
                            tmpObj.Dph_FA = dFS.Dph
                            tmpObj.CenaDph_FA = dFS.Celkom
                        End If
                    End If
                    DirectCast(dataGrid, XPCollection).Add(tmpObj)
                Next
                AplikaciaWin.ProgressBarClose()
        End Select

        Return dataGrid
    End Function

    Protected Overrides Function DajStlpcePreGrid(ByVal GridIndex As eIndexTlacDoGridu) As String()

        ' Starts as an empty array, so an unhandled index yields no columns.
        Dim zoznStlpcov(-1) As String

        Select Case GridIndex
            Case eIndexTlacDoGridu.NepohyblivaZasoba
                ' These names are plain strings and are not checked by the compiler against the
                ' NepohyblivaZasoba row properties.
                zoznStlpcov = {"CisloKarty",
                               "NazovKarty",
                               "CisloSkladu",
                               "NazovSkupiny",
                               "HlavnyDodavatel",
                               "PocStavVMJ",
                               "PocStavVPriemCene",
                               "PohybPIvMJ",
                               "PohybPEvMJ",
                               "PohybVIvMJ",
                               "PohybVEvMJ",
                               "KonStavVMJ",
                               "KonStavVPriemCene"}
            Case eIndexTlacDoGridu.KartaPohybyPO, eIndexTlacDoGridu.KartaPohybyPD
                ' NameOf keeps the column names tied to the properties, and the format adds
                ' nothing for single names. Dotted entries such as Karta.KartaSkupina.Skupina
                ' build a member path that goes through the card reference.
                zoznStlpcov = {String.Format("{0}", NameOf(tTlacakKartaPohybyDLvsFA.Sklad)),
                               String.Format("{0}", NameOf(tTlacakKartaPohybyDLvsFA.Cislo)),
                               String.Format("{0}", NameOf(tTlacakKartaPohybyDLvsFA.Nazov)),
                               String.Format("{0}", NameOf(tTlacakKartaPohybyDLvsFA.Mnozstvo_DL)),
                               String.Format("{0}", NameOf(tTlacakKartaPohybyDLvsFA.CenaBezDph_DL)),
                               String.Format("{0}", NameOf(tTlacakKartaPohybyDLvsFA.CenaDph_DL)),
                               String.Format("{0}", NameOf(tTlacakKartaPohybyDLvsFA.Mnozstvo_FA)),
                               String.Format("{0}", NameOf(tTlacakKartaPohybyDLvsFA.CenaBezDph_FA)),
                               String.Format("{0}", NameOf(tTlacakKartaPohybyDLvsFA.CenaDph_FA)),
                               String.Format("{0}.{1}.{2}", NameOf(tTlacakKartaPohybyDLvsFA.Karta), NameOf(tKarta.KartaSkupina), NameOf(tKartaSkupina.Skupina)),
                               String.Format("{0}.{1}.{2}", NameOf(tTlacakKartaPohybyDLvsFA.Karta), NameOf(tKarta.HS), NameOf(tHS.Cislo)),
                               String.Format("{0}", NameOf(tTlacakKartaPohybyDLvsFA.SpoluPriemCena)),
                               String.Format("{0}", NameOf(tTlacakKartaPohybyDLvsFA.MarzaObdobie))
                }
            Case eIndexTlacDoGridu.KartaPohybyDO, eIndexTlacDoGridu.KartaPohybyDD
                ' The per-document columns are the document identity fields followed by the DL and
                ' FA amounts, with the tax amount placed after the gross amount.
                zoznStlpcov = {String.Format("{0}", NameOf(tTlacakDokladyPohybyDLvsFA.Typ)),
                               String.Format("{0}", NameOf(tTlacakDokladyPohybyDLvsFA.Cislo)),
                               String.Format("{0}", NameOf(tTlacakDokladyPohybyDLvsFA.CisloFA)),
                               String.Format("{0}", NameOf(tTlacakDokladyPohybyDLvsFA.Organizacia)),
                               String.Format("{0}", NameOf(tTlacakDokladyPohybyDLvsFA.Datum)),
                               String.Format("{0}", NameOf(tTlacakDokladyPohybyDLvsFA.CenaBezDph_DL)),
                               String.Format("{0}", NameOf(tTlacakDokladyPohybyDLvsFA.CenaDph_DL)),
                               String.Format("{0}", NameOf(tTlacakDokladyPohybyDLvsFA.Dph_DL)),
                               String.Format("{0}", NameOf(tTlacakDokladyPohybyDLvsFA.CenaBezDph_FA)),
                               String.Format("{0}", NameOf(tTlacakDokladyPohybyDLvsFA.CenaDph_FA)),
                               String.Format("{0}", NameOf(tTlacakDokladyPohybyDLvsFA.Dph_FA))
                }
        End Select

        Return zoznStlpcov
    End Function

#End Region

End Class
