Option Compare Text

Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

' s14g002j: the members ImportExcelFenrevel's halves call but no file of any part holds: the
' stock/catalogue card import (RozhodniImport: XlsImportKartySkladove/XlsImportKartyKatalogove),
' the import of storage positions onto a document's lines (XlsImportDokladSkladovePozicie), the
' column/duplicate helpers the Nortevik importer (014 ImportExcelNortevik) keeps privately, and
' the import back-reference the row helper pt needs (pv.dtf logs through dte.dtc).
Namespace EcoSun.Win.Fenrevel
    Partial Friend Class ImportExcelFenrevel

        Partial Friend NotInheritable Class pt
            ''' <summary>The running import, whose log the row helpers write to.</summary>
            Public dtc As ImportExcelFenrevel
        End Class

        ''' <summary>
        ''' Reads the column letter for the logical name from the import definition, then that cell
        ''' of the sheet SetSheet selected (as 014 ImportExcelNortevik).
        ''' </summary>
        Private Function DajHodnotuStlpca(index As Integer, xPathStlpce As String, lNazovStlpca As String) As String
            Return Me.GetCellValue(Me.sheet, index, Me.GetNodeValue(Me.xDoc, xPathStlpce, lNazovStlpca))
        End Function

        ''' <summary>True when any object of the type matches the criteria.</summary>
        Private Function JeDuplicita(lUow As UnitOfWorkEcoSun, lType As Type, lCriteriaOperator As CriteriaOperator) As Boolean
            Return lUow.FindObject(lType, lCriteriaOperator) IsNot Nothing
        End Function

        ''' <summary>
        ''' Catalogue cards (ImportXLS/KATALOGOVEKARTY/) or, with skladove, stock cards on a warehouse
        ''' (ImportXLS/SKLADOVEKARTY/). Columns Cislo (required), Nazov, MJ (unit code), Typ (card
        ''' type code, pv.dtf) and, for stock cards, Sklad (warehouse number). A missing catalogue
        ''' item is created with the characteristic its type needs; a stock card is found or made by
        ''' tKarta.ZalozKartuNaSklad and gets the type pv.dtf fits to the catalogue. sposobImportu
        ''' decides whether existing rows are updated and new ones added.
        ''' </summary>
        Private Sub ImportXlsKartaSkladova(dialog As OpenFileDialog, skladove As Boolean, sposobImportu As eSposobImportu)
            Dim nazovImportu As String = If(skladove, "Skladové karty", "Katalógové karty")
            If Not Otazocka(dialog, nazovImportu) Then Exit Sub
            Dim xPath As String = If(skladove, "ImportXLS/SKLADOVEKARTY/", "ImportXLS/KATALOGOVEKARTY/")
            Dim xPathStlpce As String = $"{xPath}Stlpce/"
            PripravLogSubor()
            If Not SetSheet(dialog, xPath, False) Then
                KoniecLogSubor(0, False)
                ukazLogovySubor()
                Exit Sub
            End If
            Dim prvyRiadok As Integer = CInt(GetNodeValue(xDoc, xPath, "PrvyRiadokDat"))
            Dim poslednyRiadok As Integer = SheetPocetRiadkov()
            Dim pocet As Integer = 0

            Using uow As New UnitOfWorkEcoSun(oAplikaciaData) With {.WriteLog = False}
                AplikaciaWin.SplashInit(poslednyRiadok, "Import dát z Excelu", nazovImportu, "", True, False)
                For riadok As Integer = prvyRiadok To poslednyRiadok
                    Dim r As New pt(Nothing) With {.dtc = Me}
                    r.dsv = DajHodnotuStlpca(riadok, xPathStlpce, "Cislo")
                    If String.IsNullOrEmpty(r.dsv) Then Continue For
                    r.dsw = DajHodnotuStlpca(riadok, xPathStlpce, "Nazov")
                    r.dsz = DajHodnotuStlpca(riadok, xPathStlpce, "Typ")
                    r.dta = DajHodnotuStlpca(riadok, xPathStlpce, "MJ")
                    r.dsu = If(skladove, DajHodnotuStlpca(riadok, xPathStlpce, "Sklad"), Nothing)
                    AplikaciaWin.SplashUpdate($"Karta: {r.dsv} {r.dsw}", "", riadok, False)
                    Dim typ As New pv(Nothing) With {.dtd = riadok, .dte = r}

                    If skladove Then
                        r.dsy = uow.FindObject(Of tSklad)(CriteriaOperator.Parse("Cislo = ?", r.dsu))
                        If r.dsy Is Nothing Then
                            zapisLogovyRiadok($"&CNa riadku {riadok} sklad ""{r.dsu}"" neexistuje, karta {r.dsv} nenaimportovaná.")
                            Continue For
                        End If
                    End If

                    r.dsx = uow.FindObject(Of tKatalog)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Cislo = ?", r.dsv))
                    Dim existuje As Boolean = r.dsx IsNot Nothing
                    If skladove AndAlso existuje Then
                        existuje = uow.FindObject(Of tKarta)(PersistentCriteriaEvaluationBehavior.InTransaction, CriteriaOperator.Parse("Katalog = ? And Sklad = ?", r.dsx, r.dsy)) IsNot Nothing
                    End If
                    If Not existuje AndAlso sposobImportu = eSposobImportu.IbaAktualizovat Then
                        zapisLogovyRiadok($"Riadok {riadok}: karta {r.dsv} neexistuje, nepridaná")
                        Continue For
                    End If
                    If existuje AndAlso sposobImportu = eSposobImportu.IbaPridavat Then
                        zapisLogovyRiadok($"Riadok {riadok}: karta {r.dsv} už existuje, neaktualizovaná")
                        Continue For
                    End If

                    If r.dsx Is Nothing Then
                        r.dsx = New tKatalog(uow) With {.Cislo = r.dsv}
                        ' A new catalogue item takes the characteristic its card type needs.
                        Select Case typ.dtf(r.dsz, Nothing)
                            Case eTypKarty.Neskladová, eTypKarty.Sada : r.dsx.Charakter = eCharakterKarty.Neskladová
                            Case eTypKarty.Komis : r.dsx.Charakter = eCharakterKarty.Komis
                            Case eTypKarty.Obal : r.dsx.Charakter = eCharakterKarty.Obal
                            Case Else : r.dsx.Charakter = eCharakterKarty.Skladová
                        End Select
                    End If
                    If Not String.IsNullOrEmpty(r.dsw) Then r.dsx.Nazov = r.dsw
                    If Not String.IsNullOrEmpty(r.dta) Then
                        Dim mj As tMJ = uow.FindObject(Of tMJ)(CriteriaOperator.Parse("Kod = ?", r.dta))
                        If mj Is Nothing Then
                            zapisLogovyRiadok($"&CNa riadku {riadok} merná jednotka ""{r.dta}"" neexistuje.")
                        Else
                            r.dsx.MJ = mj
                        End If
                    End If

                    If skladove Then
                        Dim karta As tKarta = tKarta.ZalozKartuNaSklad(uow, r.dsy, r.dsx)
                        If karta IsNot Nothing AndAlso Not String.IsNullOrEmpty(r.dsz) Then karta.Typ = typ.dtf(r.dsz, r.dsx)
                    End If
                    pocet += 1
                    uow.CommitChanges()
                Next
            End Using

            KoniecLogSubor(pocet, False)
            ukazLogovySubor()
        End Sub

        ''' <summary>
        ''' Storage positions of the document's lines (ImportXLS/DokladSkladovePozicie/, the window's
        ''' Import button on the positions grid). Columns CisloKarty, SkladovaPozicia and Mnozstvo: the
        ''' line of the card is found on the document (objekt), the position by name on the line's
        ''' warehouse, and the quantity goes to the receipt or issue side as the document moves stock.
        ''' The rows join the document's own unit of work; the window saves them.
        ''' </summary>
        Private Sub ImportXlsDokladSkladovePozicie(dialog As OpenFileDialog)
            Dim doklad As tDokladFS = TryCast(objekt, tDokladFS)
            If doklad Is Nothing Then Exit Sub
            If Not Otazocka(dialog, "Skladové pozície") Then Exit Sub
            Dim xPath As String = "ImportXLS/DokladSkladovePozicie/"
            Dim xPathStlpce As String = $"{xPath}Stlpce/"
            PripravLogSubor()
            If Not SetSheet(dialog, xPath, False) Then
                KoniecLogSubor(0, False)
                ukazLogovySubor()
                Exit Sub
            End If
            Dim prvyRiadok As Integer = CInt(GetNodeValue(xDoc, xPath, "PrvyRiadokDat"))
            Dim poslednyRiadok As Integer = SheetPocetRiadkov()
            Dim prijem As Boolean = TypeOf doklad Is tDokladFenrevelShop AndAlso DirectCast(doklad, tDokladFenrevelShop).TpohPrijem
            Dim uow As UnitOfWorkEcoSun = CType(doklad.Session, UnitOfWorkEcoSun)
            Dim pocet As Integer = 0

            AplikaciaWin.SplashInit(poslednyRiadok, "Import dát z Excelu", "Skladové pozície", "", True, False)
            For riadok As Integer = prvyRiadok To poslednyRiadok
                Dim cisloKarty As String = DajHodnotuStlpca(riadok, xPathStlpce, "CisloKarty")
                Dim nazovPozicie As String = DajHodnotuStlpca(riadok, xPathStlpce, "SkladovaPozicia")
                If String.IsNullOrEmpty(cisloKarty) OrElse String.IsNullOrEmpty(nazovPozicie) Then Continue For
                AplikaciaWin.SplashUpdate($"Karta: {cisloKarty} - {nazovPozicie}", "", riadok, False)

                Dim pol As tPolFS = doklad.Polozky.Cast(Of tPolFS)().FirstOrDefault(Function(p) p.SkladKarta IsNot Nothing AndAlso p.SkladKarta.Katalog?.Cislo = cisloKarty)
                If pol Is Nothing Then
                    zapisLogovyRiadok($"&CNa riadku {riadok} karta {cisloKarty} nie je na doklade.")
                    Continue For
                End If
                Dim pozicia As tSkladovaPozicia = uow.FindObject(Of tSkladovaPozicia)(CriteriaOperator.Parse("Nazov = ? And Sklad = ?", nazovPozicie, pol.SkladKarta.Sklad?.Cislo))
                If pozicia Is Nothing Then pozicia = uow.FindObject(Of tSkladovaPozicia)(CriteriaOperator.Parse("Nazov = ?", nazovPozicie))
                If pozicia Is Nothing Then
                    zapisLogovyRiadok($"&CNa riadku {riadok} skladová pozícia ""{nazovPozicie}"" neexistuje.")
                    Continue For
                End If

                Dim mnozstvo As Decimal = GetCDec(DajHodnotuStlpca(riadok, xPathStlpce, "Mnozstvo"))
                Dim polPozicia As New tPolFsSkladovaPozicia(uow) With {.PolFS = pol, .SkladovaPozicia = pozicia}
                If prijem Then polPozicia.Prijem_mj = mnozstvo Else polPozicia.Vydaj_mj = mnozstvo
                pocet += 1
            Next

            KoniecLogSubor(pocet, False)
            ukazLogovySubor()
        End Sub

    End Class
End Namespace
