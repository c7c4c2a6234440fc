' Exports the grid's documents (invoices or delivery notes, chosen by FaSkl) as EDI text files,
' one file per document, into a folder the user picks. The two toolbar handlers run ExportTXTT
' with variant 1 or 2, which writes an INV file: header records, one record per item and a closing
' total. ExportTXTD writes a DES file in the same way, but with one line per item batch. Both
' routines run the same steps: dialog, selection, folder check, per-document write, flag and
' commit, summary, then grid refresh. They share the class field zoznamFA, which each run clears
' and refills with the numbers of documents skipped as already exported.
Option Compare Text

Imports System.IO
Imports System.Text
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridVe
    Inherits ObneDor.Fw.Win.uPanelGrid
    Implements ObneDor.EcoSun.Data.iFiscalEcoSunForm

#Region "8.EDI export"


    ''' <summary>
    ''' Builds one semicolon-separated LIN record for an item: order, name, EAN, unit, VAT percent,
    ''' quantity, unit price without VAT, line total and code. An item without a stock card yields
    ''' only "LIN;&lt;poradie&gt;;".
    ''' </summary>
    Private Function VratRiadokCSVasseco(polozka As tPolFS, poradie As Integer) As String
        Dim satz As String = ""

        Dim kod As String = ""

        ' Returns early so the Katalog and SkladKarta members used below are never reached for
        ' items without a stock card.
        If polozka.SkladKarta Is Nothing Then
            satz = "LIN;" & poradie & ";"
            Return satz
        End If

        ' The code field prefers the catalogue number and falls back to the item's own Cislo when
        ' there is no catalogue entry.
        kod = If(polozka.Katalog Is Nothing, polozka.Cislo, polozka.Katalog.Cislo).ToString

        If polozka.SkladKarta.DphSadzba Is Nothing Then
            If polozka.Katalog.DphSadzba Is Nothing Then
            End If
        End If

        ' Reverse-charge items (TuzSamozdanenie) get a literal 0 in the VAT column. Other items
        ' take the catalogue VAT percent, which is empty when the catalogue has no rate.
        If polozka.TuzSamozdanenie Then
            satz =
                "LIN;" & poradie & ";" &
                polozka.Katalog.Nazov & ";" & polozka.Katalog.EAN?.ToString & ";" &
                If(polozka.Katalog.MJ Is Nothing, "", polozka.Katalog.MJ?.Kod) & ";0;" &
                polozka.Vydaj.ToStringInvariant(3, 3) & ";" & polozka.CenaBezDph.ToStringInvariant(3, 3) & ";" &
                (polozka.CenaBezDph * polozka.Vydaj).ToStringInvariant(3, 3) & ";" & kod
        Else
            ' The line total is computed here as CenaBezDph times Vydaj, not read from a stored
            ' total; for example, 1.5 × 4 gives 6.
            satz =
                "LIN;" & poradie & ";" &
                polozka.Katalog.Nazov & ";" & polozka.Katalog.EAN?.ToString & ";" &
                If(polozka.Katalog.MJ Is Nothing, "", polozka.Katalog.MJ?.Kod) & ";" & polozka.Katalog.DphSadzba?.Percento & ";" &
                polozka.Vydaj.ToStringInvariant(3, 3) & ";" & polozka.CenaBezDph.ToStringInvariant(3, 3) & ";" &
                (polozka.CenaBezDph * polozka.Vydaj).ToStringInvariant(3, 3) & ";" & kod
        End If

        Return satz
    End Function

    ''' <summary>
    ''' Builds the alternative LIN layout. The EAN is written twice, each copy labelled "EAN". The
    ''' name follows, then a fixed "Z", quantity, price, two empty fields, the price again, the
    ''' total, VAT, unit, a fixed 1.000 and trailing empty fields. Prices here pass 2 to
    ''' ToStringInvariant instead of the 3 used in the other layout.
    ''' </summary>
    Private Function VratRiadokCsvGrit(polozka As tPolFS, poradie As Integer) As String
        Dim satz As String = ""
        Dim kod As String = ""

        If polozka.SkladKarta Is Nothing Then
            satz = "LIN;" & poradie & ";"
            Return satz
        End If

        kod = If(polozka.Katalog Is Nothing, polozka.Cislo, polozka.Katalog.Cislo).ToString

        If polozka.SkladKarta.DphSadzba Is Nothing Then
            If polozka.Katalog.DphSadzba Is Nothing Then
            End If
        End If

        If polozka.TuzSamozdanenie Then
            satz =
                "LIN;" & poradie & ";" &
                "EAN;" & polozka.Katalog.EAN?.ToString & ";" &
                "EAN;" & polozka.Katalog.EAN?.ToString & ";" &
                polozka.Katalog.Nazov & ";" &
                "Z;" &
                polozka.Vydaj.ToStringInvariant(2, 2) & ";" & polozka.CenaBezDph.ToStringInvariant(2, 2) & ";;;" & polozka.CenaBezDph.ToStringInvariant(2, 2) & ";" &
                (polozka.CenaBezDph * polozka.Vydaj).ToStringInvariant(2, 2) & ";" &
                "0;" &
                If(polozka.Katalog.MJ Is Nothing, "", polozka.Katalog.MJ?.Kod) & ";1.000;;;;;;;;;;;;;;;;;;;;;;"

        Else
            ' Unlike the other layout, the VAT percent comes from the item's own DphSadzba rather
            ' than from the catalogue.
            satz =
                "LIN;" & poradie & ";" &
                "EAN;" & polozka.Katalog.EAN?.ToString & ";" &
                "EAN;" & polozka.Katalog.EAN?.ToString & ";" &
                polozka.Katalog.Nazov & ";" &
                "Z;" &
                polozka.Vydaj.ToStringInvariant(2, 2) & ";" & polozka.CenaBezDph.ToStringInvariant(2, 2) & ";;;" & polozka.CenaBezDph.ToStringInvariant(2, 2) & ";" &
                (polozka.CenaBezDph * polozka.Vydaj).ToStringInvariant(2, 2) & ";" &
                polozka.DphSadzba?.Percento & ";" &
                If(polozka.Katalog.MJ Is Nothing, "", polozka.Katalog.MJ?.Kod) & ";1.000;;;;;;;;;;;;;;;;;;;;;;"

        End If
        Return satz
    End Function

    ''' <summary>
    ''' Invoice text export, variant 1; the variant number ends up in the file name and in every
    ''' record builder.
    ''' </summary>
    Private Sub BarButtonTXT_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonTXT.ItemClick
        ExportTXTT(1)
    End Sub

    Private Sub BarButtonTXT2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonTXT2.ItemClick
        ExportTXTT(2)
    End Sub

    ''' <summary>
    ''' Writes one INV text file per qualifying selected document and marks it as exported. klibos
    ''' is passed to the selection dialog and to DajOznaceneEdi, and also drops zero-quantity,
    ''' zero-price lines from the output.
    ''' </summary>
    Private Sub ExportTXTT(modifikacia As Integer, Optional klibos As Boolean = False)
        Dim VystupnyAdresar As String
        Dim kusov As Integer
        Dim targetFileTXT As FileInfo
        Dim textNazFakt As String = "aa"
        Dim oznamenie As String
        Dim zoznam As XPCollectionSun

        If FaSkl = eFaSkl.Fa Then textNazFakt = "faktúr" Else textNazFakt = "dodacích listov"

        Dim form As New FormVyberZGriduAdresar(oAplikaciaWin, FindForm, Uow, Me, "Export " + textNazFakt + " do .TXT súboru", "Exportovať", klibos)
        ' Cancelling the dialog ends the export before anything is written or changed.
        If form.ShowDialogSun(Me) = DialogResult.Cancel Then Return

        ' A Nothing result from DajOznaceneEdi means there is nothing to export, so the routine
        ' stops before the folder checks.
        zoznam = DajOznaceneEdi(form, klibos)
        If zoznam Is Nothing Then Return

        VystupnyAdresar = form.Adresar

        If VystupnyAdresar.IsEmpty Then
            Info.Zakaz("Nebol zvolený cieľový priečinok")
            Return
        End If
        If Not My.Computer.FileSystem.DirectoryExists(VystupnyAdresar) Then
            Info.Zakaz("Cieľový priečinok neexistuje")
            Return
        End If

        kusov = 0
        oznamenie = ""
        Cursor = Cursors.WaitCursor

        Dim CisloFaVTXT As String = ""
        Dim CisloDlVTXT As String = ""

        ' zoznamFA is a class field; clearing it here keeps numbers from an earlier run out of
        ' this run's summary.
        zoznamFA = ""

        For Each doklad As tDokladVE In zoznam

            ' Only documents that match the panel mode are exported: delivery-note mode needs the
            ' DL flag, invoice mode needs the FA flag. Other documents are skipped silently.
            If FaSkl = eFaSkl.Skl And Not TryCast(doklad, tDokladFS).DL Then
                Continue For
            End If
            If FaSkl = eFaSkl.Fa And Not TryCast(doklad, tDokladFS).FA Then
                Continue For
            End If

            ' Documents already flagged EdiExpImp are not rewritten. Their number (Cislo in
            ' delivery-note mode, CisloFa in invoice mode) is appended with a trailing comma to
            ' zoznamFA, which the summary shows as not exported.
            If doklad.EdiExpImp Then
                If FaSkl = eFaSkl.Skl Then
                    zoznamFA = zoznamFA + TryCast(doklad, tDokladFS).Cislo.ToString + ","
                End If
                If FaSkl = eFaSkl.Fa Then
                    zoznamFA = zoznamFA + TryCast(doklad, tDokladFS).CisloFa.ToString + ","
                End If
                Continue For
            End If

            kusov += 1

            If klibos Then
                ' Under Option Compare Text this comparison ignores case, so "x" also counts as
                ' marked. Only the last exported document decides the note shown in the summary.
                If doklad.OznacX = "X" Then oznamenie = "(označené X)" Else oznamenie = "(aktuálny)"
            End If

            '------------------- FA -------------------
            targetFileTXT = New FileInfo(System.IO.Path.Combine(VystupnyAdresar,
                 "INV" + modifikacia.ToString + "_F" + TryCast(doklad, tDokladFS).CisloFa.ToString + "_D" + TryCast(doklad, tDokladFS).Cislo.ToString + ".txt"))
            '--------------------------------------------------------------------------

            Dim ws As New StreamWriter(targetFileTXT.Open(FileMode.Create), System.Text.Encoding.GetEncoding(1250))

            ' The file opened above is named INV<variant>_F<CisloFa>_D<Cislo>.txt, e.g.
            ' INV2_F123_D45.txt. FileMode.Create overwrites an existing file of that name, and the
            ' text is encoded in Windows code page 1250.
            Dim datumVyhotho As String = ""

            If DirectCast(doklad, tDokladFenrevelShop).Datum.IsNotEmpty Then
                datumVyhotho = DirectCast(doklad, tDokladFenrevelShop).Datum().Date
            Else
                datumVyhotho = ""
            End If

            ' CisloDlVTXT is declared outside the document loop. Without the Telbevel setting it
            ' keeps the value left by an earlier document until a marker line in this document
            ' replaces it.
            If oAplikaciaData.SpolocneAppData.Telbevel = True Then
                CisloDlVTXT = DirectCast(doklad, tDokladFS).Cislo.ToString
            End If

            ' Record order in the file is SYS, HDR and HDD headers, then the LIN items, then
            ' TXT/REG and finally SUM.
            ws.WriteLine(VratTXT_SYS(doklad, modifikacia))
            ws.WriteLine(VratTXT_HDR(doklad, modifikacia))
            ws.WriteLine(VratTXT_HDD(doklad, modifikacia))

            ' cnt is the next LIN number. After the loop it equals the number of written item
            ' lines plus one, and that value is handed to the SUM record.
            Dim cnt As Integer = 1
            Dim SpoluBezDph As Decimal = 0
            Dim SpoluBezDph9 As Decimal = 0
            Dim SpoluBezDph19 As Decimal = 0
            Dim SpoluBezDphZD As Decimal = 0
            Dim CmSpoluBezDph As Decimal = 0
            Dim CmSpoluBezDph9 As Decimal = 0
            Dim CmSpoluBezDph19 As Decimal = 0
            Dim CmSpoluBezDphZD As Decimal = 0

            ' Items are walked in PoradieRiadku order, so LIN numbers follow the document's line
            ' order.
            For Each polozka As tPolFS In CType(doklad, tDokladFS).Polozky.Cast(Of tPolFS)().OrderBy(Function(x) x.PoradieRiadku)

                ' A name beginning with two spaces and "***DL" is a delivery-note marker, not a
                ' goods line. The Length > 6 check guarantees the 7-character Substring. For
                ' example, "  ***DL 0042" sets CisloDlVTXT to "0042", and the line is neither
                ' written nor counted.
                If polozka.Nazov.Length > 6 AndAlso polozka.Nazov.Substring(0, 7) = "  ***DL" Then
                    CisloDlVTXT = polozka.Nazov.Replace("***DL", "").Trim
                    GoTo Next_polozka
                End If

                ' A second kind of marker is a line whose catalogue code is "." with zero quantity
                ' and price. If it has a collective delivery note (ZbernyDL), that note's number
                ' becomes the current one. Without ZbernyDL, the line falls through and may be
                ' written.
                If polozka.SkladKarta?.Katalog.Cislo = "." And polozka.Vydaj = 0 And polozka.CenaBezDph = 0 Then
                    If polozka.ZbernyDL IsNot Nothing Then
                        CisloDlVTXT = polozka.ZbernyDL.Cislo.ToString
                        GoTo Next_polozka
                    End If
                End If

                If klibos And polozka.Vydaj = 0 And polozka.CenaBezDph = 0 Then Continue For

                ' Each written LIN carries the delivery-note number that was current when it was
                ' reached, so marker lines must precede the items they cover.
                ws.WriteLine(VratTXT_LIN(polozka, cnt, CisloDlVTXT, modifikacia, SpoluBezDph))
                cnt += 1
                ' Reverse-charge items are totalled by the stock card's VAT type. Vypocitane0 goes
                ' to the base bucket. Vypocitane at 10 % or more goes to the 19 bucket, e.g. 20 %.
                ' Vypocitane below 10 % goes to the 9 bucket, e.g. 5 %. Other types are added to
                ' no bucket, and an item with no rate goes to the base bucket.
                If polozka.TuzSamozdanenie Then

                    If polozka.SkladKarta?.DajDphSadzba IsNot Nothing Then
                        If polozka.SkladKarta.DajDphSadzba.TypDph = eDphTyp.Vypocitane0 Then
                            SpoluBezDph += polozka.SpoluBezDph
                            CmSpoluBezDph += polozka.CmSpoluBezDPH
                        ElseIf polozka.SkladKarta.DajDphSadzba.TypDph = eDphTyp.Vypocitane And polozka.SkladKarta.DajDphSadzba.Percento >= 10 Then
                            SpoluBezDph19 += polozka.SpoluBezDph
                            CmSpoluBezDph19 += polozka.CmSpoluBezDph
                        ElseIf polozka.SkladKarta.DajDphSadzba.TypDph = eDphTyp.Vypocitane And polozka.SkladKarta.DajDphSadzba.Percento < 10 Then
                            SpoluBezDph9 += polozka.SpoluBezDph
                            CmSpoluBezDph9 += polozka.CmSpoluBezDph
                        End If
                    Else
                        SpoluBezDph += polozka.SpoluBezDph
                        CmSpoluBezDph += polozka.CmSpoluBezDPH
                    End If
                Else
                    ' All other items add CenaBezDphPredZlD × Vydaj to the ZD bucket; the Cm
                    ' variants keep the same sums in the foreign-currency amounts.
                    SpoluBezDphZD += polozka.CenaBezDphPredZlD * polozka.Vydaj
                    CmSpoluBezDphZD += polozka.CmCenaBezDphPredZlD * polozka.Vydaj
                End If

