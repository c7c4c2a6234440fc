' Imports rows from an Excel sheet into tKomponentar records, each linking a product card to a
' component card with a quantity and price settings. XlsImportKomponenty prepares the log, selects
' the sheet and reads the row limits and column identifiers from the xDoc settings under
' ImportXLS/Komponenty, then walks the rows. For each row it looks up both cards by catalog number
' and warehouse, finds or creates the link, fills the optional fields and commits. Option Compare
' Text makes the string comparisons in this file case-insensitive, including the Select Case on
' the price type.
Option Compare Text

Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator

Namespace EcoSun.Win.Fenrevel
    Partial Friend Class ImportExcelFenrevel
        Inherits ImportExcel

        ''' <summary>
        ''' The row loop needs four columns: Sklad, CisloKarty, SkladKomponentu and
        ''' CisloKartyKomponentu. If any of them is missing from the settings, the method logs that
        ''' message and returns before the unit of work or the splash is created. The other columns
        ''' are optional, and their cells are only applied when the cell is non-empty.
        ''' </summary>
        Private Sub XlsImportKomponenty(ByVal openFileDialog As OpenFileDialog)
            If Otazocka(openFileDialog, "Komponenty") = False Then Return
            PripravLogSubor()
            Dim lPocet As Integer = 0
            Dim tagPole As String = "ImportXLS/Komponenty/"
            Dim tagStlpce As String = $"{tagPole}Stlpce/"
            If SetSheet(openFileDialog, tagPole, False) = False Then Return
            Dim MaxPoc As Integer = GetNodeValue(xDoc, tagPole, "MaxPocetZaznamov")
            Dim PrvyRiadokDat As Integer = GetNodeValue(xDoc, tagPole, "PrvyRiadokDat")
            Dim stlpSklad As String = GetNodeValue(xDoc, tagStlpce, "Sklad")
            Dim stlpKarta As String = GetNodeValue(xDoc, tagStlpce, "CisloKarty")
            Dim stlpSkladKomp As String = GetNodeValue(xDoc, tagStlpce, "SkladKomponentu")
            Dim stlpKartaKomp As String = GetNodeValue(xDoc, tagStlpce, "CisloKartyKomponentu")
            Dim stlpMnozstvo As String = GetNodeValue(xDoc, tagStlpce, "Mnozstvo")
            Dim stlpSkladPreVyrobu As String = GetNodeValue(xDoc, tagStlpce, "SkladVyroby")
            Dim stlpTypCeny As String = GetNodeValue(xDoc, tagStlpce, "TypCeny")
            Dim stlpPevnaCena As String = GetNodeValue(xDoc, tagStlpce, "PevnaCena")
            Dim stlpCP As String = GetNodeValue(xDoc, tagStlpce, "PevnaCena")
            Dim stlpKatPolCP As String = GetNodeValue(xDoc, tagStlpce, "KategoriaNaCP")
            Dim stlpNetlacitCP As String = GetNodeValue(xDoc, tagStlpce, "NeTlacitNaCP")
            Dim stlpPrirazka As String = GetNodeValue(xDoc, tagStlpce, "Prirazka")
            Dim stateImport As Boolean = True
            If (stlpSklad.IsEmpty Or stlpKarta.IsEmpty Or stlpSkladKomp.IsEmpty Or stlpKartaKomp.IsEmpty) Then
                zapisLogovyRiadok("&C Stĺpce musia byť zadané: Sklad, Číslo karty, Sklad komponentu, Číslo karty komponentu")
                stateImport = False
            End If
            If stateImport = False Then Return
            ' These buffers are overwritten on every row, so nothing from a skipped row carries
            ' over to the next one.
            Dim value = "", value1 = "", value2 = "", value3 = ""
            Dim value4 = "", value5 = "", value6 = "", value7 = ""
            Dim value8 = "", value9 = "", value10 = "", value11 = ""
            Dim obj As tKomponentar = Nothing
            Dim objKartaVyrobok As tKarta = Nothing
            Dim objKartaKomponent As tKarta = Nothing
            Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
            uow.WriteLog = False
            ' The splash maximum is MaxPoc, but SplashUpdate later passes the sheet row number as
            ' the position. Progress is therefore offset by PrvyRiadokDat.
            AplikaciaWin.SplashInit(MaxPoc, "Import dát z Excelu", "Komponenty", "", True, False)
            Dim existObjektVyrobok As Boolean = False
            ' When the form was opened on a tKarta, that card becomes the product for every row.
            ' It is reloaded by Oid into this unit of work so the reference assigned to Vyrobok
            ' belongs to the same session. The Sklad and CisloKarty cells are then ignored, and
            ' the empty-cell skip below is bypassed.
            If objekt IsNot Nothing Then
                If TypeOf objekt Is tKarta Then
                    existObjektVyrobok = True
                    objKartaVyrobok = uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(XPObjectBase.Oid)}=?", objekt.Oid))
                End If
            End If
            ' The bounds are inclusive, so MaxPoc + 1 rows are read. For example, PrvyRiadokDat =
            ' 2 and MaxPoc = 100 reads rows 2 through 102.
            For riadok = PrvyRiadokDat To MaxPoc + PrvyRiadokDat
                value = GetCellValue(sheet, riadok, stlpSklad)
                value1 = GetCellValue(sheet, riadok, stlpKarta)
                value2 = GetCellValue(sheet, riadok, stlpSkladKomp)
                value3 = GetCellValue(sheet, riadok, stlpKartaKomp)
                value4 = GetCellValue(sheet, riadok, stlpMnozstvo)
                value5 = GetCellValue(sheet, riadok, stlpSkladPreVyrobu)
                value6 = GetCellValue(sheet, riadok, stlpTypCeny)
                value7 = GetCellValue(sheet, riadok, stlpPevnaCena)
                value8 = GetCellValue(sheet, riadok, stlpCP)
                value9 = GetCellValue(sheet, riadok, stlpKatPolCP)
                value10 = GetCellValue(sheet, riadok, stlpNetlacitCP)
                value11 = GetCellValue(sheet, riadok, stlpPrirazka)
                If existObjektVyrobok = False Then
                    If (String.IsNullOrEmpty(value) Or String.IsNullOrEmpty(value1) Or String.IsNullOrEmpty(value2) Or String.IsNullOrEmpty(value3)) Then Continue For
                End If
                AplikaciaWin.SplashUpdate($"Cislo: {value2} - {value3}", "", riadok, False)
                ' Je korektne dohladaná vel'ká karta?  Konk. karta?
                If existObjektVyrobok = False Then objKartaVyrobok = uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.Cislo=? and {NameOf(tKarta.Sklad)}.Cislo = ? ", value1, value))
                ' The component is always looked up from the row. The product is taken from the
                ' row only when no card was preset.
                objKartaKomponent = uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.Cislo=? and {NameOf(tKarta.Sklad)}.Cislo = ? ", value3, value2))
                ' A row whose product or component card cannot be found is skipped without a log
                ' entry. It is also left out of lPocet.
                If (objKartaVyrobok Is Nothing Or objKartaKomponent Is Nothing) Then Continue For ' preskoc riadok ak chyba karta
                ' Nájde sa alebo vytvorí sa nový komponent
                obj = uow.FindObject(Of tKomponentar)(CriteriaOperator.Parse($"{NameOf(tKomponentar.Komponent)}.{NameOf(tKarta.Katalog)}.Cislo=? and {NameOf(tKomponentar.Komponent)}.{NameOf(tKarta.Sklad)}.Cislo=? and {NameOf(tKomponentar.Vyrobok)}.Oid=?", value3, value2, objKartaVyrobok.Oid))
                If obj Is Nothing Then
                    obj = New tKomponentar(uow)
                    obj.Vyrobok = objKartaVyrobok
                    obj.Komponent = objKartaKomponent
                End If
                ' Quantity is overwritten on every matched row, even when its cell is empty,
                ' whereas most other fields keep their old value on an empty cell.
                obj.Mnozstvo = GetCDec(value4)
                ' Nájdi deklarovaný výrobný sklad
                Dim objVyrSklad = uow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{NameOf(tSklad.Cislo)} = ?", value5))
                If objVyrSklad IsNot Nothing Then
                    ' Aplikuj len ak sa našiel, inak nic
                    obj.VyrobnySklad = objVyrSklad
                End If
                ' An empty cell leaves AkaCena unchanged. Unrecognised text falls back to
                ' Skladová. Bare digits 1 to 8 are accepted as shorthand for Cena_1 to Cena_8, so
                ' "3" selects Cena_3.
                If Not String.IsNullOrEmpty(value6) Then
                    Select Case value6.ToUpper
                        Case "PEVNA", "PEVNÁ"
                            obj.AkaCena = eCenaKomponentu.Pevná
                        Case "SKLADOVA", "SKLADOVÁ"
                            obj.AkaCena = eCenaKomponentu.Skladová
                        Case "NAKUPNA", "NÁKUPNÁ"
                            obj.AkaCena = eCenaKomponentu.Nákupná_cena
                        Case "NAKUPNA S ON", "NÁKUPNÁ S ON", "NAKUPNA CENA S ON", "NÁKUPNÁ CENA S ON"
                            obj.AkaCena = eCenaKomponentu.Nákupná_cena_s_ON
                        Case "KALKULACNA", "KALKULAČNÁ"
                            obj.AkaCena = eCenaKomponentu.Kalkulačná
                        Case "CENA 1", "1"
                            obj.AkaCena = eCenaKomponentu.Cena_1
                        Case "CENA 2", "2"
                            obj.AkaCena = eCenaKomponentu.Cena_2
                        Case "CENA 3", "3"
                            obj.AkaCena = eCenaKomponentu.Cena_3
                        Case "CENA 4", "4"
                            obj.AkaCena = eCenaKomponentu.Cena_4
                        Case "CENA 5", "5"
                            obj.AkaCena = eCenaKomponentu.Cena_5
                        Case "CENA 6", "6"
                            obj.AkaCena = eCenaKomponentu.Cena_6
                        Case "CENA 7", "7"
                            obj.AkaCena = eCenaKomponentu.Cena_7
                        Case "CENA 8", "8"
                            obj.AkaCena = eCenaKomponentu.Cena_8
                        Case Else
                            obj.AkaCena = eCenaKomponentu.Skladová
                    End Select
                End If
                ' The fixed price is stored only when the same row sets the type to PEVNA or
                ' PEVNÁ. For example, TypCeny "Skladová" with PevnaCena 12.5 leaves CenaPevna
                ' unchanged. A row with only a price and no type is also ignored.
                If Not String.IsNullOrEmpty(value7) And Not String.IsNullOrEmpty(value6) Then
                    If value6.ToUpper = "PEVNA" Or value6.ToUpper = "PEVNÁ" Then obj.CenaPevna = GetCDec(value7)
                End If
                If Not String.IsNullOrEmpty(value8) Then obj.iPoradieRiadku = GetCDec(value8)
                If Not String.IsNullOrEmpty(value9) Then
                    ' Both sides are upper-cased, so the category name matches regardless of case.
                    ' If no category matches, the existing KategoriaPolCP stays.
                    Dim aKategoria = uow.FindObject(Of tKategoriaPolCP)(CriteriaOperator.Parse($"Upper({NameOf(tKategoriaPolCP.Nazov)}) = ?", value9.ToUpper))
                    If aKategoria IsNot Nothing Then obj.KategoriaPolCP = aKategoria
                End If
                If Not String.IsNullOrEmpty(value10) Then obj.Netlacit = GetCBool(value10)
                If Not String.IsNullOrEmpty(value11) Then obj.Prirazka = GetCDec(value11)
                lPocet += 1
                ' Committing inside the loop saves each row on its own. Rows processed before a
                ' later failure remain saved.
                uow.CommitChanges()
            Next
            ' The count passed to the log covers only rows that reached the commit, not skipped or
            ' empty rows.
            KoniecLogSubor(lPocet, False)
            ukazLogovySubor()
        End Sub

    End Class
End Namespace
