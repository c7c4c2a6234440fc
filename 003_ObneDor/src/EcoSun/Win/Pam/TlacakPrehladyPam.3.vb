' Fills the filter controls of a print dialog and prints overviews chosen by the parent index of
' the selected tree node. BindovaniePrvkovFormulara loads the absence-type and
' CheckedComboBoxEditStredisko item lists. Tlac first runs the base checks and parameter
' preparation, then branches on oTlacakTree.ParentIndex. Each branch builds MainCollection for one
' persistent type and then prints a report, exports XML, fills Excel workbooks or writes CSV
' attachments. The CSV routines query tPrevadzka records of the own organization and write one
' file per record, plus a file for wage computations that have no tPrevadzka.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.IO

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Imports System.Drawing
Imports DevExpress.XtraReports.Parameters
Imports System.Text
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pam
Partial Public Class TlacakPrehladyPam
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

#Region "Deklaracia premennych"

#End Region

#Region "Inicializacia"

    ''' <summary>
    ''' Only parent indexes 2530, 2540 and 2542 get absence-type items. Each item's text is the
    ''' enum's integer value, a hyphen and its member name, so the number and the name always come
    ''' from the same enum member.
    ''' </summary>
    Private Sub BindovaniePrvkovFormulara()

        Select Case oTlacakTree.ParentIndex
            Case 2530, 2540, 2542
                Dim pom = String.Format("{0} - {1}", CInt(enumDruhNepritomnosti.PAMMaterskaPNNariadena), [Enum].GetName(GetType(enumDruhNepritomnosti), enumDruhNepritomnosti.PAMMaterskaPNNariadena))
                BCheckedComboBoxEditDruhNepritomnosti.Properties.Items.Add(pom)
                pom = String.Format("{0} - {1}", CInt(enumDruhNepritomnosti.TlacivoPODNepritomnost), [Enum].GetName(GetType(enumDruhNepritomnosti), enumDruhNepritomnosti.TlacivoPODNepritomnost))
                BCheckedComboBoxEditDruhNepritomnosti.Properties.Items.Add(pom)
                pom = String.Format("{0} - {1}", CInt(enumDruhNepritomnosti.PlneUvolnenie), [Enum].GetName(GetType(enumDruhNepritomnosti), enumDruhNepritomnosti.PlneUvolnenie))
                BCheckedComboBoxEditDruhNepritomnosti.Properties.Items.Add(pom)
        End Select

        ' The tHS list is built only when its layout item is shown. It uses the shared Uow and
        ' stores the wage computation query in dcx_pmv.
        If lciStredisko.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always Then
            Dim q As XPQuery(Of tHS) = New XPQuery(Of tHS)(Uow)
            dcx_pmv = New XPQuery(Of tPamMzdyVypocet)(Uow)

            ' The join keeps only tHS records that some tPamMzdyVypocet of the selected Mesiac and
            ' Rok reaches through PracPomer.Parametre.HS. A tHS with several matching computations
            ' appears several times here.
            Dim vm = From a In q Join c In dcx_pmv On a Equals c.PracPomer.Parametre.HS
                     Where (c.Mesiac = Mesiac AndAlso c.Rok = Rok)
                     Select tHS = a


            ' Distinct removes the repeats from the join before the texts are sorted
            ' alphabetically.
            Dim Hodnoty = (From x In vm Select x.CisloNazov2).Distinct.ToList.OrderBy(Function(b) b).Select(Function(b) b)

            For Each obj In Hodnoty
                CheckedComboBoxEditStredisko.Properties.Items.Add(obj)
            Next
            ' When no tHS matches the period, a single empty item is added, so the checked combo
            ' is never left without items.
            If CheckedComboBoxEditStredisko.Properties.Items.Count = 0 Then
                CheckedComboBoxEditStredisko.Properties.Items.Add(String.Empty)
            End If

        End If

    End Sub

#End Region

    ''' <summary>
    ''' Returns True for each handled parent index. Any other value, or a failed base check, leaves
    ''' the function without a return value, so the Boolean default False is returned.
    ''' </summary>
    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean

        If MyBase.Tlac(odkial, cotlacim) = False Then Exit Function

        ' Runs once per print, before the report parameters and the main collection for any branch
        ' are prepared.
        lInitPAM.ZmazTlacakPam(Uow.AplikaciaData)

        MyBase.PripravParametreReportu(odkial, cotlacim)

        Select Case oTlacakTree.ParentIndex
            Case 52
                PripravMainKolekciuPodlaTypu(odkial, GetType(tPamVykazKurzArbeit))
                PripravReport("RPT_PAM_PrilohaKurzArbeit", oTlacakTree.NodeNazov)
                ' The CSV attachments use the MainCollection built two lines above only to decide
                ' whether anything matched. The files themselves are filled by separate queries.
                VytvorCSVPrilohuZiadostiKurzArbeit()
                Return True
            Case 53
                TypTlacenia = eTypTlaceniaTlacak.Vybrane

                ' tempDirectory is set before the own-organization check, so it is updated even
                ' when that check ends the print.
                tempDirectory = Uow.AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.Temp, EnumDefDir.ZiadostMzdovePrispevky)

                Dim vo = CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global?.VlastnaOrganizacia
                ' Without a global setting or an own organization, the function exits and returns
                ' False with nothing exported.
                If vo Is Nothing Then Exit Function

                If MyBase.Tlac(odkial, cotlacim) Then
                    If PripravMainKolekciuPodlaTypu(odkial, GetType(tPamVykazKurzArbeit)) Then

                        If MainCollection.Count > 0 Then
                            ' The period is padded to two digits, so period 3 gives a name ending
                            ' in "_03.xml".
                            Dim File As String = "ZiadostFinPodpory" & "_" & Uow.AplikaciaData.ROT.AppRok.Rok & "_" & Uow.AplikaciaData.ROT.Obdobie.ToString.PadLeft(2, "0") & ".xml"

                            TlacPolozkuXMLText("ZiadostFinPodpory_XML", File, True, oTlacakTree.Index)
                        End If
                    End If
                End If
                Return True
            Case 54
                PripravMainKolekciuPodlaTypu(odkial, GetType(tPamVykazKurzArbeit))
                PripravReport("RPT_PAM_PrehladSkratenejPrace", oTlacakTree.NodeNazov)
                Return True
            Case 2530
                ' When neither check box is on, the option is forced to 1. Otherwise it is taken
                ' from the radio group's EditValue, while the branch below uses SelectedIndex.
                If BCheckEditTlacNaZiadost.Checked = False And BCheckEditPrvaPomocPlus.Checked = False Then
                    VyberRadioGroupOpatrenieVlady = 1

                Else
                    VyberRadioGroupOpatrenieVlady = CInt(BRadioGroupOpatrenieVlady.EditValue)
                End If

                PripravMainKolekciuPodlaTypu(odkial, GetType(tTlacakPam))

                If BCheckEditTlacNaZiadost.Checked = False Then
                    If BCheckEditPrvaPomocPlus.Checked = True Then
                        ' ObdobieRokMesiac is compared as one number. For example, 202107 exceeds
                        ' 202106 and selects the "202107" report, while 202106 falls back to the
                        ' older one.
                        If ObdobieRokMesiac > 202106 Then
                            PripravReport("RPT_NahrZaVykazPrekazkyPlus202107", oTlacakTree.NodeNazov)
                        Else
                            PripravReport("RPT_NahrZaVykazPrekazkyPlus", oTlacakTree.NodeNazov)
                        End If
                    Else
                        PripravReport("RPT_NahradaZaVykazanePrekazky", oTlacakTree.NodeNazov)
                    End If

                Else
                    ' Selected indexes 1, 2 and 3 map to the variants "1", "3A" and "3B". Index 0
                    ' or no selection falls to the warning. The check box decides between a CSV
                    ' attachment and an Excel workbook.
                    Select Case BRadioGroupOpatrenieVlady.SelectedIndex
                        Case 1
                            If BCheckEditPrvaPomocPlus.Checked Then
                                VytvorCSVPrilohuZiadosti("1")
                            Else
                                ' This boundary is inclusive, unlike the one above it, so 202004
                                ' already uses the "april" workbook.
                                If ObdobieRokMesiac >= 202004 Then
                                    NaplnXLSZositZiadosti("Vykaz_opatrenie_1_april")

                                Else
                                    NaplnXLSZositZiadosti("Vykaz_opatrenie_1")
                                End If

                            End If

                        Case 2
                            If BCheckEditPrvaPomocPlus.Checked Then
                                VytvorCSVPrilohuZiadosti("3A")
                            Else
                                If ObdobieRokMesiac >= 202004 Then
                                    NaplnXLSZositZiadosti("Vykaz_opatrenie_3A_april")

                                Else
                                    NaplnXLSZositZiadosti("Vykaz_opatrenie_3A")
                                End If

                            End If

                        Case 3
                            If BCheckEditPrvaPomocPlus.Checked Then
                                VytvorCSVPrilohuZiadosti("3B")
                            Else

                                If ObdobieRokMesiac >= 202004 Then
                                    NaplnXLSZositZiadosti("Vykaz_opatrenie_3B_04")

                                Else
                                    NaplnXLSZositZiadosti("Vykaz_opatrenie_3B")
                                End If

                            End If

                        Case Else
                            Info.Vystraha("Vyberte si opatrenie vlády!")

                    End Select

                End If

                Return True
            Case 2540
                PripravMainKolekciuPodlaTypu(odkial, GetType(tPamFinPrispevokStrava))

                ' Parameter1 goes into the report parameters prepared at the start of Tlac. It is
                ' "0" when the current-month box is checked and empty otherwise. The 2542 branch
                ' does the same and differs only in its report name.
                If BCheckEditAktualnyMesiac.Checked Then
                    parentTlacakParam.objtParametreReport.Parameter1 = "0"
                Else
                    parentTlacakParam.objtParametreReport.Parameter1 = String.Empty
                End If

                PripravReport("RPT_PAM_FinPrispevokStrava", oTlacakTree.NodeNazov)
                Return True

            Case 2542
                PripravMainKolekciuPodlaTypu(odkial, GetType(tPamFinPrispevokStrava))

                If BCheckEditAktualnyMesiac.Checked Then
                    parentTlacakParam.objtParametreReport.Parameter1 = "0"
                Else
                    parentTlacakParam.objtParametreReport.Parameter1 = String.Empty
                End If

                PripravReport("RPT_PAM_GastroKarta", oTlacakTree.NodeNazov)
                Return True

        End Select

    End Function


    ''' <summary>
    ''' Writes one CSV line per tPrevadzka of the own organization from its postal address. The
    ''' seventh field is always 0.
    ''' </summary>
    Private Sub VytvorCSVPrilohuZiadostiKurzArbeitPrevadzky()

        Dim prevadzky As XPCollection(Of tPrevadzka) = New XPCollection(Of tPrevadzka)(Uow, CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tZamestnanec.Organizacia)), Uow.VlastnaOrganizacia.Oid))

        ' With no tPrevadzka found, no file is written.
        If prevadzky.Count = 0 Then Exit Sub

        Dim CsvFile As String
        Dim Riadok = String.Empty

        CsvFile = String.Format("PrílohaPodpory_Prevadzky_{2}_{0}_{1}.csv", Mesiac, Rok, Uow.VlastnaOrganizacia.ICO)
        Dim cestaTemp As String

        For Each prev As tPrevadzka In prevadzky
            ' A tPrevadzka without a postal address adds no line.
            If prev.PostovaAdresa Is Nothing = False Then
                Riadok += String.Format("{0};{1};{2};{3};{4};{5};{6}", prev.PostovaAdresa.Okres, prev.PostovaAdresa.Mesto, prev.PostovaAdresa.Ulica, prev.PostovaAdresa.Orientacne, prev.PostovaAdresa.Supisne, prev.PostovaAdresa.PSC, 0)
                Riadok += vbCrLf
            End If

        Next

        ' An empty target folder falls back to the current user's directory under the
        ' application's temp path. Otherwise the typed folder is used as it stands.
        If String.IsNullOrEmpty(BButtonEditCielovyPriecinok.EditValue.ToString) Then
            tempUserDirectory = CType(Me.oAplikaciaWin, AplikaciaWin).AplikaciaData.Cesty.UsersDir((Uow.AplikaciaData.Cesty.Temp), False, CType(Me.oAplikaciaWin, AplikaciaWin).AplikaciaData.AktualnyUzivatel.LoginMeno, "", False)
        Else
            tempUserDirectory = BButtonEditCielovyPriecinok.EditValue.ToString
        End If

        cestaTemp = Path.Combine(tempUserDirectory, CsvFile)

        Try
            ' The file is overwritten, not appended, and written in the windows-1250 encoding.
            My.Computer.FileSystem.WriteAllText(cestaTemp, Riadok, False, Encoding.GetEncoding("windows-1250"))

            Dim fi As FileInfo = Nothing

            fi = New FileInfo(cestaTemp)

            If fi IsNot Nothing Then
                OtvorVygenerovanySuborNotepad(fi.FullName)

            End If
        Catch ex As Exception
            ' Any failure while writing or opening the file ends up here and shows a warning
            ' instead of raising.
            Info.Vystraha("Chyba pri uložení údajov do zadaného priečinka!", "Skontrolujte nastavenie a voľbu opakujte")
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Writes CSV attachment files through VytvorCSVsuborVykazu: one file per tPrevadzka of the own
    ''' organization, plus one for computations without a tPrevadzka.
    ''' </summary>
    Private Sub VytvorCSVPrilohuZiadostiKurzArbeit()

        Dim filter As CriteriaOperator

        ' MainCollection comes from PripravMainKolekciuPodlaTypu in Tlac. If it is empty, no file
        ' is written at all.
        If MainCollection Is Nothing OrElse MainCollection.Count = 0 Then
            Info.Oznam("Zadaným podmienkam nevyhovuje žiaden záznam!")
            Exit Sub
        End If

        ' The queries run in their own unit of work, which is disposed at End Using, separate from
        ' the dialog's Uow.
        Using novyUow As New UnitOfWorkEcoSun(AplikaciaData)

            Dim prevadzky As XPCollectionSun = New XPCollectionSun(novyUow, GetType(tPrevadzka), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tZamestnanec.Organizacia)), novyUow.VlastnaOrganizacia.Oid))

            Dim CsvFile As String
            Dim Riadok As String = String.Empty
            If prevadzky.Count > 0 Then
                For Each prev As tPrevadzka In prevadzky

                    filter = Nothing
                    Riadok = String.Empty
                    ' The file name carries Mesiac, Rok, the ICO and the tPrevadzka name, so each
                    ' tPrevadzka gets its own file.
                    CsvFile = String.Format("PrílohaPodpory{2}_{0}_{1}_{3}.csv", Mesiac, Rok, novyUow.VlastnaOrganizacia.ICO, prev.Nazov)

                    filter = CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", NameOf(tPamMzdyVypocet.Mesiac), NameOf(tPamMzdyVypocet.Rok)), Mesiac, Rok)
                    ' Computations of the period are limited to those whose
                    ' PracPomer.Parametre.HS.Prevadzka is this tPrevadzka.
                    filter = GroupOperator.Combine(GroupOperatorType.And, filter, CriteriaOperator.Parse(String.Format("{0}.{1}.{2}.{3}=?", NameOf(tPamMzdyVypocet.PracPomer), NameOf(tPamPracovnyPomer.Parametre), NameOf(tPamPracovnyPomerParametre.HS), NameOf(tHS.Prevadzka)), prev.Oid))

                    VytvorCSVsuborVykazu(Riadok, CsvFile, filter)
                Next
            End If

            filter = Nothing
            Riadok = String.Empty
            filter = CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", NameOf(tPamMzdyVypocet.Mesiac), NameOf(tPamMzdyVypocet.Rok)), Mesiac, Rok)
            ' The last file collects computations of the period whose tHS has no Prevadzka. It is
            ' written even when the loop above ran zero times.
            filter = GroupOperator.Combine(GroupOperatorType.And, filter, CriteriaOperator.Parse(String.Format("Isnull({0}.{1}.{2}.{3})", NameOf(tPamMzdyVypocet.PracPomer), NameOf(tPamPracovnyPomer.Parametre), NameOf(tPamPracovnyPomerParametre.HS), NameOf(tHS.Prevadzka))))
            CsvFile = String.Format("PrílohaPodpory{2}_{0}_{1}.csv", Mesiac, Rok, novyUow.VlastnaOrganizacia.ICO)

            VytvorCSVsuborVykazu(Riadok, CsvFile, filter)
        End Using


    End Sub

End Class
End Namespace
