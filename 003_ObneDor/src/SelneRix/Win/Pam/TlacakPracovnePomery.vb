' Builds the payroll print dialog for employment relationships. PoShowGroup runs once: it opens a
' unit of work, fills the employee picker for the current tree node and then calls
' BindovanieObjektov, which fills the cost-center picker and shows only the options that node
' uses. Tlac turns the checked employees into SelectedCollection and branches on the parent node
' index. The branches produce per-employee reports, filled PDF forms, password-protected payslips
' or a questionnaire spreadsheet. Before each PripravReport or form export call, a branch sets
' MainCollection, TypCollection and the report parameters. Mail goes through MailyEcoSun, with its
' shared preview flag raised only around each send.
Imports System.Drawing

Imports DevExpress.XtraBars
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports Utils = DevExpress.XtraLayout.Utils

Imports ObneDor.Fw
Imports ecoData = ObneDor.EcoSun.Data
Imports pamData = ObneDor.EcoSun.Data
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Win.Pu
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Namespace SelneRix.Win.Pam
''' <summary>
''' Dialog state is kept in instance fields that PoShowGroup, BindovanieObjektov, Tlac and the send
''' helpers all read and overwrite in turn.
''' </summary>
Public Class TlacakPracovnePomery
    Inherits TlacakSelneRix
    ''' <summary>
    ''' Application data taken from oAplikaciaWin at construction; its period (ROT.Obdobie) and year
    ''' (ROT.AppRok.Rok) drive every month and year filter in this class.
    ''' </summary>
    Dim AplikaciaData As Fw.Data.AplikaciaData
    ''' <summary>
    ''' Checked employment relationships, built at the start of Tlac; TlacPolozkuZKolekciePoloziek
    ''' also reads it, so it must be set before any form export.
    ''' </summary>
    Private SelectedCollection As XPCollectionSunDisplay
    ''' <summary>
    ''' Query over payroll results, created on Me.Uow in BindovanieObjektov, so it is Nothing until
    ''' that method has run.
    ''' </summary>
    Dim dcx_pmv As XPQuery(Of pamData.tPamMzdyVypocet) = Nothing

    Public Delegate Sub InvokeDelegate()

    ''' <summary>
    ''' Parameterless constructor; it reads oAplikaciaWin before InitializeComponent builds the
    ''' controls.
    ''' </summary>
    Public Sub New()
        AplikaciaData = oAplikaciaWin.AplikaciaData
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runtime constructor; oAplikaciaWin is read only after MyBase.New has received the
    ''' parameters, the tree item and the application.
    ''' </summary>
    Public Sub New(ByVal lParamParSelneRix As TlacakParametreSelneRix, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem,
                   ByVal lAplikaciaWinSelneRix As AplikaciaWinSelneRix)
        MyBase.New(lParamParSelneRix, lstruTlacakTree, lAplikaciaWinSelneRix)

        Me.AplikaciaData = Me.oAplikaciaWin.AplikaciaData

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        TypTlacenia = eTypTlaceniaTlacak.PraceVPc
        ' Exporter shared by ZobrazitDokumentPDF and TlacPolozkuZKolekciePoloziek; it has to exist
        ' before Tlac runs any form branch.
        Me.lExportPDF = New ExportToFDFPam
    End Sub

    ''' <summary>
    ''' Called last from PoShowGroup, after Me.Uow exists. It loads the cost-center names and
    ''' decides which option rows the current tree node shows.
    ''' </summary>
    Private Sub BindovanieObjektov()
        Dim dcx_pp As New XPQuery(Of ecoData.tHS)(Me.Uow)
        dcx_pmv = New XPQuery(Of pamData.tPamMzdyVypocet)(Me.Uow)

        ' Year and period are read once here; the join below compares each payroll row against
        ' them.
        Dim lRok As Integer = Me.AplikaciaData.ROT.AppRok.Rok
        Dim lObdobie As Integer = Me.AplikaciaData.ROT.Obdobie

        ' PoShowGroup has just made this row visible only for node index 118, so cost-center names
        ' are loaded only for that node. For other nodes the picker stays empty even though the
        ' baseline below shows it.
        If LayoutStredisko.Visibility = Utils.LayoutVisibility.Always Then
            ' Joins cost centers to payroll results of the current month and year. Only centers
            ' that have payroll in that period are listed, and each name appears once.
            Dim clsHs = From a In dcx_pp Join c In dcx_pmv On a Equals c.PracPomer.Parametre.HS
                        Where (c.Mesiac = lObdobie) AndAlso (c.Rok = lRok) Select a.Nazov Distinct
            Dim clsHsNazov As List(Of String) = clsHs.ToList
            ' After ToList the names are sorted alphabetically on the client before being added.
            For Each itmHS In (From a In clsHsNazov Order By a).Select(Function(a) a)
                Me.CheckedComboBoxEditStredisko.Properties.Items.Add(itmHS)
            Next
            ' When no center matches, one empty entry is added, so the picker is never left
            ' without items.
            If Me.CheckedComboBoxEditStredisko.Properties.Items.Count = 0 Then Me.CheckedComboBoxEditStredisko.Properties.Items.Add(String.Empty)
        End If

        ' Baseline: the employee and cost-center pickers are shown and every other option row and
        ' spacer is hidden. The Select Case below then turns on what each node needs.
        Me.lciPracovnyPomer.Visibility = Utils.LayoutVisibility.Always

        Me.LayoutStredisko.Visibility = Utils.LayoutVisibility.Always

        Me.lciTlacAjRozpisDane.Visibility = Utils.LayoutVisibility.Never

        Me.lciOdoslatElektronicky.Visibility = Utils.LayoutVisibility.Never

        Me.lciPripojitPrilohu.Visibility = Utils.LayoutVisibility.Never

        Me.lciTypPasky.Visibility = Utils.LayoutVisibility.Never

        Me.lciEmail.Visibility = Utils.LayoutVisibility.Never

        Me.lciHeslo.Visibility = Utils.LayoutVisibility.Never

        Me.lciTlacDetiNavyhlasenie.Visibility = Utils.LayoutVisibility.Never
        Me.esiTlacDetiNavyhlasenie.Visibility = Utils.LayoutVisibility.Never

        Me.layEmptyDoPrilohy.Visibility = Utils.LayoutVisibility.Never
        Me.layEmptyEmailom.Visibility = Utils.LayoutVisibility.Never
        Me.layEmptyPoSadzbach.Visibility = Utils.LayoutVisibility.Never
        Me.layEmptyTypPasky.Visibility = Utils.LayoutVisibility.Never

        ' Node 118 gets the tax breakdown and slip-type options, and 34 gets the send-by-mail and
        ' attach options. Node 440 hides both pickers and shows the e-mail address and password
        ' fields instead, and 201 shows the children option.
        Select Case oTlacakTree.Index
            'case zoznam lohnsteuer
            Case 118

                Me.lciTlacAjRozpisDane.Visibility = Utils.LayoutVisibility.Always
                Me.layEmptyPoSadzbach.Visibility = Utils.LayoutVisibility.Always
                Me.lciTypPasky.Visibility = Utils.LayoutVisibility.Always
                'Case Pisomna informacia k PP hromadne
            Case 34
                Me.lciOdoslatElektronicky.Visibility = Utils.LayoutVisibility.Always
                Me.lciPripojitPrilohu.Visibility = Utils.LayoutVisibility.Always
                Me.layEmptyEmailom.Visibility = Utils.LayoutVisibility.Always
                Me.layEmptyDoPrilohy.Visibility = Utils.LayoutVisibility.Always

            Case 440
                Me.lciPracovnyPomer.Visibility = Utils.LayoutVisibility.Never
                Me.LayoutStredisko.Visibility = Utils.LayoutVisibility.Never
                Me.lciOdoslatElektronicky.Visibility = Utils.LayoutVisibility.Always
                Me.lciEmail.Visibility = Utils.LayoutVisibility.Always
                Me.lciHeslo.Visibility = Utils.LayoutVisibility.Always
                Me.layEmptyEmailom.Visibility = Utils.LayoutVisibility.Never
            Case 201
                Me.lciTlacDetiNavyhlasenie.Visibility = Utils.LayoutVisibility.Always
                Me.esiTlacDetiNavyhlasenie.Visibility = Utils.LayoutVisibility.Always
        End Select
    End Sub

