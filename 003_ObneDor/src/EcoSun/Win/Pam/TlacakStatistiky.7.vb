' Builds the printout for the personnel statistics type picked in the lookup editor. The chosen
' type is mapped to a tree index, and the shared report header is filled in. The code then
' branches on the tree's parent index. Three branches fill a PDF form through the base Tlac and
' TlacPolozkuZKolekciePoloziek, picking the template by the application year. Another branch
' builds an in-memory collection of label and value rows for a report. Two branches also export
' XML. The method returns False only when the SK NACE code is missing in the 80006 branch, and
' True otherwise.
Imports DevExpress.XtraSpreadsheet.API.Native
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Cesty
Imports DevExpress.Xpo
Imports DevExpress.XtraReports.UI

Namespace EcoSun.Win.Pam
Partial Public Class TlacakStatistiky
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    Public Overrides Function Tlac(ByVal odkial As ObneDor.EcoSun.Win.eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
        ' Index and ParentIndex are set to the same value: ParentIndex selects the branch below,
        ' and Index is handed to the print calls. An enum value not listed here leaves both as
        ' they were before the call.
        Select Case CType(BEnumGridLookUpEditTypStatistiky.EditValue, enumTypPersonalnejStatistiky)
            Case enumTypPersonalnejStatistiky.UNP_1_01
                oTlacakTree.Index = 80002
                oTlacakTree.ParentIndex = 80002


            Case enumTypPersonalnejStatistiky.PrvaPomoc
                oTlacakTree.Index = 80005
                oTlacakTree.ParentIndex = 80005
            Case enumTypPersonalnejStatistiky.PracaB_2_04
                oTlacakTree.Index = 80006
                oTlacakTree.ParentIndex = 80006


        End Select

        Dim zRok As String = String.Empty
        Dim zObdobie As String = String.Empty
        Dim zMena As String = String.Empty
        ' zRokNum is the year number shown in the report subtitle.
        Dim zRokNum = ToInteger(CType(AplikaciaData, AplikaciaBase).ROT.AppRok.Rok)
        ' Application years from 2016 onward map to "2016" and earlier years map to "2015", so for
        ' example 2019 gives "2016".
        If CInt(CType(AplikaciaData, AplikaciaBase).ROT.AppRok.Rok) >= 2016 Then
            zRok = "2016"
        Else
            zRok = "2015"

        End If
        ' Popis and Parameter1 are cleared first so nothing from an earlier print run carries
        ' over. The title then comes from the tree node name, and the subtitle combines the period
        ' with the year, for example period 3 of 2024 gives "za obdobie 3 / 2024".
        parentTlacakParam.objtParametreReport.Popis = Nothing
        parentTlacakParam.objtParametreReport.Parameter1 = Nothing
        parentTlacakParam.objtParametreReport.NadpisHlavny = oTlacakTree.NodeNazov
        parentTlacakParam.objtParametreReport.Popis = String.Format("za obdobie {0} / {1}", CType(AplikaciaData, AplikaciaBase).ROT.Obdobie.ToString(), zRokNum)

        Select Case oTlacakTree.ParentIndex
            Case 8002
                ' The year and the value DajKvartal derives from Obdobie are both read from the
                ' unit of work's application data, not from the editors.
                Dim zRokStat As Integer = ToInteger(CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok)
                Dim zKvartal As Integer = DatoveFunkciePAM.DajKvartal(CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.Obdobie)
                ' Hours and minutes are copied only when MaHodnotu reports a value, so empty
                ' editors keep whatever the row already holds.
                If MaHodnotu(BCalcEditCasHodiny.EditValue) Then lRiadokVykazu.Hodiny = BCalcEditCasHodiny.EditValue.ToString
                If MaHodnotu(BCalcEditCasMinuty.EditValue) Then lRiadokVykazu.Minuty = BCalcEditCasMinuty.EditValue.ToString

                ' A zero or empty code leaves DoplnkovyKod untouched, because CInt of Nothing is
                ' 0. A nonzero code is padded to two digits, so 5 becomes "05".
                If CInt(BImageComboBoxEditDoplnkovyKod.EditValue) <> 0 Then lRiadokVykazu.DoplnkovyKod = CInt(BImageComboBoxEditDoplnkovyKod.EditValue).ToString.PadLeft(2, "0"c)
                ' The twenty table values are copied straight from the editors into Tab5_1 to
                ' Tab5_20 in order, with no totals computed.
                lRiadokVykazu.Tab5_1 = BCalcEditTab5_1.EditValue
                lRiadokVykazu.Tab5_2 = BCalcEditTab5_2.EditValue
                lRiadokVykazu.Tab5_3 = BCalcEditTab5_3.EditValue
                lRiadokVykazu.Tab5_4 = BCalcEditTab5_4.EditValue
                lRiadokVykazu.Tab5_5 = BCalcEditTab5_5.EditValue
                lRiadokVykazu.Tab5_6 = BCalcEditTab5_6.EditValue
                lRiadokVykazu.Tab5_7 = BCalcEditTab5_7.EditValue
                lRiadokVykazu.Tab5_8 = BCalcEditTab5_8.EditValue
                lRiadokVykazu.Tab5_9 = BCalcEditTab5_9.EditValue
                lRiadokVykazu.Tab5_10 = BCalcEditTab5_10.EditValue
                lRiadokVykazu.Tab5_11 = BCalcEditTab5_11.EditValue
                lRiadokVykazu.Tab5_12 = BCalcEditTab5_12.EditValue
                lRiadokVykazu.Tab5_13 = BCalcEditTab5_13.EditValue
                lRiadokVykazu.Tab5_14 = BCalcEditTab5_14.EditValue
                lRiadokVykazu.Tab5_15 = BCalcEditTab5_15.EditValue
                lRiadokVykazu.Tab5_16 = BCalcEditTab5_16.EditValue
                lRiadokVykazu.Tab5_17 = BCalcEditTab5_17.EditValue
                lRiadokVykazu.Tab5_18 = BCalcEditTab5_18.EditValue
                lRiadokVykazu.Tab5_19 = BCalcEditTab5_19.EditValue
                lRiadokVykazu.Tab5_20 = BCalcEditTab5_20.EditValue

                ' The print mode and temp directory are set before the base Tlac call. The form is
                ' filled only when that call returns True.
                TypTlacenia = eTypTlaceniaTlacak.XMpaperForm

                tempDirectory = CType(AplikaciaData, AplikaciaBase).Cesty.DefaultDir(eTypDefault.defFunkcneListyPamTlacenie, EnumDefDir.TempDir)
                If MyBase.Tlac(odkial, cotlacim) Then

                    ' Cases are tested top to bottom and the first match wins, so the descending
                    ' order matters. For example, 2021 matches ">= 2020" and uses the 2020
                    ' template. A year before 2017 matches no case, and no form is printed.
                    Select Case ToInteger(CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok)

                        Case Is >= 2026
                            ' The output file name joins the year and month of the survey end date
                            ' without padding, so March 2026 gives "PracaA204_2026_20263.fdf".
                            Call TlacPolozkuZKolekciePoloziek(Nothing, "PracaA204_2026", "PracaA204_2026.pdf", "PracaA204_2026_data.fdf", "PracaA204_2026.pdf", "PracaA204_2026" & "_" & String.Concat(CType(BDateEditZistovanieDO.EditValue, Date).Year.ToString, CType(BDateEditZistovanieDO.EditValue, Date).Month.ToString) & ".fdf", True, oTlacakTree.Index, odkial)
                        Case Is >= 2022
                            Call TlacPolozkuZKolekciePoloziek(Nothing, "Praca02_4", "Praca2_04_2022.pdf", "Praca2_04_2022_data.fdf", "Praca2_04_2022.pdf", "Praca2_04_2022" & "_" & String.Concat(CType(BDateEditZistovanieDO.EditValue, Date).Year.ToString, CType(BDateEditZistovanieDO.EditValue, Date).Month.ToString) & ".fdf", True, oTlacakTree.Index, odkial)
                        Case Is >= 2020
                            Call TlacPolozkuZKolekciePoloziek(Nothing, "Praca02_4", "Praca2_04_2020.pdf", "Praca2_04_2020_data.fdf", "Praca2_04_2020.pdf", "Praca2_04_2020" & "_" & String.Concat(CType(BDateEditZistovanieDO.EditValue, Date).Year.ToString, CType(BDateEditZistovanieDO.EditValue, Date).Month.ToString) & ".fdf", True, oTlacakTree.Index, odkial)
                        Case Is >= 2019
                            Call TlacPolozkuZKolekciePoloziek(Nothing, "Praca02_4", "Praca2_04_2019.pdf", "Praca2_04_2019_data.fdf", "Praca2_04_2019.pdf", "Praca2_04_2019" & "_" & String.Concat(CType(BDateEditZistovanieDO.EditValue, Date).Year.ToString, CType(BDateEditZistovanieDO.EditValue, Date).Month.ToString) & ".fdf", True, oTlacakTree.Index, odkial)
                        Case 2018
                            Call TlacPolozkuZKolekciePoloziek(Nothing, "Praca02_4", "Praca2_04_2018.pdf", "Praca2_04_2018_data.fdf", "Praca2_04_2018.pdf", "Praca2_04_2018" & "_" & String.Concat(CType(BDateEditZistovanieDO.EditValue, Date).Year.ToString, CType(BDateEditZistovanieDO.EditValue, Date).Month.ToString) & ".fdf", True, oTlacakTree.Index, odkial)
                        Case 2017
                            Call TlacPolozkuZKolekciePoloziek(Nothing, "Praca02_4", "Praca2_04_2017.pdf", "Praca2_04_2017_data.fdf", "Praca2_04_2017.pdf", "Praca2_04_2017" & "_" & String.Concat(CType(BDateEditZistovanieDO.EditValue, Date).Year.ToString, CType(BDateEditZistovanieDO.EditValue, Date).Month.ToString) & ".fdf", True, oTlacakTree.Index, odkial)
                    End Select
                End If

                ' The XML export runs for years from 2026 on, whether or not the base Tlac call
                ' succeeded, and receives the same row and quarter value.
                Select Case zRokStat
                    Case Is >= 2026
                        Call PracaA2_04_2026_XML(lRiadokVykazu, zKvartal)
                End Select


            Case 80002
                ' Pending changes in the unit of work are committed before this form is printed.
                CType(Uow, UnitOfWorkSun).CommitChanges()
                TypTlacenia = eTypTlaceniaTlacak.XMpaperForm

                tempDirectory = CType(AplikaciaData, AplikaciaBase).Cesty.DefaultDir(eTypDefault.defFunkcneListyPamTlacenie, EnumDefDir.TempDir)
                If MyBase.Tlac(odkial, cotlacim) Then

                    ' The template is chosen by application year, in descending order: 2021 and
                    ' later, 2019 to 2020, 2018, and everything earlier uses the 2017 template.
                    Select Case ToInteger(CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok)

                        Case Is >= 2021
                            ' The output name carries only the year, for example
                            ' "VykazNakldaovPrace_2023.fdf", so printing again in the same year
                            ' produces the same file name.
                            Call TlacPolozkuZKolekciePoloziek(Nothing, "UNP1_01", "UNP101_2021.pdf", "UNP101_2021_data.fdf", "UNP101_2021.pdf", "VykazNakldaovPrace" & "_" & CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok & ".fdf", True, oTlacakTree.Index, odkial)
                        Case Is >= 2019
                            Call TlacPolozkuZKolekciePoloziek(Nothing, "UNP1_01", "UNP101_2019.pdf", "UNP101_2019_data.fdf", "UNP101_2019.pdf", "VykazNakldaovPrace" & "_" & CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok & ".fdf", True, oTlacakTree.Index, odkial)
                        Case Is >= 2018
                            Call TlacPolozkuZKolekciePoloziek(Nothing, "UNP1_01", "UNP101_2018.pdf", "UNP101_2018_data.fdf", "UNP101_2018.pdf", "VykazNakldaovPrace" & "_" & CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok & ".fdf", True, oTlacakTree.Index, odkial)
                        Case Else
                            Call TlacPolozkuZKolekciePoloziek(Nothing, "UNP1_01", "UNP101_2017.pdf", "UNP101_2017_data.fdf", "UNP101_2017.pdf", "VykazNakldaovPrace" & "_" & CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok & ".fdf", True, oTlacakTree.Index, odkial)
                    End Select

                End If
            Case 80005
                ' This branch builds a report from rows created in memory, not from a stored
                ' query. NoMainCollection is set and a fresh XPCollectionSunDisplay of tTlacak
                ' replaces the main collection.
                TypTlacenia = eTypTlaceniaTlacak.Zostava
                TypCollection = GetType(tTlacak)
                NoMainCollection = True
                Me.MainCollection = New XPCollectionSunDisplay(Uow, TypCollection)
                ' Each tTlacak row carries a label in Pole1 and the matching editor value in
                ' PoleD1. Rows are added in pairs for each group, women first and then men.
                Dim tmpTlacak As tTlacak
                tmpTlacak = New tTlacak(Uow)
                tmpTlacak.Pole1 = "Počet žien"
                tmpTlacak.PoleD1 = BTextEditPocetZien.EditValue
                Me.MainCollection.Add(tmpTlacak)
                tmpTlacak = New tTlacak(Uow)
                tmpTlacak.Pole1 = "Počet mužov"
                tmpTlacak.PoleD1 = BTextEditPocetMuzov.EditValue
                Me.MainCollection.Add(tmpTlacak)

                tmpTlacak = New tTlacak(Uow)
                tmpTlacak.Pole1 = "Osoby vo veku do 25 rokov – ŽENY"
                tmpTlacak.PoleD1 = BTextEditZeny25.EditValue
                Me.MainCollection.Add(tmpTlacak)
                tmpTlacak = New tTlacak(Uow)
                tmpTlacak.Pole1 = "Osoby vo veku Do 25 rokov – MUŽI"
                tmpTlacak.PoleD1 = BTextEditMuzi25.EditValue
                Me.MainCollection.Add(tmpTlacak)

                tmpTlacak = New tTlacak(Uow)
                tmpTlacak.Pole1 = "Osoby vo veku 25 až 54 rokov – ŽENY"
                tmpTlacak.PoleD1 = BTextEditZeny25Az55.EditValue
                Me.MainCollection.Add(tmpTlacak)
                tmpTlacak = New tTlacak(Uow)
                tmpTlacak.Pole1 = "Osoby vo veku 25 až 54 rokov – MUŽI"
                tmpTlacak.PoleD1 = BTextEditMuzi25Az55.EditValue
                Me.MainCollection.Add(tmpTlacak)

                tmpTlacak = New tTlacak(Uow)
                tmpTlacak.Pole1 = "Osoby vo veku nad 54 rokov – ŽENY"
                tmpTlacak.PoleD1 = BTextEditZenyNad55.EditValue
                Me.MainCollection.Add(tmpTlacak)
                tmpTlacak = New tTlacak(Uow)
                tmpTlacak.Pole1 = "Osoby vo veku nad 54 rokov – MUŽI"
                tmpTlacak.PoleD1 = BTextEditMuziNad55.EditValue
                Me.MainCollection.Add(tmpTlacak)

                tmpTlacak = New tTlacak(Uow)
                tmpTlacak.Pole1 = "Osoby so základným vzdelaním (ISCED 1) alebo nižším sekundárnym (ISCED 2) vzdelaním – ŽENY"
                tmpTlacak.PoleD1 = BTextEditZenyZakladne.EditValue
                Me.MainCollection.Add(tmpTlacak)
                tmpTlacak = New tTlacak(Uow)
                tmpTlacak.Pole1 = "Osoby so základným vzdelaním (ISCED 1) alebo nižším sekundárnym (ISCED 2) vzdelaním – MUŽI"
                tmpTlacak.PoleD1 = BTextEditMuziZakladne.EditValue
                Me.MainCollection.Add(tmpTlacak)

                tmpTlacak = New tTlacak(Uow)
                tmpTlacak.Pole1 = "Osoby s vyšším sekundárnym (ISCED 3) vzdelaním alebo post-sekundárnym (ISCED 4) vzdelaním – ŽENY"
                tmpTlacak.PoleD1 = BTextEditZenyStredne.EditValue
                Me.MainCollection.Add(tmpTlacak)
                tmpTlacak = New tTlacak(Uow)
                tmpTlacak.Pole1 = "Osoby s vyšším sekundárnym (ISCED 3) vzdelaním alebo post-sekundárnym (ISCED 4) vzdelaním – MUŽI"
                tmpTlacak.PoleD1 = BTextEditMuziStredne.EditValue
                Me.MainCollection.Add(tmpTlacak)

                tmpTlacak = New tTlacak(Uow)
                tmpTlacak.Pole1 = "Osoby s terciárnym vzdelaním (ISCED 5 až 8) – ŽENY"
                tmpTlacak.PoleD1 = BTextEditZenyVysoke.EditValue
                Me.MainCollection.Add(tmpTlacak)
                tmpTlacak = New tTlacak(Uow)
                tmpTlacak.Pole1 = "Osoby s terciárnym vzdelaním (ISCED 5 až 8) – MUŽI"
                tmpTlacak.PoleD1 = BTextEditMuziVysoke.EditValue
                Me.MainCollection.Add(tmpTlacak)

                tmpTlacak = New tTlacak(Uow)
                tmpTlacak.Pole1 = "Počet účastníkov, ktorí si udržali pracovné miesta šesť mesiacov po skončení pomoci – ŽENY"
                tmpTlacak.PoleD1 = BTextEditZenyMiesto.EditValue
                Me.MainCollection.Add(tmpTlacak)
                tmpTlacak = New tTlacak(Uow)
                tmpTlacak.Pole1 = "Počet účastníkov, ktorí si udržali pracovné miesta šesť mesiacov po skončení pomoci – MUŽI"
                tmpTlacak.PoleD1 = BTextEditMuziMiesto.EditValue
                Me.MainCollection.Add(tmpTlacak)

                ' These assignments overwrite the generic title and subtitle set near the start of
                ' the method. The period here is a month range from PrvaPomocMesiacOd to
                ' PrvaPomocMesiscDo plus lRok.
                parentTlacakParam.objtParametreReport.NadpisHlavny = "Podklad pre štatistický prehľad - Prvá pomoc"
                parentTlacakParam.objtParametreReport.Popis = String.Format("za obdobie {0} - {1} / {2}", PrvaPomocMesiacOd, PrvaPomocMesiscDo, lRok)
                ' The prepared collection is rendered with the RPT_PamPrvaPomoc report layout.
                Call PripravReport("RPT_PamPrvaPomoc", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)

            Case 80006

                ' New Decimal(12) allocates 13 elements, indices 0 to 12. Indices 0 to 10 hold the
                ' eleven editor values, index 11 holds their sum, and index 12 stays 0. An empty
                ' editor converts to 0.
                Dim tmpTab As Decimal() = New Decimal(12) {}

                tmpTab(0) = BCalcEditB2_04_01.EditValue
                tmpTab(1) = BCalcEditB2_04_02.EditValue
                tmpTab(2) = BCalcEditB2_04_03.EditValue
                tmpTab(3) = BCalcEditB2_04_04.EditValue
                tmpTab(4) = BCalcEditB2_04_05.EditValue
                tmpTab(5) = BCalcEditB2_04_06.EditValue
                tmpTab(6) = BCalcEditB2_04_07.EditValue
                tmpTab(7) = BCalcEditB2_04_08.EditValue
                tmpTab(8) = BCalcEditB2_04_09.EditValue
                tmpTab(9) = BCalcEditB2_04_10.EditValue
                tmpTab(10) = BCalcEditB2_04_11.EditValue
                ' The total is computed here, so every later consumer sees the same sum. For
                ' example, eleven values of 1 give tmpTab(11) = 11.
                tmpTab(11) = tmpTab(0) + tmpTab(1) + tmpTab(2) + tmpTab(3) + tmpTab(4) + tmpTab(5) + tmpTab(6) + tmpTab(7) + tmpTab(8) + tmpTab(9) + tmpTab(10)

                Dim zRokStat As Integer = ToInteger(CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok)
                Dim zKvartal As Integer = DatoveFunkciePAM.DajKvartal(CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.Obdobie)
                Dim zMesiac As Integer = 0
                Dim zMesiacOd As Integer = 0
                ' The quarter value sets the month range: zKvartal 2 gives months 4 to 6. A zero
                ' quarter leaves both months at 0.
                If zKvartal <> 0 Then
                    zMesiac = zKvartal * 3
                    zMesiacOd = zMesiac - 2
                End If

                ' The row stores the quarter and the last month of the quarter, padded to two
                ' digits, so quarter 3 gives Mesiac "09" and quarter 0 gives "00".
                lRiadokVykazu.Obdobie = zKvartal.ToString
                lRiadokVykazu.Mesiac = zMesiac.ToString.PadLeft(2, "0"c)


                ' The organisation's ICO, name and address come from the organisation
                ' VlastnaOrganizaciaFromUnit returns for the current unit of work. The call is
                ' repeated for each field.
                lRiadokVykazu.Ico = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.VlastnaOrganizaciaFromUnit(CType(Uow, UnitOfWorkSun)).ICO
                lRiadokVykazu.Organizacia = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.VlastnaOrganizaciaFromUnit(CType(Uow, UnitOfWorkSun)).Nazov
                ' KodOkresu is set only when a billing address exists, its city is not empty, a
                ' tObce row with NazovObce equal to that city is found, and that row has a
                ' district code. In every other case the row keeps its earlier KodOkresu.
                If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.VlastnaOrganizaciaFromUnit(CType(Uow, UnitOfWorkSun)).FakturacnaAdresa IsNot Nothing Then
                    lRiadokVykazu.Adresa = CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.VlastnaOrganizaciaFromUnit(CType(Uow, UnitOfWorkSun)).FakturacnaAdresa.CelaAdresa
                    If Not String.IsNullOrEmpty(CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.VlastnaOrganizaciaFromUnit(CType(Uow, UnitOfWorkSun)).FakturacnaAdresa.Mesto) Then
                        Dim tmpAdresaObce As tObce = CType(Uow, UnitOfWorkSun).FindObject(Of tObce)(CriteriaOperator.Parse(String.Format("{0}=?", "NazovObce"), CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.VlastnaOrganizaciaFromUnit(CType(Uow, UnitOfWorkSun)).FakturacnaAdresa.Mesto))
                        If tmpAdresaObce IsNot Nothing Then
                            If Not String.IsNullOrEmpty(tmpAdresaObce.OkresObce) Then lRiadokVykazu.KodOkresu = tmpAdresaObce.OkresObce

                        End If

                    End If


                End If


                ' Only the SK NACE editor is checked. When it is empty, the user is warned and the
                ' method returns False before anything is printed or exported.
                If BTextEditSkNace.EditValue Is Nothing Then


                    Call Info.Vystraha("Pozor, je potrebné vyplniť všetky položky!")

                    Return False
                Else
                    lRiadokVykazu.SkNace = BTextEditSkNace.EditValue.ToString
                    lRiadokVykazu.HlavnaCinnost = BTextEditHlavnaCinnost.EditValue.ToString
                End If


                ' Hours and minutes are copied only when their editors are not Nothing, so an
                ' empty field keeps the row's previous value.
                If Not BTextEditHodiny.EditValue Is Nothing Then lRiadokVykazu.Hodiny = BTextEditHodiny.EditValue.ToString
                If Not BTextEditMinuty.EditValue Is Nothing Then lRiadokVykazu.Minuty = BTextEditMinuty.EditValue.ToString

                lRiadokVykazu.SkNace = BTextEditSkNace.EditValue.ToString
                lRiadokVykazu.HlavnaCinnost = BTextEditHlavnaCinnost.EditValue.ToString
                ' Only the eleven entered values go into Tab5_1 to Tab5_11. The total in
                ' tmpTab(11) is not stored in the row, but it reaches the XML export through
                ' tmpTab.
                lRiadokVykazu.Tab5_1 = tmpTab(0)
                lRiadokVykazu.Tab5_2 = tmpTab(1)
                lRiadokVykazu.Tab5_3 = tmpTab(2)
                lRiadokVykazu.Tab5_4 = tmpTab(3)
                lRiadokVykazu.Tab5_5 = tmpTab(4)
                lRiadokVykazu.Tab5_6 = tmpTab(5)
                lRiadokVykazu.Tab5_7 = tmpTab(6)
                lRiadokVykazu.Tab5_8 = tmpTab(7)
                lRiadokVykazu.Tab5_9 = tmpTab(8)
                lRiadokVykazu.Tab5_10 = tmpTab(9)
                lRiadokVykazu.Tab5_11 = tmpTab(10)


                ' The send date defaults to today as dd.MM.yyyy, for example "05.03.2025". A print
                ' date set in the report parameters, meaning one that is not the default Date,
                ' replaces it.
                lRiadokVykazu.DatumOdoslania = Now.Date.ToString("dd.MM.yyyy")
                If parentTlacakParam.objtParametreReport.DatumTlace <> Nothing Then
                    lRiadokVykazu.DatumOdoslania = parentTlacakParam.objtParametreReport.DatumTlace.ToString("dd.MM.yyyy")
                End If

                TypTlacenia = eTypTlaceniaTlacak.XMpaperForm

                tempDirectory = CType(AplikaciaData, AplikaciaBase).Cesty.DefaultDir(eTypDefault.defFunkcneListyPamTlacenie, EnumDefDir.TempDir)
                If MyBase.Tlac(odkial, cotlacim) Then

                    ' Years from 2026 on use the 2026 template and all earlier years use the 2025
                    ' template. The file name ends with ObdobieRokMesiac.
                    Select Case zRokStat
                        Case Is >= 2026
                            Call TlacPolozkuZKolekciePoloziek(Nothing, "PracaB02_4", "PracaB204_2026.pdf", "PracaB204_2026_data.fdf", "PracaB204_2026.pdf", "PracaB204_2026" & "_" & CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.ObdobieRokMesiac & ".fdf", True, oTlacakTree.Index, odkial)
                        Case Else
                            Call TlacPolozkuZKolekciePoloziek(Nothing, "PracaB02_4", "PracaB204_2025.pdf", "PracaB204_2025_data.fdf", "PracaB204_2025.pdf", "PracaB204_2025" & "_" & CType(Uow, UnitOfWorkSun).AplikaciaData.ROT.ObdobieRokMesiac & ".fdf", True, oTlacakTree.Index, odkial)


                    End Select
                End If

                ' The XML export follows the same year split as the form. It is passed the full
                ' array, including the total, plus the quarter value. It runs even when the base
                ' Tlac call returned False.
                Select Case zRokStat
                    Case Is >= 2026
                        Call PracaB2_04_2026_XML(tmpTab, zKvartal)
                    Case Else
                        Call PracaB2_04_XML(tmpTab, zKvartal)
                End Select
            ' Indexes 80003 and 80004 do no work here and reach the final Return True.
            Case 80003

            Case 80004

        End Select

        ' Every branch other than the failed SK NACE check ends here with True, whatever the base
        ' Tlac calls returned.
        Return True
    End Function

End Class
End Namespace
