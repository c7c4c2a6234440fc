' Fills an Excel template workbook, chosen by name, with organization header data, two aggregate
' figures and one row per record of MainCollection, then saves it under a period-stamped name and
' opens it. The template is read from the system default directory. The output goes to the folder
' typed in BButtonEditCielovyPriecinok or, when that is empty, to the current user's temp
' directory. The aggregates come from two XPO queries on Uow: a count of employment relationships
' still open at the end of month Rok/Mesiac, and a sum of VymerZakladUPZamestnavatel over that
' month's payroll results. Filling, saving and opening happen only when oTlacakTree.ParentIndex is
' 2530, and results are handed on through class fields such as lSuborVykaz, objExcel, wb and the
' two VykazOpatrenie fields.
Imports System.IO
Imports System.Linq.Expressions
Imports DevExpress.Data.Filtering
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports.Wizards3
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.XtraSpreadsheet.Model
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.UI

Namespace EcoSun.Win.Pam
Partial Public Class TlacakPrehladyPam
    Inherits TlacakEcoSun

#Region " 1. Nastavenie Zostav DevExpress "

    ''' <summary>
    ''' in_NazovZosita is both the template file name without extension and the key of the branch
    ''' that fills it. Under ParentIndex 2530, a name matching no Case is still saved and opened, as
    ''' an unfilled copy of the template.
    ''' </summary>
    Private Sub NaplnXLSZositZiadosti(in_NazovZosita As String)

        Dim sablonExcelFile As String
        ' tempDirectory is a class field, so the template folder stays set on the instance after
        ' this call.
        tempDirectory = Uow.AplikaciaData.Cesty.DefaultDir(ObneDor.Fw.Base.Cesty.eTypDefault.System,
                                                        1)
        sablonExcelFile = Path.Combine(tempDirectory, $"{in_NazovZosita}.xlsx")

        Dim lSubor As New FileInfo(sablonExcelFile)
        ' Without the template only a warning is shown; no output path is computed and no file is
        ' written.
        If lSubor.Exists() = False Then
            ObneDor.Fw.Win.Info.Vystraha("Chýba zdrojový súbor", lSubor.FullName)
        Else
            ' An empty target folder falls back to the logged-in user's directory under the
            ' application temp path, resolved by login name.
            If String.IsNullOrEmpty(BButtonEditCielovyPriecinok.EditValue.ToString()) = True Then
                tempUserDirectory = oAplikaciaWin.AplikaciaData.Cesty.UsersDir(
                    Uow.AplikaciaData.Cesty.Temp,
                    False, oAplikaciaWin.AplikaciaData.AktualnyUzivatel.LoginMeno, "", False)
            Else
                tempUserDirectory = BButtonEditCielovyPriecinok.EditValue.ToString()
            End If

            Dim tSubor As String
            ' Name, then ICO, then year followed by the period without padding. For example,
            ' Vykaz_opatrenie_1 with ICO 123, year R and period 3 gives
            ' Vykaz_opatrenie_1_123_R3.xlsx.
            tSubor = Path.Combine(tempUserDirectory,
                                  $"{in_NazovZosita}_{Uow.VlastnaOrganizacia.ICO}_{Uow.AplikaciaData.ROT.AppRok.Rok}{Uow.AplikaciaData.ROT.Obdobie.ToString()}.xlsx")
            lSuborVykaz = New FileInfo(tSubor)

            ' First day of Rok/Mesiac plus one month; the next line steps back one day to reach
            ' the month's last day. For Mesiac 4 this gives 1 May, then 30 April. Mesiac 12 rolls
            ' into January of the next year and back to 31 December.
            Dim LastDate As Date = New Date(Rok, Mesiac, 1).AddMonths(1)

            LastDate = LastDate.AddDays(-1)

            Dim ImportXls As New ImportXlsDX(CType(AplikaciaData, AplikaciaDataEcosun))

            ' The workbook is loaded into an in-memory control. wb is its document, so cell writes
            ' below land in what SaveDocument later writes out.
            objExcel = New SpreadsheetControl()
            objExcel.LoadDocument(lSubor.FullName)
            wb = objExcel.Document

            Select Case oTlacakTree.ParentIndex
                Case 2530
                    Select Case in_NazovZosita
                        Case "Vykaz_opatrenie_1", "Vykaz_opatrenie_1_april"  '#30831
                            ' Counts relationships whose employment-kind code is "000" or "009"
                            ' and whose Koniec is empty or not before LastDate. A relationship
                            ' ending on the last day of the month still counts. The collection is
                            ' disposed once the count is taken.
                            Using lZamestnanci As New XPCollectionSun(Uow, GetType(tPamPracovnyPomer),
                                                                      CriteriaOperator.Parse(
                                                                          $"({NameOf(tPamPracovnyPomer.DruhZamestnania)}.{NameOf(tcisDruhZamestnania.DruhZamestnania)}=? Or {NameOf(tPamPracovnyPomer.DruhZamestnania)}.{NameOf(tcisDruhZamestnania.DruhZamestnania)}=?) And (Isnull({NameOf(tPamPracovnyPomer.Koniec)}) Or {NameOf(tPamPracovnyPomer.Koniec)}>=?)", "000", "009",
                                                                          LastDate))
                                VykazOpatrenieZamestnanciI11 = lZamestnanci.Count
                            End Using

                            ' Sums the employer base over the payroll rows of this class's Mesiac
                            ' and Rok whose relationship has code "000" or "009".
                            VykazOpatrenieZamestnanciI13 = (From a As tPamMzdyVypocet In New XPQuery(Of tPamMzdyVypocet)(Uow)
                                                            Where (a.Mesiac = Mesiac And a.Rok = Rok) And
                                                              (a.PracPomer.DruhZamestnania.DruhZamestnania = "000" Or a.PracPomer.DruhZamestnania.DruhZamestnania = "009")).Sum(Function(x) x.VymerZakladUPZamestnavatel)

                            Dim WSf As Worksheet = wb.Worksheets("Form-P54-c-1")

                            ' The Worksheet(row, column) indexer is zero-based, so row 19 is sheet
                            ' row 20 and columns 1 to 7 are B to H.
                            Dim bpePoradieRiadok As Integer = 19
                            Dim tStrID As String = String.Empty

                            WSf("C3").SetValue(Uow.VlastnaOrganizacia.Nazov)
                            WSf("C4").SetValue(Uow.VlastnaOrganizacia.ICO)
                            WSf("C5").SetValue(Uow.VlastnaOrganizacia.PostovaAdresa.CelaAdresa)
                            ' The period is left-padded to two digits here, unlike in the file
                            ' name. Period 3 prints as "03 / " followed by the year.
                            WSf("C9").SetValue(
                                $"{Uow.AplikaciaData.ROT.Obdobie.ToString().PadLeft(2, "0"c)} / {Uow.AplikaciaData.ROT.AppRok.Rok}")

                            WSf("I11").SetValue(VykazOpatrenieZamestnanciI11)
                            WSf("I13").SetValue(VykazOpatrenieZamestnanciI13)

                            ' Writes one row per MainCollection item, in the collection's order
                            ' and with no upper bound. Ten items fill sheet rows 20 to 29.
                            For Each bpe As tTlacakPam In MainCollection
                                WSf(bpePoradieRiadok, 1).SetValue(bpe.PracovnyPomer.Zamestnanec.Priezvisko)
                                WSf(bpePoradieRiadok, 2).SetValue(bpe.PracovnyPomer.Zamestnanec.Meno)
                                WSf(bpePoradieRiadok, 3).SetValue(bpe.PracovnyPomer.Zamestnanec.RodneCislo)
                                WSf(bpePoradieRiadok, 4).SetValue(bpe.PoleD6)
                                WSf(bpePoradieRiadok, 5).SetValue(bpe.PoleD1)
                                WSf(bpePoradieRiadok, 6).SetValue(bpe.PoleD3)
                                WSf(bpePoradieRiadok, 7).SetValue(bpe.PoleD4)
                                bpePoradieRiadok += 1
                            Next
                        ' This branch does the same work as the Vykaz_opatrenie_1 branch; only the
                        ' target sheet differs.
                        Case "Vykaz_opatrenie_3A", "Vykaz_opatrenie_3A_april"  '#30831
                            Using lZamestnanci As New XPCollectionSun(Uow, GetType(tPamPracovnyPomer),
                                                                      CriteriaOperator.Parse(
                                                                          $"({NameOf(tPamPracovnyPomer.DruhZamestnania)}.{NameOf(tcisDruhZamestnania.DruhZamestnania)}=? Or {NameOf(tPamPracovnyPomer.DruhZamestnania)}.{NameOf(tcisDruhZamestnania.DruhZamestnania)}=?) And (Isnull({NameOf(tPamPracovnyPomer.Koniec)}) Or {NameOf(tPamPracovnyPomer.Koniec)}>=?)", "000", "009",
                                                                          LastDate))
                                VykazOpatrenieZamestnanciI11 = lZamestnanci.Count
                            End Using

                            VykazOpatrenieZamestnanciI13 = (From a As tPamMzdyVypocet In New XPQuery(Of tPamMzdyVypocet)(Uow)
                                                            Where (a.Mesiac = Mesiac And a.Rok = Rok) And
                                                              (a.PracPomer.DruhZamestnania.DruhZamestnania = "000" Or a.PracPomer.DruhZamestnania.DruhZamestnania = "009")).Sum(Function(x) x.VymerZakladUPZamestnavatel)

                            Dim WSf As Worksheet = wb.Worksheets("Form-P54-op1")

                            Dim bpePoradieRiadok As Integer = 19
                            Dim tStrID As String = String.Empty

                            WSf("C3").SetValue(Uow.VlastnaOrganizacia.Nazov)
                            WSf("C4").SetValue(Uow.VlastnaOrganizacia.ICO)
                            WSf("C5").SetValue(Uow.VlastnaOrganizacia.PostovaAdresa.CelaAdresa)
                            WSf("C9").SetValue(
                                $"{Uow.AplikaciaData.ROT.Obdobie.ToString().PadLeft(2, "0"c)} / {Uow.AplikaciaData.ROT.AppRok.Rok}")

                            WSf("I11").SetValue(VykazOpatrenieZamestnanciI11)
                            WSf("I13").SetValue(VykazOpatrenieZamestnanciI13)

                            For Each bpe As tTlacakPam In MainCollection
                                WSf(bpePoradieRiadok, 1).SetValue(bpe.PracovnyPomer.Zamestnanec.Priezvisko)
                                WSf(bpePoradieRiadok, 2).SetValue(bpe.PracovnyPomer.Zamestnanec.Meno)
                                WSf(bpePoradieRiadok, 3).SetValue(bpe.PracovnyPomer.Zamestnanec.RodneCislo)
                                WSf(bpePoradieRiadok, 4).SetValue(bpe.PoleD6)
                                WSf(bpePoradieRiadok, 5).SetValue(bpe.PoleD1)
                                WSf(bpePoradieRiadok, 6).SetValue(bpe.PoleD3)
                                WSf(bpePoradieRiadok, 7).SetValue(bpe.PoleD4)
                                bpePoradieRiadok += 1
                            Next
                        ' This branch uses the same headcount criteria as the other branches. It
                        ' differs in the sum filter, the sheet, the cells for the two figures and
                        ' the first data row.
                        Case "Vykaz_opatrenie_3B", "Vykaz_opatrenie_3B_04"  '#30831
                            Using lZamestnanci As New XPCollectionSun(Uow, GetType(tPamPracovnyPomer),
                                                                      CriteriaOperator.Parse(
                                                                          $"({NameOf(tPamPracovnyPomer.DruhZamestnania)}.{NameOf(tcisDruhZamestnania.DruhZamestnania)}=? Or {NameOf(tPamPracovnyPomer.DruhZamestnania)}.{NameOf(tcisDruhZamestnania.DruhZamestnania)}=?) And (Isnull({NameOf(tPamPracovnyPomer.Koniec)}) Or {NameOf(tPamPracovnyPomer.Koniec)}>=?)", "000", "009",
                                                                          LastDate))
                                VykazOpatrenieZamestnanciI11 = lZamestnanci.Count
                            End Using

                            ' Only the _04 variant narrows the sum to code "000"; the headcount
                            ' above still includes both codes.
                            If in_NazovZosita = "Vykaz_opatrenie_3B_04" Then
                                VykazOpatrenieZamestnanciI13 = (From a As tPamMzdyVypocet In New XPQuery(Of tPamMzdyVypocet)(Uow)
                                                                Where (a.Mesiac = Mesiac And a.Rok = Rok) And
                                                          a.PracPomer.DruhZamestnania.DruhZamestnania = "000").Sum(Function(x) x.VymerZakladUPZamestnavatel)
                            Else
                                VykazOpatrenieZamestnanciI13 = (From a As tPamMzdyVypocet In New XPQuery(Of tPamMzdyVypocet)(Uow)
                                                                Where (a.Mesiac = Mesiac And a.Rok = Rok) And
                                                          (a.PracPomer.DruhZamestnania.DruhZamestnania = "000" Or a.PracPomer.DruhZamestnania.DruhZamestnania = "009")).Sum(Function(x) x.VymerZakladUPZamestnavatel)
                            End If

                            ' Each variant writes to its own sheet in the loaded template.
                            Dim WSf As Worksheet = Nothing
                            If in_NazovZosita = "Vykaz_opatrenie_3B_04" Then
                                WSf = wb.Worksheets("Form-P54-op3B")
                            Else
                                WSf = wb.Worksheets("Form-P54-op2")
                            End If

                            ' Zero-based row 24 is sheet row 25, below the two figures at rows 17
                            ' and 19.
                            Dim bpePoradieRiadok As Integer = 24
                            Dim tStrID As String = String.Empty

                            WSf("C3").SetValue(Uow.VlastnaOrganizacia.Nazov)
                            WSf("C4").SetValue(Uow.VlastnaOrganizacia.ICO)
                            WSf("C5").SetValue(Uow.VlastnaOrganizacia.PostovaAdresa.CelaAdresa)
                            WSf("C9").SetValue(
                                $"{Uow.AplikaciaData.ROT.Obdobie.ToString().PadLeft(2, "0"c)} / {Uow.AplikaciaData.ROT.AppRok.Rok}")

                            ' The _04 sheet takes the two figures in column F, the other sheet in
                            ' column G.
                            If in_NazovZosita = "Vykaz_opatrenie_3B_04" Then
                                WSf("F17").SetValue(VykazOpatrenieZamestnanciI11)
                                WSf("F19").SetValue(VykazOpatrenieZamestnanciI13)
                            Else
                                WSf("G17").SetValue(VykazOpatrenieZamestnanciI11)
                                WSf("G19").SetValue(VykazOpatrenieZamestnanciI13)
                            End If

                            For Each bpe As tTlacakPam In MainCollection
                                WSf(bpePoradieRiadok, 1).SetValue(bpe.PracovnyPomer.Zamestnanec.Priezvisko)
                                WSf(bpePoradieRiadok, 2).SetValue(bpe.PracovnyPomer.Zamestnanec.Meno)
                                WSf(bpePoradieRiadok, 3).SetValue(bpe.PracovnyPomer.Zamestnanec.RodneCislo)
                                WSf(bpePoradieRiadok, 4).SetValue(bpe.PoleD6)
                                ' Column F (index 5) gets PoleD7 only for plain 3B. On the _04
                                ' sheet that column is left as in the template.
                                If in_NazovZosita = "Vykaz_opatrenie_3B" Then
                                    WSf(bpePoradieRiadok, 5).SetValue(bpe.PoleD7)
                                End If
                                bpePoradieRiadok += 1
                            Next

                    End Select

                    ' The save target is set to the computed output path, so the template file
                    ' itself is never overwritten.
                    objExcel.Options.Save.CurrentFileName = lSuborVykaz.FullName
                    ' A save that throws, for example when the target file is still open, shows a
                    ' warning and leaves the method before anything is opened.
                    Try
                        objExcel.SaveDocument()
                    Catch ex As Exception
                        ObneDor.Fw.Win.Info.Vystraha("Chyba pri ukladaní súboru", tSubor, "Zatvorte pôvodný súbor a voľbu zopakujte.")
                        Exit Sub
                    End Try

                    ' Reached only after a successful save; it opens the generated workbook for
                    ' the user.
                    OtvorVygenerovanySubor(lSuborVykaz.FullName)
            End Select
        End If

    End Sub

#End Region

End Class
End Namespace