Next_polozka:
            Next

            ' Variant 10 writes no TXT or REG record, variant 5 writes only TXT, and every other
            ' variant, including the 1 and 2 from the toolbar, writes both.
            If modifikacia = 10 Then
            Else
                If modifikacia = 5 Then
                    ws.WriteLine(VratTXT_TXT(doklad, modifikacia))

                Else
                    ws.WriteLine(VratTXT_TXT(doklad, modifikacia))
                    ws.WriteLine(VratTXT_REG(doklad, modifikacia))
                End If
            End If

            ' Documents in a foreign currency (CudziaMena) get their SUM from the Cm totals,
            ' others from the domestic totals; the bucket order passed is base, 19, 9, ZD.
            If DirectCast(doklad, tDokladFenrevelShop).CudziaMena Then
                ws.WriteLine(VratTXT_SUM(doklad, cnt, CmSpoluBezDph, CmSpoluBezDph19, CmSpoluBezDph9, CmSpoluBezDphZD, modifikacia))
            Else

                ws.WriteLine(VratTXT_SUM(doklad, cnt, SpoluBezDph, SpoluBezDph19, SpoluBezDph9, SpoluBezDphZD, modifikacia))

            End If
            ws.Dispose()
            ws.Close()

            ' Flagging EdiExpImp makes later runs skip this document and list it in zoznamFA
            ' instead.
            doklad.EdiExpImp = True
            ' AplikacnaLogikaVypnuta is set only around this one commit and cleared right after
            ' it. Each document is committed on its own, so documents finished before a failure
            ' stay flagged.
            doklad.AplikacnaLogikaVypnuta = True

            Uow.CommitChanges()

            doklad.AplikacnaLogikaVypnuta = False
        Next

        Cursor = Cursors.Default

        ' The summary shows the folder, the count of written files and the skipped numbers, and
        ' offers to open the folder.
        If Info.Yn(
            "Export do INVOICE_*.txt ukončený.",
            String.Format("Do priečinka {0} boli vygenerované súbory ({1}){2} ", VystupnyAdresar, kusov, oznamenie),
            "Otvoriť priečinok?",
            $"(Neexportovane: {zoznamFA})") Then
            Systemove.OtvorPriecinok(VystupnyAdresar, ProcessWindowStyle.Normal)
        End If
        ' The grid is refreshed so the new EdiExpImp flags are shown.
        Me.RefreshGrid()
    End Sub

    ''' <summary>
    ''' Writes one DES text file per qualifying document with SYS and HDR records followed by item
    ''' lines. Selection, skipping and the zoznamFA summary work as in ExportTXTT.
    ''' </summary>
    Private Sub ExportTXTD(modifikacia As Integer, Optional klibos As Boolean = False)
        Dim VystupnyAdresar As String
        Dim kusov As Integer
        Dim targetFileTXT As FileInfo
        Dim textNazFakt As String = "aa"
        Dim oznamenie As String
        Dim zoznam As XPCollectionSun


        If FaSkl = eFaSkl.Fa Then textNazFakt = "faktúr" Else textNazFakt = "dodacích listov"

        Dim form As New FormVyberZGriduAdresar(oAplikaciaWin, FindForm, Uow, Me, "Export " + textNazFakt + " do .TXT súboru", "Exportovať", klibos)
        If form.ShowDialogSun(Me) = DialogResult.Cancel Then Return

        zoznam = DajOznaceneEdi(form, klibos)
        If zoznam Is Nothing Then Return

        VystupnyAdresar = form.Adresar

        If VystupnyAdresar.IsEmpty Then
            Info.Zakaz("Nebol zvolený cieľový priečinok")
            Return
        End If
        If Not My.Computer.FileSystem.DirectoryExists(VystupnyAdresar) Then
            Info.Zakaz("Cieľový priečinok neexistuje")
            Return
        End If

        kusov = 0
        oznamenie = ""
        Cursor = Cursors.WaitCursor

        Dim CisloFaVTXT As String = ""
        Dim CisloDlVTXT As String = ""
        zoznamFA = ""

        For Each doklad As tDokladVE In zoznam


            If FaSkl = eFaSkl.Skl And Not TryCast(doklad, tDokladFS).DL Then
                Continue For
            End If
            If FaSkl = eFaSkl.Fa And Not TryCast(doklad, tDokladFS).FA Then
                Continue For
            End If

            If doklad.EdiExpImp Then
                If FaSkl = eFaSkl.Skl Then
                    zoznamFA = zoznamFA + TryCast(doklad, tDokladFS).Cislo.ToString + ","
                End If
                If FaSkl = eFaSkl.Fa Then
                    zoznamFA = zoznamFA + TryCast(doklad, tDokladFS).CisloFa.ToString + ","
                End If
                Continue For
            End If

            kusov += 1

            If klibos Then
                If doklad.OznacX = "X" Then oznamenie = "(označené X)" Else oznamenie = "(aktuálny)"
            End If

            '------------------- FA -------------------
            targetFileTXT = New FileInfo(System.IO.Path.Combine(VystupnyAdresar,
                 "DES" + modifikacia.ToString + "_D" + TryCast(doklad, tDokladFS).Cislo.ToString + "_F" + TryCast(doklad, tDokladFS).CisloFa.ToString + ".txt"))
            '--------------------------------------------------------------------------

            Dim ws As New StreamWriter(targetFileTXT.Open(FileMode.Create), System.Text.Encoding.GetEncoding(1250))

            ' The file is named DES<variant>_D<Cislo>_F<CisloFa>.txt, with the delivery-note
            ' number first. It is overwritten if present and written in code page 1250.
            Dim datumVyhotho As String = ""

            If DirectCast(doklad, tDokladFenrevelShop).Datum.IsNotEmpty Then
                datumVyhotho = DirectCast(doklad, tDokladFenrevelShop).Datum().Date
            Else
                datumVyhotho = ""
            End If

            ws.WriteLine(VratTXT_SYS(doklad, modifikacia))
            ws.WriteLine(VratTXTD_HDR(doklad, modifikacia))


            ' Here the zero-line filter and the totals are absent: every non-marker item is
            ' written and no SUM record follows.
            Dim cnt As Integer = 1

            For Each polozka As tPolFS In DirectCast(doklad, tDokladFS).Polozky.Cast(Of tPolFS)().OrderBy(Function(x) x.PoradieRiadku)

                If polozka.Nazov.Length > 6 AndAlso polozka.Nazov.Substring(0, 7) = "  ***DL" Then
                    ' The delivery-note number is taken as exactly 8 characters starting at index
                    ' 8. For example, "  ***DL 12345678" gives "12345678", so the marker name must
                    ' be at least 16 characters long.
                    CisloDlVTXT = polozka.Nazov.Substring(8, 8)


                Else
                    ' An item with batches (Sarze) produces one LIN per batch, each numbered with
                    ' its own cnt. An item without batches produces a single LIN with no batch.
                    If polozka.Sarze.Count >= 1 Then
                        For Each sarza As tPolFsSarza In polozka.Sarze
                            ws.WriteLine(VratTXTD_LIN(polozka, cnt, CisloDlVTXT, modifikacia, sarza))
                            cnt += 1
                        Next
                    Else
                        ws.WriteLine(VratTXTD_LIN(polozka, cnt, CisloDlVTXT, modifikacia, Nothing))
                        cnt += 1
                    End If
                End If
            Next

            ws.Dispose()
            ws.Close()

            ' Only the klibos path flags the document as exported and clears its X mark. Otherwise
            ' the flag is left untouched and the document stays eligible for another run.
            If klibos Then
                doklad.EdiExpImp = True
                doklad.OznacX = ""
            End If


            ' The flag is set around this commit and cleared afterwards, as in ExportTXTT.
            doklad.AplikacnaLogikaVypnuta = True

            Uow.CommitChanges()

            doklad.AplikacnaLogikaVypnuta = False
        Next

        Cursor = Cursors.Default

        If Info.Yn(
            "Export do DESADV_*.txt ukončený.",
            $"Do priečinka {VystupnyAdresar} boli vygenerované súbory ({kusov}){oznamenie}",
            "Otvoriť priečinok?",
            $"(Neexportovane: {zoznamFA})") Then
            Systemove.OtvorPriecinok(VystupnyAdresar, ProcessWindowStyle.Normal)
        End If
        ' The grid is refreshed so changed flags and marks are shown after the summary.
        Me.RefreshGrid()
    End Sub

#End Region

End Class
End Namespace
