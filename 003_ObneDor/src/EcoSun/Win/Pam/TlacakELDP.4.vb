' Builds the print output chosen in the payroll print tree: one overridden Tlac picks, by
' oTlacakTree.ParentIndex, either a named report or a form-filling run, and returns whether the
' run went through. Report branches set NoMainCollection and TypTlacenia, then call
' PripravMainKolekciu(odkial); only when that returns True do they fill headings in
' parentTlacakParam.objtParametreReport and pass a report name to PripravReport. Form branches
' first call MyBase.Tlac, then TlacPolozkuZKolekciePoloziek, and may add XML, a signature through
' VlozitPodpisDoPDF, an attachment record, an e-mail or a PDF opened in the shell. Values kept
' between calls include the report parameter object, oTlacakTree.NodeNazov, tempDirectory,
' MainCollection and its filter, and lObdobia, which is why some of them are reset here. Many
' branches end with Uow.DropChanges, while the tax-confirmation and ELDP branches save their
' records.
#Region "Imports"

Imports ObneDor.EcoSun.Data
Imports DevExpress.Spreadsheet
Imports DevExpress.Spreadsheet.Export
Imports System.IO
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.LookAndFeel
Imports DevExpress.Snap.Core.API
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraTreeList
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.Enums
Imports ObneDor.EcoSun.Data.DatabazovyKontext

#End Region 'Imports

Namespace EcoSun.Win.Pam

