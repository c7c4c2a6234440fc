' Imports a terminal CSV export, groups its rows into documents by DocID, and routes each document
' to a handler chosen from its first row: Shop, batch of issue documents, or Oasis. All handlers
' append their messages to one shared list, which the caller receives by reference. Option Compare
' Text makes string equality case-insensitive, which also applies to the location comparison in
' the batch handler.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Spreadsheet
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Partial Public Class TerminalEanAndroidDorraTix
    Inherits TerminalEanAutomat

#Region "Import Dokladov"
    ''' <summary>
    ''' Returns False only when the file is missing or empty, or when a document handler fails. A
    ''' malformed CSV line adds a Critical message but does not change the return value here.
    ''' </summary>
    Private Function ImportDoklady_Subor(ByRef pChyby As List(Of ObneDor.Fw.Win.Info.ListRiadok), pSubor As System.IO.FileInfo) As Boolean
        If Not pSubor.Exists Then
            pChyby.Add(New ObneDor.Fw.Win.Info.ListRiadok() With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = String.Format("Neexistuje súbor ""{0}""!", pSubor.FullName)})
            Return False
        End If

        Dim vCsv As String
        ' A read exception is handled like an empty file, and its message is discarded.
        Try
            vCsv = ObneDor.Fw.Base.Subory.FileToStr(pSubor.FullName)
        Catch ex As Exception
            vCsv = String.Empty
        End Try

        If vCsv.IsEmpty Then
            pChyby.Add(New ObneDor.Fw.Win.Info.ListRiadok() With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = String.Format("Nie je možné načítať, alebo je prázdny súbor ""{0}""!", pSubor.FullName)})
            Return False
        End If

        Dim vCisloRiadka As Integer = 0
        Dim vRiadkyCSV As New List(Of clsRiadokVystupny)
        Dim vRiadok As clsRiadokVystupny
        ' Splitting on CR leaves the LF of a CRLF pair at the start of the next piece, and the
        ' next line removes it. Blank pieces still advance the counter, so reported line numbers
        ' match positions in the file.
        For Each vRiadokCSV As String In vCsv.Split(vbCr)
            vCisloRiadka += 1
            vRiadokCSV = vRiadokCSV.Replace(vbCr, "").Replace(vbLf, "")
            If vRiadokCSV.IsEmpty Then Continue For

            ' A row that VratMa cannot parse is reported with its line number and skipped, and the
            ' remaining rows are still imported.
            vRiadok = clsRiadokVystupny.VratMa(vRiadokCSV)
            If vRiadok Is Nothing Then
                pChyby.Add(New ObneDor.Fw.Win.Info.ListRiadok() With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = String.Format("Chybný {0}. riadok v CSV ""{1}""!", vCisloRiadka, vRiadokCSV)})
            Else
                vRiadkyCSV.Add(vRiadok)
            End If
        Next
        ' Distinct keeps first-appearance order, and each group keeps file order, so DocIDs 5,7,5
        ' give groups 5 (rows 1 and 3) and 7 (row 2).
        Dim vDoklady As List(Of Integer) = (From d As clsRiadokVystupny In vRiadkyCSV Select d.DocID).Distinct.ToList
        Dim vDokladyRiadky As New List(Of List(Of clsRiadokVystupny))
        Dim vRiadkyDokladov As List(Of clsRiadokVystupny)
        For Each vDoklad As Integer In vDoklady
            vRiadkyDokladov = New List(Of clsRiadokVystupny)
            vDokladyRiadky.Add(vRiadkyDokladov)

            For Each vR As clsRiadokVystupny In From d As clsRiadokVystupny In vRiadkyCSV Where d.DocID = vDoklad
                vRiadkyDokladov.Add(vR)
            Next
        Next

        pChyby.Add(New ObneDor.Fw.Win.Info.ListRiadok() With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, .Text = String.Format("Nájdený súbor: ""{0}"", počet dokladov: {1}", pSubor.FullName, vDokladyRiadky.Count)})

        Dim vImportDoklady_Subor = True
        Dim vCisloDokladu As Integer = 0
        ' The progress splash is sized to the document count and closed after the loop. Every
        ' document is attempted, even after an earlier one fails.
        ObneDor.Fw.Win.AplikaciaWin.SplashInit(vDokladyRiadky.Count, "Prenosný terminál, import dokladov", String.Empty, String.Empty, True, False)
        For Each vRiadkyDokladu As List(Of clsRiadokVystupny) In vDokladyRiadky
            vCisloDokladu += 1
            ObneDor.Fw.Win.AplikaciaWin.SplashUpdate("Doklad", String.Empty, vCisloDokladu, False)

            If Not ImportDoklady_Doklad(pChyby, vRiadkyDokladu) Then vImportDoklady_Subor = False
        Next
        ObneDor.Fw.Win.AplikaciaWin.SplashClose(False)

        Return vImportDoklady_Subor
    End Function
    ''' <summary>
    ''' Each document gets its own unit of work, so a commit inside a handler saves only that
    ''' document's changes.
    ''' </summary>
    Private Function ImportDoklady_Doklad(ByRef pChyby As List(Of ObneDor.Fw.Win.Info.ListRiadok), pRiadky As List(Of clsRiadokVystupny)) As Boolean
        Dim vRiadok As clsRiadokVystupny = Nothing
        Dim vUow As New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(Me.ADE)
        Dim vHlavickaVP As ObneDor.EcoSun.Data.tDorraTixTypDokladu = Nothing
        Dim vIsOasis, vIsShop, vIsVydajkaDavky As Boolean

        ' The first row stands for the whole document when its header, partner type and movement
        ' type are decided.
        If pRiadky IsNot Nothing AndAlso pRiadky.Count > 0 Then vRiadok = pRiadky(0)
        If vRiadok Is Nothing Then
            pChyby.Add(New ObneDor.Fw.Win.Info.ListRiadok() With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = "Doklad nemá žiadne riadky!"})
            Return False
        End If

        SpracujHlavickaVP(vRiadok, vHlavickaVP, vUow)
        ' An undefined partner type is rejected only for issue, receipt and order movements. Other
        ' movement types continue with it.
        If vRiadok.TypPartnera = clsRiadok.eTypPartnera.Nedefinovany AndAlso (vRiadok.TypPoh = clsRiadok.eDruhPohybu.Vydaj Or vRiadok.TypPoh = clsRiadok.eDruhPohybu.Prijem Or vRiadok.TypPoh = clsRiadok.eDruhPohybu.Objednavka) Then
            pChyby.Add(New ObneDor.Fw.Win.Info.ListRiadok() With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = "Doklad nemá správny typ partnera!"})
            Return False
        End If

        ' The order of these flags decides the route. Shop wins, a batch applies only when not
        ' Shop, and Oasis applies when the partner is not a customer card and neither of the
        ' others matched. A customer-card document that is neither Shop nor batch reaches the
        ' final Return False with no message.
        If vHlavickaVP IsNot Nothing AndAlso vHlavickaVP.JeSHOP Then vIsShop = True
        If vRiadok.ZdrojoveDokladyVEDavka(vUow) IsNot Nothing AndAlso Not vIsShop Then vIsVydajkaDavky = True
        If vRiadok.TypPartnera <> clsRiadok.eTypPartnera.ZakaznickaKarta AndAlso Not vIsShop AndAlso Not vIsVydajkaDavky Then vIsOasis = True

        If vIsOasis Then
            Return ImportDoklady_Doklad_Oasis(pChyby, pRiadky, vUow, vHlavickaVP)
        ElseIf vIsShop Then
            Return ImportDoklady_Doklad_Shop(pChyby, pRiadky, vUow, vHlavickaVP)
        ElseIf vIsVydajkaDavky Then
            Return ImportDoklady_Doklad_DavkaVE(pChyby, pRiadky, vUow)
        End If
        Return False
    End Function

    ''' <summary>
    ''' Spreads each scanned quantity over the items of the batch's source issue documents that
    ''' share its stock card, then commits once for the whole batch.
    ''' </summary>
    Private Function ImportDoklady_Doklad_DavkaVE(ByRef pChyby As List(Of ObneDor.Fw.Win.Info.ListRiadok), pRiadky As List(Of clsRiadokVystupny), pUow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun) As Boolean
        Dim vRiadok As clsRiadokVystupny = Nothing
        Dim vSK As tSklad
        Dim vZS As tKarta
        Dim vLogMsg As String = String.Empty
        Dim vCisloPolozky As Integer = 0
        Dim vDokladyVE As List(Of tDokladVE)
        Dim vPolozkyFS As List(Of ObneDor.EcoSun.Data.tPolFS)

        If pRiadky IsNot Nothing AndAlso pRiadky.Count > 0 Then vRiadok = pRiadky(0)
        If vRiadok Is Nothing Then
            pChyby.Add(New ObneDor.Fw.Win.Info.ListRiadok() With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = "Doklad nemá žiadne riadky!"})
            Return False
        End If

        Dim vPrijemkaCislo As String = vRiadok.GetPrijemka(pUow)
        vDokladyVE = vRiadok.ZdrojoveDokladyVEDavka(pUow)
        If vDokladyVE Is Nothing OrElse vDokladyVE.Count = 0 Then
            pChyby.Add(New ObneDor.Fw.Win.Info.ListRiadok() With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = "Dávka nemá žiadne doklady!"})
            Return False
        Else
            'nakopírujem si všetky výdajky
            vPolozkyFS = New List(Of tPolFS)
            For Each vDVE As tDokladVE In vDokladyVE
                ' Items without a stock card are left out, because matching below compares the
                ' card Oid.
                For Each vPol As tPolFS In CType(vDVE, tDokladFS).Polozky
                    If vPol.SkladKarta Is Nothing Then Continue For
                    vPolozkyFS.Add(vPol)
                Next
            Next
        End If

        For Each vRiadok In pRiadky
            ' Counts every row processed, including rows skipped for a missing card, and this
            ' count is reported after saving.
            vCisloPolozky += 1

            vSK = pUow.FindObject(Of ObneDor.EcoSun.Data.tSklad)(CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), vRiadok.Sklad))
            ' A missing warehouse aborts the whole batch without committing. A missing card below
            ' only skips that row.
            If vSK Is Nothing Then
                pChyby.Add(New ObneDor.Fw.Win.Info.ListRiadok() With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = String.Format("Nenájdený sklad ""{0}""!", vRiadok.Sklad)})
                Return False
            End If

            vZS = pUow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("({0} = ?) And ({1}.{2} = ?)", "Sklad", "Katalog", "Cislo"), vSK.Oid, vRiadok.Cislo))
            If vZS Is Nothing Then
                pChyby.Add(New ObneDor.Fw.Win.Info.ListRiadok() With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = String.Format("Nenájdená skladová karta, sklad: ""{0}"", číslo: ""{1}""!", vRiadok.Sklad, vRiadok.Cislo)})
                Continue For
            End If

            ' Example of the greedy fill: 10 scanned against matching items with Vydaj_mj 4 and 8
            ' sets 4 and then 6. Once the quantity reaches 0, later matching items are set to 0. A
            ' second row for the same card starts again from the first item and overwrites earlier
            ' values. Any surplus left after the last item is not recorded.
            Dim vMnozstvoCelkom As Decimal = vRiadok.Mnozstvo
            For Each vPol As tPolFS In vPolozkyFS
                ' This test does not depend on the item. When the card's second position name
                ' equals the row location, ignoring case, the row fills nothing.
                If Not String.IsNullOrEmpty(vZS.SkladovaPozicia2?.Nazov) AndAlso vZS.SkladovaPozicia2.Nazov = vRiadok.Lokacia Then Continue For
                If vZS.Oid = vPol.SkladKarta.Oid Then
                    If vMnozstvoCelkom > vPol.Vydaj_mj Then
                        vPol.MnozstvoScan = vPol.Vydaj_mj
                    Else
                        vPol.MnozstvoScan = vMnozstvoCelkom
                    End If
                    vMnozstvoCelkom -= vPol.MnozstvoScan

                End If
            Next
        Next

        ' A commit failure is captured as text and reported as two Critical messages instead of
        ' being thrown.
        Try
            pUow.CommitChanges()
        Catch ex As Exception
            vLogMsg = ex.Message
        End Try
        If vLogMsg.IsEmpty Then
            pChyby.Add(New ObneDor.Fw.Win.Info.ListRiadok() With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, .Text = String.Format("Dávka dokladov sa uložila, počet spracovaných položiek: {0}.", vCisloPolozky)})
        Else
            pChyby.Add(New ObneDor.Fw.Win.Info.ListRiadok() With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = "Uloženie dávky dokladov zlyhalo!"})
            pChyby.Add(New ObneDor.Fw.Win.Info.ListRiadok() With {.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, .Text = vLogMsg})
        End If

        ' Success means the shared list holds no Critical message at all, counting messages from
        ' CSV parsing and earlier documents. After any such message, this handler returns False
        ' even when its own commit succeeded.
        Return pChyby.Where(Function(x) x.Typ = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical).Count = 0
    End Function

#End Region

End Class