#Region "Tlac"
    ''' <summary>
    ''' The checked-employee work starts only when the base print returns True. Each branch below
    ''' runs for the parent node of the selected tree item.
    ''' </summary>
    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        ' The temp directory is assigned ahead of the base call.
        tempDirectory = AplikaciaData.Cesty.DefaultDir(Fw.Base.Cesty.eTypDefault.Temp, EnumDefDir.angAdrPraRef)
        Dim lVratilo As Boolean = MyBase.Tlac(odkial, cotlacim)
        If lVratilo Then

            ' Collection of the relationships checked in the employee picker; a missing or empty
            ' result ends in the warning at the bottom.
            SelectedCollection = TlacakObjektPam.PripravKolekciuOznacenychZaznamov(Uow, BCheckedComboBoxEditPracovnyPomer, oTlacakParametreSelneRix, oTlacakTree)
            If SelectedCollection IsNot Nothing AndAlso SelectedCollection.Count > 0 Then
                ' Branches on the tree item's ParentIndex, whereas PoShowGroup and
                ' BindovanieObjektov branch on the item's own Index.
                Select Case Me.oTlacakTree.ParentIndex
                    'Pisomna informacia k PP hromadne
                    Case 34

                        ' Per-user output folder for the written information. Diacritics are
                        ' removed from the path and the folder is created if it is absent.
                        Me.tempUserDirectory = Me.oAplikaciaWin.AplikaciaData.Cesty.UsersDir("PisomnaInformaciaPracZmluva", False, Me.oAplikaciaWin.AplikaciaData.AktualnyUzivatel.LoginMeno, "", False)
                        Me.tempUserDirectory = Retazce.OdstranDiakritiku(Me.tempUserDirectory)
                        Call Subory.AdresarKontrolaVytvor(Me.tempUserDirectory, True)
                        Dim lCriteria As CriteriaOperator = Nothing
                        Dim lcritParam As CriteriaOperator = TlacakObjektPam.DajCriteriaPreStredisko(CheckedComboBoxEditStredisko, String.Format("{0}.{1}.{2}", "Parametre", "HS", "Nazov"))
                        If lcritParam IsNot Nothing Then
                            lCriteria = GroupOperator.Combine(GroupOperatorType.And, lCriteria, lcritParam)
                        End If

                        Me.TypCollection = GetType(tPamPracovnyPomer)

                        Me.TypTlacenia = eTypTlaceniaTlacak.PisomnaInformaciaPracPomer
                        ' One report run per relationship whose TlacitPisomneInfo flag is set; all
                        ' others are skipped.
                        For Each itmPracPomer As tPamPracovnyPomer In SelectedCollection
                            If Not itmPracPomer.TlacitPisomneInfo Then Continue For
                            ' MainCollection is narrowed by Oid to this single relationship, so
                            ' the report renders only it.
                            Me.MainCollection = New XPCollectionSunDisplay(Uow, SelectedCollection, CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), itmPracPomer.Oid))
                            ' The file name joins prefix, surname, first name and number with
                            ' underscores before KorektnyNazovSuboru cleans it. For example,
                            ' surname X, name Y and number 12 give PisomnaInformacia_X_Y_12. The
                            ' _hsl name is kept for the password-protected copy.
                            Dim lmenoSuboru As String = "PisomnaInformacia_" & CType(itmPracPomer.Zamestnanec, tOsoba).Priezvisko & "_" & CType(itmPracPomer.Zamestnanec, tOsoba).Meno & "_" & CType(itmPracPomer.Cislo, Int32).ToString
                            lmenoSuboru = Retazce.KorektnyNazovSuboru(lmenoSuboru)

                            Dim lcestaSubor As String = Me.tempUserDirectory & lmenoSuboru & ".pdf"
                            Dim lcestaSuborHeslo As String = Me.tempUserDirectory & lmenoSuboru & "_hsl" & ".pdf"

                            ' Renders the unprotected PDF to lcestaSubor, and opens it in the
                            ' shell's default viewer if the file was written.
                            Me.PripravReport("RPT_PisomnaInformaciaPracPomeru", Me.oTlacakTree.NodeNazov, lcestaSubor, Nothing, Nothing, Nothing, False)
                            If My.Computer.FileSystem.FileExists(lcestaSubor) Then
                                Dim MyProcess As New System.Diagnostics.Process
                                MyProcess.StartInfo.UseShellExecute = True
                                MyProcess.StartInfo.FileName = lcestaSubor
                                MyProcess.Start()
                            End If

                            ' Mail is sent only when the option is checked and the employee has
                            ' both a mail number and an electronic password. The ?. chain makes a
                            ' missing employee or mail count as empty.
                            If Me.BCheckEditOdoslatElektronicky.Checked AndAlso Not String.IsNullOrEmpty(itmPracPomer?.Zamestnanec?.MailZamestnanca?.Cislo) AndAlso
                                Not String.IsNullOrEmpty(itmPracPomer?.Zamestnanec?.HesloElektronicky) Then
                                Call SpracujSuborInformacie(itmPracPomer, lcestaSuborHeslo, lcestaSubor, CType(AplikaciaData, ecoData.AplikaciaDataEcosun))
                            End If
                        Next

                    Case 35
                        ' Uses the same folder setup as node 34, but it has no TlacitPisomneInfo
                        ' filter and sends no mail.
                        Me.tempUserDirectory = Me.oAplikaciaWin.AplikaciaData.Cesty.UsersDir("PisomnaInformaciaPracZmluva", False, Me.oAplikaciaWin.AplikaciaData.AktualnyUzivatel.LoginMeno, "", False)
                        Me.tempUserDirectory = Retazce.OdstranDiakritiku(Me.tempUserDirectory)
                        Call Subory.AdresarKontrolaVytvor(Me.tempUserDirectory, True)

                        Dim lCriteria As CriteriaOperator = Nothing
                        Dim lcritParam As CriteriaOperator = TlacakObjektPam.DajCriteriaPreStredisko(CheckedComboBoxEditStredisko, _
                                                                                         String.Format("{0}.{1}.{2}", "Parametre", "HS", "Nazov"))
                        If lcritParam IsNot Nothing Then lCriteria = GroupOperator.Combine(GroupOperatorType.And, lCriteria, lcritParam)

                        Me.TypCollection = GetType(tPamPracovnyPomer)

                        Me.TypTlacenia = eTypTlaceniaTlacak.PisomnaInformaciaPracPomer
                        For Each itmPP As tPamPracovnyPomer In SelectedCollection
                            ' Narrowed to one relationship per pass, so each consent form is a
                            ' separate report run.
                            Me.MainCollection = New XPCollectionSunDisplay(Uow, SelectedCollection, CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), itmPP.Oid))
                            Dim lmenoSuboru As String = "SuhlasZaslatPaskuEmail_" & CType(itmPP.Zamestnanec, tOsoba).Priezvisko & "_" & CType(itmPP.Zamestnanec, tOsoba).Meno & "_" & CType(itmPP.Cislo, Int32).ToString
                            lmenoSuboru = Retazce.KorektnyNazovSuboru(lmenoSuboru)
                            Dim lcestaSubor As String = Me.tempUserDirectory & lmenoSuboru & ".pdf"
                            Dim lcestaSuborHeslo As String = Me.tempUserDirectory & lmenoSuboru & "_hsl" & ".pdf"
                            Me.PripravReport("RPT_SuhlasZaslatPaskuEmail", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                        Next

                    Case 118
                        Me.tempUserDirectory = Me.oAplikaciaWin.AplikaciaData.Cesty.UsersDir("VyplatnePasky",
                                                                False, Me.oAplikaciaWin.AplikaciaData.AktualnyUzivatel.LoginMeno, "", False)
                        Me.tempUserDirectory = Retazce.OdstranDiakritiku(Me.tempUserDirectory)
                        Call Subory.AdresarKontrolaVytvor(Me.tempUserDirectory, True)
                        ' Payroll rows are limited to the current period and year, and to the
                        ' picked cost-center names when the picker gives a criterion. Paths start
                        ' from PracPomer because the filter is applied to each relationship's
                        ' MzdyVypocet.
                        Dim rozsah As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", "Mesiac", "Rok"), Me.AplikaciaData.ROT.Obdobie, Me.AplikaciaData.ROT.AppRok.Rok.ToInteger)
                        Dim lobdParams As CriteriaOperator = TlacakObjektPam.DajCriteriaPreStredisko(CheckedComboBoxEditStredisko, _
                                                                                         String.Format("{0}.{1}.{2}.{3}", "PracPomer", "Parametre", "HS", "Nazov"))
                        If lobdParams IsNot Nothing Then rozsah = GroupOperator.Combine(GroupOperatorType.And, rozsah, lobdParams)

                        ' Skips a relationship whose employee has no MailZamestnanca number, no
                        ' electronic password, or a Vypocitane flag that is not True.
                        For Each pp As tPamPracovnyPomer In SelectedCollection
                            If String.IsNullOrEmpty(pp?.Zamestnanec?.MailZamestnanca?.Cislo) Then Continue For
                            If String.IsNullOrEmpty(pp?.Zamestnanec?.HesloElektronicky) Then Continue For
                            If IsDBNull(pp?.Zamestnanec?.Vypocitane) OrElse pp?.Zamestnanec?.Vypocitane = False Then
                                Continue For
                            End If
                            ' FilterCriteria on the relationship's payroll collection leaves only
                            ' this period's rows; a slip is sent only when at least one row
                            ' remains.
                            pp.MzdyVypocet.FilterCriteria = rozsah
                            If pp.MzdyVypocet.Count > 0 Then
                                ' The name is an underscore, year, unpadded period, then number,
                                ' surname and first name, each after an underscore. Diacritics are
                                ' stripped from that part, Listina and .pdf are added, and
                                ' KorektnyNazovSuboru cleans the whole name. For example, period
                                ' 3, number 12, surname X and name Y give
                                ' Listina_<year>3_12_X_Y.pdf.
                                Dim lmenoSuboru As String = "_" & AplikaciaData.ROT.AppRok.Rok & AplikaciaData.ROT.Obdobie.ToString &
                                                        "_" & pp.Cislo.ToString & "_" & CType(pp.Zamestnanec, tOsoba).Priezvisko & "_" & CType(pp.Zamestnanec, tOsoba).Meno
                                lmenoSuboru = "Listina" & Retazce.OdstranDiakritiku(lmenoSuboru) & ".pdf"
                                lmenoSuboru = Retazce.KorektnyNazovSuboru(lmenoSuboru)
                                ' Each slip is written as a PDF protected with the employee's
                                ' electronic password and mailed to the employee's MailZamestnanca
                                ' address.
                                Call Me.PoslatVyplatnePasky(odkial, pp, IO.Path.Combine(Me.tempUserDirectory, lmenoSuboru), pp?.Zamestnanec?.MailZamestnanca?.Cislo, pp?.Zamestnanec?.HesloElektronicky)
                            End If
                        Next

                    Case 201
                        ' Picks the form edition from the application year. The Case Is tests run
                        ' top-down, so the first threshold the year meets or exceeds wins, and a
                        ' year below all of them falls to the oldest form.
                        Dim lRokOOP As String = String.Empty
                        Select Case CInt(AplikaciaData.ROT.AppRok.Rok)
                            Case Is >= 2025
                                lRokOOP = "2025"
                            Case Is >= 2020
                                lRokOOP = "2020"
                            Case Is >= 2018
                                lRokOOP = "2018"
                            Case Is >= 2016
                                lRokOOP = "2016"
                            Case Else
                                lRokOOP = "2014"
                        End Select
                        ' Every relationship shares the same PDF form but gets its own FDF data
                        ' file, suffixed with _surname_number (for example _X_12). The True
                        ' argument shows each result after creation.
                        For Each pp As tPamPracovnyPomer In SelectedCollection
                            Dim lSuffix As String = "_" & pp.Zamestnanec.Priezvisko & "_" & pp.Cislo.ToString()
                            TlacPolozkuZKolekciePoloziek(pp, "VyhlasenieNaUplatnenieNC", "VyhlasenieNaUplatnenieNezdanitelnejCasti" & lRokOOP & ".pdf", "VyhlasenieNaUplatnenieNezdanitelnejCasti" & lRokOOP & "_data.fdf", "VyhlasenieNaUplatnenieNezdanitelnejCasti" & lRokOOP & ".pdf", "VyhlasenieNaUplatnenieNezdanitelnejCasti" & lRokOOP & "_data" & lSuffix & ".fdf", True, 201, odkial)
                        Next
                        Info.Oznam("Boli vytvorené PDF súbory v adresári '" & tempUserDirectory &
                                   "' a pridané do záložky 'Prílohy'.")
                    Case 202
                        For Each pp As tPamPracovnyPomer In SelectedCollection
                            Dim lSuffix As String = "_" & pp.Zamestnanec.Priezvisko & "_" & pp.Cislo.ToString()

                            ' AndAlso binds tighter than OrElse, so each test reads: today past
                            ' the cutoff, or OznUplatnenieOOP present and not Nothing. A record
                            ' that passes the field test always takes the first branch, so the
                            ' middle branch is reached only through its date test.
                            If Now.Date > #2023-12-31# OrElse Not IsDBNull(pp.OznUplatnenieOOP) AndAlso pp.OznUplatnenieOOP <> Nothing Then
                                TlacPolozkuZKolekciePoloziek(pp, "CestneVyhlasenieStudenta", "VyhlasenieStudentOOP2024.pdf", "VyhlasenieStudentOOP2024_data.fdf", "VyhlasenieStudentOOP2024.pdf", "VyhlasenieStudentOOP2024_data" & lSuffix & ".fdf", True, 202, odkial)
                            ElseIf Now.Date > #2022-12-13# OrElse Not IsDBNull(pp.OznUplatnenieOOP) AndAlso pp.OznUplatnenieOOP <> Nothing Then
                                TlacPolozkuZKolekciePoloziek(pp, "CestneVyhlasenieStudenta", "VyhlasenieStudentOOP2023.pdf", "VyhlasenieStudentOOP2023_data.fdf", "VyhlasenieStudentOOP2023.pdf", "VyhlasenieStudentOOP2023_data" & lSuffix & ".fdf", True, 202, odkial)
                            Else

                                ' Reached only when neither date cutoff has passed and
                                ' OznUplatnenieOOP is empty.
                                TlacPolozkuZKolekciePoloziek(pp, "CestneVyhlasenieStudenta", "OznamenieStudent3.pdf", "OznamenieStudent3_data.fdf", "OznamenieStudent3.pdf", "OznamenieStudent3_data" & lSuffix & ".fdf", True, 202, odkial)
                            End If
                        Next
                        Info.Oznam("Boli vytvorené PDF súbory v adresári '" & tempUserDirectory &
                                   "' a pridané do záložky 'Prílohy'.")
                    Case 203
                        For Each pp As tPamPracovnyPomer In SelectedCollection
                            Dim lSuffix As String = "_" & pp.Zamestnanec.Priezvisko & "_" & pp.Cislo.ToString()
                            ' Exported with display off; ZobrazitDokumentPDF then merges the form
                            ' with this relationship's FDF file and opens the result.
                            TlacPolozkuZKolekciePoloziek(pp, "OznamenieOP_ZP", "OznamenieOP_ZP2015.pdf", "OznamenieOP_ZP2015_data.fdf", "OznamenieOP_ZP2015.pdf", "OznamenieOP_ZP2015_data" & lSuffix & ".fdf", False, 203, odkial)
                            Call ZobrazitDokumentPDF("OznamenieOP_ZP2015.pdf", "OznamenieOP_ZP2015_data" & lSuffix & ".fdf", tempUserDirectory)
                        Next
                        Info.Oznam("Boli vytvorené PDF súbory v adresári '" & tempUserDirectory &
                                   "' a pridané do záložky 'Prílohy'.")

                    Case 204
                        For Each pp As tPamPracovnyPomer In SelectedCollection
                            Dim lSuffix As String = "_" & pp.Zamestnanec.Priezvisko & "_" & pp.Cislo.ToString()

                            ' Same edition choice as node 202, applied to the pensioner
                            ' declaration forms.
                            If Now.Date > #2023-12-31# OrElse Not IsDBNull(pp.OznUplatnenieOOP) AndAlso pp.OznUplatnenieOOP <> Nothing Then
                                TlacPolozkuZKolekciePoloziek(pp, "VyhlasenieDochodca", "VyhlasenieDochodcaOOP2024.pdf", "VyhlasenieDochodcaOOP2024_data.fdf", "VyhlasenieDochodcaOOP2024.pdf", "VyhlasenieDochodcaOOP2024_data" & lSuffix & ".fdf", True, 204, odkial)
                            ElseIf Now.Date > #2022-12-13# OrElse Not IsDBNull(pp.OznUplatnenieOOP) AndAlso pp.OznUplatnenieOOP <> Nothing Then
                                TlacPolozkuZKolekciePoloziek(pp, "VyhlasenieDochodca", "VyhlasenieDochodcaOOP2023.pdf", "VyhlasenieDochodcaOOP2023_data.fdf", "VyhlasenieDochodcaOOP2023.pdf", "VyhlasenieDochodcaOOP2023_data" & lSuffix & ".fdf", True, 204, odkial)
                            Else

                                TlacPolozkuZKolekciePoloziek(pp, "VyhlasenieDochodca", "OznamenieDochodca2.pdf", "OznamenieDochodca2_data.fdf", "OznamenieDochodca2.pdf", "OznamenieDochodca2_data" & lSuffix & ".fdf", True, 204, odkial)
                            End If
                        Next
                        Info.Oznam("Boli vytvorené PDF súbory v adresári '" & tempUserDirectory &
                                   "' a pridané do záložky 'Prílohy'.")
                    Case 208
                        ' Unlike the per-employee nodes, all checked relationships go into a
                        ' single report. Its fixed title and description are written to the shared
                        ' report parameters first.
                        Me.TypTlacenia = eTypTlaceniaTlacak.PisomnaInformaciaPracPomer
                        If SelectedCollection IsNot Nothing AndAlso SelectedCollection.Count > 0 Then
                            Me.MainCollection = SelectedCollection
                            Me.TypTlacenia = eTypTlaceniaTlacak.PisomnaInformaciaPracPomer
                            Me.TypCollection = GetType(pamData.tPamPracovnyPomer)
                            'Nazov vystupu
                            Me.parentTlacakParam.objtParametreReport.NadpisHlavny = "Čestné vyhlásenie"
                            Me.parentTlacakParam.objtParametreReport.Popis = "o neuplatnení nároku na sumu DB na dieťa, ktoré dovŕšilo 6 rokov veku a nedovŕšilo 15 rokov"
                            Me.PripravReport("RPT_CestneVyhlasenieDeti6_15", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                        End If

                    Case 256
                        Dim lCriteria As CriteriaOperator = Nothing
                        Dim lcritParam As CriteriaOperator = TlacakObjektPam.DajCriteriaPreStredisko(CheckedComboBoxEditStredisko,
                                                                                               String.Format("{0}.{1}.{2}", "Parametre", "HS", "Nazov"))
                        If lcritParam IsNot Nothing Then lCriteria = GroupOperator.Combine(GroupOperatorType.And, lCriteria, lcritParam)

                        Me.TypCollection = GetType(tPamPracovnyPomer)

                        Me.TypTlacenia = eTypTlaceniaTlacak.PisomnaInformaciaPracPomer
                        ' Node 256 likewise prints every checked relationship in one report run.
                        Me.MainCollection = SelectedCollection
                        Me.PripravReport("RPT_OznamenieKPreddavku", Me.oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    Case 440
                        ' Looks for the questionnaire workbook in the default questionnaire
                        ' folder. If the file is absent, nothing happens and no message is shown.
                        Dim lsadrDefault As String = Me.Uow.AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.Dotazniky, EnumDefDir.angAdrPraRef)
                        If (System.IO.File.Exists(System.IO.Path.Combine(lsadrDefault, "OsobnyDotaznik.xlsx"))) Then
                            Dim fsh2 As System.IO.FileInfo = New System.IO.FileInfo(System.IO.Path.Combine(lsadrDefault, "OsobnyDotaznik.xlsx"))
                            ' The mail path needs values in both the address and the password
                            ' field; otherwise only a warning appears and nothing is sent.
                            If Me.BCheckEditOdoslatElektronicky.Checked Then
                                If (DataSpolFun.MaHodnotu(Me.BTextEditEmail.EditValue) AndAlso DataSpolFun.MaHodnotu(Me.BTextEditHeslo.EditValue)) Then
                                    Dim lcesta As String = fsh2.FullName
                                    Dim lspreadsheetControl1 As New DevExpress.XtraSpreadsheet.SpreadsheetControl()
                                    ' The workbook is loaded through an off-screen
                                    ' SpreadsheetControl and marked password-protected. It is
                                    ' saved encrypted with the entered password under the same
                                    ' file name in the application temp folder, so the template
                                    ' itself stays unencrypted.
                                    lspreadsheetControl1.LoadDocument(lcesta)

                                    Dim workbook As DevExpress.Spreadsheet.IWorkbook = lspreadsheetControl1.Document
                                    workbook.DocumentProperties.Security = DevExpress.Spreadsheet.DocumentSecurity.PasswordProtected
                                    'Nastavenie hesla pre otvorenie dokumentu
                                    workbook.SaveDocument(System.IO.Path.Combine(Me.Uow.AplikaciaData.Cesty.TempAplikacia, "OsobnyDotaznik.xlsx"), New DevExpress.Spreadsheet.EncryptionSettings(Me.BTextEditHeslo.EditValue.ToString))
                                    'Zruseni spreadsheetu
                                    workbook.Dispose()
                                    lspreadsheetControl1.Dispose()

                                    fsh2 = Nothing

                                    ' Body lines end with CR LF. The signature is the current
                                    ' user's full name, or the own organisation's name when that
                                    ' is blank, or nothing when both are empty.
                                    Dim lobsahMaily As String = "Pekný deň," & Chr(13) & Chr(10)
                                    lobsahMaily &= "v prílohe Vám posielame osobný dotazník, ktorý je potrebné vyplniť." & Chr(13) & Chr(10)
                                    lobsahMaily &= "Vyplnený dotazník zašlite ako odpoveď na tento e-mail." & Chr(13) & Chr(10) & Chr(13) & Chr(10)
                                    lobsahMaily &= "S pozdravom" & Chr(13) & Chr(10) & Chr(13) & Chr(10)
                                    If Not String.IsNullOrWhiteSpace(Uow.AplikaciaDataSelneRix.AktualnyUzivatel.CeleMeno) Then
                                        lobsahMaily &= Uow.AplikaciaDataSelneRix.AktualnyUzivatel.CeleMeno
                                    Else
                                        If Not String.IsNullOrEmpty(Uow.VlastnaOrganizacia.Nazov) Then lobsahMaily &= Uow.VlastnaOrganizacia.Nazov
                                    End If
                                    ' One-element attachment array pointing at the encrypted temp
                                    ' copy, not at the template.
                                    Dim lpriloha(0) As System.IO.FileInfo
                                    lpriloha(0) = New System.IO.FileInfo(System.IO.Path.Combine(Me.Uow.AplikaciaData.Cesty.TempAplikacia, "OsobnyDotaznik.xlsx"))
                                    ' The flag is set on MailySelneRix itself, not on an instance,
                                    ' so it is turned on just around this send and reset after it.
                                    ecoData.MailyEcoSun.zobrazitPredOdoslanim = True
                                    ecoData.MailyEcoSun.Posli(Me.BTextEditEmail.EditValue.ToString, String.Empty, String.Empty, "Osobný dotazník", lobsahMaily, eMailyFormatTela.text, eMailySposobOdoslania.priamoMapi, lpriloha)
                                    ecoData.MailyEcoSun.zobrazitPredOdoslanim = False
                                Else
                                    Info.Vystraha("Zaslanie dokumentu je možné zadaním e-mail adresy a hesla!")
                                End If
                            Else
                                ' Without electronic sending, the template file itself is opened
                                ' in the shell's default application.
                                If (fsh2 IsNot Nothing) Then
                                    Dim lcesta As String = fsh2.FullName
                                    Dim MyProcess As New System.Diagnostics.Process
                                    MyProcess.StartInfo.UseShellExecute = True
                                    MyProcess.StartInfo.FileName = lcesta
                                    MyProcess.Start()
                                End If
                            End If
                        End If
                End Select
            Else ' zoznam je nothing
                ' Shown when the collection of checked records is missing or empty.
                Info.Vystraha("Neexistuje žiadny záznam pre túto tlač !")
            End If
        End If

        ' Returns True whether or not the base print succeeded or anything was produced.
        Return True
    End Function

    ''' <summary>
    ''' Resolves which file to show. With no directory and no FDF, the name is used as is; with a
    ''' directory only, the name is combined with it. With both, the exporter creates a PDF from the
    ''' form and FDF data. The resolved file is then opened in the shell's default viewer.
    ''' </summary>
    Private Sub ZobrazitDokumentPDF(in_Subor As String, Optional in_SuborFDF As String = Nothing, Optional in_Adresar As String = Nothing)
        Dim lsuborZobrazit As String = String.Empty
        If String.IsNullOrEmpty(in_Subor) Then Exit Sub
        If String.IsNullOrEmpty(in_SuborFDF) AndAlso String.IsNullOrEmpty(in_Adresar) Then
            lsuborZobrazit = in_Subor
        ElseIf Not String.IsNullOrEmpty(in_Adresar) AndAlso String.IsNullOrEmpty(in_SuborFDF) Then
            lsuborZobrazit = IO.Path.Combine(in_Adresar, in_Subor)
        ElseIf Not String.IsNullOrEmpty(in_Adresar) AndAlso Not String.IsNullOrEmpty(in_SuborFDF) Then
            lsuborZobrazit = lExportPDF.VytvorIbaPDFSuborPAMZoSuboruFDF(in_Adresar, in_Subor, in_SuborFDF)
        End If
        Dim fsh2 As System.IO.FileInfo
        fsh2 = My.Computer.FileSystem.GetFileInfo(lsuborZobrazit)

        Dim openFileDialog1 As New OpenFileDialog() With {.InitialDirectory = fsh2.DirectoryName, .FileName = fsh2.Name}
        Dim MyProcess As New System.Diagnostics.Process
        MyProcess.StartInfo.UseShellExecute = True
        MyProcess.StartInfo.FileName = lsuborZobrazit
        MyProcess.Start()


        openFileDialog1.Dispose()
    End Sub

    ''' <summary>
    ''' Works in its own unit of work. The relationship is re-read there by Oid, so the attachment
    ''' and the cleared flags are committed in that session, separately from Me.Uow.
    ''' </summary>
    Private Sub SpracujSuborInformacie(itmPracPomer As tPamPracovnyPomer, in_SuborHeslo As String, in_Subor As String, in_AplikaciaData As pamData.AplikaciaDataEcosun)
        Using lUOW As New pamData.UnitOfWorkEcoSun(in_AplikaciaData)

            Dim lPracPomer As tPamPracovnyPomer = lUOW.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), itmPracPomer.Oid))
            ' The attachment stores the unprotected PDF's bytes, size, hash, timestamps and
            ' folder. It is added before the commit below so both changes are saved together.
            If Me.BCheckEditPripojitPrilohu.Checked Then
                Dim lfileinfo As New System.IO.FileInfo(in_Subor)
                Dim lPriloha As New tPamPriloha(lUOW) With {.NazovSuboru = in_Subor, .Data = Subory.FileToByte(in_Subor),
                    .Pripona = lfileinfo.Extension, .DatumPridania = Now,
                    .DatumUlozenia = lfileinfo.LastWriteTime, .PovodnaCesta = lfileinfo.DirectoryName,
                                                    .Velkost = lfileinfo.Length, .HashCode = Fw.Base.Subory.Hash(in_Subor),
                    .Popis = "Písomná informácia k pracovnému pomeru"}
                lPracPomer.Prilohy.Add(lPriloha)
            End If

            ' Renders the same report again into the _hsl file, protected with the employee's
            ' electronic password. This copy, not the attached one, is what gets mailed.
            Me.PripravReport("RPT_PisomnaInformaciaPracPomeru", Me.oTlacakTree.NodeNazov, in_SuborHeslo, lPracPomer.Zamestnanec.HesloElektronicky, Nothing, Nothing, False)


            ' Once the information has been produced, the six Info flags are cleared and committed
            ' with the attachment.
            lPracPomer.InfoMiestoVykonuPrace = False
            lPracPomer.InfoPracovnyCas = False
            lPracPomer.InfoVymeraDovolenky = False
            lPracPomer.InfoSplatnostMzdy = False
            lPracPomer.InfoSkonceniePP = False
            lPracPomer.InfoOstatne = False
            lUOW.CommitChanges()

            Dim lPriloha2(0) As System.IO.FileInfo
            lPriloha2(0) = New System.IO.FileInfo(in_SuborHeslo)

            ' The organisation comes through Me.Uow's application data; ?. leaves the name empty
            ' in the body when no own organisation is set.
            Dim organizacia As ecoData.tOrganizacia = CType(Me.Uow.AplikaciaData, ecoData.AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia

            Dim lTextMailu As String = "Písomná informácia k pracovnému pomeru." & vbCrLf & "Organizácia : " & organizacia?.Nazov
            Dim lPredmetMailu As String = "Informácia k PP"
            ' The shared preview flag is raised for this send only and lowered right after it.
            ecoData.MailyEcoSun.zobrazitPredOdoslanim = True
            ecoData.MailyEcoSun.Posli(lPracPomer.Zamestnanec.MailZamestnanca.Cislo, String.Empty, String.Empty,
                                          lPredmetMailu, lTextMailu, Fw.Base.eMailyFormatTela.text,
                                          Fw.Base.eMailySposobOdoslania.priamoMapi, lPriloha2)
            ecoData.MailyEcoSun.zobrazitPredOdoslanim = False
        End Using
    End Sub

    ''' <summary>
    ''' Points the exporter at the source grid panel when the print was started from the allowed
    ''' panel type, otherwise at the unit of work, in both cases with SelectedCollection. It then
    ''' sets the single relationship as source object and hands the file names and node code lAke to
    ''' the base export.
    ''' </summary>
    Private Sub TlacPolozkuZKolekciePoloziek(ByVal pracPomer As tPamPracovnyPomer, ByVal lDirectoryName As String, ByVal lOriginalPDFName As String,
                                             ByVal lOriginalFDFName As String, ByVal lTargetPDFName As String, ByVal lTargetFDFName As String,
                                             ByVal lShowAfterCreate As Boolean, ByVal lAke As Integer, ByVal lOdkialTlacim As Integer)

        If Me.oTlacakParametreSelneRix IsNot Nothing AndAlso Me.oTlacakParametreSelneRix.Panel IsNot Nothing AndAlso
           Me.oTlacakTree.PovolenyGridPanel IsNot Nothing AndAlso Me.oTlacakParametreSelneRix.Panel IsNot Nothing AndAlso
           Me.oTlacakParametreSelneRix.Panel.GetType Is Me.oTlacakTree.PovolenyGridPanel Then
            Me.lExportPDF.SetSourceObject(Me.oTlacakParametreSelneRix.Panel, SelectedCollection)
        Else
            Me.lExportPDF.SetSourceObject(Me.Uow, SelectedCollection)
        End If
        Me.lExportPDF.sourceObject = pracPomer
        ' TlacitAjDeti is copied from the children checkbox before the base export call.
        If BCheckEditTlacDetiNavyhlasenie.Checked Then
            Me.TlacitAjDeti = True
        Else
            Me.TlacitAjDeti = False
        End If
        ' lShowAfterCreate is passed for two flags of the base export; the remaining arguments are
        ' fixed.
        Call MyBase.TlacFDFPolozkuPAM(String.Empty, lDirectoryName, lOriginalPDFName, lOriginalFDFName, lTargetPDFName, lTargetFDFName, lAke, pracPomer,
                                      lShowAfterCreate, lShowAfterCreate, 1, False)
    End Sub

    ''' <summary>
    ''' Rebuilds MainCollection of the given type for the current period and year, optionally
    ''' narrowed to one relationship. Rows are sorted by cost-center number, then employee OSC. When
    ''' period or year is zero, it returns False and leaves MainCollection untouched.
    ''' </summary>
    Private Function PripravKolekciuPP(odkial As Integer, ByVal lTypCollection As Type, pracPomer As ecoData.tPamPracovnyPomer) As Boolean
        Dim lSorting As New SortingCollection()
        Dim lVratilo As Boolean = False

        Me.TypCollection = lTypCollection

        If Me.AplikaciaData.ROT.Obdobie <> 0 AndAlso CType(Me.AplikaciaData.ROT.AppRok.Rok, Decimal) <> 0 Then
            Dim lCriteria As CriteriaOperator
            ' Payroll fields Mesiac and Rok are matched to the application period and year.
            lCriteria = CriteriaOperator.Parse("Mesiac = ? And Rok = ?", Me.AplikaciaData.ROT.Obdobie, Me.AplikaciaData.ROT.AppRok.Rok)
            If pracPomer IsNot Nothing Then
                Dim lcriteria_PP = CriteriaOperator.Parse("PracPomer = ?", pracPomer)
                lCriteria = GroupOperator.Combine(GroupOperatorType.And, lCriteria, lcriteria_PP)
            End If
            lSorting.Add(New SortProperty("PracPomer.Parametre.HS.Cislo", DevExpress.Xpo.DB.SortingDirection.Ascending))
            lSorting.Add(New SortProperty("PracPomer.Zamestnanec.OSC", DevExpress.Xpo.DB.SortingDirection.Ascending))
            ' A new collection of the requested type replaces MainCollection before its criteria
            ' and sorting are set.
            Me.MainCollection = New XPCollectionSunDisplay(Uow, lTypCollection)
            MainCollection.Criteria = lCriteria
            MainCollection.Sorting = lSorting

            lVratilo = True
        End If

        Return lVratilo
    End Function

    ''' <summary>
    ''' Sets report parameters from settings and the form, and builds the payroll collection for
    ''' this one relationship. It then picks the slip layout, renders a password-protected PDF to
    ''' cestaPDF and mails it.
    ''' </summary>
    Private Sub PoslatVyplatnePasky(odkial As eGroupNastavenieTlace, pracPomer As ecoData.tPamPracovnyPomer, cestaPDF As String, email As String, hesloPDF As String)
        Dim lcerpat As Decimal = CType(Me.AplikaciaData, ecoData.AplikaciaDataEcosun).NastaveniaPam.GlobalPam.OdpocitatelneMinimum
        ' Parameter1 is written only for a positive minimum; otherwise it keeps whatever value it
        ' already had.
        If lcerpat > 0 Then Me.parentTlacakParam.objtParametreReport.Parameter1 = lcerpat.ToString
        ' Z formu sa spravy parametre na tlač
        If Me.BCheckEditRozpisDane.Checked Then
            ' Parameter4 is "-" when the tax breakdown is checked and "0" otherwise.
            Me.parentTlacakParam.objtParametreReport.Parameter4 = "-"
        Else
            Me.parentTlacakParam.objtParametreReport.Parameter4 = "0"
        End If

        ' Must run before PripravReport, because the report renders MainCollection. With period or
        ' year at zero, the previous MainCollection stays in place.
        Call PripravKolekciuPP(odkial, GetType(ecoData.tPamMzdyVypocet), pracPomer)

        Dim lvyberVypaskyReport As String = String.Empty
        ' Slip type 1 also sets a title and description, while 3 and 4 choose other layouts. Any
        ' other value, including 2, falls to Vzor1.
        Select Case CInt(Me.bRadioGroupTypPasky.EditValue)
            Case 1
                Me.parentTlacakParam.objtParametreReport.NadpisHlavny = "Výplatný lístok"
                Me.parentTlacakParam.objtParametreReport.Popis = "zamestnanca"
                lvyberVypaskyReport = "RPT_VyplatnaPaska_A4farebne"
            Case 3
                lvyberVypaskyReport = "RPT_VyplatnaPaska_VedlaSeba_Vzor3"
            Case 4
                ' The A5 layout depends on the Tortatix setting.
                If (Me.Uow.AplikaciaDataSelneRix.SpolocneAppDataSelneRix.Tortatix) Then
                    lvyberVypaskyReport = "RPT_VyplatnaPaska_A5Tortatix"
                Else
                    lvyberVypaskyReport = "RPT_VyplatnaPaska_A5Skupiny"
                End If
            Case Else
                lvyberVypaskyReport = "RPT_VyplatnaPaska_VedlaSeba_Vzor1"
        End Select

        ' Renders to cestaPDF with hesloPDF as password, the same way SpracujSuborInformacie
        ' produces its protected copy; that file becomes the only attachment.
        PripravReport(lvyberVypaskyReport, Me.oTlacakTree.NodeNazov, cestaPDF, hesloPDF, Nothing, Nothing, False)

        Dim lPriloha2(0) As System.IO.FileInfo
        lPriloha2(0) = New System.IO.FileInfo(cestaPDF)
        Dim organizacia As ecoData.tOrganizacia = CType(Me.Uow.AplikaciaData, ecoData.AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia

        ' Body shows period/year, for example "3/<year>" for period 3, followed by the
        ' organisation name.
        Dim lTextMailu As String = "Vaša výplatná listina za obdobie : " & Me.AplikaciaData.ROT.Obdobie.ToString & "/" & Me.AplikaciaData.ROT.AppRok.Rok & vbCrLf & "Organizácia : " & organizacia?.Nazov
        Dim lPredmetMailu As String = "Výplatná listina"
        ' The shared preview flag is raised for this send only and lowered right after it.
        ecoData.MailyEcoSun.zobrazitPredOdoslanim = True
        ecoData.MailyEcoSun.Posli(email, String.Empty, String.Empty,
                                      lPredmetMailu, lTextMailu, Fw.Base.eMailyFormatTela.text,
                                      Fw.Base.eMailySposobOdoslania.priamoMapi, lPriloha2)
        ecoData.MailyEcoSun.zobrazitPredOdoslanim = False
    End Sub

    ''' <summary>
    ''' Body runs only while UzInitializoval is False. The unit of work must be created here before
    ''' the queries below and before BindovanieObjektov.
    ''' </summary>
    Public Overrides Sub PoShowGroup()
        If Not Me.UzInitializoval Then
            MyBase.PoShowGroup()
            Uow = New ecoData.UnitOfWorkEcoSun(Me.oAplikaciaWin.AplikaciaData)
            ' LayoutStredisko visibility is set before BindovanieObjektov, which uses it to decide
            ' whether to load cost-center names.
            If oTlacakTree.Index = 118 Then
                Me.LayoutStredisko.Visibility = Utils.LayoutVisibility.Always
            Else
                Me.LayoutStredisko.Visibility = Utils.LayoutVisibility.Never
            End If
            Select Case oTlacakTree.Index
                Case 34, 35, 201, 202, 203, 204, 208
                    Me.lciTypPasky.Visibility = Utils.LayoutVisibility.Never
                Case 118
                    Me.lciTypPasky.Visibility = Utils.LayoutVisibility.Always
            End Select

            Dim pracPomer As New XPQuery(Of ecoData.tPamPracovnyPomer)(Me.Uow)
            Dim pracMzdyVypoct As New XPQuery(Of ecoData.tPamMzdyVypocet)(Me.Uow)

            Dim zoznamZamestnancov As List(Of ZozZamestnancov)

            ' Node 118 lists employees with a payroll row in the current period and year, a work
            ' or personal mail and an electronic password; the later send in Tlac checks
            ' MailZamestnanca instead. Nodes 202 and 204 use the same DruhZamestnania code: 204
            ' keeps ZdravotnyStav 1 to 7 and 202 the rest. Node 34 lists relationships marked for
            ' written information, and the rest list all of them. Each list is sorted by surname,
            ' first name and number.
            Select Case oTlacakTree.Index
                Case 118 'zoznam lohnsteuer
                    zoznamZamestnancov = (From a In pracMzdyVypoct Order By a.PracPomer.Zamestnanec.Priezvisko, a.PracPomer.Zamestnanec.Meno, a.PracPomer.Cislo
                          Where (a.Mesiac = Me.Uow.AplikaciaData.ROT.Obdobie) And (a.Rok = Me.Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger) And (Not String.IsNullOrEmpty(a.PracPomer.Zamestnanec.Mail.Cislo) Or Not String.IsNullOrEmpty(a.PracPomer.Zamestnanec.MailOsobny.Cislo)
                          ) And Not String.IsNullOrEmpty(a.PracPomer.Zamestnanec.HesloElektronicky)
                          Select New ZozZamestnancov With {.Cislo = a.PracPomer.Cislo, .PriezviskoMenoTitul = a.PracPomer.Zamestnanec.PriezviskoMenoTitul}).ToList
                Case 202 'Ine studium
                    zoznamZamestnancov = (From a In pracPomer Order By a.Zamestnanec.Priezvisko, a.Zamestnanec.Meno, a.Cislo
                          Where a.DruhZamestnania.DruhZamestnania = "009" And Not (a.Zamestnanec.PamKmenParametre.ZdravotnyStav = 3 Or
                               a.Zamestnanec.PamKmenParametre.ZdravotnyStav = 4 Or
                               a.Zamestnanec.PamKmenParametre.ZdravotnyStav = 1 Or
                               a.Zamestnanec.PamKmenParametre.ZdravotnyStav = 6 Or
                               a.Zamestnanec.PamKmenParametre.ZdravotnyStav = 2 Or
                               a.Zamestnanec.PamKmenParametre.ZdravotnyStav = 7 Or
                               a.Zamestnanec.PamKmenParametre.ZdravotnyStav = 5)
                          Select New ZozZamestnancov With {.Cislo = a.Cislo, .PriezviskoMenoTitul = a.Zamestnanec.PriezviskoMenoTitul}).ToList
                Case 204 'Vyhlasenie dochodca
                    zoznamZamestnancov = (From a In pracPomer Order By a.Zamestnanec.Priezvisko, a.Zamestnanec.Meno, a.Cislo
                          Where a.DruhZamestnania.DruhZamestnania = "009" And (a.Zamestnanec.PamKmenParametre.ZdravotnyStav = 3 Or
                               a.Zamestnanec.PamKmenParametre.ZdravotnyStav = 4 Or
                               a.Zamestnanec.PamKmenParametre.ZdravotnyStav = 1 Or
                               a.Zamestnanec.PamKmenParametre.ZdravotnyStav = 6 Or
                               a.Zamestnanec.PamKmenParametre.ZdravotnyStav = 2 Or
                               a.Zamestnanec.PamKmenParametre.ZdravotnyStav = 7 Or
                               a.Zamestnanec.PamKmenParametre.ZdravotnyStav = 5)
                          Select New ZozZamestnancov With {.Cislo = a.Cislo, .PriezviskoMenoTitul = a.Zamestnanec.PriezviskoMenoTitul}).ToList
                Case 34 'Pisomna informacia k zamestnaniu
                    zoznamZamestnancov = (From a In pracPomer Order By a.Zamestnanec.Priezvisko, a.Zamestnanec.Meno, a.Cislo
                          Where a.TlacitPisomneInfo = True
                          Select New ZozZamestnancov With {.Cislo = a.Cislo, .PriezviskoMenoTitul = a.Zamestnanec.PriezviskoMenoTitul}).ToList
                Case Else
                    zoznamZamestnancov = (From a In pracPomer Order By a.Zamestnanec.Priezvisko, a.Zamestnanec.Meno, a.Cislo
                          Select New ZozZamestnancov With {.Cislo = a.Cislo, .PriezviskoMenoTitul = a.Zamestnanec.PriezviskoMenoTitul}).ToList
            End Select
            For Each itm As ZozZamestnancov In zoznamZamestnancov
                ' Item text is PriezviskoMenoTitul, a space and the number; the lookup below
                ' builds the same text, so both formats must stay in step.
                Me.BCheckedComboBoxEditPracovnyPomer.Properties.Items.Add(itm.PriezviskoMenoTitul & " " & itm.Cislo, CheckState.Unchecked, True)
            Next

            'Pri volani z Pracovnych pomerov, oznaci zamestnanca
            If oTlacakParametreSelneRix.Panel IsNot Nothing AndAlso oTlacakTree.PovolenyGridPanel IsNot Nothing AndAlso oTlacakParametreSelneRix.Panel IsNot Nothing AndAlso oTlacakParametreSelneRix.Panel.GetType Is oTlacakTree.PovolenyGridPanel Then
                ' A Nothing row gives lookup text of just a space, which matches no item, so
                ' nothing is checked.
                Dim lItem As tPamPracovnyPomer = CType(oTlacakParametreSelneRix.Panel.GridView.GetRow(oTlacakParametreSelneRix.Panel.GridView.FocusedRowHandle), tPamPracovnyPomer)
                Dim liIndex As Integer = Me.BCheckedComboBoxEditPracovnyPomer.Properties.Items.IndexOf(lItem?.Zamestnanec?.PriezviskoMenoTitul & " " & lItem?.Cislo)
                If liIndex >= 0 Then
                    Me.BCheckedComboBoxEditPracovnyPomer.Properties.Items(liIndex).CheckState = CheckState.Checked
                End If
                Me.BCheckedComboBoxEditPracovnyPomer.Enabled = False
            Else
                Me.BCheckedComboBoxEditPracovnyPomer.Enabled = True
            End If
            ' Runs last, after both pickers and LayoutStredisko visibility have been prepared.
            Call BindovanieObjektov()
        End If

    End Sub


#End Region
End Class
End Namespace
