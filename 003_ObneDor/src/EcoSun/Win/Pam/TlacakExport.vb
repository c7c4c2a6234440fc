' Exports tPamPracovnyPomer records and their related records to an Excel workbook. The tree node
' that opened the form picks one of two exports: the employees' personal data or the employment
' relations themselves. On load the form shows only the options for that export, and PoShowGroup
' fills the CheckedComboBoxEditStredisko filter with tHS names. On print, Tlac first prepares the
' report parameters. PripravMainKolekciuPodlaTypu then builds the filtered, name-sorted collection
' in lKolekciaPreExport, and only after that does VytvorExcelZosit run the matching sheet builder
' over it. The workbook is saved as .xlsx in the chosen folder or a temporary path, and the user
' can then open a file from there.
Imports System.IO
Imports System.Linq
Imports DevExpress.Data.Filtering
Imports DevExpress.Spreadsheet
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Code
Imports ObneDor.EcoSun.Win.Pu

Namespace EcoSun.Win.Pam


    ''' <summary>
    ''' Keeps the export selection between calls in lKolekciaPreExport. PripravMainKolekciuPodlaTypu
    ''' fills it and the two sheet builders only read it, so a builder must not run before the
    ''' collection has been prepared for the current tree node.
    ''' </summary>
    Public Class TlacakExport
        Inherits TlacakEcoSun

        ''' <summary>
        ''' Selects the sheet builder in VytvorExcelZosit. Only Personalne and PracovnyPomer have a
        ''' branch there, so any other value saves a workbook holding just its default empty sheet.
        ''' </summary>
        Private Enum enumTypExportXLSPAM
            Personalne = 1
            PracovnyPomer = 2
            Rodina = 3
            Zrazky = 4
        End Enum

        ''' <summary>
        ''' Delegát na procedúru prepočtov
        ''' </summary>
        ''' <remarks></remarks>
        Public Delegate Sub InvokeDelegate()

        ''' <summary>
        ''' Taken from oAplikaciaWin in both constructors. PripravParametreReportu reads the
        ''' accounting period and the year from its ROT member.
        ''' </summary>
        Dim AplikaciaData As AplikaciaData

        Public Collection1 As XPCollectionSunDisplay

        Private NoMainCollection As Boolean = False

        Public Neprepocitavaj As Boolean = False

        Public lVyp() As Decimal = Nothing

        ''' <summary>
        ''' Used only to call ZmazTlacakPam at the start of every collection preparation.
        ''' </summary>
        Public lInitPAM As New InicializaciaPam

        ''' <summary>
        ''' One dialog instance serves every click of the folder button. Its SelectedPath is reset
        ''' to the user directory before each display, so only the edit value remembers an earlier
        ''' choice.
        ''' </summary>
        Private AdresarDialog As FolderBrowserDialog = New FolderBrowserDialog

        ''' <summary>
        ''' Holds the filtered and sorted tPamPracovnyPomer records for the current export. It is
        ''' rebuilt on each call of PripravMainKolekciuPodlaTypu and enumerated by
        ''' ExportPersonalneUdaje and ExportPracovnyPomerUdaje, which write one main-sheet row per
        ''' record that passes their own activity check.
        ''' </summary>
        Private lKolekciaPreExport As XPCollectionSun

        Sub New()
            AplikaciaData = oAplikaciaWin.AplikaciaData
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.
        End Sub

        ''' <summary>
        ''' Sets the print type to TlacSestava and opens a unit of work bound to the application
        ''' data. PoShowGroup replaces this unit of work with a fresh one on its first run, while
        ''' UzInitializoval is still false.
        ''' </summary>
        Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As ObneDor.EcoSun.Win.AplikaciaWinEcoSun)
            MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

            AplikaciaData = oAplikaciaWin.AplikaciaData
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.

            Me.TypTlacenia = eTypTlaceniaTlacak.TlacSestava


            Me.Uow = New UnitOfWorkEcoSun(Me.oAplikaciaWin.AplikaciaData)

        End Sub

        ''' <summary>
        ''' Shows only the options that apply to the chosen export. Personal data gets the
        ''' all-employees checkbox, and its other items are hidden. Employment relations get the
        ''' OznamPP, ELDP and Priemer items with their spacers, and the all-employees checkbox is
        ''' hidden. For any other ParentIndex the designer's visibility settings stay unchanged.
        ''' </summary>
        Private Sub TlacakExport_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
            Select Case Me.oTlacakTree.ParentIndex
                Case TlacakForm.eTlacakExportPamTree.ExportPersonalneUdaje
                    BLCItemVsetciZamestnanci.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    BLCItemOznamPP.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lciExportELDP.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    EmptySpaceItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    lciExportPriemer.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    EmptySpaceItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

                Case TlacakForm.eTlacakExportPamTree.ExportPracovnePomery
                    BLCItemVsetciZamestnanci.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                    BLCItemOznamPP.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciExportELDP.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    EmptySpaceItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    lciExportPriemer.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                    EmptySpaceItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always


            End Select
        End Sub

        ''' <summary>
        ''' Fills the checked combo box with the names of tHS records that at least one employment
        ''' relation references through Parametre.HS. The filter therefore offers only names that
        ''' match some record.
        ''' </summary>
        Public Overrides Sub PoShowGroup()

            ' Base initialization and the new unit of work run only while UzInitializoval is
            ' false; otherwise the existing Uow is reused for the query below.
            If Not Me.UzInitializoval Then
                MyBase.PoShowGroup()
                Uow = New UnitOfWorkEcoSun(Me.oAplikaciaWin.AplikaciaData)
            End If

            Dim xPraccomer = New XPQuery(Of tPamPracovnyPomer)(Uow)
            ' The join keeps only tHS rows matched by some tPamPracovnyPomer. Distinct removes
            ' repeats when several relations share one record; for example, three relations
            ' pointing to two different records yield two names.
            Dim HSova = (From a In New XPQuery(Of tHS)(Uow) Join c In xPraccomer On a Equals c.Parametre.HS Select a.Nazov).Distinct.ToList


            ' Names are added in ascending order, so the combo list appears sorted.
            For Each aa In (From b In HSova Order By b Select b)

                Me.CheckedComboBoxEditStredisko.Properties.Items.Add(aa)

            Next


            ' When no relation references any record, a single empty-string item is added so the
            ' combo box still has one entry.
            If Me.CheckedComboBoxEditStredisko.Properties.Items.Count = 0 Then
                Me.CheckedComboBoxEditStredisko.Properties.Items.Add(String.Empty)
            End If

        End Sub

        ''' <summary>
        ''' Although its name mentions a value change, this handler runs on the button click. It
        ''' opens the folder browser at the user directory and stores the chosen folder in the edit
        ''' value. VytvorExcelZosit later uses that value as the output folder.
        ''' </summary>
        Private Sub BButtonEditCielovyPriecinok_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles BButtonEditCielovyPriecinok.ButtonClick
            ' Select the root folder
            AdresarDialog.RootFolder = Environment.SpecialFolder.MyComputer

            ' Set the SelectedPath to the SelectedPath property.
            AdresarDialog.SelectedPath = Me.AplikaciaData.Cesty.UserDir("")

            ' The description is the caption shown inside the folder browser.
            AdresarDialog.Description = "Priečinok pre ukladanie výkazov"

            ' Show the FolderBrowserDialog.
            If Not My.Computer.FileSystem.DirectoryExists(AdresarDialog.SelectedPath) Then
                Try
                    My.Computer.FileSystem.CreateDirectory(AdresarDialog.SelectedPath)
                Catch ex As Exception
                    Info.Zakaz("Nie je možné vytvoriť priečinok: " & Chr(34) & AdresarDialog.SelectedPath & Chr(34) & "!")
                End Try


            End If

            Dim result As DialogResult = AdresarDialog.ShowDialog()
            ' Cancelling leaves the edit value untouched, so an earlier folder, or an empty value,
            ' stays in effect.
            If result = Windows.Forms.DialogResult.OK Then

                Me.BButtonEditCielovyPriecinok.EditValue = AdresarDialog.SelectedPath


            End If

        End Sub

        ''' <summary>
        ''' Adds this form's headings on top of the base report parameters. The tree item's window
        ''' title replaces the main heading only when it is non-empty, and Nadpis1 always shows the
        ''' period and the year.
        ''' </summary>
        Public Overrides Sub PripravParametreReportu(ByVal odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace)

            MyBase.PripravParametreReportu(odkial, lcotlacim)

            If Not String.IsNullOrEmpty(Me.oTlacakTree.OknoNadpis) Then
                oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = Me.oTlacakTree.OknoNadpis
            End If

            ' With Obdobie 3 the subtitle reads "Účtovné obdobie : 3 / " followed by AppRok.Rok.
            oMemoryParametreRpt.otPrametreRPT.Nadpis1 = String.Format("Účtovné obdobie : {0} / {1}", CStr(AplikaciaData.ROT.Obdobie), AplikaciaData.ROT.AppRok.Rok)

        End Sub

        ''' <summary>
        ''' Metóda, ktora na zaklade typu OZ pripravi kriteria a vyberove kumulacie pre tisk.
        ''' </summary>
        ''' <param name="odkial">Typ tlace (vysoke menu, cast v toolbare alebo cast v pravej casti okienka)</param>
        ''' <param name="lTypCollection">Typ objektu, ktory budeme pouzivat pri tlaci.</param>
        ''' <returns>TRUE ak nastala chyba.</returns>
        ''' <remarks>Metoda sa vola vzdy ako prva v handlery na Tlac.</remarks>
        Public Overrides Function PripravMainKolekciuPodlaTypu(odkial As Integer, lTypCollection As Type) As Boolean

            Dim lSort As SortProperty = Nothing

            ' Runs before the base preparation and before any collection is built, on every call.
            lInitPAM.ZmazTlacakPam(Uow.AplikaciaData)

            Dim lKriteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing
            ' The base result decides the path. When it is True, a new export collection is built
            ' for the current tree node. When it is False, nothing is built, the method still
            ' returns True, and lKolekciaPreExport keeps whatever it held before.
            Dim lOk As Boolean = MyBase.PripravMainKolekciuPodlaTypu(odkial, lTypCollection)
            Dim lCriteriaStredisko As DevExpress.Data.Filtering.CriteriaOperator = Nothing

            If lOk Then
                Select Case Me.oTlacakTree.ParentIndex

                    Case TlacakForm.eTlacakExportPamTree.ExportPersonalneUdaje
                        ' Both branches sort by the related employee's PriezviskoMenoTitul in
                        ' ascending order, so worksheet rows follow employee name order.
                        ' lTypCollection only reaches the base call; the export collection is
                        ' always of tPamPracovnyPomer.
                        lSort = New SortProperty(String.Format("{0}.{1}", NameOf(tPamPracovnyPomer.Zamestnanec), NameOf(tOsoba.PriezviskoMenoTitul)), DevExpress.Xpo.DB.SortingDirection.Ascending)

                        ' Builds a criterion from the names checked in the combo box, applied to
                        ' Parametre.HS.Nazov of each relation. The result goes straight into the
                        ' collection.
                        lCriteriaStredisko = TlacakObjektPam.DajCriteriaPreStredisko(Me.CheckedComboBoxEditStredisko, "Parametre.HS.Nazov")
                        lKolekciaPreExport = New XPCollectionSun(Uow, GetType(tPamPracovnyPomer), lCriteriaStredisko, lSort)

                    Case TlacakForm.eTlacakExportPamTree.ExportPracovnePomery
                        lCriteriaStredisko = TlacakObjektPam.DajCriteriaPreStredisko(Me.CheckedComboBoxEditStredisko, String.Format("{0}.{1}.{2}", "Parametre", "HS", "Nazov"))

                        ' When the helper returns Nothing, lKriteria stays Nothing and the
                        ' collection below is unfiltered.
                        If lCriteriaStredisko IsNot Nothing Then
                            ' GroupOperator.Combine ignores a Nothing operand, so with lKriteria
                            ' still Nothing the result is just the combo-box criterion.
                            lKriteria = GroupOperator.Combine(GroupOperatorType.And, lKriteria, lCriteriaStredisko)
                        End If

                        lSort = New SortProperty(String.Format("{0}.{1}", NameOf(tPamPracovnyPomer.Zamestnanec), NameOf(tOsoba.PriezviskoMenoTitul)), DevExpress.Xpo.DB.SortingDirection.Ascending)

                        Dim lCriteriaStredisko2 = TlacakObjektPam.DajCriteriaPreStredisko(Me.CheckedComboBoxEditStredisko, "Parametre.HS.Nazov")
                        lKolekciaPreExport = New XPCollectionSun(Uow, GetType(tPamPracovnyPomer), lKriteria, lSort)


                End Select
            Else
                lOk = True
            End If

            Return lOk

        End Function

        ''' <summary>
        ''' Runs the export only when the base Tlac returns True, and returns True in every case. It
        ''' calls the base PripravParametreReportu directly, so this class's heading overrides are
        ''' not applied on this path. It then prepares the collection and builds the workbook for
        ''' the current tree node.
        ''' </summary>
        Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean

            If MyBase.Tlac(odkial, cotlacim) Then
                MyBase.PripravParametreReportu(odkial, cotlacim)

                Select Case Me.oTlacakTree.ParentIndex

                    Case TlacakForm.eTlacakExportPamTree.ExportPersonalneUdaje
                        ' The collection must be prepared before the workbook is built, because
                        ' ExportPersonalneUdaje enumerates lKolekciaPreExport. The tPamKmen type
                        ' passed here only reaches the base preparation.
                        PripravMainKolekciuPodlaTypu(CInt(odkial), GetType(tPamKmen))
                        ' Produces PersonalneUdaje.xlsx with the main sheet Personal and the
                        ' sheets Rodina, Zrazky and Ucty.
                        VytvorExcelZosit(enumTypExportXLSPAM.Personalne, Uow, "PersonalneUdaje", "Personálne údaje zamestnancov")


                    Case TlacakForm.eTlacakExportPamTree.ExportPracovnePomery
                        PripravMainKolekciuPodlaTypu(CInt(odkial), GetType(tPamPracovnyPomer))
                        ' Produces PracovnePomery.xlsx with the main sheet PracovnePomery and the
                        ' sheets DDS, MzdovePolozky, ELDP and Priemery.
                        VytvorExcelZosit(enumTypExportXLSPAM.PracovnyPomer, Uow, "PracovnePomery", "Pracovné pomery")

                End Select
            End If

            Return True

        End Function

        ''' <summary>
        ''' Builds the workbook for the export type and saves it in Open XML format under in_Nazov
        ''' plus ".xlsx". It then lets the user pick a file in the output folder and opens that file
        ''' through the shell.
        ''' </summary>
        Private Sub VytvorExcelZosit(ByVal in_TypExportu As enumTypExportXLSPAM, ByVal uow As UnitOfWorkEcoSun, in_Nazov As String, in_Popis As String)

            ' A new Workbook already holds one worksheet at index 0. The builders rename it and
            ' use it as the main sheet.
            Dim workbook As Workbook = New Workbook()

            ' Get a reference to the worksheet collection.
            Dim worksheets As WorksheetCollection = workbook.Worksheets

            ' Each builder adds its sheets to the same collection and returns it, so the
            ' reassignment keeps referring to this workbook's sheets.
            Select Case in_TypExportu
                Case enumTypExportXLSPAM.Personalne
                    worksheets = ExportPersonalneUdaje(uow, workbook, worksheets)
                Case enumTypExportXLSPAM.PracovnyPomer
                    worksheets = ExportPracovnyPomerUdaje(uow, workbook, worksheets)
            End Select

            Dim lVystupDir As String = String.Empty
            ' The null-conditional ToString makes an unset edit value count as empty. In that case
            ' the output folder falls back to the path given by Cesty.TempNewGuid.
            If Not String.IsNullOrEmpty(Me.BButtonEditCielovyPriecinok.EditValue?.ToString) Then
                lVystupDir = Me.BButtonEditCielovyPriecinok.EditValue.ToString
            Else
                lVystupDir = uow.AplikaciaData.Cesty.TempNewGuid
            End If


            in_Nazov = in_Nazov & ".xlsx"
            ' For a chosen folder X and the relation export, the file becomes
            ' X\PracovnePomery.xlsx.
            Dim lFilename As String = Path.Combine(lVystupDir, in_Nazov)

            workbook.SaveDocument(lFilename, DevExpress.Spreadsheet.DocumentFormat.OpenXml)

            ' The dialog starts in the output folder with the saved file preselected and with the
            ' filter from the SuboryPreXLS resource. Confirming without changes therefore opens
            ' the workbook just written, but the user may also pick another file there.
            Dim openFileDialog As New OpenFileDialog With {
                .InitialDirectory = lVystupDir,
                .Filter = My.Resources.Resources.SuboryPreXLS,
                .FilterIndex = 1,
                .FileName = in_Nazov
            }


            If openFileDialog.ShowDialog() = DialogResult.OK Then

                Dim ProcessData As New Process

                ' With UseShellExecute the file is handed to the shell, which opens it with the
                ' application registered for its extension.
                ProcessData.StartInfo.UseShellExecute = True
                ProcessData.StartInfo.FileName = openFileDialog.FileName
                ProcessData.Start()

            End If

            ' Runs on both paths, whether or not a file was opened.
            openFileDialog.Dispose()

        End Sub

        ''' <summary>
        ''' Writes one main-sheet row per relation that is active in the month. The relation's DDS
        ''' contracts, wage items, ELDP records and averages are appended to their own sheets. Each
        ''' detail row carries the relation's Oid as text in its last column, matching the main
        ''' sheet's OID exportu column, so rows can be joined back to their relation.
        ''' </summary>
        Private Function ExportPracovnyPomerUdaje(uow As UnitOfWorkEcoSun, workbook As Workbook, worksheets As WorksheetCollection) As WorksheetCollection

            ' Index 0 is the workbook's default sheet, and the four added sheets follow it in
            ' creation order.
            Dim worksheetHlavny = workbook.Worksheets(0)
            Dim worksheetDDs = worksheets.Add("DDS")
            Dim worksheetMzdovePolozky = worksheets.Add("MzdovePolozky")
            Dim worksheetELDP = worksheets.Add("ELDP")
            Dim worksheetPriemery = worksheets.Add("Priemery")

            worksheetDDs.Name = "DDS"
            worksheetMzdovePolozky.Name = "MzdovePolozky"
            worksheetELDP.Name = "ELDP"
            worksheetPriemery.Name = "Priemery"
            worksheetHlavny.Name = "PracovnePomery"


            ' Row 0 is the header row, and data rows start at row 1.
            worksheetHlavny.Rows(0).Style.Alignment.WrapText = False

            ' Set number format of the first column to '##0'.
            worksheetHlavny.Columns(0).NumberFormat = "##0"

            ' Header positions must match the column indexes used when filling rows. Adding a
            ' column means writing both the header and the value at the same index, for example
            ' OID exportu at 56 in both places.
            worksheetHlavny(0, 0).Value = "Číslo PP"
            worksheetHlavny(0, 1).Value = "Rodné číslo"
            worksheetHlavny(0, 2).Value = "Meno"
            worksheetHlavny(0, 3).Value = "Priezvisko"
            worksheetHlavny(0, 4).Value = "PracovnyPomerPodlaZakona"
            worksheetHlavny(0, 5).Value = "Zaciatok"
            worksheetHlavny(0, 6).Value = "Koniec"
            worksheetHlavny(0, 7).Value = "StatisISCO08"
            worksheetHlavny(0, 8).Value = "StatisNazovPracPozicie"
            worksheetHlavny(0, 9).Value = "StatisObecPracoviska"
            worksheetHlavny(0, 10).Value = "DruhZamestnania"
            worksheetHlavny(0, 11).Value = "TypPracovnehoPomeru"
            worksheetHlavny(0, 12).Value = "NepravidelnyPrijem"
            worksheetHlavny(0, 13).Value = "PracObuv"
            worksheetHlavny(0, 14).Value = "PracOdev"
            worksheetHlavny(0, 15).Value = "NeodhlasovatZPDohoda"
            worksheetHlavny(0, 16).Value = "NepocitajSocialnyFond"
            worksheetHlavny(0, 17).Value = "CisID"
            worksheetHlavny(0, 18).Value = "CipInterneID"
            worksheetHlavny(0, 19).Value = "CipInterneID2"
            worksheetHlavny(0, 20).Value = "SadzbaZaPriechod"
            worksheetHlavny(0, 21).Value = "SkupinaStravnika"
            worksheetHlavny(0, 22).Value = "PrispevokZPtel"
            worksheetHlavny(0, 23).Value = "PrispevokZPtelPerc"
            worksheetHlavny(0, 24).Value = "PlanovaciKalendar"
            worksheetHlavny(0, 25).Value = "UvazokHodin"
            worksheetHlavny(0, 26).Value = "UvazokHodinZP"
            worksheetHlavny(0, 27).Value = "DruhRLFO"
            worksheetHlavny(0, 28).Value = "VykonPraceStat"
            worksheetHlavny(0, 29).Value = "VynimkaStudent"
            worksheetHlavny(0, 30).Value = "Zdravotne"
            worksheetHlavny(0, 31).Value = "Nemocenske"
            worksheetHlavny(0, 32).Value = "Starobne"
            worksheetHlavny(0, 33).Value = "Invalidne"
            worksheetHlavny(0, 34).Value = "VNezamestnanosti"
            worksheetHlavny(0, 35).Value = "Urazove"
            worksheetHlavny(0, 36).Value = "RezervnyFond"
            worksheetHlavny(0, 37).Value = "Garancne"
            worksheetHlavny(0, 38).Value = "FondyPevneNastavenie"
            worksheetHlavny(0, 39).Value = "UplatnitBonus"
            worksheetHlavny(0, 40).Value = "UplatnitNezdanitelneMinimum"
            worksheetHlavny(0, 41).Value = "StupenNarocnosti"
            worksheetHlavny(0, 42).Value = "DruhPracovnehoPomeru"
            worksheetHlavny(0, 43).Value = "PamSOLLATRA"
            worksheetHlavny(0, 44).Value = "PamSOLLATRACisloZmluvy"
            worksheetHlavny(0, 45).Value = "PamSOLLATRAVyskaPrispevku"
            worksheetHlavny(0, 46).Value = "NaUcet"
            worksheetHlavny(0, 47).Value = "PripStazeneProstredieSadzba"
            worksheetHlavny(0, 48).Value = "PrispevokOdbody"
            worksheetHlavny(0, 49).Value = "PracovnaFunkcia"
            worksheetHlavny(0, 50).Value = "UplatOdpocPolozkaZP"

            worksheetHlavny(0, 51).Value = "BankovyUcet"
            worksheetHlavny(0, 52).Value = "BankovyUcetVS"
            worksheetHlavny(0, 53).Value = "OdmenovanieDohody"
            worksheetHlavny(0, 54).Value = "M1_090"
            worksheetHlavny(0, 55).Value = "PodlaZahrLegislativy"
            worksheetHlavny(0, 56).Value = "OID exportu"
            worksheetHlavny(0, 57).Value = "Miesto výkonu práce"
            worksheetHlavny(0, 58).Value = "Zostatok min. rok"
            worksheetHlavny(0, 59).Value = "Dovolenka narok"
            worksheetHlavny(0, 60).Value = "Dodatkova dovolenka"
            worksheetHlavny(0, 61).Value = "Čerpanie dovolenky"
            worksheetHlavny(0, 62).Value = "Preplatenie dovolenky"
            worksheetHlavny(0, 63).Value = "Krátenie dovolenky"
            worksheetHlavny(0, 64).Value = "Zostatok dovolenky"
            worksheetHlavny(0, 65).Value = "Odpracované dni"
            worksheetHlavny(0, 66).Value = "Vymeškane dni"
            worksheetHlavny(0, 67).Value = "Vymeškané hodiny"


            ' Columns 58 to 67 receive the tPamMzdyVypocet leave and attendance figures, so they
            ' get a two-decimal format with a thousands separator.
            For ix = 58 To 67
                worksheetHlavny.Columns(ix).NumberFormat = "# ##0.00"
            Next

            ' Row 0 of each detail sheet holds its headers. Every detail sheet starts with the
            ' relation number or the year, and the OID exportu column comes last.
            worksheetDDs(0, 0).Value = "Císlo PP"
            worksheetDDs(0, 1).Value = "Zamestnanec"
            worksheetDDs(0, 2).Value = "PoistovnaDDS"
            worksheetDDs(0, 3).Value = "CisloZmluvy"
            worksheetDDs(0, 4).Value = "SposobVypoctuZamestnanec"
            worksheetDDs(0, 5).Value = "HodnotaZamestnanec"
            worksheetDDs(0, 6).Value = "SposobVypoctuZamestnavatel"
            worksheetDDs(0, 7).Value = "HodnotaZamestnavatel"
            worksheetDDs(0, 8).Value = "MinHodnotaZamtel"
            worksheetDDs(0, 9).Value = "Kategoria"
            worksheetDDs(0, 10).Value = "OID exportu"

            worksheetMzdovePolozky(0, 0).Value = "Císlo PP"
            worksheetMzdovePolozky(0, 1).Value = "Zamestnanec"
            worksheetMzdovePolozky(0, 2).Value = "PlatnostOD"
            worksheetMzdovePolozky(0, 3).Value = "MzdovaPolozka"
            worksheetMzdovePolozky(0, 4).Value = "Ciastka"
            worksheetMzdovePolozky(0, 5).Value = "OID exportu"

            ' Rok and DniVylucDoba are shown as whole numbers and the two VZ amounts with two
            ' decimals. The other ELDP columns keep the default format.
            worksheetELDP(0, 0).Value = "Rok"
            worksheetELDP.Columns(0).NumberFormat = "##0"
            worksheetELDP(0, 1).Value = "ZnakPoistenia"
            worksheetELDP(0, 2).Value = "PoistOd"
            worksheetELDP(0, 3).Value = "PoistDo"
            worksheetELDP(0, 4).Value = "VZ"
            worksheetELDP.Columns(4).NumberFormat = "# ##0.00"
            worksheetELDP(0, 5).Value = "VZvylucDoba"
            worksheetELDP.Columns(5).NumberFormat = "# ##0.00"
            worksheetELDP(0, 6).Value = "DniVylucDoba"
            worksheetELDP.Columns(6).NumberFormat = "# ##0"
            worksheetELDP(0, 7).Value = "DatOdoslania"
            worksheetELDP(0, 8).Value = "Opravny"
            worksheetELDP(0, 9).Value = "Odoslany"
            worksheetELDP(0, 10).Value = "Importovany"
            worksheetELDP(0, 11).Value = "OID exportu"

            ' Rok and Kvartal are whole numbers, KvartalnaOdmena has two decimals and Priemer has
            ' four.
            worksheetPriemery(0, 0).Value = "Rok"
            worksheetPriemery.Columns(0).NumberFormat = "##0"
            worksheetPriemery(0, 1).Value = "Kvartal"
            worksheetPriemery.Columns(1).NumberFormat = "##0"
            worksheetPriemery(0, 2).Value = "KvartalnaOdmena"
            worksheetPriemery.Columns(2).NumberFormat = "# ##0.00"
            worksheetPriemery(0, 3).Value = "Priemer"
            worksheetPriemery.Columns(3).NumberFormat = "# ##0.0000"
            worksheetPriemery(0, 4).Value = "Importovane"
            worksheetPriemery(0, 5).Value = "VyplateneZaObdobie"
            worksheetPriemery(0, 6).Value = "Odchylka"
            worksheetPriemery(0, 7).Value = "KvartalnaOdmenaCela"
            worksheetPriemery(0, 8).Value = "PocetKvartalov"
            worksheetPriemery(0, 9).Value = "OID exportu"

            ' Each sheet has its own next-row counter, starting under the header, so detail sheets
            ' grow independently. If the first relation has two DDS contracts, they fill DDS rows
            ' 1 and 2, and the next relation's contracts start at row 3.
            Dim _PocetPP As XPCollection = lKolekciaPreExport
            Dim IxPP = 1
            Dim IxDDs = 1
            Dim IxMzdovePolozky = 1
            Dim IxELDP = 1
            Dim IxPriemery = 1

            For Each PP As tPamPracovnyPomer In _PocetPP

                ' A relation with AktivnyPPMesiac False is skipped entirely, including its detail
                ' records, and does not use up a main-sheet row.
                If Not PP.AktivnyPPMesiac Then
                    Continue For
                End If

                'operacie pre PP
                worksheetHlavny(IxPP, 0).Value = PP.Cislo
                worksheetHlavny(IxPP, 1).Value = PP.Zamestnanec.RodneCislo
                worksheetHlavny(IxPP, 2).Value = PP.Zamestnanec.Meno
                worksheetHlavny(IxPP, 3).Value = PP.Zamestnanec.Priezvisko
                worksheetHlavny(IxPP, 4).Value = PP.PracovnyPomerPodlaZakona
                worksheetHlavny(IxPP, 5).Value = PP.Zaciatok

                ' An empty Koniec leaves column 6 blank.
                If PP.Koniec.HasValue Then
                    worksheetHlavny(IxPP, 6).Value = PP.Koniec.Value
                End If


                ' References are written through one of their members, such as a code or a name,
                ' and the cell stays blank when the reference is Nothing.
                If PP.StatisISCO08 IsNot Nothing Then
                    worksheetHlavny(IxPP, 7).Value = PP.StatisISCO08.Kod
                End If

                worksheetHlavny(IxPP, 8).Value = PP.StatisNazovPracPozicie

                If PP.StatisObecPracoviska IsNot Nothing Then
                    worksheetHlavny(IxPP, 9).Value = PP.StatisObecPracoviska.NazovObce
                End If

                If PP.DruhZamestnania IsNot Nothing Then
                    worksheetHlavny(IxPP, 10).Value = PP.DruhZamestnania.DruhZamestnania
                End If

                worksheetHlavny(IxPP, 11).Value = PP.TypPracovnehoPomeru
                worksheetHlavny(IxPP, 12).Value = PP.NepravidelnyPrijem
                worksheetHlavny(IxPP, 13).Value = PP.PracObuv
                worksheetHlavny(IxPP, 14).Value = PP.PracOdev
                worksheetHlavny(IxPP, 15).Value = PP.NeodhlasovatZPDohoda
                worksheetHlavny(IxPP, 16).Value = PP.NepocitajSocialnyFond
                worksheetHlavny(IxPP, 17).Value = PP.CisID
                worksheetHlavny(IxPP, 18).Value = PP.CipInterneID
                worksheetHlavny(IxPP, 19).Value = PP.CipInterneID2
                worksheetHlavny(IxPP, 20).Value = PP.SadzbaZaPriechod
                worksheetHlavny(IxPP, 21).Value = PP.SkupinaStravnika
                worksheetHlavny(IxPP, 22).Value = PP.PrispevokZPtel
                worksheetHlavny(IxPP, 23).Value = PP.PrispevokZPtelPerc
                ' Column 24 gets a value only when the calendar exists and its Zakladny flag is
                ' True. The cell therefore holds True or stays blank.
                If PP.Parametre.PlanovaciKalendar IsNot Nothing AndAlso PP.Parametre.PlanovaciKalendar.Zakladny Then
                    worksheetHlavny(IxPP, 24).Value = PP.Parametre.PlanovaciKalendar.Zakladny
                End If
                worksheetHlavny(IxPP, 25).Value = PP.Parametre.UvazokHodin
                worksheetHlavny(IxPP, 26).Value = PP.Parametre.UvazokHodinZP

                If PP.Parametre.DruhRLFO IsNot Nothing Then
                    worksheetHlavny(IxPP, 27).Value = PP.Parametre.DruhRLFO.TypZamestnancaSPcislo
                End If
                worksheetHlavny(IxPP, 28).Value = PP.Parametre.VykonPraceStat
                worksheetHlavny(IxPP, 29).Value = PP.Parametre.VynimkaStudent
                worksheetHlavny(IxPP, 30).Value = PP.Parametre.Zdravotne
                worksheetHlavny(IxPP, 31).Value = PP.Parametre.Nemocenske
                worksheetHlavny(IxPP, 32).Value = PP.Parametre.Starobne
                worksheetHlavny(IxPP, 33).Value = PP.Parametre.Invalidne
                worksheetHlavny(IxPP, 34).Value = PP.Parametre.VNezamestnanosti
                worksheetHlavny(IxPP, 35).Value = PP.Parametre.Urazove
                worksheetHlavny(IxPP, 36).Value = PP.Parametre.RezervnyFond
                worksheetHlavny(IxPP, 37).Value = PP.Parametre.Garancne
                worksheetHlavny(IxPP, 38).Value = PP.Parametre.FondyPevneNastavenie
                worksheetHlavny(IxPP, 39).Value = PP.Parametre.UplatnitBonus
                worksheetHlavny(IxPP, 40).Value = PP.Parametre.UplatnitNezdanitelneMinimum
                worksheetHlavny(IxPP, 41).Value = PP.Parametre.StupenNarocnosti
                worksheetHlavny(IxPP, 42).Value = PP.Parametre.DruhPracovnehoPomeru

                If PP.Parametre.PamSOLLATRA IsNot Nothing Then
                    worksheetHlavny(IxPP, 43).Value = PP.Parametre.PamSOLLATRA.Nazov
                End If

                worksheetHlavny(IxPP, 44).Value = PP.Parametre.PamSOLLATRACisloZmluvy
                worksheetHlavny(IxPP, 45).Value = PP.Parametre.PamSOLLATRAVyskaPrispevku
                worksheetHlavny(IxPP, 46).Value = PP.Parametre.NaUcet
                worksheetHlavny(IxPP, 47).Value = PP.Parametre.PripStazeneProstredieSadzba
                worksheetHlavny(IxPP, 48).Value = PP.Parametre.PrispevokOdbody

                If PP.Parametre.PracovnaFunkcia IsNot Nothing Then
                    worksheetHlavny(IxPP, 49).Value = PP.Parametre.PracovnaFunkcia.Nazov
                End If

                worksheetHlavny(IxPP, 50).Value = PP.Parametre.UplatOdpocPolozkaZP

                If PP.Parametre.BankovyUcet IsNot Nothing Then
                    worksheetHlavny(IxPP, 51).Value = PP.Parametre.BankovyUcet.IBAN
                End If
                worksheetHlavny(IxPP, 52).Value = PP.Parametre.BankovyUcetVS

                worksheetHlavny(IxPP, 53).Value = PP.Parametre.OdmenovanieDohody
                worksheetHlavny(IxPP, 54).Value = PP.Parametre.M1_090
                worksheetHlavny(IxPP, 55).Value = PP.Parametre.PodlaZahrLegislativy
                worksheetHlavny(IxPP, 56).Value = PP.Oid.ToString
                worksheetHlavny(IxPP, 57).Value = PP.Parametre.MiestoVykonuPrace

                ' Looks up this relation's wage calculation for the application year and the
                ' Obdobie month, matched on PracPomer, Rok and Mesiac. When no calculation exists,
                ' columns 58 to 67 stay empty.
                Dim lMzdaVypocet As tPamMzdyVypocet = uow.FindObject(Of tPamMzdyVypocet)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", NameOf(tPamMzdyVypocet.PracPomer), NameOf(tPamMzdyVypocet.Rok), NameOf(tPamMzdyVypocet.Mesiac)), {PP.Oid, uow.AplikaciaData.ROT.AppRok.Rok.ToInteger, uow.AplikaciaData.ROT.Obdobie}))
                If lMzdaVypocet IsNot Nothing Then
                    worksheetHlavny(IxPP, 58).Value = lMzdaVypocet.DovolenkaZostatokMinulyRok
                    worksheetHlavny(IxPP, 59).Value = lMzdaVypocet.DovolenkaNarok
                    worksheetHlavny(IxPP, 60).Value = lMzdaVypocet.DodatocnaDovolenka
                    worksheetHlavny(IxPP, 61).Value = lMzdaVypocet.DovolenkaCerpanie
                    worksheetHlavny(IxPP, 62).Value = lMzdaVypocet.DovolenkaPreplatene
                    worksheetHlavny(IxPP, 63).Value = lMzdaVypocet.DovolenkaKratene
                    worksheetHlavny(IxPP, 64).Value = lMzdaVypocet.DovolenkaZostatok
                    worksheetHlavny(IxPP, 65).Value = lMzdaVypocet.DovOdpracovaneDni
                    worksheetHlavny(IxPP, 66).Value = lMzdaVypocet.DovVymeskaneDni
                    worksheetHlavny(IxPP, 67).Value = lMzdaVypocet.DovVymeskaneHodiny
                End If

                'DDS
                If PP.PamDDS.Count > 0 Then
                    ' Every DDS contract of the relation becomes its own row, repeating the
                    ' relation number and the employee name.
                    For Each DDS As tPamDDS In PP.PamDDS
                        worksheetDDs(IxDDs, 0).Value = PP.Cislo
                        worksheetDDs(IxDDs, 1).Value = PP.Zamestnanec.PriezviskoMenoTitul
                        If DDS.PoistovnaDDS IsNot Nothing Then
                            worksheetDDs(IxDDs, 2).Value = DDS.PoistovnaDDS.Nazov
                        End If
                        worksheetDDs(IxDDs, 3).Value = DDS.CisloZmluvy
                        worksheetDDs(IxDDs, 4).Value = DDS.SposobVypoctuZamestnanec
                        worksheetDDs(IxDDs, 5).Value = DDS.HodnotaZamestnanec
                        worksheetDDs(IxDDs, 6).Value = DDS.SposobVypoctuZamestnavatel
                        worksheetDDs(IxDDs, 7).Value = DDS.HodnotaZamestnavatel
                        worksheetDDs(IxDDs, 8).Value = DDS.MinHodnotaZamtel
                        worksheetDDs(IxDDs, 9).Value = DDS.Kategoria
                        worksheetDDs(IxDDs, 10).Value = PP.Oid.ToString
                        IxDDs += 1
                    Next
                End If


                'Mzdove polozky
                If PP.ZakladneMzdovePolozky.Count > 0 Then
                    For Each mzdovaPolozka As tPamMzdove In PP.ZakladneMzdovePolozky
                        ' Skips a wage item whose PlatnostDo is set and earlier than the first day
                        ' of the Obdobie month in the application year. Items without PlatnostDo,
                        ' or ending on or after that day, are kept. For Obdobie 3, an item ending
                        ' on the last day of month 2 is skipped, while one ending on day 1 of
                        ' month 3 is kept. New Date throws when Obdobie lies outside 1 to 12.
                        If mzdovaPolozka.PlatnostDo <> Nothing AndAlso mzdovaPolozka.PlatnostDo < New Date(uow.AplikaciaData.ROT.AppRok.Rok.ToInteger, uow.AplikaciaData.ROT.Obdobie, 1) Then
                            Continue For
                        End If
                        worksheetMzdovePolozky(IxMzdovePolozky, 0).Value = PP.Cislo
                        worksheetMzdovePolozky(IxMzdovePolozky, 1).Value = PP.Zamestnanec.PriezviskoMenoTitul
                        worksheetMzdovePolozky(IxMzdovePolozky, 2).Value = mzdovaPolozka.PlatnostOd
                        If mzdovaPolozka.MzdovaPolozka IsNot Nothing Then
                            worksheetMzdovePolozky(IxMzdovePolozky, 3).Value = mzdovaPolozka.MzdovaPolozka.Kod
                        End If
                        worksheetMzdovePolozky(IxMzdovePolozky, 4).Value = mzdovaPolozka.Ciastka
                        worksheetMzdovePolozky(IxMzdovePolozky, 5).Value = PP.Oid.ToString
                        IxMzdovePolozky += 1
                    Next
                End If

                'ELDP
                If Me.BCheckEditExportELDP.Checked Then
                    ' ELDP rows are written only when the ELDP checkbox is checked; the sheet and
                    ' its header are created either way.
                    If PP.PamELDP.Count > 0 Then
                        For Each ELDP As tPamELDP In PP.PamELDP
                            worksheetELDP(IxELDP, 0).Value = ELDP.Rok
                            worksheetELDP(IxELDP, 1).Value = ELDP.ZnakPoistenia
                            ' PoistOd, PoistDo and DatOdoslania are written only when they are not
                            ' earlier than the relation's Zaciatok. An unset default date, or a
                            ' date before the relation began, stays blank.
                            If ELDP.PoistOd >= PP.Zaciatok Then worksheetELDP(IxELDP, 2).Value = ELDP.PoistOd
                            If ELDP.PoistDo >= PP.Zaciatok Then worksheetELDP(IxELDP, 3).Value = ELDP.PoistDo
                            worksheetELDP(IxELDP, 4).Value = ELDP.VZ
                            worksheetELDP(IxELDP, 5).Value = ELDP.VZvylucDoba
                            worksheetELDP(IxELDP, 6).Value = ELDP.DniVylucDoba
                            If ELDP.DatOdoslania >= PP.Zaciatok Then worksheetELDP(IxELDP, 7).Value = ELDP.DatOdoslania
                            worksheetELDP(IxELDP, 8).Value = ELDP.Opravny
                            worksheetELDP(IxELDP, 9).Value = ELDP.Odoslany
                            worksheetELDP(IxELDP, 10).Value = ELDP.Importovany
                            worksheetELDP(IxELDP, 11).Value = PP.Oid.ToString
                            IxELDP += 1
                        Next
                    End If
                End If

                'Priemery PPU
                If Me.BCheckEditExportPriemerPPU.Checked Then
                    ' Runs a separate query per relation keyed by PracPomer = PP.Oid, with an
                    ' empty sort list, and only when the Priemer checkbox is checked. Rows follow
                    ' the order the query returns.
                    Dim lPriemery = New XPCollection(Of tPamPriemeryNaNahradu)(uow, CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tPamPriemeryNaNahradu.PracPomer)), PP.Oid), {})
                    If lPriemery.Count > 0 Then
                        For Each xPriemery As tPamPriemeryNaNahradu In lPriemery
                            worksheetPriemery(IxPriemery, 0).Value = xPriemery.Rok
                            worksheetPriemery(IxPriemery, 1).Value = xPriemery.Kvartal
                            worksheetPriemery(IxPriemery, 2).Value = xPriemery.KvartalnaOdmena
                            worksheetPriemery(IxPriemery, 3).Value = xPriemery.Priemer
                            worksheetPriemery(IxPriemery, 4).Value = xPriemery.Importovane
                            worksheetPriemery(IxPriemery, 5).Value = xPriemery.VyplateneZaObdobie
                            worksheetPriemery(IxPriemery, 6).Value = xPriemery.Odchylka
                            worksheetPriemery(IxPriemery, 7).Value = xPriemery.KvartalnaOdmenaCela
                            worksheetPriemery(IxPriemery, 8).Value = xPriemery.PocetKvartalov
                            worksheetPriemery(IxPriemery, 9).Value = PP.Oid.ToString
                            IxPriemery += 1
                        Next
                    End If
                End If

                ' The main row advances only for relations that passed the activity check.
                IxPP += 1
            Next
            ' Making the main sheet active means it is the one shown when the file opens.
            worksheets.ActiveWorksheet = worksheetHlavny

            ' Auto-fit all columns.
            worksheetHlavny.Columns.AutoFit(0, 58)
            worksheetDDs.Columns.AutoFit(0, 10)
            worksheetMzdovePolozky.Columns.AutoFit(0, 5)
            worksheetELDP.Columns.AutoFit(0, 1)
            worksheetPriemery.Columns.AutoFit(0, 7)

            Return worksheets

        End Function

        ''' <summary>
        ''' Writes one main-sheet row per selected relation with the personal data of its employee.
        ''' The employee's bank accounts, deductions and family members go to their own sheets,
        ''' keyed by the employee's RodneCislo. Because rows come from relations, an employee with
        ''' two qualifying relations gets two main rows and has their detail rows written twice.
        ''' </summary>
        Private Function ExportPersonalneUdaje(uow As UnitOfWorkEcoSun, workbook As Workbook, worksheets As WorksheetCollection) As WorksheetCollection

            ' The default sheet at index 0 becomes Personal, followed by Rodina, Zrazky and Ucty
            ' in creation order.
            Dim worksheetHlavny = workbook.Worksheets(0)
            Dim worksheetRodina = worksheets.Add("Rodina")
            Dim worksheetZrazky = worksheets.Add("Zrazky")
            Dim worksheetUcty = worksheets.Add("Ucty")

            worksheetHlavny.Name = "Personal"
            worksheetRodina.Name = "Rodina"
            worksheetZrazky.Name = "Zrazky"
            worksheetUcty.Name = "Ucty"

            worksheetHlavny.Rows(0).Style.Alignment.WrapText = False

            ' Set number format of the first column to '##0'.
            worksheetHlavny.Columns(0).NumberFormat = "##0"

            ' Header positions must match the indexes used when filling rows. For example, the
            ' main account's IBAN goes to column 24 and the personal e-mail to column 38.
            worksheetHlavny(0, 0).Value = "OSČ"
            worksheetHlavny(0, 1).Value = "Rodné číslo"
            worksheetHlavny(0, 2).Value = "Rodne číslo ZP"
            worksheetHlavny(0, 3).Value = "Titul"
            worksheetHlavny(0, 4).Value = "Meno"
            worksheetHlavny(0, 5).Value = "Priezvisko"
            worksheetHlavny(0, 6).Value = "Titul za menom"
            worksheetHlavny(0, 7).Value = "Rodné priezvisko"
            worksheetHlavny(0, 8).Value = "Rodné meno"
            worksheetHlavny(0, 9).Value = "Pohlavie"
            worksheetHlavny(0, 10).Value = "Dátum narodenia"
            worksheetHlavny(0, 11).Value = "Ulica"
            worksheetHlavny(0, 12).Value = "Supisné"
            worksheetHlavny(0, 13).Value = "Orientačné"
            worksheetHlavny(0, 14).Value = "PSČ"
            worksheetHlavny(0, 15).Value = "Mesto"
            worksheetHlavny(0, 16).Value = "Štát"
            worksheetHlavny(0, 17).Value = "Telefón"
            worksheetHlavny(0, 18).Value = "Mobil"
            worksheetHlavny(0, 19).Value = "Mail"
            worksheetHlavny(0, 20).Value = "Číslo OP"
            worksheetHlavny(0, 21).Value = "Obec narodenia"
            worksheetHlavny(0, 22).Value = "Dátum dovŕš. dôchod. veku"
            worksheetHlavny(0, 23).Value = "HesloElektronicky"
            worksheetHlavny(0, 24).Value = "IBAN"
            worksheetHlavny(0, 25).Value = "VelkostObuvi"
            worksheetHlavny(0, 26).Value = "VelkostOdevu"
            worksheetHlavny(0, 27).Value = "NarodnostKod"
            worksheetHlavny(0, 28).Value = "StatneObcianstvoKod"
            worksheetHlavny(0, 29).Value = "ZdravotPoistovnaKod"
            worksheetHlavny(0, 30).Value = "ZdravotnyStav"
            worksheetHlavny(0, 31).Value = "ZdravotnyStavOd"
            worksheetHlavny(0, 32).Value = "RodinnyStav"
            worksheetHlavny(0, 33).Value = "KodOdboruVzdelania"
            worksheetHlavny(0, 34).Value = "KodSkoly"
            worksheetHlavny(0, 35).Value = "KodNajvyssieVzdelanie"
            worksheetHlavny(0, 36).Value = "RokUkonceniaVzdelania"
            worksheetHlavny(0, 37).Value = "ZaciatokSporeniaSOLLATRA"
            worksheetHlavny(0, 38).Value = "E-mail osobný"


            worksheetRodina(0, 0).Value = "RČ zamestnanca"
            worksheetRodina(0, 1).Value = "Meno"
            worksheetRodina(0, 2).Value = "Priezvisko"
            worksheetRodina(0, 3).Value = "TypOsoby"
            worksheetRodina(0, 4).Value = "TitulPred"
            worksheetRodina(0, 5).Value = "RodnePriezvisko"
            worksheetRodina(0, 6).Value = "TitulZa"
            worksheetRodina(0, 7).Value = "RodneCislo"
            worksheetRodina(0, 8).Value = "DatumNarodenia"
            worksheetRodina(0, 9).Value = "DanovyBonus"
            worksheetRodina(0, 10).Value = "VyzivovanaOsoba"
            worksheetRodina(0, 11).Value = "ZdravotnePostihnutie"
            worksheetRodina(0, 12).Value = "BonusOd"
            worksheetRodina(0, 13).Value = "BonusDo"

            worksheetUcty(0, 0).Value = "RČ zamestnanca"
            worksheetUcty(0, 1).Value = "KodBanky"
            worksheetUcty(0, 2).Value = "KodPobocky"
            worksheetUcty(0, 3).Value = "Swift"
            worksheetUcty(0, 4).Value = "PredCisloUctu"
            worksheetUcty(0, 5).Value = "CisloUctu"
            worksheetUcty(0, 6).Value = "IBAN"
            worksheetUcty(0, 7).Value = "IBANformat"
            worksheetUcty(0, 8).Value = "Popis"
            worksheetUcty(0, 9).Value = "Neplatny"
            worksheetUcty(0, 10).Value = "BankUstav"
            worksheetUcty(0, 11).Value = "HlavnyUcet"

            worksheetZrazky(0, 0).Value = "RodneCislo"
            worksheetZrazky(0, 1).Value = "TypZrazky"
            worksheetZrazky(0, 2).Value = "DruhZrazky"
            worksheetZrazky(0, 3).Value = "DatumDorucenia"
            worksheetZrazky(0, 4).Value = "Poradie"
            worksheetZrazky(0, 5).Value = "DlznaSuma"
            worksheetZrazky(0, 6).Value = "Mesacne"
            worksheetZrazky(0, 7).Value = "Zrazka"
            worksheetZrazky(0, 8).Value = "PoslednaZrazka"
            worksheetZrazky(0, 9).Value = "Zrazene"
            worksheetZrazky(0, 10).Value = "Zostatok"
            worksheetZrazky(0, 11).Value = "ZrazatDo"
            worksheetZrazky(0, 12).Value = "Popis"
            worksheetZrazky(0, 13).Value = "VariabilnySymbol"
            worksheetZrazky(0, 14).Value = "KonstantnySymbol"
            worksheetZrazky(0, 15).Value = "SpecifickySymbol"
            worksheetZrazky(0, 16).Value = "SpravaPrePrijimatela"
            worksheetZrazky(0, 17).Value = "MesacnaZrazka"
            worksheetZrazky(0, 18).Value = "NazovZrazky"
            worksheetZrazky(0, 19).Value = "DocasnePozastavene"

            ' Separate counters let each detail sheet grow on its own. An employee with three
            ' accounts fills three Ucty rows, while the main sheet advances by one.
            Dim _PocetPP As XPCollection = lKolekciaPreExport
            Dim IxPP = 1
            Dim IxRodina = 1
            Dim IxUcty = 1
            Dim IxZrazky = 1
            For Each PP As tPamPracovnyPomer In _PocetPP

                ' A relation is kept when AktivnyPP is True, or when the all-employees checkbox is
                ' checked, which also exports inactive relations.
                If Not PP.AktivnyPP AndAlso Not Me.BCheckEditVsetciZamestnanci.Checked Then
                    Continue For
                End If

                ''operacie pre PP
                worksheetHlavny(IxPP, 0).Value = PP.Zamestnanec.OSC
                worksheetHlavny(IxPP, 1).Value = PP.Zamestnanec.RodneCislo
                worksheetHlavny(IxPP, 2).Value = PP.Zamestnanec.RodneCisloZP

                If PP.Zamestnanec.Titul IsNot Nothing Then
                    worksheetHlavny(IxPP, 3).Value = PP.Zamestnanec.Titul.Titul
                End If

                worksheetHlavny(IxPP, 4).Value = PP.Zamestnanec.Meno
                worksheetHlavny(IxPP, 5).Value = PP.Zamestnanec.Priezvisko

                If PP.Zamestnanec.TitulZa IsNot Nothing Then
                    worksheetHlavny(IxPP, 6).Value = PP.Zamestnanec.TitulZa.TitulZa
                End If

                worksheetHlavny(IxPP, 7).Value = PP.Zamestnanec.RodnePriezvisko
                worksheetHlavny(IxPP, 8).Value = PP.Zamestnanec.MenoZaSlobodna
                ' Pohlavie is written as its integer value, not as text.
                worksheetHlavny(IxPP, 9).Value = CInt(PP.Zamestnanec.Pohlavie)
                worksheetHlavny(IxPP, 10).Value = PP.Zamestnanec.DatumNarodenia

                ' Address cells 11 to 16 are filled only when a postal address exists. Stat
                ' additionally needs its own reference to be set.
                If PP.Zamestnanec.PostovaAdresa IsNot Nothing Then
                    worksheetHlavny(IxPP, 11).Value = PP.Zamestnanec.PostovaAdresa.Ulica
                    worksheetHlavny(IxPP, 12).Value = PP.Zamestnanec.PostovaAdresa.Supisne
                    worksheetHlavny(IxPP, 13).Value = PP.Zamestnanec.PostovaAdresa.Orientacne
                    worksheetHlavny(IxPP, 14).Value = PP.Zamestnanec.PostovaAdresa.PSC
                    worksheetHlavny(IxPP, 15).Value = PP.Zamestnanec.PostovaAdresa.Mesto
                    If PP.Zamestnanec.PostovaAdresa.Stat IsNot Nothing Then
                        worksheetHlavny(IxPP, 16).Value = PP.Zamestnanec.PostovaAdresa.Stat.Stat
                    End If
                End If

                If PP.Zamestnanec.Telefon IsNot Nothing Then
                    worksheetHlavny(IxPP, 17).Value = PP.Zamestnanec.Telefon.Cislo
                End If

                If PP.Zamestnanec.Mobil IsNot Nothing Then
                    worksheetHlavny(IxPP, 18).Value = PP.Zamestnanec.Mobil.Cislo
                End If

                If PP.Zamestnanec.Mail IsNot Nothing Then
                    worksheetHlavny(IxPP, 19).Value = PP.Zamestnanec.Mail.Cislo
                End If

                worksheetHlavny(IxPP, 20).Value = PP.Zamestnanec.COP

                If PP.Zamestnanec.MiestoNarodenia IsNot Nothing Then
                    worksheetHlavny(IxPP, 21).Value = PP.Zamestnanec.MiestoNarodenia.NazovObce
                End If
                ' Comparing with Nothing tests against the type's default value, so only a set
                ' date is written and an unset one leaves the cell blank.
                If PP.Zamestnanec.DochodkovyVekDatum > Nothing Then
                    worksheetHlavny(IxPP, 22).Value = PP.Zamestnanec.DochodkovyVekDatum
                End If

                worksheetHlavny(IxPP, 23).Value = PP.Zamestnanec.HesloElektronicky

                If PP.Zamestnanec.HlavnyUcet IsNot Nothing Then
                    worksheetHlavny(IxPP, 24).Value = PP.Zamestnanec.HlavnyUcet.IBAN
                End If

                'ucty
                If PP.Zamestnanec.BankoveUcty.Count > 0 Then
                    ' Every bank account of the employee gets a row linked to the main sheet by
                    ' RodneCislo. BankUstav is written through its Kod only when it is present.
                    For Each UCET As tBankovyUcet In PP.Zamestnanec.BankoveUcty
                        worksheetUcty(IxUcty, 0).Value = PP.Zamestnanec.RodneCislo
                        worksheetUcty(IxUcty, 1).Value = UCET.KodBanky
                        worksheetUcty(IxUcty, 2).Value = UCET.KodPobocky
                        worksheetUcty(IxUcty, 3).Value = UCET.Swift
                        worksheetUcty(IxUcty, 4).Value = UCET.PredCisloUctu
                        worksheetUcty(IxUcty, 5).Value = UCET.CisloUctu
                        worksheetUcty(IxUcty, 6).Value = UCET.IBAN
                        worksheetUcty(IxUcty, 7).Value = UCET.IBANformat
                        worksheetUcty(IxUcty, 8).Value = UCET.Popis
                        worksheetUcty(IxUcty, 9).Value = UCET.Neplatny
                        If UCET.BankUstav IsNot Nothing Then
                            worksheetUcty(IxUcty, 10).Value = UCET.BankUstav.Kod
                        End If
                        ' With no main account, the null-conditional yields Nothing and the If
                        ' treats the comparison as false. Only an account whose Oid equals the
                        ' main account's Oid is marked with "X".
                        If PP.Zamestnanec.HlavnyUcet?.Oid = UCET.Oid Then
                            worksheetUcty(IxUcty, 11).Value = "X"
                        End If
                        IxUcty += 1
                    Next
                End If

                'zrazky
                If PP.Zamestnanec.Zrazky.Count > 0 Then
                    ' Every deduction of the employee gets a row. DatumDorucenia and ZrazatDo are
                    ' written only when set, and DocasnePozastavene comes from the deduction's
                    ' Parametre.
                    For Each zrazka As tPamZrazky In PP.Zamestnanec.Zrazky
                        worksheetZrazky(IxZrazky, 0).Value = PP.Zamestnanec.RodneCislo
                        worksheetZrazky(IxZrazky, 1).Value = zrazka.TypZrazky
                        worksheetZrazky(IxZrazky, 2).Value = zrazka.DruhZrazky
                        If zrazka.DatumDorucenia > Nothing Then worksheetZrazky(IxZrazky, 3).Value = zrazka.DatumDorucenia
                        worksheetZrazky(IxZrazky, 4).Value = zrazka.Poradie
                        worksheetZrazky(IxZrazky, 5).Value = zrazka.DlznaSuma
                        worksheetZrazky(IxZrazky, 6).Value = zrazka.Mesacne
                        worksheetZrazky(IxZrazky, 7).Value = zrazka.Zrazka
                        worksheetZrazky(IxZrazky, 8).Value = zrazka.PoslednaZrazka
                        worksheetZrazky(IxZrazky, 9).Value = zrazka.Zrazene
                        worksheetZrazky(IxZrazky, 10).Value = zrazka.Zostatok
                        If zrazka.ZrazatDo > Nothing Then worksheetZrazky(IxZrazky, 11).Value = zrazka.ZrazatDo
                        worksheetZrazky(IxZrazky, 12).Value = zrazka.Popis
                        worksheetZrazky(IxZrazky, 13).Value = zrazka.VariabilnySymbol
                        worksheetZrazky(IxZrazky, 14).Value = zrazka.KonstantnySymbol
                        worksheetZrazky(IxZrazky, 15).Value = zrazka.SpecifickySymbol
                        worksheetZrazky(IxZrazky, 16).Value = zrazka.SpravaPrePrijimatela
                        worksheetZrazky(IxZrazky, 17).Value = zrazka.MesacnaZrazka
                        worksheetZrazky(IxZrazky, 18).Value = zrazka.NazovZrazky
                        worksheetZrazky(IxZrazky, 19).Value = zrazka.Parametre.DocasnePozastavene
                        IxZrazky += 1
                    Next
                End If

                ' Columns 25 to 38 are filled after the account and deduction sheets. This order
                ' between sheets has no effect, because each sheet uses its own counter.
                worksheetHlavny(IxPP, 25).Value = PP.Zamestnanec.VelkostObuv
                worksheetHlavny(IxPP, 26).Value = PP.Zamestnanec.VelkostOdev

                If PP.Zamestnanec.Narodnost IsNot Nothing Then
                    worksheetHlavny(IxPP, 27).Value = PP.Zamestnanec.Narodnost.Narodnost
                End If

                If PP.Zamestnanec.StatObcianstvo IsNot Nothing Then
                    worksheetHlavny(IxPP, 28).Value = PP.Zamestnanec.StatObcianstvo.Stat
                End If

                ' The null-conditional also covers a missing PamKmenParametre when reading the
                ' insurer name.
                If PP.Zamestnanec.PamKmenParametre?.ZdravotnaPoist IsNot Nothing Then
                    worksheetHlavny(IxPP, 29).Value = PP.Zamestnanec.PamKmenParametre.ZdravotnaPoist.Nazov
                End If

                worksheetHlavny(IxPP, 30).Value = PP.Zamestnanec.PamKmenParametre.ZdravotnyStav
                If PP.Zamestnanec.PamKmenParametre.ZdravotnyStavOd > Nothing Then
                    worksheetHlavny(IxPP, 31).Value = PP.Zamestnanec.PamKmenParametre.ZdravotnyStavOd
                End If

                ' KmenParametre is a different member from the PamKmenParametre used above; here
                ' too the null-conditional covers its absence.
                If PP.Zamestnanec.KmenParametre?.RodinnyStav IsNot Nothing Then
                    worksheetHlavny(IxPP, 32).Value = PP.Zamestnanec.KmenParametre.RodinnyStav.RodinnyStav
                End If

                If PP.Zamestnanec.StatisKodOdbVzdelania IsNot Nothing Then
                    worksheetHlavny(IxPP, 33).Value = PP.Zamestnanec.StatisKodOdbVzdelania.Kod
                End If

                If PP.Zamestnanec.StatisKodSkoly IsNot Nothing Then
                    worksheetHlavny(IxPP, 34).Value = PP.Zamestnanec.StatisKodSkoly.Kod
                End If

                If PP.Zamestnanec.StatisNajvyssieVzdelanie IsNot Nothing Then
                    worksheetHlavny(IxPP, 35).Value = PP.Zamestnanec.StatisNajvyssieVzdelanie.NajvyssieVzdelanieKod
                End If

                worksheetHlavny(IxPP, 36).Value = PP.Zamestnanec.StatisRokUkonceniaVzdelania

                ' The SOLLATRA start date is written only when it is set.
                If PP.Zamestnanec.ZaciatokSporeniaSOLLATRA > Nothing Then
                    worksheetHlavny(IxPP, 37).Value = PP.Zamestnanec.ZaciatokSporeniaSOLLATRA
                End If

                ''rodina
                If PP.Zamestnanec.Rodina.Count > 0 Then
                    ' Each family member gets a row keyed by the employee's RodneCislo. TitulPred
                    ' and TitulZa are written only when present, and the birth and bonus dates
                    ' only when set.
                    For Each Rodina As tPamRodina In PP.Zamestnanec.Rodina
                        worksheetRodina(IxRodina, 0).Value = PP.Zamestnanec.RodneCislo
                        worksheetRodina(IxRodina, 1).Value = Rodina.Meno
                        worksheetRodina(IxRodina, 2).Value = Rodina.Priezvisko
                        worksheetRodina(IxRodina, 3).Value = Rodina.TypOsoby
                        If Rodina.TitulPred IsNot Nothing Then
                            worksheetRodina(IxRodina, 4).Value = Rodina.TitulPred.Titul
                        End If
                        worksheetRodina(IxRodina, 5).Value = Rodina.RodnePriezvisko
                        If Rodina.TitulZa IsNot Nothing Then
                            worksheetRodina(IxRodina, 6).Value = Rodina.TitulZa.TitulZa
                        End If
                        worksheetRodina(IxRodina, 7).Value = Rodina.RodneCislo
                        If Rodina.DatumNarodenia > Nothing Then worksheetRodina(IxRodina, 8).Value = Rodina.DatumNarodenia
                        worksheetRodina(IxRodina, 9).Value = Rodina.DanovyBonus
                        worksheetRodina(IxRodina, 10).Value = Rodina.VyzivovanaOsoba
                        worksheetRodina(IxRodina, 11).Value = Rodina.ZdravotnePostihnutie
                        If Rodina.BonusOd > Nothing Then worksheetRodina(IxRodina, 12).Value = Rodina.BonusOd
                        If Rodina.BonusDo > Nothing Then worksheetRodina(IxRodina, 13).Value = Rodina.BonusDo
                        IxRodina += 1
                    Next
                End If

                ' The personal e-mail goes into the last header column, 38.
                If PP.Zamestnanec.MailOsobny IsNot Nothing Then
                    worksheetHlavny(IxPP, 38).Value = PP.Zamestnanec.MailOsobny.Cislo
                End If

                ' The main row advances only for relations that passed the activity check above.
                IxPP += 1
            Next

            ' Making the main sheet active means it is the one shown when the file opens.
            worksheets.ActiveWorksheet = worksheetHlavny

            ' Auto-fit all columns.
            worksheetHlavny.Columns.AutoFit(0, 39)
            worksheetRodina.Columns.AutoFit(0, 13)
            worksheetUcty.Columns.AutoFit(0, 11)
            worksheetZrazky.Columns.AutoFit(0, 21)

            Return worksheets

        End Function


    End Class
End Namespace