Partial Public Class TlacakELDP
    Inherits TlacakEcoSun

    ''' <summary>
    ''' A single Select Case on oTlacakTree.ParentIndex handles every print node. Sub-variants
    ''' inside a case are then told apart by oTlacakTree.Index, so one group value can serve several
    ''' tree items. The result is True whenever the end of the method is reached, even if
    ''' PripravMainKolekciu refused to prepare data. False comes only from early exits in the form
    ''' branches: an unsupported year, Index = 0, the Nepokracuj flag, or no ELDP produced.
    ''' </summary>
    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean

        Dim RokStr As String = String.Empty
        Dim EndString As String = String.Empty
        Dim EndString_import As String = String.Empty

        ' AppRok.Rok is converted to Integer on assignment; elsewhere it is also read as text
        ' (.Trim, .ToInteger). Most year thresholds and headings below use this integer copy, so a
        ' year of 2024 gives rok = 2024 throughout.
        Dim rok As Integer = AplikaciaData.ROT.AppRok.Rok

        If CInt(AplikaciaData.ROT.AppRok.Rok) < 2016 Then
            RokStr = "2015"
        Else
            RokStr = "2016"
        End If

        ' The report parameter object lives on parentTlacakParam and outlives this call. Popis and
        ' Parameter1 are cleared first so a value left by an earlier print does not show up in a
        ' report whose branch does not set it. Only the 302, 303 and 401 branches set Parameter1
        ' again.
        parentTlacakParam.objtParametreReport.Popis = Nothing
        parentTlacakParam.objtParametreReport.Parameter1 = Nothing

        ' The default heading is the tree node name and the default description is the period. For
        ' example, Obdobie 3 with rok 2024 gives "za obdobie 3 / 2024". Most branches below
        ' overwrite one or both of these.
        parentTlacakParam.objtParametreReport.NadpisHlavny = oTlacakTree.NodeNazov
        parentTlacakParam.objtParametreReport.Popis = String.Format("za obdobie {0} / {1}", AplikaciaData.ROT.Obdobie.ToString, rok)

        ' Cases match the parent group index of the selected node, mixing plain numbers with enum
        ' members whose numeric values are noted in the trailing comments. An index that matches
        ' no case prints nothing and still returns True.
        Select Case oTlacakTree.ParentIndex
            ' This is one of the few report branches that passes oReportParObj as the fifth
            ' PripravReport argument; most others pass Nothing there.
            Case 7, 6005   'Prezencna listina
                ' The pattern used by nearly every report branch starts here: the collection flag
                ' and print type are assigned before PripravMainKolekciu runs, and the report is
                ' prepared only if that call returns True.
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie

                If PripravMainKolekciu(odkial) Then
                    ' For this list the description uses the month name from NazovMesiacaSk
                    ' instead of the month number set as the default above.
                    parentTlacakParam.objtParametreReport.Popis = String.Format("{0} / {1}", PomocneFunkcie.NazovMesiacaSk(AplikaciaData.ROT.Obdobie), rok)
                    PripravReport("RPT_PrezencnaListina", oTlacakTree.NodeNazov, Nothing, Nothing, oReportParObj, Nothing, False)
                End If

            Case eMzdyTlac.TlacMzdovy_list                                       '119
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then
                    ' The fixed heading replaces the node name, so the printed title does not
                    ' depend on how the tree item is labelled.
                    parentTlacakParam.objtParametreReport.NadpisHlavny = "Zoznam zamestnancov - zasielanie výplatných pások elektronicky"
                    parentTlacakParam.objtParametreReport.Popis = String.Format("{0} / {1}", PomocneFunkcie.NazovMesiacaSk(AplikaciaData.ROT.Obdobie), rok)

                    PripravReport("RPT_ZoznamPaskyElektronicky", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If

            ' Payroll list and meal-allowance advance share one group. Index 2550 changes only the
            ' heading; the report file is still chosen by the amounts check box.
            Case 131, 2550
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie

                If PripravMainKolekciu(odkial) Then
                    ' Trim is applied to the period text here, unlike in the default description
                    ' set before the Select.
                    parentTlacakParam.objtParametreReport.Popis = String.Format("Účtovné obdobie {0} / {1}", AplikaciaData.ROT.Obdobie.ToString.Trim, rok)

                    ' EditValue is used directly as a Boolean condition, so the editor must hold a
                    ' value convertible to Boolean. For example, checked with Index 2550 prints
                    ' RPT_MincovkaVyplata headed as the meal-allowance coin breakdown; unchecked
                    ' with any other index prints RPT_VyplatnaListina with the plain payroll-list
                    ' title.
                    If BCheckEditSCiastkami.EditValue Then
                        ' pozadovana zostava s castkami (v mincovom systeme EUR)
                        If oTlacakTree.Index = 2550 Then
                            parentTlacakParam.objtParametreReport.NadpisHlavny = "ZÁLOHA NA FINANČNÝ PRÍSPEVOK NA STRAVU (MINCOVKA v EUR)"
                        Else
                            parentTlacakParam.objtParametreReport.NadpisHlavny = "V Ý P L A T N Á   L I S T I N A   (MINCOVKA v EUR)"
                        End If
                        PripravReport("RPT_MincovkaVyplata", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    Else
                        If oTlacakTree.Index = 2550 Then
                            parentTlacakParam.objtParametreReport.NadpisHlavny = "ZÁLOHA NA FINANČNÝ PRÍSPEVOK NA STRAVU"
                        Else
                            parentTlacakParam.objtParametreReport.NadpisHlavny = "V Ý P L A T N Á   L I S T I N A"
                        End If
                        PripravReport("RPT_VyplatnaListina", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)

                    End If
                End If

            ' Index 13200 is the advance list, where the amounts check box picks a report with or
            ' without sums. Any other index in this group is the advance coin breakdown; when
            ' amounts are off it reuses RPT_VyplatnaListina, the same report as the payroll list
            ' above, under a different heading.
            Case 132, 13200                   ' tlac pracovne listiny BEZ Slovenskych korun, ale v Eurach

                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie

                If PripravMainKolekciu(odkial) Then
                    parentTlacakParam.objtParametreReport.Popis = String.Format("Účtovné obdobie {0} / {1}", AplikaciaData.ROT.Obdobie.ToString.Trim, rok)

                    ' Only this sub-variant sets its heading before testing the check box, because
                    ' both of its reports share one title.
                    If oTlacakTree.Index = 13200 Then ' Zalohova listina

                        parentTlacakParam.objtParametreReport.NadpisHlavny = "ZÁLOHOVÁ LISTINA"
                        If BCheckEditSCiastkami.EditValue Then
                            ' zalohova listina s castkami
                            PripravReport("RPT_ZalohovaListina", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                        Else
                            ' Zalohova listina bez castiek
                            PripravReport("RPT_ZalohovaListinaBezSumy", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                        End If
                    Else
                        ' Mincovka zaloh
                        If BCheckEditSCiastkami.EditValue Then
                            parentTlacakParam.objtParametreReport.NadpisHlavny = "MINCOVKA ZÁLOH (v EUR)"
                            PripravReport("RPT_MincovkaZaloha", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                        Else
                            parentTlacakParam.objtParametreReport.NadpisHlavny = "LISTINA ZÁLOH"
                            PripravReport("RPT_VyplatnaListina", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                        End If
                    End If
                End If


            ' A summary of payouts with travel costs and contributions. The description notes that
            ' the values are in EUR, and the heading is fixed in code.
            Case 133
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then
                    parentTlacakParam.objtParametreReport.NadpisHlavny = "PREHĽAD VÝPLAT A CESTOVNÉ NÁHRADY + PRÍSPEVKY"
                    parentTlacakParam.objtParametreReport.Popis = String.Format("Obdobie {0} / {1}  (hodnoty uvedené v EUR)", AplikaciaData.ROT.Obdobie.ToString.Trim, rok)

                    PripravReport("RPT_PrehladVyplatyCestovnePrispevky", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If


            ' Same shape as case 133, but with the report for payouts to bank accounts.
            Case 134
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then
                    parentTlacakParam.objtParametreReport.NadpisHlavny = "VÝPLATY NA ÚČET + CESTOVNÉ NÁHRADY + PRÍSPEVKY"
                    parentTlacakParam.objtParametreReport.Popis = String.Format("Obdobie {0} / {1}  (hodnoty uvedené v EUR)", AplikaciaData.ROT.Obdobie.ToString.Trim, rok)

                    PripravReport("RPT_VyplatyNaUcetCestovnePrispevky", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If


            ' Both payroll summaries share one group. The first builds comma lists of the chosen
            ' cost centres and months for the filter description; then Index separates the plain
            ' summary from the cost-centre (KS) variant.
            Case eMzdyTlac.RekapitulaciaMiezd, eMzdyTlac.RekapitulaciaMiezdKS                          '161 a 162
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie

                If PripravMainKolekciu(odkial) Then
                    ' NodeNazov on the shared tree object is overwritten here and keeps this value
                    ' after the call.
                    oTlacakTree.NodeNazov = "Rekapitulácia miezd"

                    ' vytvori prehlad  - rekapitulaciu miezd podla hospodarskych stredisk

                    parentTlacakParam.objtParametreReport.NadpisHlavny = "REKAPITULÁCIA MIEZD"

                    ' Vyber hospodarskych stredisk zo zoznamu
                    Dim selectedHospStrediska As String = String.Empty
                    ' This counter only decides between the singular and plural wording of the
                    ' filter description further down.
                    Dim vybHospStrediskaPocet As Integer = 0

                    For Each itemV As CheckedListBoxItem In CheckedComboBoxEditStredisko.Properties.Items
                        ' Any state other than Unchecked counts, so an Indeterminate item is
                        ' treated as selected as well.
                        If itemV.CheckState <> CheckState.Unchecked Then   ' this item is checked
                            ' The separator goes in only once the list is non-empty. For example,
                            ' checked values A and C produce "A, C" with no leading comma.
                            If Not String.IsNullOrEmpty(selectedHospStrediska) Then selectedHospStrediska += ", "
                            selectedHospStrediska &= itemV.Value
                            vybHospStrediskaPocet += 1

                        End If
                    Next itemV

                    ' Months are gathered with the same rule; the result goes into the description
                    ' text only and is not used as a filter here.
                    Dim selectedMesiace As String = String.Empty
                    ' Vyber mesiacov zo zoznamu
                    For Each itemV As CheckedListBoxItem In CheckedComboBoxEditMesiac.Properties.Items
                        If itemV.CheckState <> CheckState.Unchecked Then   ' this item is checked
                            If Not String.IsNullOrEmpty(selectedMesiace) Then selectedMesiace += ", "
                            selectedMesiace &= itemV.Value
                        End If
                    Next itemV

                    ' FilterGridPopis is cleared before it is rebuilt, so each run starts from an
                    ' empty filter text.
                    parentTlacakParam.objtParametreReport.FilterGridPopis = String.Empty

                    ' No checked centre, or the whole-organization box, means all centres. For
                    ' example, months "1, 2" with rok 2024 give "za obdobie 1, 2 / 2024,  za
                    ' všetky strediská". The label "Všetky" is assigned to the local variable
                    ' only.
                    If String.IsNullOrEmpty(selectedHospStrediska) OrElse BCheckEditZaCeluOrganizaciu.Checked Then
                        selectedHospStrediska = "Všetky"
                        parentTlacakParam.objtParametreReport.FilterGridPopis = $"za obdobie {selectedMesiace} / {rok},  za všetky strediská"
                    Else
                        'Ak uzivatel oznaci Vybrane, tak mu to vypise, ktore vybral
                        If vybHospStrediskaPocet = 1 Then
                            parentTlacakParam.objtParametreReport.FilterGridPopis = $"za obdobie {selectedMesiace} / {rok},  za stredisko : {selectedHospStrediska}"
                        Else
                            parentTlacakParam.objtParametreReport.FilterGridPopis = $"za obdobie {selectedMesiace} / {rok},  za strediská : {selectedHospStrediska}"
                        End If

                    End If

                    ' The plain summary offers three layouts, tested in priority order: the HS
                    ' workload box, then the groups box, then the default RPT_RekapitulaciaMiezd.
                    If oTlacakTree.Index = eMzdyTlac.RekapitulaciaMiezd Then ' Uvazky - HS/OS

                        ' struktura podla Rekapitulacie miezd (podla HS/OS)
                        ' HodStr ako mezistupna a pod nou zamestnanci

                        If BCheckEditUvazkyHS.Checked Then
                            ' Only the HS-layout call replaces Popis with the selected months. The
                            ' other two layouts keep the default period description.
                            parentTlacakParam.objtParametreReport.Popis = String.Format("Obdobie {0} / {1}  (hodnoty uvedené v EUR)", selectedMesiace, rok)
                            PripravReport("RPT_RekapitulaciaMiezdPodlaHS", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                        Else
                            ' Skupiny
                            If BCheckEditSkupinyHS.EditValue Then
                                PripravReport("RPT_RekapitulaciaMiezdSkupinyHS", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                            Else
                                ' povodna moznost
                                PripravReport("RPT_RekapitulaciaMiezd", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                            End If

                        End If

                    Else    ' Strediska
                        ' The cost-centre variant needs at least one centre in the editor's list,
                        ' checked or not. If the list is empty, the user is warned and nothing is
                        ' printed. Both inner branches print the same report and differ only in
                        ' whether Popis is set.
                        If CheckedComboBoxEditStredisko.Properties.Items.Count > 0 Then
                            If BCheckEditUvazkyHS.Checked Then
                                parentTlacakParam.objtParametreReport.Popis = String.Format("Obdobie {0} / {1}  (hodnoty uvedené v EUR)", selectedMesiace, rok)
                                PripravReport("RPT_RekapitulaciaMiezdPodlaHS", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                            Else
                                PripravReport("RPT_RekapitulaciaMiezdPodlaHS", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                            End If
                        Else
                            Vystraha("V databáze nie sú zadané hospodárske strediska!")
                        End If

                    End If
                End If

                ' This runs after the inner If whatever PripravMainKolekciu returned, so the
                ' filter text never carries over into the next report. DropChanges then discards
                ' pending changes in the unit of work.
                parentTlacakParam.objtParametreReport.FilterGridPopis = String.Empty

                Uow.DropChanges()

            ' NoMainCollection is not set in this branch, unlike most report branches.
            Case eMzdyTlac.TlacTJPas        '170
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then
                    ' The node title gets the period and year appended. For example, Obdobie 3
                    ' with rok 2024 gives "Konto pracovného času k 3/2024". The report is then
                    ' given the fixed name "KontoPracCasu" as its second argument.
                    oTlacakTree.NodeNazov = "Konto pracovného času" & " k " & AplikaciaData.ROT.Obdobie & "/" & rok

                    PripravReport("RPT_KontoPracovnehoCasu", "KontoPracCasu", Nothing, Nothing, Nothing, Nothing, False)
                End If

            ' Income confirmations for annual tax settlement. From 2023 on, one PDF is filled,
            ' signed and then e-mailed or opened for each employee. Earlier years pick a
            ' year-specific report instead, following the year ladder below.
            Case eMzdyTlac.TlacPrijemZamestnanca         '301
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie

                If PripravMainKolekciu(odkial) Then
                    ' The year is read through Uow cast to UnitOfWorkSun, not through the
                    ' AplikaciaData used for rok. Both are expected to hold the same application
                    ' year.
                    Dim rokR As Integer = DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok

                    If rokR >= 2026 Then
                        TypTlacenia = eTypTlaceniaTlacak.PDF_tlacenie_viacero_suborov
                        Dim Filename As String = "PotRZD2026"
                        ' Form templates are looked up under a subfolder named after the
                        ' application year, for example "PotRZD2026", while the template file name
                        ' is fixed to PotRZD2026.
                        Dim SubDirectory As String = $"PotRZD{DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok}"

                        tempDirectory = AplikaciaData.Cesty.DefaultDir(GPtel, 1)

                        ' Each record of MainCollection is treated as tPamRocneZDPrijmy.
                        ' PrijemPreRZD is set on every pass, before the form is filled for that
                        ' record.
                        For Each oPrijem As tPamRocneZDPrijmy In MainCollection
                            PrijemPreRZD = oPrijem
                            ' The file suffix is built from surname, first name and birth year.
                            ' For example, surname X, first name Y and birth year 1980 give
                            ' "_X_Y1980". It keeps each employee's files apart in the same folder.
                            EndString = $"_{oPrijem.RocneZD.Zamestnanec.Priezvisko}_{oPrijem.RocneZD.Zamestnanec.Meno}{oPrijem.RocneZD.Zamestnanec.DatumNarodenia.Year.ToString}"

                            Dim PamZam As tPamKmen = oPrijem.RocneZD.Zamestnanec
                            Dim sCestaPotvrdenia As String = DajCestuPotvrdeniPdf("Potvrdenia", "PotOPrijmoch", EndString)

                            Dim obdobieX As Integer = DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok.ToInteger

                            ' The FDF name carries the suffix (for example
                            ' "PotRZD2026_X_Y1980.fdf"), and the merged PDF path on the next line
                            ' is composed from the same parts. If the output naming of
                            ' TlacPolozkuZKolekciePoloziek changes, that path has to follow it.
                            TlacPolozkuZKolekciePoloziek(Nothing, SubDirectory, Filename & ".pdf", Filename & "_data.fdf", Filename & ".pdf", Filename & EndString & ".fdf", True, oTlacakTree.Index, odkial)
                            Dim sSuborPdf As String = $"{tempUserDirectory}\{Filename}{EndString}_merged.pdf"
                            ' The signature is stamped into the merged PDF before it is
                            ' password-protected or opened, so both the e-mailed and the opened
                            ' copy carry it.
                            VlozitPodpisDoPDF(sSuborPdf, eMzdyTlac.TlacPrijemZamestnanca)

                            ' E-mail is sent only when the option is checked, the employee has a
                            ' mail record and a non-empty password. The null test must stay ahead
                            ' of the .Cislo read inside, and the password is needed because the
                            ' PDF is locked with it before sending. Otherwise the PDF is opened
                            ' locally.
                            If BCheckEditPoslatElektronicky.Checked AndAlso
                              PamZam.MailZamestnanca IsNot Nothing AndAlso
                              Not String.IsNullOrEmpty(PamZam.HesloElektronicky) Then

                                ' AK chce uzivatel posielat elektronicky, posle potvrdenie na email zamestnanca

                                SpolFunES.VlozHesloDoPDFsuboru(sSuborPdf, PamZam.HesloElektronicky, Nothing)

                                Dim AttachmentsF(0) As FileInfo
                                AttachmentsF(0) = New FileInfo(sSuborPdf)

                                Dim organiz As tOrganizacia = DirectCast(DirectCast(Uow, UnitOfWorkSun).AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia

                                ' organiz?.Nazov yields an empty text when no own organization is
                                ' set, so the body is still built without raising an error.
                                Dim tela As String = $"Potvrdenie o zdaniteľných príjmoch za rok : " &
                                            $"{AplikaciaData.ROT.AppRok.Rok}" & vbNewLine &
                                            $"Organizácia : {organiz?.Nazov}"

                                ' The preview flag is raised only around this one send and lowered
                                ' right after, so other users of MailyEcoSun keep their usual
                                ' behaviour.
                                MailyEcoSun.zobrazitPredOdoslanim = True
                                MailyEcoSun.Posli(PamZam.MailZamestnanca.Cislo, String.Empty, String.Empty, "Potvrdenie o zdaniteľných príjmoch", tela, eMailyFormatTela.obsah_MailuText,
                                          eMailySposobOdoslania.rovno_na_Server, AttachmentsF)
                                MailyEcoSun.zobrazitPredOdoslanim = False
                            Else
                                ' With UseShellExecute the PDF opens in whatever program the
                                ' system associates with .pdf files.
                                Dim aFile As FileInfo = My.Computer.FileSystem.GetFileInfo(sSuborPdf)
                                Dim oOpenFileDialog As New OpenFileDialog With {.InitialDirectory = aFile.DirectoryName, .FileName = aFile.Name}
                                Dim proc As New Process
                                proc.StartInfo.UseShellExecute = True
                                proc.StartInfo.FileName = sSuborPdf
                                proc.Start()
                            End If
                            ' The filter on MainCollection is cleared after every employee, so
                            ' each pass starts from the unfiltered collection.
                            DirectCast(MainCollection, XPBaseCollection).Filter = Nothing
                        Next
                    Else
                        ' Years 2023 to 2025 follow exactly the same per-employee flow as the
                        ' branch above, but use the PotRZD2023 template.
                        If rokR >= 2023 Then
                            TypTlacenia = eTypTlaceniaTlacak.PDF_tlacenie_viacero_suborov
                            Dim Filename As String = $"PotRZD2023"
                            Dim SubDirectory As String = $"PotRZD{DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok}"

                            tempDirectory = AplikaciaData.Cesty.DefaultDir(GPtel, 1)

                            For Each oPrijem As tPamRocneZDPrijmy In MainCollection
                                PrijemPreRZD = oPrijem
                                EndString = $"_{oPrijem.RocneZD.Zamestnanec.Priezvisko}_{oPrijem.RocneZD.Zamestnanec.Meno}{oPrijem.RocneZD.Zamestnanec.DatumNarodenia.Year.ToString}"

                                Dim PamZam As tPamKmen = oPrijem.RocneZD.Zamestnanec
                                Dim sCestaPotvrdenia As String = DajCestuPotvrdeniPdf("Potvrdenia", "PotOPrijmoch", EndString)

                                Dim obdobieX As Integer = DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok.ToInteger

                                TlacPolozkuZKolekciePoloziek(Nothing, SubDirectory, Filename & ".pdf", Filename & "_data.fdf", Filename & ".pdf", Filename & EndString & ".fdf", True, oTlacakTree.Index, odkial)
                                Dim sSuborPdf As String = $"{tempUserDirectory}\{Filename}{EndString}_merged.pdf"
                                VlozitPodpisDoPDF(sSuborPdf, eMzdyTlac.TlacPrijemZamestnanca)

                                If BCheckEditPoslatElektronicky.Checked AndAlso
                              PamZam.MailZamestnanca IsNot Nothing AndAlso
                              Not String.IsNullOrEmpty(PamZam.HesloElektronicky) Then

                                    ' AK chce uzivatel posielat elektronicky, posle potvrdenie na email zamestnanca

                                    SpolFunES.VlozHesloDoPDFsuboru(sSuborPdf, PamZam.HesloElektronicky, Nothing)

                                    Dim AttachmentsF(0) As FileInfo
                                    AttachmentsF(0) = New FileInfo(sSuborPdf)

                                    Dim organiz As tOrganizacia = DirectCast(DirectCast(Uow, UnitOfWorkSun).AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia

                                    Dim tela As String = $"Potvrdenie o zdaniteľných príjmoch za rok : " &
                                            $"{AplikaciaData.ROT.AppRok.Rok}" & vbNewLine &
                                            $"Organizácia : {organiz?.Nazov}"

                                    MailyEcoSun.zobrazitPredOdoslanim = True
                                    MailyEcoSun.Posli(PamZam.MailZamestnanca.Cislo, String.Empty, String.Empty, "Potvrdenie o zdaniteľných príjmoch", tela, eMailyFormatTela.obsah_MailuText,
                                          eMailySposobOdoslania.rovno_na_Server, AttachmentsF)
                                    MailyEcoSun.zobrazitPredOdoslanim = False
                                Else
                                    Dim aFile As FileInfo = My.Computer.FileSystem.GetFileInfo(sSuborPdf)
                                    Dim oOpenFileDialog As New OpenFileDialog With {.InitialDirectory = aFile.DirectoryName, .FileName = aFile.Name}
                                    Dim proc As New Process
                                    proc.StartInfo.UseShellExecute = True
                                    proc.StartInfo.FileName = sSuborPdf
                                    proc.Start()
                                End If
                                DirectCast(MainCollection, XPBaseCollection).Filter = Nothing
                            Next
                        Else
                            ' Before 2023 a report is chosen by year. 2022 is split by the period:
                            ' ObdobieRokMesiac is year*100+month, so July 2022 gives 202207 and
                            ' takes the _2022_2 report, while June gives 202206 and takes _2022.
                            ' For example, rokR 2019 gives RPT_PotvrdeniePreRZD_2019, and any year
                            ' before 2016 falls through to the plain RPT_PotvrdeniePreRZD.
                            If rokR >= 2022 Then
                                If DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.ObdobieRokMesiac >= 202207 Then
                                    PripravReport("RPT_PotvrdeniePreRZD_2022_2", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                                Else
                                    PripravReport("RPT_PotvrdeniePreRZD_2022", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                                End If
                            Else
                                If rokR >= 2021 Then
                                    PripravReport("RPT_PotvrdeniePreRZD_2021", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                                Else
                                    If rokR >= 2020 Then
                                        PripravReport("RPT_PotvrdeniePreRZD_2020", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                                    Else
                                        If rokR >= 2019 Then
                                            PripravReport("RPT_PotvrdeniePreRZD_2019", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                                        Else
                                            If rokR >= 2018 Then
                                                PripravReport("RPT_PotvrdeniePreRZD_2018", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                                            Else
                                                If rokR >= 2017 Then
                                                    PripravReport("RPT_PotvrdeniePreRZD_2017", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                                                Else
                                                    If rokR >= 2016 Then
                                                        PripravReport("RPT_PotvrdeniePreRZD_2016", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                                                    Else
                                                        PripravReport("RPT_PotvrdeniePreRZD", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            ' Spouse income confirmation exists only from 2025. For earlier years the collection
            ' is still prepared, but no report is produced and the method returns True.
            Case 307

                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then

                    Dim rokR As Integer = DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok

                    If rokR >= 2025 Then
                        TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie
                        Dim sReport As String = "PotPrijemRZDManzel"
                        PripravReport(sReport, oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    End If
                End If


            ' Request for annual settlement. The form heading gets the settlement year, which is
            ' the application year minus one.
            Case eMzdyTlac.TlacZiadostRocneZuctovanie                       ' 302

                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then

                    ' Uprav nadpis formularu o ZUCTOVACI ROK (- 1)
                    parentTlacakParam.objtParametreReport.Parameter1 = (rok - 1).ToString

                    Dim formRokX As Integer = AplikaciaData.ROT.AppRok.Rok
                    ' Report names lag the application year by one, except that 2022 and 2023
                    ' share one report. For example, 2026 gives RPT_ZiadostRZD_2025, 2024 gives
                    ' _2023, 2023 gives _2022, and a year before 2016 gives the plain
                    ' RPT_ZiadostRZD.
                    If formRokX >= 2026 Then
                        PripravReport("RPT_ZiadostRZD_2025", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    Else
                        If formRokX >= 2025 Then
                            PripravReport("RPT_ZiadostRZD_2024", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                        Else
                            If formRokX >= 2024 Then
                                PripravReport("RPT_ZiadostRZD_2023", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                            Else
                                If formRokX >= 2022 Then
                                    PripravReport("RPT_ZiadostRZD_2022", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                                Else
                                    If formRokX >= 2021 Then
                                        PripravReport("RPT_ZiadostRZD_2021", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                                    Else
                                        If formRokX >= 2020 Then
                                            PripravReport("RPT_ZiadostRZD_2020", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                                        Else
                                            If formRokX >= 2019 Then
                                                PripravReport("RPT_ZiadostRZD_2019", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                                            Else
                                                If formRokX >= 2018 Then
                                                    PripravReport("RPT_ZiadostRZD_2018", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                                                Else
                                                    If formRokX >= 2017 Then
                                                        PripravReport("RPT_ZiadostRZD_2017", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                                                    Else
                                                        If formRokX >= 2016 Then
                                                            PripravReport("RPT_ZiadostRZD_2016", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                                                        Else
                                                            PripravReport("RPT_ZiadostRZD", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            ' Annual settlement itself. Parameter1 carries the application year, and the report
            ' name is always the previous year. For example, rok 2025 gives RPT_RocneZD_2024.
            ' Every nested branch from 2016 upward builds the same name, and only years before
            ' 2016 get the message instead.
            Case eMzdyTlac.TlacRocneZuctovanie                              ' 303

                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then

                    parentTlacakParam.objtParametreReport.Parameter1 = rok.ToString

                    Dim rokRZD As Integer = rok
                    If rokRZD >= 2027 Then
                        PripravReport("RPT_RocneZD_" & (rok - 1).ToString, oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    Else
                        If rokRZD >= 2025 Then
                            PripravReport("RPT_RocneZD_" & (rok - 1).ToString, oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                        Else
                            If rokRZD >= 2024 Then
                                PripravReport("RPT_RocneZD_" & (rok - 1).ToString, oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                            Else
                                If rokRZD >= 2023 Then
                                    PripravReport("RPT_RocneZD_" & (rok - 1).ToString, oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                                Else
                                    If rokRZD >= 2020 Then
                                        PripravReport("RPT_RocneZD_" & (rok - 1).ToString, oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                                    Else
                                        If rokRZD >= 2019 Then
                                            PripravReport("RPT_RocneZD_" & (rok - 1).ToString, oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                                        Else
                                            If rokRZD >= 2016 Then
                                                PripravReport("RPT_RocneZD_" & (rok - 1).ToString, oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                                            Else
                                                Oznam("RZD je sprístupnené od roku 2016!")
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            ' The annual reporting form is filled into PDF files and may also be produced as XML.
            ' MyBase.Tlac must succeed first; the form template then depends on the year, and the
            ' final message tells the user where the files went.
            Case eMzdyTlac.TlacHlaseniaSP   '304

                TypTlacenia = eTypTlaceniaTlacak.PDF_tlacenie_viacero_suborov
                Dim Filename As String = String.Empty
                tempDirectory = AplikaciaData.Cesty.DefaultDir(GPtel, 1)
                Dim obdobieC As Integer = rok

                If MyBase.Tlac(odkial, cotlacim) Then  ' TLACMENU ..
                    If PripravMainKolekciu(odkial) Then

                        ' Templates are chosen by year: 2019 and later use the 2018 form, 2014 to
                        ' 2018 use the 2014 form, and earlier years stop with a message and False.
                        ' The output file name uses the year editor's value, for example
                        ' "HlasenieRok_2024.fdf".
                        If obdobieC >= 2019 Then
                            Filename = "2018"
                            TlacPolozkuZKolekciePoloziek(Nothing, "Hlasenie2018", "Hlasenie2018.pdf", "Hlasenie" & Filename & "_data.fdf", "Hlasenie2018.pdf", "HlasenieRok" & "_" & CheckedComboBoxEditRok.EditValue.ToString & ".fdf", True, oTlacakTree.Index, odkial)
                        Else
                            If obdobieC >= 2014 Then
                                Filename = "2014"
                                TlacPolozkuZKolekciePoloziek(Nothing, "Hlasenie2014", "Hlasenie2014.pdf", "Hlasenie" & Filename & "_data.fdf", "Hlasenie2014.pdf", "HlasenieRok" & "_" & CheckedComboBoxEditRok.EditValue.ToString & ".fdf", True, oTlacakTree.Index, odkial)
                            Else
                                Oznam("Hlásenie nie je vytvorené pre zadaný rok!")
                                Return False
                            End If
                        End If
                        ' Index is checked only after the form call. A zero value stops the run
                        ' with False before XML or the confirmation message.
                        If oTlacakTree.Index = 0 Then
                            Return False
                        End If

                        ' Nepokracuj is read after the form files were written. When set, the run
                        ' ends with the folder and permission warning instead of claiming the file
                        ' was stored.
                        If Nepokracuj Then
                            Vystraha("Presvedčite sa, či nastavený priečinok pre prílohy existuje a či máte oprávnenie zapisovať do tohto priečinku!")
                            Return False
                        End If

                        If BCheckEditVytvoritXML.Checked Then   ' aj XML
                            Dim prefixName As String

                            ' The XML name suffix comes from the enum member name of the chosen
                            ' statement kind. "hlásenie" adds nothing; any other name adds an
                            ' underscore plus its first character. For example, year 2024 with
                            ' "hlásenie" gives "HlasenieRZD_2024.xml".
                            prefixName = CType(BEnumGridLookUpEditDruhVykazu.EditValue, enumCharakterDavkyHlasenia).ToString()
                            If prefixName.Equals("hlásenie") Then
                                prefixName = String.Empty
                            Else
                                prefixName = "_" + prefixName.Substring(0, 1)
                            End If
                            Dim fName As String = "HlasenieRZD" & "_" & DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok & prefixName
                            Dim rokPAM6 As Integer = rok
                            ' From 2019 the XML is written as text. Older years fill the rh2016
                            ' XML and XSD templates and also pass the statement kind to
                            ' TlacPolozkuXML.
                            If rokPAM6 >= 2019 Then
                                TlacPolozkuXMLText("HlasenieRZD", fName & ".xml", True, oTlacakTree.Index)
                            Else
                                TlacPolozkuXML("HlasenieRZD", "rh2016.xml", "rh2016.xsd", fName & ".xml",
                                           fName & ".xsd", False, eMzdyTlac.TlacHlaseniaSP, BEnumGridLookUpEditDruhVykazu.EditValue)
                            End If
                        End If

                        Dim s2 As String = "Vytvorený PDF súbor bol uložený do príloh daňového úradu."
                        ' The message mentions XML only when the XML option was checked, matching
                        ' what was produced above.
                        If BCheckEditVytvoritXML.Checked Then s2 = "Vytvorený PDF a XML súbor bol uložený do príloh daňového úradu."
                        Oznam(s2)
                    End If
                    ' DropChanges runs whenever MyBase.Tlac succeeded, including after the early
                    ' Return False paths have already left the method.
                    Uow.DropChanges()
                End If


            ' Confirmation of tax paid, for the tax office. From 2019 a filled and signed PDF is
            ' stored as an attachment record; 2018 only fills the older form; earlier years print
            ' a report.
            Case eMzdyTlac.TlacPotvrdeniePreFinUrad                '305

                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie

                If PripravMainKolekciu(odkial) Then

                    Dim rokPot As Integer = DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok.ToInteger

                    ' Years from 2026 use the V2P_P50_25 template; 2019 to 2025 use V2P_P50_18 in
                    ' an otherwise identical branch.
                    If rokPot >= 2026 Then
                        TypTlacenia = eTypTlaceniaTlacak.PDF_tlacenie_viacero_suborov

                        'ČESTNÉ VYHLÁSENIE - Potvrdenie o zaplatení dane zo závislej činnosti bolo vložené do príloh organizácie

                        tempDirectory = AplikaciaData.Cesty.DefaultDir(GPtel, 1)

                        ' The year minus one is stored in a String variable, so the integer is
                        ' converted to text. For example, year 2026 gives "2025" and the FDF file
                        ' "PotvrZaplDane2025.fdf".
                        Dim rok2X As String = DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok.ToInteger - 1

                        TlacPolozkuZKolekciePoloziek(Nothing, "PotvrdenieOZaplateniDane", "V2P_P50_25.pdf", "V2P_P50_25_data.fdf", "V2P_P50_25.pdf", "PotvrZaplDane" & $"{rok2X}.fdf", True, oTlacakTree.Index, odkial)

                        Dim sNazovSuboruPDF As String = tempUserDirectory & "\" & "PotvrZaplDane" & $"{rok2X}" & "_merged.pdf"

                        ' The path composed on the line above is replaced by the path returned
                        ' from VytvorIbaPDFSuborPAMZoSuboruFDF. The existence check that follows
                        ' tests that returned path.
                        sNazovSuboruPDF = lExportPDF.VytvorIbaPDFSuborPAMZoSuboruFDF(tempUserDirectory, "V2P_P50_25.pdf", "PotvrZaplDane" & $"{rok2X}.fdf")

                        ' A missing PDF stops this branch with a warning about the target folder.
                        ' No attachment is created and nothing is saved.
                        If Not File.Exists(sNazovSuboruPDF) Then

                            Vystraha("Chyba pri vytváraní Súboru PDF!", "Skontrolujte nastavenie cieľového priečinka!")

                        Else
                            VlozitPodpisDoPDF(sNazovSuboruPDF, eMzdyTlac.TlacPotvrdeniePreFinUrad)
                            Dim pdfFileInfo As FileInfo = New FileInfo(sNazovSuboruPDF)
                            Dim oPriloha As tPriloha

                            ' The attachment is created in the same unit of work, holding the PDF
                            ' bytes, file metadata and a hash of the file, so it is saved by the
                            ' CommitChanges below.
                            oPriloha = New tPriloha(Uow)

                            oPriloha.NazovSuboru = pdfFileInfo.Name
                            oPriloha.Data = FileToByte(sNazovSuboruPDF)
                            oPriloha.Pripona = pdfFileInfo.Extension
                            oPriloha.DatumPridania = Now
                            oPriloha.DatumUlozenia = pdfFileInfo.LastWriteTime
                            oPriloha.PovodnaCesta = pdfFileInfo.DirectoryName
                            oPriloha.Velkost = pdfFileInfo.Length
                            oPriloha.HashCode = Hash(sNazovSuboruPDF)
                            ' The attachment is linked to the tax office (DanovyUrad) of the own
                            ' organization, not to the organization itself.
                            oPriloha.Organizacia = DirectCast(DirectCast(Uow, UnitOfWorkSun).AplikaciaData, AplikaciaDataEcosun).Nastavenia.VlastnaOrganizaciaFromUnit(DirectCast(Uow, UnitOfWorkSun)).DanovyUrad
                            ' The description states how many records MainCollection held. For
                            ' example, 12 records give "pre 12 zamestnancov".
                            oPriloha.Popis = $"Potvrdenie o zaplatení dane pre {DirectCast(MainCollection, XPBaseCollection).Count} zamestnancov."
                            Dim oPrilohaX = oPriloha
                            ' Unlike the report branches that drop changes, this one commits,
                            ' which saves the attachment record.
                            DirectCast(Uow, UnitOfWorkSun).CommitChanges()
                        End If
                    Else
                        If rokPot >= 2019 Then
                            TypTlacenia = eTypTlaceniaTlacak.PDF_tlacenie_viacero_suborov

                            'ČESTNÉ VYHLÁSENIE - Potvrdenie o zaplatení dane zo závislej činností bolo vložené do príloh organizácie

                            tempDirectory = AplikaciaData.Cesty.DefaultDir(GPtel, 1)

                            Dim rok2X As String = DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok.ToInteger - 1

                            TlacPolozkuZKolekciePoloziek(Nothing, "PotvrdenieOZaplateniDane", "V2P_P50_18.pdf", "V2P_P50_18_data.fdf", "V2P_P50_18.pdf", "PotvrZaplDane" & $"{rok2X}.fdf", True, oTlacakTree.Index, odkial)

                            Dim sNazovSuboruPDF As String = tempUserDirectory & "\" & "PotvrZaplDane" & $"{rok2X}" & "_merged.pdf"

                            sNazovSuboruPDF = lExportPDF.VytvorIbaPDFSuborPAMZoSuboruFDF(tempUserDirectory, "V2P_P50_18.pdf", "PotvrZaplDane" & $"{rok2X}.fdf")

                            If Not File.Exists(sNazovSuboruPDF) Then

                                Vystraha("Chyba pri vytváraní Súboru PDF!", "Skontrolujte nastavenie cieľového priečinka!")

                            Else
                                VlozitPodpisDoPDF(sNazovSuboruPDF, eMzdyTlac.TlacPotvrdeniePreFinUrad)
                                Dim pdfFileInfo As FileInfo = New FileInfo(sNazovSuboruPDF)
                                Dim oPriloha As tPriloha

                                oPriloha = New tPriloha(Uow)

                                oPriloha.NazovSuboru = pdfFileInfo.Name
                                oPriloha.Data = FileToByte(sNazovSuboruPDF)
                                oPriloha.Pripona = pdfFileInfo.Extension
                                oPriloha.DatumPridania = Now
                                oPriloha.DatumUlozenia = pdfFileInfo.LastWriteTime
                                oPriloha.PovodnaCesta = pdfFileInfo.DirectoryName
                                oPriloha.Velkost = pdfFileInfo.Length
                                oPriloha.HashCode = Hash(sNazovSuboruPDF)
                                oPriloha.Organizacia = DirectCast(DirectCast(Uow, UnitOfWorkSun).AplikaciaData, AplikaciaDataEcosun).Nastavenia.VlastnaOrganizaciaFromUnit(DirectCast(Uow, UnitOfWorkSun)).DanovyUrad
                                oPriloha.Popis = $"Potvrdenie o zaplatení dane pre {DirectCast(MainCollection, XPBaseCollection).Count} zamestnancov."
                                Dim oPrilohaX = oPriloha
                                DirectCast(Uow, UnitOfWorkSun).CommitChanges()
                            End If
                        Else
                            ' 2018 only fills the older V2P-P50-17 form. No PDF is built here and
                            ' no attachment is stored.
                            If rokPot >= 2018 Then

                                TypTlacenia = eTypTlaceniaTlacak.PDF_tlacenie_viacero_suborov

                                tempDirectory = AplikaciaData.Cesty.DefaultDir(GPtel, 1)

                                Dim rok2X As String = DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok.ToInteger - 1

                                TlacPolozkuZKolekciePoloziek(Nothing, "PotvrdenieOZaplateniDane", "V2P-P50-17-print-edit-save.pdf", "V2P-P50-17-c.fdf",
                                                             "V2P-P50-17-print-edit-save.pdf", "PotvrZaplDane" & $"{rok2X}.fdf", True, oTlacakTree.Index, odkial)

                            Else
                                ' Years before 2018 fall back to a plain report.
                                PripravReport("RPT_PotvrdenieZaplDane", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                            End If
                        End If
                    End If
                End If

            ' The employee declaration form. PripravMainKolekciu is still called with direct
            ' printing set, and the print type is switched to multi-file PDF only afterwards.
            Case eMzdyTlac.TlacVyhlasenieZamestnanca                '306

                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then

                    TypTlacenia = eTypTlaceniaTlacak.PDF_tlacenie_viacero_suborov
                    tempDirectory = AplikaciaData.Cesty.DefaultDir(GPtel, 1)

                    Dim rok2X As String = DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok.ToInteger - 1
                    Dim rokP As Integer = DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok.ToInteger

                    ' The template is chosen by year: 2026 and later use V2P-V-25, 2022 to 2025
                    ' use V2P-V-20, 2019 to 2021 use V2P_V_18, and older years use V2P-V-17. The
                    ' output name carries a timestamp where hh is the 12-hour hour, so 14:07
                    ' appears as 0207.
                    If rokP >= 2026 Then
                        TlacPolozkuZKolekciePoloziek(Nothing, "Vyhlasenie", "V2P-V-25-print-edit-save.pdf", "V2P-V-25c.fdf",
                                                         "V2P-V-25-print-edit-save.pdf", "Vyhlasenie" & Now.ToString("yyyyMMdd_hhmm") & ".fdf", True, oTlacakTree.Index, odkial)
                    Else
                        If rokP >= 2022 Then
                            TlacPolozkuZKolekciePoloziek(Nothing, "Vyhlasenie", "V2P-V-20-print-edit-save.pdf", "V2P-V-20c.fdf",
                                                         "V2P-V-20-print-edit-save.pdf", "Vyhlasenie" & Now.ToString("yyyyMMdd_hhmm") & ".fdf", True, oTlacakTree.Index, odkial)
                        Else
                            If rokP >= 2019 Then
                                TlacPolozkuZKolekciePoloziek(Nothing, "Vyhlasenie", "V2P_V_18.pdf", "V2P_V_18_data.fdf",
                                                         "V2P_V_18.pdf", "Vyhlasenie" & Now.ToString("yyyyMMdd_hhmm") & ".fdf", True, oTlacakTree.Index, odkial)
                            Else
                                TlacPolozkuZKolekciePoloziek(Nothing, "Vyhlasenie", "V2P-V-17-print-edit-save.pdf", "V2P-V-17c.fdf",
                                                         "V2P-V-17-print-edit-save.pdf", "Vyhlasenie" & Now.ToString("yyyyMMdd_hhmm") & ".fdf", True, oTlacakTree.Index, odkial)
                            End If
                        End If
                    End If
                End If

            Case eMzdyTlac.TlacNemocenske                                       '401 
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie

                ' The social fund amount is passed as Parameter1 before the branch is chosen, so
                ' both social fund reports get it.
                parentTlacakParam.objtParametreReport.Parameter1 = DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam.VyskaSocFondu     '... nastav parameter "Vyska socialneho fondu"

                ' A creation method below 2 prints the fund by cost centres and drops changes
                ' afterwards. Any other value prints it by employees, with the checked months in
                ' the description.
                If DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam.SposobTvorbySocFondu < 2 Then

                    If PripravMainKolekciu(odkial) Then
                        oTlacakTree.NodeNazov = "Tvorba sociálneho fondu podľa hospodárskych stredísk"
                        PripravReport("RPT_TvorbaSFPodlaStredisk", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                        Uow.DropChanges()
                    End If
                Else
                    If PripravMainKolekciu(odkial) Then
                        oTlacakTree.NodeNazov = "Tvorba sociálneho fondu podľa zamestnancov"

                        Dim selectedMesiace As String = String.Empty
                        ' Vyber mesiacov zo zoznamu
                        For Each itemV As CheckedListBoxItem In CheckedComboBoxEditMesiac.Properties.Items
                            ' Months are joined as in the payroll summary: any state other than
                            ' Unchecked counts, and the separator goes in from the second item on.
                            If itemV.CheckState <> CheckState.Unchecked Then   ' this item is checked
                                If Not String.IsNullOrEmpty(selectedMesiace) Then selectedMesiace += ", "
                                selectedMesiace &= itemV.Value
                            End If
                        Next itemV

                        parentTlacakParam.objtParametreReport.Popis = $"účtovné obdobie {selectedMesiace} / {DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok}"
                        PripravReport("RPT_TvorbaSFPodlaZamestnancov", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    End If
                End If

            ' ELDP overview by years, printed as a report without setting NoMainCollection.
            Case 1302
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie
                If PripravMainKolekciu(odkial) Then
                    PripravReport("RPT_ELDPPodlaRokov", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If

            Case 1303
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie
                If PripravMainKolekciu(odkial) Then
                    PripravReport("RPT_ELDPPotvrdeniePrevzatia", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If

            ' Records of insurance periods (ELDP) for each employment relationship. Sheets are
            ' filled per relationship, sorted by year and start of insurance. A bulk XML is
            ' written, and every printed record is marked as sent.
            Case eMzdyTlac.TlacSocialnaPoistovna                                 '1301 
                tempDirectory = AplikaciaData.Cesty.DefaultDir(GPtel, 1)

                If MyBase.Tlac(odkial, cotlacim) Then  ' TLACMENU ..
                    If PripravMainKolekciu(odkial) Then
                        For Each PamPac As tPamPracovnyPomer In MainCollection
                            ' The sheet counters and the continuation flag are reset for each
                            ' employment relationship, so numbering starts again at sheet 1, row
                            ' 1.
                            RiadokELDP = 1
                            ListELDP = 1
                            PokracovatELDP = False
                            ' Only ELDP records of the years chosen in the year editor (with
                            ' lObdobia) stay in the relationship's collection. The same criteria
                            ' are applied again later when the records are marked as sent.
                            PamPac.PamELDP.Criteria = DajCriteriaPreRok("Rok", CheckedComboBoxEditRok, lObdobia)

                            ' setrid ELDP tohto pracpomery podla roku (a v ramci toho podla obdobia)
                            Dim spValue As New SortProperty(String.Format("{0}", "Rok"), DevExpress.Xpo.DB.SortingDirection.Ascending)
                            Dim spObdobie As New SortProperty(String.Format("{0}", "PoistOd"), DevExpress.Xpo.DB.SortingDirection.Ascending)

                            PamPac.PamELDP.Sorting.Add(spValue)
                            PamPac.PamELDP.Sorting.Add(spObdobie)

                            ' vytvor "EndString" (vyplnany DO nazvu SUBORU)
                            If PamPac.PamELDP.Count > 0 Then
                                EndString = $"_{PamPac.Zamestnanec.Priezvisko}_{PamPac.Cislo}"
                            End If

                            'nacitat sekvenciu evidencnych listov a tlacit postupne po jednom, kym je neprazdna sekvencia
                            Do While (PokracovatELDP Or RiadokELDP = 1) AndAlso PamPac.PamELDP.Count > 0

                                ' From the second sheet on, the name gets a sheet mark. For
                                ' example, ListELDP 2 with EndString "_X_15" gives
                                ' "EvidencnyListDP_List2_X_15.fdf".
                                TlacPolozkuZKolekciePoloziek(PamPac, "ELDP", "EvidencnyListDP.pdf", "EvidencnyListDP_data.fdf", "EvidencnyListDP.pdf", "EvidencnyListDP" & IIf(ListELDP > 1, "_List" & ListELDP.ToString, String.Empty) & EndString & ".fdf", True, oTlacakTree.Index, odkial)

                                ' EndString_import keeps the first non-empty suffix. Here it only
                                ' serves as proof that at least one record was filled.
                                If Not String.IsNullOrEmpty(EndString) AndAlso String.IsNullOrEmpty(EndString_import) Then
                                    EndString_import = EndString
                                End If

                            Loop

                        Next PamPac

                        ' The bulk XML call runs before the check for filled records, so it is
                        ' made even when no relationship had ELDP records.
                        TlacPolozkuXML("ELDP_XML", "ELDP2015.xml", "ELDP2015.xsd",
                                       "HromadnyELDP" & ".xml", "HromadnyELDP" & ".xsd", False, oTlacakTree.Index, odkial)

                        Dim odpoved As String = String.Empty

                        ' With no records printed, the user is told and the method returns False.
                        ' No record is marked as sent.
                        If String.IsNullOrEmpty(EndString_import) Then
                            Oznam("Nebol vytvorený žiadny FDF ani XML súbor. Vybraté pracovné pomery nemajú evidenčné listy DP!")
                            Return False
                        End If

                        For Each oPracPomer As tPamPracovnyPomer In MainCollection

                            oPracPomer.PamELDP.Criteria = DajCriteriaPreRok("Rok", CheckedComboBoxEditRok, lObdobia)

                            For Each PamELDP_imp As tPamELDP In oPracPomer.PamELDP

                                ' Each record of the chosen years is marked as sent with today's
                                ' date and committed on its own. Records that failed to print are
                                ' not told apart here.
                                PamELDP_imp.Odoslany = True
                                PamELDP_imp.DatOdoslania = Today
                                PamELDP_imp.SaveAndCommit()

                            Next

                        Next

                        ' The message only reflects the attachment check box. The attachments
                        ' themselves are not created in this method.
                        If BCheckEditUlozitPrilohu.Checked Then
                            odpoved = "Boli vytvorené FDF a XML súbory a uložené do príloh k pracovnému pomeru a k sociálnej poistovni."
                        Else
                            odpoved = "Boli vytvorené FDF a XML súbory a uložené do príloh k sociálnej poistovni."
                        End If

                        Oznam(odpoved)

                    End If

                End If

            Case eMzdyTlac.TlacMzdovyList           '1407
                ' The headings are set before PripravMainKolekciu here, so they are in place even
                ' if preparation fails. The year line reads, for example, "ROK: 2024".
                parentTlacakParam.objtParametreReport.NadpisHlavny = String.Format("MZDOVÝ LIST ZAMESTNANCA")
                parentTlacakParam.objtParametreReport.Nadpis1 = String.Format("ROK: {0}", rok)

                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then
                    oTlacakTree.NodeNazov = "Mzdový list"

                    PripravReport("RPT_MzdovyList2", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    Uow.DropChanges()
                End If

            Case eMzdyTlac.TlacZoznamMzdovychListov '1415
                parentTlacakParam.objtParametreReport.NadpisHlavny = String.Format("Zoznam mzdových listov")
                parentTlacakParam.objtParametreReport.Nadpis1 = String.Format("ROK: {0}", rok)
                NoMainCollection = True

                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then
                    oTlacakTree.NodeNazov = "Zoznam mzdových listov"

                    parentTlacakParam.objtParametreReport.Popis = $"Za rok {rok}"

                    PripravReport("RPT_ZoznamMzdovyList", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    Uow.DropChanges()
                End If

            ' Prints the same RPT_MzdovyList2 as case 1407, but without setting the two headings,
            ' so the defaults set before the Select apply.
            Case eMzdyTlac.TlacMzdovyListVlastny    '1408
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then
                    oTlacakTree.NodeNazov = "Mzdový list"

                    PripravReport("RPT_MzdovyList2", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    Uow.DropChanges()
                End If

            Case eMzdyTlac.TlacCenaPrace                '1409
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then
                    oTlacakTree.NodeNazov = "Cena práce"

                    parentTlacakParam.objtParametreReport.Popis = $"Za rok {DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok}"

                    ' The layout check boxes are tested in a fixed priority order: cost only, then
                    ' by kind of employment, then by cost centre, then the plain report. For
                    ' example, with both kind and cost centre checked, RPT_PAM_CenaPraceDZam is
                    ' printed.
                    If BCheckEditIbaCenaPrace.Checked Then
                        PripravReport("RPT_PAM_CenaPraceHS2", oTlacakTree.NodeNazov, Nothing, Nothing, oReportParObj, Nothing, False)
                    Else
                        If BCheckEditPodlaDruhuZamestnania.Checked Then
                            PripravReport("RPT_PAM_CenaPraceDZam", oTlacakTree.NodeNazov, Nothing, Nothing, oReportParObj, Nothing, False)
                        Else
                            If BCheckEditPoStrediskach.Checked Then
                                PripravReport("RPT_PAM_CenaPraceHS", oTlacakTree.NodeNazov, Nothing, Nothing, oReportParObj, Nothing, False)
                            Else
                                PripravReport("RPT_PAM_CenaPrace", oTlacakTree.NodeNazov, Nothing, Nothing, oReportParObj, Nothing, False)
                            End If
                        End If
                    End If
                    Uow.DropChanges()
                End If

            ' Monthly statement for the tax office. The PDF template year follows the application
            ' year, an XML file is optional, and the statement needs at least one computed payroll
            ' record.
            Case eMzdyTlac.TlacPovinneHlasenie_ON   '2281 
                Dim nazov As String = String.Empty
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                tempDirectory = AplikaciaData.Cesty.DefaultDir(GPtel, 1)

                If MyBase.Tlac(odkial, cotlacim) Then  ' TLACMENU ..
                    ' Count > 0 is required because the output file name reads item 0 of
                    ' MainCollection. AndAlso keeps that index from being read when preparation
                    ' fails.
                    If PripravMainKolekciu(odkial) AndAlso DirectCast(MainCollection, XPBaseCollection).Count > 0 Then

                        Dim rokX As Integer = rok     ' nazov suboru je rok POUZITIA

                        ' Template suffix by year: 2026 and later "2026", 2024 and 2025 "2024",
                        ' 2019 to 2023 "2019", 2016 to 2018 "2016". Before 2016 nazov stays empty,
                        ' giving "MesacnyPrehlad.pdf".
                        If rokX >= 2026 Then
                            nazov = "2026"
                        Else
                            If rokX >= 2024 Then
                                nazov = "2024"
                            Else
                                If rokX >= 2019 Then
                                    nazov = "2019"
                                Else
                                    If rokX >= 2016 Then
                                        nazov = "2016"
                                    End If
                                End If
                            End If
                        End If

                        ' The FDF name takes the month and year of the first tPamMzdyVypocet
                        ' record. For example, Mesiac 3 and Rok 2024 give
                        ' "MesacnyPrehlad_3_2024.fdf".
                        TlacPolozkuZKolekciePoloziek(Nothing, "MesacnyPrehlad", "MesacnyPrehlad" & nazov & ".pdf", "MesacnyPrehlad" & nazov & "_data.fdf",
                                                     "MesacnyPrehlad" & nazov & ".pdf", "MesacnyPrehlad" & "_" &
                                                     DirectCast(DirectCast(MainCollection, XPCollection)(0), tPamMzdyVypocet).Mesiac & "_" & DirectCast(DirectCast(MainCollection, XPCollection)(0), tPamMzdyVypocet).Rok & ".fdf", True, oTlacakTree.Index, odkial)

                        If oTlacakTree.Index = 0 Then Return False

                        If Nepokracuj Then
                            Vystraha("Presvedčite sa, či nastavený priečinok pre prílohy existuje a či máte oprávnenie zapisovať do tohto priečinku!")
                            Return False
                        End If

                        If BCheckEditVytvoritXML.Checked Then   ' aj XML

                            Dim rokXml As Integer = rok

                            ' The XML name pads the period to two digits and adds the first letter
                            ' of the chosen kind's member name. For example, year 2024 and Obdobie
                            ' 3 give "MesacnyPrehlad_2024_03_" plus that letter plus ".xml". From
                            ' 2024 the kind is read as eDruhPrehladu and the XML is built by
                            ' VytvorXMLCezTrieduPrehladu; 2019 to 2023 read it as
                            ' enumCharakterDavky and write text XML.
                            If rokXml >= 2024 Then
                                Dim fName As String = "MesacnyPrehlad" & "_" & DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok & "_" & DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0"c) & "_" & CType(BEnumGridLookUpEditDruhVykazu.EditValue, eDruhPrehladu).ToString.Substring(0, 1) & ".xml"
                                VytvorXMLCezTrieduPrehladu("MesacnyPrehlad_XML", fName, True, oTlacakTree.Index)
                            Else
                                If rokXml >= 2019 Then
                                    Dim fName As String = "MesacnyPrehlad" & "_" & DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok & "_" & DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0"c) & "_" & CType(BEnumGridLookUpEditDruhVykazu.EditValue, enumCharakterDavky).ToString.Substring(0, 1) & ".xml"
                                    TlacPolozkuXMLText("MesacnyPrehlad_XML", fName, True, oTlacakTree.Index)

                                Else
                                    ' Before 2019 the older Form152 XML is produced. This inner
                                    ' test picks the 2016 or 2013 schema, so it only ever sees
                                    ' years below 2019.
                                    Dim sNazovForm152 As String = "Form152" & "_" & DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok & "_" & DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0"c) & "_" & CType(BEnumGridLookUpEditDruhVykazu.EditValue, enumCharakterDavky).ToString.Substring(0, 1)
                                    If rok >= 2016 Then
                                        TlacPolozkuXML("Form152_XML", "form152_2016.xml", "prehlad2016.xsd",
                                                              sNazovForm152 & ".xml", sNazovForm152 & ".xsd",
                                                               False, eMzdyTlac.TlacPovinneHlasenie_ON, BEnumGridLookUpEditDruhVykazu.EditValue)
                                    Else
                                        TlacPolozkuXML("Form152_XML", "form152.xml", "prehlad2013.xsd",
                                                              sNazovForm152 & ".xml", sNazovForm152 & ".xsd",
                                                               False, eMzdyTlac.TlacPovinneHlasenie_ON, BEnumGridLookUpEditDruhVykazu.EditValue)
                                    End If
                                End If
                            End If
                        End If


                        Dim s2 As String = "Vytvorený PDF súbor bol uložený do príloh daňového úradu."
                        If BCheckEditVytvoritXML.Checked Then s2 = "Vytvorený PDF a XML súbor bol uložený do príloh daňového úradu."
                        Oznam(s2)
                    End If
                    Uow.DropChanges()
                End If


            ' A second monthly statement, the confirmation variant. It has the same preconditions
            ' and file naming as case 2281, but no XML option.
            Case eMzdyTlac.TlacPovinneHlasenie_ETD1     '2282  (Povinné hlásenie o mzdách a zrazených preddavkoch na daň z príjmov zo závislej činnosti)
                Dim nazov As String = "2016"
                TypTlacenia = eTypTlaceniaTlacak.PDF_tlacenie_viacero_suborov
                tempDirectory = AplikaciaData.Cesty.DefaultDir(GPtel, 1)

                If MyBase.Tlac(odkial, cotlacim) Then  ' TLACMENU ..
                    If PripravMainKolekciu(odkial) AndAlso DirectCast(MainCollection, XPBaseCollection).Count > 0 Then

                        Dim rokX As Integer = rok     ' nazov suboru je rok POUZITIA
                        ' Only two templates exist: "2024" from 2024 on, otherwise "2016". The
                        ' initial value "2016" is assigned again in the Else branch.
                        If rokX >= 2024 Then
                            nazov = "2024"
                        Else
                            nazov = "2016"
                        End If

                        TlacPolozkuZKolekciePoloziek(Nothing, "PrehladPotvrdenie", "PrehladPotvrdenie" & nazov & ".pdf", "PrehladPotvrdenie" & nazov & "_data.fdf",
                                                         "PrehladPotvrdenie" & nazov & ".pdf", "PrehladPotvrdenie" & "_" & DirectCast(DirectCast(MainCollection, XPCollection)(0), tPamMzdyVypocet).Mesiac & "_" & DirectCast(DirectCast(MainCollection, XPCollection)(0), tPamMzdyVypocet).Rok & ".fdf", True, oTlacakTree.Index, odkial)

                        If oTlacakTree.Index = 0 Then Return False

                        If Nepokracuj Then
                            Vystraha("Presvedčite sa, či nastavený priečinok pre prílohy existuje a či máte oprávnenie zapisovať do tohto priečinku!")
                            Return False
                        End If

                        Dim s2 As String = "Vytvorený PDF súbor bol uložený do príloh daňového úradu."
                        Oznam(s2)

                    End If
                    Uow.DropChanges()
                End If


            ' Overview reports from here to case 2520 mostly follow one pattern: the description
            ' comes from DajPopisZostavy, NodeNazov is overwritten, and DropChanges runs after the
            ' If, even when preparation failed.
            Case eMzdyTlac.TlacRozborMzdNakladov       '2501
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then

                    Dim DatumOD As String = String.Empty
                    DatumOD = DajPopisZostavy()

                    parentTlacakParam.objtParametreReport.Popis = DatumOD

                    oTlacakTree.NodeNazov = "Čerpanie mzdových prostriedkov"
                    PripravReport("RPT_CerpanieMzdProstriedkov", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If
                Uow.DropChanges()

            Case eMzdyTlac.TlacPrehladHrubychMiezd, eMzdyTlac.TlacPrehladCistychMiezd           ''2502,2513
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then

                    parentTlacakParam.objtParametreReport.Popis = DajPopisZostavy()

                    ' The outer case covers two indexes, so ParentIndex is tested again here to
                    ' choose the gross or net wage report.
                    Select Case oTlacakTree.ParentIndex
                        Case eMzdyTlac.TlacPrehladHrubychMiezd
                            oTlacakTree.NodeNazov = "Prehľad hrubých miezd po obdobiach"
                            PripravReport("RPT_PrehladHrubychMiezd", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)

                        Case eMzdyTlac.TlacPrehladCistychMiezd
                            oTlacakTree.NodeNazov = "Prehľad čistých miezd po obdobiach"
                            PripravReport("RPT_PrehladCistychMiezd", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    End Select
                End If
                Uow.DropChanges()

            ' Hours worked per period. This branch sets only the node title and keeps the default
            ' description.
            Case eMzdyTlac.TlacPrehladOdpracovanychHodin                            '2503
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie

                If PripravMainKolekciu(odkial) Then

                    oTlacakTree.NodeNazov = "Prehľad odpracovaných hodín po obdobiach"
                    PripravReport("RPT_PrehladOdpracovanychHodin", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If
                Uow.DropChanges()

            Case eMzdyTlac.TlacPrehladOdpracovanychNadcasovychHodin '2504
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then

                    parentTlacakParam.objtParametreReport.NadpisHlavny = "Prehľad odpracovaných nadčasových hodín"

                    Dim DatumOD As String = String.Empty
                    DatumOD = DajPopisZostavy()

                    parentTlacakParam.objtParametreReport.Popis = DatumOD

                    oTlacakTree.NodeNazov = "Prehľad odpracovaných nadčasových hodín"
                    PripravReport("RPT_PrehladNadcHodinObdobia", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If
                Uow.DropChanges()

            Case eMzdyTlac.TlacPrehladOdpracovanychNocnychHodin                     '2505

                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then

                    parentTlacakParam.objtParametreReport.NadpisHlavny = "Prehľad odpracovaných hodín v nočnej smene"

                    Dim DatumOD As String = String.Empty
                    DatumOD = DajPopisZostavy()

                    parentTlacakParam.objtParametreReport.Popis = DatumOD

                    oTlacakTree.NodeNazov = "Prehľad odpracovaných hodín v nočnej smene"
                    PripravReport("RPT_PrehladNocHodinObdobia", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If
                Uow.DropChanges()

            Case eMzdyTlac.TlacPrehladOdpracovanychPohotovostnychHodin          '2506
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then

                    parentTlacakParam.objtParametreReport.NadpisHlavny = "Prehľad odpracovaných pohotovostných hodín"

                    Dim DatumOD As String = String.Empty
                    DatumOD = DajPopisZostavy()

                    parentTlacakParam.objtParametreReport.Popis = DatumOD

                    oTlacakTree.NodeNazov = "Prehľad odpracovaných pohotovostných hodín"
                    PripravReport("RPT_PrehladPohotovHodinObdobia", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If
                Uow.DropChanges()

            Case eMzdyTlac.TlacPrehladPriemernychZarobkov               '2507
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then

                    parentTlacakParam.objtParametreReport.NadpisHlavny = "Prehľad priemerných zárobkov"

                    Dim DatumOD As String = String.Empty
                    DatumOD = DajPopisZostavy()

                    parentTlacakParam.objtParametreReport.Popis = DatumOD

                    oTlacakTree.NodeNazov = "Prehľad priemerných zárobkov"
                    PripravReport("RPT_PrehladPriemernychZarobkov", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If
                Uow.DropChanges()


            Case eMzdyTlac.TlacPrehladVykazov              '2508
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then
                    oTlacakTree.NodeNazov = "Prehľad základných mzdových položiek"
                    PripravReport("RPT_PrehladZakladneMzdovePolozky", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If
                Uow.DropChanges()

            ' Costs by job order, with four layouts chosen by the radio group value. This branch
            ' does not call DropChanges.
            Case eMzdyTlac.TlacCerpanieMzdProstriedkovZZakazky              '2509
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then

                    ' The radio value is appended directly to the node title. For example, value 1
                    ' gives "Náklady na jednotlivé zákazky1".
                    oTlacakTree.NodeNazov = $"Náklady na jednotlivé zákazky{BRadioGroupZakazka.EditValue.ToString}"

                    parentTlacakParam.objtParametreReport.NadpisHlavny = "Náklady na jednotlivé zákazky"
                    parentTlacakParam.objtParametreReport.Popis = $"Za účtovné obdobie {oAplikaciaWin.ROT.ObdobieStr} / {oAplikaciaWin.ROT.AppRok.Rok}"
                    ' RadioGroup
                    Select Case CInt(BRadioGroupZakazka.EditValue)
                        Case 0
                            PripravReport("RPT_PAM_ZakazkyPodlaCisla", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)

                        Case 1
                            PripravReport("RPT_PAM_ZakazkyPodlaZakazky", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)

                        Case 2
                            PripravReport("RPT_PAM_ZakazkyIbaSucty", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)

                        Case 3
                            parentTlacakParam.objtParametreReport.NadpisHlavny = "Kontrolna zostava evidencie zákaziek"
                            PripravReport("RPT_PAM_ZakazkyKontrolaPercent", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    End Select
                End If

            ' Student grants and pay under dual education, with the period taken from
            ' oAplikaciaWin.ROT rather than AplikaciaData.ROT.
            Case eMzdyTlac.TlacPrehladStipendiaDuaVzdeulavanie              '2510
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then
                    parentTlacakParam.objtParametreReport.NadpisHlavny = "Prehľad vyplatených štipendií a odmenu za prácu (duálne vzdelávanie)"
                    parentTlacakParam.objtParametreReport.Popis = $"Za účtovné obdobie {oAplikaciaWin.ROT.ObdobieStr} / {oAplikaciaWin.ROT.AppRok.Rok}"
                    PripravReport("RPT_PAM_StipendiumDualneVzdelavanie", "Stipendia", Nothing, Nothing, Nothing, Nothing, False)
                End If


            Case eMzdyTlac.TlacPrehladVyplatenychMiezd              '2511
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then

                    oTlacakTree.NodeNazov = "Prehľad vyplatených miezd"
                    PripravReport("RPT_PrehladVyplatenychMiezd", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If
                Uow.DropChanges()
            ' Weekend hours. The heading depends on which of the two day check boxes are on.
            Case eMzdyTlac.TlacPrehladNadcasoveHodinyVikendy  '2514
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then
                    Dim sSobota As String = String.Empty

                    ' Saturday alone gives " sobotu" with a leading space, Sunday alone gives
                    ' "nedeľu", and both give " sobotu a nedeľu". With neither checked, the
                    ' heading ends after "v ".
                    If BCheckEditSobota.Checked Then sSobota = " sobotu"
                    If BCheckEditNedela.Checked Then
                        If String.IsNullOrEmpty(sSobota) Then
                            sSobota = "nedeľu"
                        Else
                            sSobota = " sobotu a nedeľu"
                        End If

                    End If

                    parentTlacakParam.objtParametreReport.NadpisHlavny = $"Prehľad odpracovaných hodín v {sSobota}"

                    Dim DatumOD As String = String.Empty
                    DatumOD = DajPopisZostavy()

                    parentTlacakParam.objtParametreReport.Popis = DatumOD

                    oTlacakTree.NodeNazov = "Prehľad odpracovaných hodín"

                    PripravReport("RPT_PrehladVikendHodinObdobia", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If
                Uow.DropChanges()

            Case eMzdyTlac.TlacPrehladNadcHodinDohody             '2515
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then

                    parentTlacakParam.objtParametreReport.NadpisHlavny = "Prehľad odpracovaných hodín - dohody"

                    Dim DatumOD As String = String.Empty
                    DatumOD = DajPopisZostavy()

                    parentTlacakParam.objtParametreReport.Popis = DatumOD

                    oTlacakTree.NodeNazov = "Prehľad odpracovaných hodín - dohody"
                    PripravReport("RPT_PrehladHodinDohody", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If
                Uow.DropChanges()

            Case eMzdyTlac.TlacOpisCiselnikovOdchvylok          '2516
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then

                    parentTlacakParam.objtParametreReport.NadpisHlavny = "Opis číselníka odchýlok"

                    Dim DatumOD As String = String.Empty
                    DatumOD = DajPopisZostavy()

                    parentTlacakParam.objtParametreReport.Popis = DatumOD

                    oTlacakTree.NodeNazov = "Opis číselníka odchýlok"
                    PripravReport("RPT_OpisOdchylok", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If
                Uow.DropChanges()

            Case eMzdyTlac.TlacPrispevokNaRekreaciuASportovuCinnostDietata          '2517
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then

                    ' SelectedIndex 1 and 2 give the single-purpose headings. Everything else,
                    ' including 0 and -1 for no selection, gives the combined heading.
                    Select Case BRadioGroupRekreacia.SelectedIndex
                        Case 1
                            parentTlacakParam.objtParametreReport.NadpisHlavny = "Príspevok na rekreáciu"
                        Case 2
                            parentTlacakParam.objtParametreReport.NadpisHlavny = "Príspevok na športovú čínnosť dieťaťa"
                        Case Else
                            parentTlacakParam.objtParametreReport.NadpisHlavny = "Príspevok na rekreáciu a športovú činnosť dieťaťa"
                    End Select

                    Dim DatumOD As String = String.Empty
                    DatumOD = DajPopisZostavy()

                    parentTlacakParam.objtParametreReport.Popis = DatumOD

                    oTlacakTree.NodeNazov = "Príspevok na rekreáciu"
                    PripravReport("RPT_PrispevokNaRekreaciu", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If
                Uow.DropChanges()

            Case eMzdyTlac.TlacPlatobnyPrikazNezarucDane                            '2518
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then
                    ' The window is twelve months ending with the current period: the first day of
                    ' the period month, minus 11 months. For example, Obdobie 3 in 2024 gives "od
                    ' 4/2023 do 3/2024".
                    Dim DatumOdKoncu As New DateTime(DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.AppRok.Rok.ToInteger, DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.Obdobie, 1)
                    Dim DatumOdZaciatku As DateTime = DatumOdKoncu.AddMonths(-11)
                    Dim DatumODxx As String = $"údaje za obdobie od {DatumOdZaciatku.Month}/{DatumOdZaciatku.Year} do {DatumOdKoncu.Month}/{DatumOdKoncu.Year}"

                    parentTlacakParam.objtParametreReport.NadpisHlavny = "BRADFORD"
                    parentTlacakParam.objtParametreReport.Popis = DatumODxx

                    ' With the Excel option checked, a workbook is built from MainCollection with
                    ' the same period text, and no report is printed.
                    If BCheckEditExportXLS.Checked Then
                        VytvorExcelZosit(Uow, MainCollection, oTlacakTree.NodeNazov, DatumODxx)
                    Else
                        PripravReport("RPT_Bradford", "BRADFORD", Nothing, Nothing, Nothing, Nothing, False)
                    End If
                End If

                Uow.DropChanges()

            Case eMzdyTlac.TlacPrehladFondov                '2519
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then

                    ' Popis gets the period text first, then the DajPopisZostavy text on the next
                    ' assignment. The report receives the latter.
                    parentTlacakParam.objtParametreReport.NadpisHlavny = "Prehľad príspevkov do jednotlivých fondov"
                    parentTlacakParam.objtParametreReport.Popis = $"Za účtovné obdobie {oAplikaciaWin.ROT.ObdobieStr} / {oAplikaciaWin.ROT.AppRok.Rok}"

                    Dim DatumOD As String = String.Empty
                    DatumOD = DajPopisZostavy()

                    parentTlacakParam.objtParametreReport.Popis = DatumOD

                    PripravReport("RPT_PrehladFondov", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If
                Uow.DropChanges()

            Case eMzdyTlac.TlacVymeriavaciaZakladZaPeriodu '2520
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie

                If PripravMainKolekciu(odkial) Then

                    parentTlacakParam.objtParametreReport.NadpisHlavny = "Vymeriavacie základy na kontrolu SP"

                    ' The per-employee layout takes the period from ROT.ObdobieStr. The summary
                    ' layout uses the month editor's EditValue text directly, so several checked
                    ' months show as that editor renders them.
                    If BCheckEditPoZamestnancoch.Checked Then
                        parentTlacakParam.objtParametreReport.Popis = $"Za účtovné obdobie {AplikaciaData.ROT.ObdobieStr} / {AplikaciaData.ROT.AppRok.Rok}"
                        PripravReport("RPT_PAM_PrehladVymerZaklZamestnanec", "KontrolnaZostavaSPZames", Nothing, Nothing, Nothing, Nothing, False)
                    Else
                        parentTlacakParam.objtParametreReport.Popis = $"Za účtovné obdobie {CheckedComboBoxEditMesiac.EditValue} / {AplikaciaData.ROT.AppRok.Rok}"
                        PripravReport("RPT_PAM_PrehladVymeriavacichZakladov", "KontrolnaZostavaSP", Nothing, Nothing, Nothing, Nothing, False)
                    End If
                End If
                Uow.DropChanges()


            ' The collection type is set to tPamFinPrispevokStrava before preparation. The result
            ' of PripravMainKolekciu is ignored, so the report is prepared even when preparation
            ' fails.
            Case 2540               '(TlacFinancnyPrispevokNaStraveUtriedeny)
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie
                TypCollection = GetType(tPamFinPrispevokStrava)
                PripravMainKolekciu(odkial)

                PripravReport("RPT_PAM_FinPrispevokStrava", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)


            ' Same shape as case 2540, with the same collection type and the gastro card report.
            Case eMzdyTlac.Gastro_karta                 'nove od 202408          '2542
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie
                TypCollection = GetType(tPamFinPrispevokStrava)
                PripravMainKolekciu(odkial)

                PripravReport("RPT_PAM_GastroKarta", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)


            Case eMzdyTlac.PrehladFinancnehoPrispevku               '2544   nove od 202503, ROK 2025
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie
                ' The month list is checked before anything is prepared. No months shows a message
                ' and returns True, not False.
                Dim mesiace As List(Of Integer) = DajZoznamMesiacov()

                If mesiace Is Nothing OrElse mesiace.Count = 0 Then
                    Oznam("Nie je vybraté účtovné obdobie!")
                    Return True
                End If

                PripravMainKolekciu(odkial)

                parentTlacakParam.objtParametreReport.NadpisHlavny = "Prehľad finančného príspevku"

                Dim mesiaceA As String = String.Empty

                ' The months are joined with commas. For example, a list of 1, 2, 3 gives "1, 2,
                ' 3" and the description "za obdobie 1, 2, 3 / " followed by the year.
                For i As Integer = 0 To mesiace.Count - 1
                    If Not String.IsNullOrEmpty(mesiaceA) Then mesiaceA += ", "
                    mesiaceA += mesiace(i).ToString
                Next

                parentTlacakParam.objtParametreReport.Popis = $"za obdobie {mesiaceA} / {Uow.AplikaciaDataEcoSun.ROT.AppRok.Rok}"

                PripravReport("RPT_PAM_PrehladFinancnehoPrispevku", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)


            ' Non-cash income up to the 500 EUR cap, following the overview pattern with
            ' DajPopisZostavy.
            Case eMzdyTlac.TlacPrehladNepenazPrijemDo500                            '2560
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then

                    parentTlacakParam.objtParametreReport.NadpisHlavny = "Prehľad nepeňažného príjmu (max. 500,- EUR)"
                    Dim DatumOD As String = String.Empty
                    DatumOD = DajPopisZostavy()

                    parentTlacakParam.objtParametreReport.Popis = DatumOD

                    oTlacakTree.NodeNazov = "Prehľad nepeňažného príjmu (max. 500,- EUR)"
                    PripravReport("RPT_PrehladNepenazPrijemDo500", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If
                Uow.DropChanges()

            Case eNastavenieTlac.PrehladDovoleniek          '3001
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then

                    ' The node title gets the period and year. For example, Obdobie 5 with rok
                    ' 2024 ends in "k 5/2024". The report receives its own fixed name as the
                    ' second argument.
                    oTlacakTree.NodeNazov = "Operatívný prehľad o dovolenkách" & " k " & AplikaciaData.ROT.Obdobie & "/" & rok
                    PripravReport("RPT_OperPrehladDovolenky", "OperPrehDovolenky", Nothing, Nothing, Nothing, Nothing, False)
                End If

            Case eNastavenieTlac.PrehladZostatkovDovoleniek                         '3002
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then
                    ' The title names the previous year because the report covers the leave
                    ' balance carried over. For example, rok 2024 gives "za rok 2023".
                    oTlacakTree.NodeNazov = ("Prehľad zostatku dovolenky za rok " & (rok - 1))
                    PripravReport("RPT_ZostatokDovolenkyMinRok", "PrehladDovolMinRok", Nothing, Nothing, Nothing, Nothing, False)

                    Uow.DropChanges()
                End If

            Case eNastavenieTlac.PrehladMinDovoleniek                               '3003
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then
                    oTlacakTree.NodeNazov = ("Prehľad čerpania dovolenky za rok " & (rok - 1))
                    PripravReport("RPT_CerpanieDovolenkyMinRok", "PrehladCerpaniaDovolenky", Nothing, Nothing, Nothing, Nothing, False)

                    Uow.DropChanges()
                End If

            Case eNastavenieTlac.PocetZamestnancov_123   '8003 PoctyZamestnancov_123
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then
                    ' Headcount report. Unlike the leave reports, it sets NoMainCollection and
                    ' names the current year in the title.
                    oTlacakTree.NodeNazov = ("Počty zamestnancov " & rok)
                    PripravReport("RPT_PoctyZamestnancov", "PoctyZamestnancov", Nothing, Nothing, Nothing, Nothing, False)

                    Uow.DropChanges()
                End If

            Case eMiezeNakladyPAM.FondPracovnejDoby '8004
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then
                    oTlacakTree.NodeNazov = ("Fond pracovnej doby " & rok)
                    parentTlacakParam.objtParametreReport.Popis = "Rok " & rok
                    PripravReport("RPT_FondPracovnejDoby", "FondPracovnejDoby", Nothing, Nothing, Nothing, Nothing, False)

                    Uow.DropChanges()
                End If

            Case eNastavenieTlac.PrehladCerpaniaDovoleniek '3004
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then
                    PripravReport("RPT_CerpanieDovolenkyVroku", "CerpanieDovolenkyVRoku", Nothing, Nothing, Nothing, Nothing, False)
                    Uow.DropChanges()
                End If

            Case eMzdyTlac.PrehladPrekazokVPrace            '3005
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then
                    PripravReport("RPT_OsobnePrekazkyVpraci", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If

            Case eNastavenieTlac.PrehladNadcasiACinnosti    '3006

                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then
                    PripravReport("RPT_PrehladNadcasovychHodin", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If


            ' Leave for training and for accompanying a family member. When no months were chosen,
            ' the range falls back to the current period down to January.
            Case eNastavenieTlac.PrehladCerpaniaVolna_Vzdelavanie_Urastenie '3007
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then

                    oTlacakTree.NodeNazov = ("Prehľad čerpania pracovného voľna a sprevádzanie člena rodiny")
                    ' ========================================================================
                    '       Ak nie su vybrate mesiace, zoberie obdobie od aktualneho mesiaca po januar
                    ' ========================================================================
                    If String.IsNullOrEmpty(lObdobia) Then
                        ' lObdobia is filled counting down from the current period. For example,
                        ' Obdobie 4 gives "4, 3, 2, 1". It is not a local variable, so the filled
                        ' value stays for later uses of lObdobia.
                        For i As Integer = AplikaciaData.ROT.Obdobie To 1 Step -1
                            If Not String.IsNullOrEmpty(lObdobia) Then lObdobia &= ", "
                            lObdobia &= String.Format("{0}", i)
                        Next
                    End If

                    parentTlacakParam.objtParametreReport.Popis = "za obdobie " & lObdobia & " / " & rok


                    PripravReport("RPT_CerpanieVolna", "CerpanieVolna", Nothing, Nothing, Nothing, Nothing, False)
                End If


            Case eMzdyTlac.PrehladNahradyPrijmu        '3008
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then
                    PripravReport("RPT_PrehladNahradyPrijmu", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If

            Case eNastavenieTlac.PrehladNahradyPrijmuPodlaDruhu    '3009
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then
                    PripravReport("RPT_PrehladNahradyPrijmuPodlaDruhu", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If

            Case eMzdyTlac.PrehladDniMemoc             '3010
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then
                    PripravReport("RPT_PrehladDniNemoc", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If

            Case eNastavenieTlac.PlanDovoleniek                     '3012
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then

                    ' Only the tree item's popis is set here; the report parameter description
                    ' keeps its default.
                    oTlacakTree.popis = "Na rok " & rok
                    PripravReport("RPT_PlanDovoleniek", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If

            ' Credit sheet and employer confirmations share one form flow: one FDF per employment
            ' relationship, then a signed PDF that is opened in the shell. The form name is chosen
            ' before MyBase.Tlac runs.
            Case eMzdyTlac.TlacZapoctovyList, eMzdyTlac.TlacPotvrdeniaZamestnOProtetiNezamNarok, eMzdyTlac.TlacPotvrdeniaZamestnOProtetiZamNarok          '4001, 4002, 4006
                Dim obdobiePotvrdenia As String = "ZapoctovyList"
                If oTlacakTree.Index = eMzdyTlac.TlacPotvrdeniaZamestnOProtetiNezamNarok Then
                    obdobiePotvrdenia = "PotvrdenieZamNarokNezam"
                End If
                If oTlacakTree.Index = eMzdyTlac.TlacPotvrdeniaZamestnOProtetiZamNarok Then

                    ' For index 4006 the version depends on the period: 202103 and later take the
                    ' 2021 form, 202102 and earlier the 2015 form.
                    Dim obdobieX As Integer = DirectCast(Uow, UnitOfWorkSun).AplikaciaData.ROT.ObdobieRokMesiac
                    If obdobieX > 202102 Then
                        obdobiePotvrdenia = "PotvrdenieZamestnavatela2021"
                    Else
                        obdobiePotvrdenia = "PotvrdenieZamestnavatela2015"
                    End If
                End If

                tempDirectory = AplikaciaData.Cesty.DefaultDir(GPtel, 1)

                If MyBase.Tlac(odkial, cotlacim) Then  ' TLACMENU ..
                    If PripravMainKolekciu(odkial) Then

                        For Each PamPac As tPamPracovnyPomer In MainCollection
                            ' Surname plus relationship number keeps the file names apart. For
                            ' example, surname X with relationship 15 gives "_X_15".
                            EndString = "_" & PamPac.Zamestnanec.Priezvisko & "_" & PamPac.Cislo.ToString

                            TlacPolozkuZKolekciePoloziek(PamPac, obdobiePotvrdenia, obdobiePotvrdenia & ".pdf", obdobiePotvrdenia & "_data.fdf", obdobiePotvrdenia & ".pdf", obdobiePotvrdenia & EndString & ".fdf", True, oTlacakTree.Index, odkial)
                        Next

                        Dim s1 As String = String.Empty

                        ' The singular or plural message follows the number of records in
                        ' MainCollection.
                        If MainCollection.Count = 1 Then
                            s1 = "FDF súbor bol vytvorený v priečinku '" & tempUserDirectory & "'"
                        Else
                            s1 = "FDF súbory boli vytvorené v priečinku '" & tempUserDirectory & "'"
                        End If
                        Oznam(s1)
                        ' The merged PDF, signature and opening use EndString from the last loop
                        ' pass, so they cover the last relationship in the collection. The
                        ' composed path is then replaced by the one returned from
                        ' VytvorIbaPDFSuborPAMZoSuboruFDF.
                        Dim sNazovSuboruFDFBezKoncovky As String = tempUserDirectory & "\" & obdobiePotvrdenia & EndString & "_merged.pdf"

                        sNazovSuboruFDFBezKoncovky = lExportPDF.VytvorIbaPDFSuborPAMZoSuboruFDF(tempUserDirectory, obdobiePotvrdenia & ".pdf", obdobiePotvrdenia & EndString & ".fdf")
                        VlozitPodpisDoPDF(sNazovSuboruFDFBezKoncovky, oTlacakTree.Index)

                        Dim aFile As FileInfo = My.Computer.FileSystem.GetFileInfo(sNazovSuboruFDFBezKoncovky)
                        Dim oOpenFileDialog As New OpenFileDialog With {.InitialDirectory = aFile.DirectoryName, .FileName = aFile.Name}
                        Dim proc As New Process
                        proc.StartInfo.UseShellExecute = True
                        proc.StartInfo.FileName = sNazovSuboruFDFBezKoncovky
                        proc.Start()

                        ' The dialog object is only used to hold the folder and name. It is
                        ' disposed after the PDF is started.
                        oOpenFileDialog.Dispose()
                    End If
                End If


            Case eMzdyTlac.TlacPotvrdeniePrijmuOdZam               '4004
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then

                    parentTlacakParam.objtParametreReport.NadpisHlavny = "PRÍJEM ZAMESTNANCA"

                    Dim DatumOD As String = String.Empty
                    DatumOD = DajPopisZostavy()

                    parentTlacakParam.objtParametreReport.Popis = DatumOD

                    Dim DatumodX As Date = BDateEditObdobieOd.EditValue
                    Dim DatumdoX As Date = BDateEditObdobieDo.EditValue
                    parentTlacakParam.objtParametreReport.Popis = $"ZA OBDOBIE  {DatumodX.Month} / {DatumodX.Year} - {DatumdoX.Month} / {DatumdoX.Year}"

                    PripravReport("RPT_PotvrdenieOPrijme", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If

            Case eMzdyTlac.TlacPotvrdeniePrijmu12Mesiacov               '4005
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie

                If PripravMainKolekciu(odkial) Then

                    parentTlacakParam.objtParametreReport.NadpisHlavny = "POTVRDENIE O PRÍJME"

                    PripravReport("RPT_PotvrdenieOPrijme12Mesiacov", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                End If

            ' Same flow as the credit sheet, for confirmations of deductions from agreements. Here
            ' the merged PDF path is not rebuilt through VytvorIbaPDFSuborPAMZoSuboruFDF, and it
            ' is signed as composed.
            Case eMzdyTlac.TlacPotvrdenieZDrazkyZDoh        '4010
                Dim nazov As String = "PotvrdenieZdrazkyDohody"
                tempDirectory = AplikaciaData.Cesty.DefaultDir(GPtel, 1)

                If MyBase.Tlac(odkial, cotlacim) Then  ' TLACMENU ..
                    If PripravMainKolekciu(odkial) Then

                        For Each PamPac As tPamPracovnyPomer In MainCollection
                            EndString = "_" & PamPac.Zamestnanec.Priezvisko & "_" & PamPac.Cislo.ToString
                            TlacPolozkuZKolekciePoloziek(PamPac, nazov, nazov & ".pdf", nazov & "_data.fdf", nazov & ".pdf", nazov & EndString & ".fdf", True, oTlacakTree.Index, odkial)
                        Next

                        Dim s1 As String = String.Empty

                        If MainCollection.Count = 1 Then
                            s1 = "FDF súbor bol vytvorený v priečinku '" & tempUserDirectory & "'"
                        Else
                            s1 = "FDF súbory boli vytvorené v priečinku '" & tempUserDirectory & "'"
                        End If
                        Oznam(s1)
                        Dim sNazovSuboruFDFBezKoncovky As String = tempUserDirectory & "\" & nazov & EndString & "_merged.pdf"

                        VlozitPodpisDoPDF(sNazovSuboruFDFBezKoncovky, oTlacakTree.Index)

                        Dim aFile As FileInfo = My.Computer.FileSystem.GetFileInfo(sNazovSuboruFDFBezKoncovky)
                        Dim oOpenFileDialog As New OpenFileDialog With {.InitialDirectory = aFile.DirectoryName, .FileName = aFile.Name}
                        Dim proc As New Process
                        proc.StartInfo.UseShellExecute = True
                        proc.StartInfo.FileName = sNazovSuboruFDFBezKoncovky
                        proc.Start()

                        oOpenFileDialog.Dispose()
                    End If
                End If

            Case eMzdyTlac.TlacPotvrdenieOTrvaniPP                '4020
                Dim nazov As String = "PotvrdenieOTrvaniPP"
                ' The template choice reads the system clock (Now.Year), not the application year.
                ' From 2025 the name becomes "PotvrdenieOTrvaniPP2025".
                If Now.Year >= 2025 Then
                    nazov &= "2025"
                End If
                tempDirectory = AplikaciaData.Cesty.DefaultDir(GPtel, 1)

                If MyBase.Tlac(odkial, cotlacim) Then  ' TLACMENU ..
                    ' This branch does not call PripravMainKolekciu. It relies on MainCollection
                    ' already holding records after MyBase.Tlac, and does nothing when it is
                    ' empty.
                    If MainCollection.Count > 0 Then
                        For Each PamPac As tPamPracovnyPomer In MainCollection
                            EndString = "_" & PamPac.Zamestnanec.Priezvisko & "_" & PamPac.Cislo.ToString
                            TlacPolozkuZKolekciePoloziek(PamPac, nazov, nazov & ".pdf", nazov & "_data.fdf", nazov & ".pdf", nazov & EndString & ".fdf", True, oTlacakTree.Index, odkial)
                        Next

                        Dim s1 As String = String.Empty

                        If MainCollection.Count = 1 Then
                            s1 = "FDF súbor bol vytvorený v priečinku '" & tempUserDirectory & "'"
                        Else
                            s1 = "FDF súbory boli vytvorené v priečinku '" & tempUserDirectory & "'"
                        End If
                        Oznam(s1)
                        Dim sNazovSuboruFDFBezKoncovky As String = tempUserDirectory & "\" & nazov & EndString & "_merged.pdf"

                        VlozitPodpisDoPDF(sNazovSuboruFDFBezKoncovky, oTlacakTree.Index)

                        Dim aFile As FileInfo = My.Computer.FileSystem.GetFileInfo(sNazovSuboruFDFBezKoncovky)
                        Dim oOpenFileDialog As New OpenFileDialog With {.InitialDirectory = aFile.DirectoryName, .FileName = aFile.Name}
                        Dim proc As New Process
                        proc.StartInfo.UseShellExecute = True
                        proc.StartInfo.FileName = sNazovSuboruFDFBezKoncovky
                        proc.Start()

                        oOpenFileDialog.Dispose()
                    End If
                End If


            ' Lists the pay categories. Popis is cleared because the list is not tied to a period.
            Case eMzdyTlac.Platove_kategorie                    '4402
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then

                    parentTlacakParam.objtParametreReport.NadpisHlavny = "Platové kategórie"
                    parentTlacakParam.objtParametreReport.Popis = String.Empty
                    PripravReport("RPT_PAM_PlatoveKategorie", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)

                End If

            Case eMzdyTlac.Zamestnanci_podla_platovej_kategorie '4403
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then

                    parentTlacakParam.objtParametreReport.NadpisHlavny = "Zamestnanci podľa platovej kategórie"
                    ' AppRok.Rok is trimmed as text here, unlike the integer rok used elsewhere.
                    ' The result reads, for example, "Za účtovné obdobie 3 / 2024".
                    parentTlacakParam.objtParametreReport.Popis = $"Za účtovné obdobie {AplikaciaData.ROT.Obdobie.ToString.Trim} / {AplikaciaData.ROT.AppRok.Rok.Trim}"
                    PripravReport("RPT_PAM_ZamestnanciPlatovaKategoria", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)

                End If

            Case eZostavyPAM.Prehlad_dochadzky                  '6001
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then

                    parentTlacakParam.objtParametreReport.NadpisHlavny = "Prehľad dochádzky"
                    parentTlacakParam.objtParametreReport.Popis = $"Za účtovné obdobie {AplikaciaData.ROT.Obdobie.ToString.Trim} / {AplikaciaData.ROT.AppRok.Rok.Trim}"
                    PripravReport("RPT_PAM_PrehladDochadzky", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)

                End If

            ' Three meal-voucher lists share one heading and pass oReportParObj to PripravReport.
            ' Index 6003, the signature list, is refused from period 202401 on, checked before any
            ' preparation.
            Case 6002, 6003, 6004         ' Zoznam a počet vydaných lístkov na stravovanie
                If oTlacakTree.Index = 6003 AndAlso Uow.AplikaciaDataEcoSun.ROT.ObdobieRokMesiac >= 202401 Then
                    Oznam("Zostava prístupná do konca roku 2023!")      ' Čestne vyhlasenie o preberaní stravných lístkov = do 2023
                Else
                    NoMainCollection = True
                    TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                    If PripravMainKolekciu(odkial) Then

                        parentTlacakParam.objtParametreReport.NadpisHlavny = "Zoznam a počet vydaných stravných lístkov"
                        parentTlacakParam.objtParametreReport.Popis = $"Za účtovné obdobie {AplikaciaData.ROT.Obdobie.ToString.Trim} / {AplikaciaData.ROT.AppRok.Rok.Trim}"

                        ' Index picks the report: 6002 the plain list, 6003 the signature list,
                        ' 6004 the pay slips with signatures.
                        Select Case oTlacakTree.Index
                            Case 6002
                                PripravReport("RPT_PAM_ZoznamStraveniek", oTlacakTree.NodeNazov, Nothing, Nothing, oReportParObj, Nothing, False)
                            Case 6003
                                PripravReport("RPT_PAM_ZoznamPodpisStraveniek", oTlacakTree.NodeNazov, Nothing, Nothing, oReportParObj, Nothing, False)
                            Case 6004
                                PripravReport("RPT_PAM_ZoznamPaskyPodpisStravne", oTlacakTree.NodeNazov, Nothing, Nothing, oReportParObj, Nothing, False)
                        End Select

                    End If
                End If

            ' Attendance record per employee, with the same period description as the attendance
            ' overview.
            Case eZostavyPAM.EvidenciaDochadzky    '6006
                NoMainCollection = True
                TypTlacenia = eTypTlaceniaTlacak.Priame_tlacenie    'eTypTlaceniaTlacak.PDF_tlacenie
                If PripravMainKolekciu(odkial) Then

                    parentTlacakParam.objtParametreReport.NadpisHlavny = "Evidencia dochádzky zamestnanca"
                    parentTlacakParam.objtParametreReport.Popis = $"Za účtovné obdobie {AplikaciaData.ROT.Obdobie.ToString.Trim} / {AplikaciaData.ROT.AppRok.Rok.Trim}"
                    PripravReport("RPT_PAM_EvidenciaDochadzky", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)

                End If
        End Select

        ' Every path that reaches the end returns True, including branches that printed nothing
        ' because a year or preparation check failed.
        Return True

    End Function

End Class
End Namespace
