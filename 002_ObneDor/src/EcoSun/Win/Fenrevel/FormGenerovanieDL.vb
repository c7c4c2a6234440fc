' Lets the user pick issue documents of movement-type code 253 that have orders and a CisloOP and
' are not yet linked to a generated document, then turns them into collective delivery notes
' (tDokladVE with DL set). The OK handler groups the chosen documents by organization, billing
' address, delivery address and transport, builds one note per group from the items of their
' counter-documents, stamps each source with the note's Oid and commits once per group. It then
' has the print module write a PDF per note into the user's report folder, prints each PDF it
' finds the chosen number of times and mails it to the partner. The grid, the lookups and the new
' notes all share one unit of work, Uow, which Inicializacia creates before Load binds the grid.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.DXErrorProvider
Imports System.Drawing.Printing
Imports DevExpress.Pdf
Imports System.IO
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit
Imports DevExpress.Utils.Extensions

Namespace EcoSun.Win.Fenrevel

    ''' <summary>
    ''' Parameter form whose OK button does the generation and whose Cancel button just closes it;
    ''' the organization lookup narrows the source list through BjCol.Criteria.
    ''' </summary>
    Public Class FormGenerovanieDL
        Inherits bXtraFormParam

        ''' <summary>
        ''' Application data cast to the EcoSun type, so that its settings and the unit of work
        ''' constructor can be used; the cast throws if AplikaciaData is of another type.
        ''' </summary>
        Private ReadOnly Property ADE As AplikaciaDataEcosun
            Get
                Return DirectCast(AplikaciaData, AplikaciaDataEcosun)
            End Get
        End Property

        ''' <summary>
        ''' Single unit of work holding the listed documents, the lookup data and every generated
        ''' note, so one CommitChanges writes a note together with the changes made to its sources.
        ''' </summary>
        Private Uow As UnitOfWorkEcoSun
        ''' <summary>
        ''' Source documents shown in the grid, and what OK processes when no row is checked.
        ''' </summary>
        Private BjCol As XPCollectionSun
        ''' <summary>
        ''' Set only when the organization lookup holds a value; the code shown never clears it
        ''' again.
        ''' </summary>
        Dim VybrataOrganizacia As tOrganizacia
        Dim dxValidator As bDXValidationProvider

        Public Sub New(lAplikaciaWin As AplikaciaWin)
            MyBase.New(lAplikaciaWin)

            ' This call is required by the designer.
            InitializeComponent()

            Inicializacia()

        End Sub

        ''' <summary>
        ''' Skipped in the designer, because it builds data collections that need a running
        ''' application.
        ''' </summary>
        Private Sub Inicializacia()

            If Systemove.IsDesignMode() Then Exit Sub

            Uow = New UnitOfWorkEcoSun(ADE)
            RezimFormu = eFormRezim.Prehliadanie
            UPanelGridVI1.Rezim = ePanelRezim.Rezim_Prehliadanie
            UPanelGridVI1.jePrezeraciMod = True

            BDateEdit1.EditValue = Now
            BDateEdit2.EditValue = Now

            ' A source record stops matching this filter once the OK handler writes a generated
            ' note's Oid into GeneratorFaOid, so documents already turned into notes drop out of
            ' later runs.
            BjCol = New XPCollectionSun(Uow, GetType(tDokladVI), CriteriaOperator.Parse("isnull(Organizacia) = false and Objednavky.Count > 0 and Typ.TypPohybu.Kod=? and isnull(CisloOP)=false and (isnull(GeneratorFaOid) or GeneratorFaOid=?)", 253, System.Guid.Empty))
            ' Organization choices are the organizations of the documents loaded by BjCol at this
            ' point, so the lookup only offers partners that have something to generate.
            Dim BjColOrg As New XPCollectionSun(Uow, Uow.Dictionary.GetClassInfo(GetType(tOrganizacia)), BjCol.Cast(Of tDokladVI).Select(Function(o) DirectCast(o, tDokladFenrevelShop).Organizacia))

            BSearchLookUpEditXnoOrganizacia.VypniEditTlacitka = True
            BSearchLookUpEditXnoOrganizacia.VypniTriBodkyTlacitka = True
            BSearchLookUpEditXnoTyp.VypniEditTlacitka = True
            BSearchLookUpEditXnoTyp.VypniTriBodkyTlacitka = True

            SpolFun.BindSearchLookUpEdit(BSearchLookUpEditXnoOrganizacia, "Nazov", BjColOrg, Nothing, {"Nazov"}, Nothing, 0, "")

            ' The note type lookup offers only document types of movement-type code 201; its value
            ' becomes the Typ of every generated note.
            Dim BjColTy As New XPServerCollectionSourceSun(Uow, GetType(tDokladTyp), CriteriaOperator.Parse(String.Format("{0}.{1} = ?", "TypPohybu", "Kod"), 201), False)
            SpolFun.BindSearchLookUpEdit(BSearchLookUpEditXnoTyp, "KodNazov", BjColTy, Nothing, {"KodNazov"}, Nothing, 0, "")

            ' The grid is for browsing and selecting only, so the pick button and the panel's own
            ' edit buttons are hidden.
            UPanelGridVI1.BarButtonItemVyber1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            UPanelGridVI1.SkryZakazSchovajVypniZablokujDisableHide_tlacitkaPanelu(True)

            BCalcEditVytlacitKolkoKrat.SetFormatInteger()

        End Sub

        Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrus.Click
            Me.Close()
        End Sub

        Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click

            ' Opens the progress log before any work starts; every later step adds lines to this
            ' list, and DoEvents lets the window paint before the long work blocks the UI thread.
            Info.ListInicializacia("Genenerovanie zberných DL.", "Priebeh spracovania:", True, Integer.MinValue, Integer.MaxValue)
            Dim fo = Info.OknoList
            fo.StartPosition = FormStartPosition.CenterScreen
            fo.ShowInTaskbar = True
            Info.ListShow(True)
            Application.DoEvents()


            Dim gottcol As New List(Of tDokladVI)
            Dim dlCol As New XPCollectionSun(Uow, GetType(tDokladVE), False)


            ' With checkbox row selection, the checked rows are processed; if nothing is checked,
            ' every document in BjCol is processed, not only those the grid shows.
            If UPanelGridVI1.GridView.SelectedRowsCount > 0 Then
                UPanelGridVI1.GridView.GetSelectedRows.ToList.ForEach(Sub(i) gottcol.Add(DirectCast(UPanelGridVI1.GridView.GetRow(i), tDokladVI)))
            Else
                gottcol = BjCol.Cast(Of tDokladVI).ToList
            End If
            ' Read once, so the same mode applies to all groups of this run.
            Dim kumuluj = CBool(BCheckEditKumuluj.EditValue)

            ' Builds, fills and commits one note for a group; the first argument holds the
            ' counter-documents of the group's source documents, taken in the same order.
            Dim spracujSkupinu =
            Sub(protiDokladyPI As IEnumerable(Of tDokladPI), povodneDokladyVI As IEnumerable(Of tDokladVI))

                Dim priklDP = povodneDokladyVI.FirstOrDefault
                Dim DL = New tDokladVE(Uow) With {
                    .Oid = System.Guid.NewGuid _
                    , .Typ = BSearchLookUpEditXnoTyp.EditValue _
                    , .Datum = BDateEdit1.EditValue _
                    , .DatumDanPln = BDateEdit2.EditValue _
                    , .DL = True _
                    , .FA = False
                }

                ' Header data such as the organization and addresses is copied from the group's
                ' source documents; the later log line reads DL.Organizacia.Nazov from here.
                DL.ImportujHlavicky(povodneDokladyVI.Cast(Of tDoklad).ToList, True, True)

                ' Creates one note item, with the quantity written to Vydaj, and puts the number
                ' of the originating counter-document into Tag: pass either a single source item
                ' (polPI) or a list of grouped items (polsPI), with the other one Nothing.
                Dim vytvorZbernuPol =
              Sub(polPI As tPolFS, polsPI As List(Of tPolFS), CenaBezDph As Decimal, DphSadzba As tDphSadzba, DphPlnenie As tDphPlnenie, SkladKarta As tKarta, MJPV As tMjPV, MJ As tMJ, mnozstvo As Decimal, textPoznamky As String)

                  Dim pol As New tPolFS(Uow) With {
                  .Oid = System.Guid.NewGuid _
                  , .SkladKarta = SkladKarta _
                  , .MJPV = MJPV _
                  , .DphPlnenie = DphPlnenie _
                  , .DphSadzba = DphSadzba _
                  , .CenaBezDph = CenaBezDph _
                  , .MJ = MJ _
                  , .Vydaj = mnozstvo _
                  , .Poznamka = textPoznamky
                        }
                  pol.SetDokladFenrevel(DL)
                  If polPI IsNot Nothing Then
                      pol.Tag = $"{TryCast(polPI.DokladPI.Protidoklad, tDokladFS)?.Cislo}"
                  Else
                      If polsPI IsNot Nothing Then
                          ' Grouped items from several documents give a comma-joined list without
                          ' duplicates, for example items from FS 10, 10 and 12 give "10, 12";
                          ' items whose document has no counter-document are left out.
                          pol.Tag = String.Join(", ", polsPI.Where(Function(p) p.DokladPI.Protidoklad IsNot Nothing).Select(Function(p) CType(p.DokladPI.Protidoklad, tDokladFS).Cislo).Distinct)
                      End If
                  End If
              End Sub

                ' Merges RTF notes into one RTF text, one plain-text line per non-empty note; for
                ' example "A", "" and "B" give the lines "A" and "B", and a list of empty notes
                ' gives String.Empty.
                Dim spojPoznamky =
                Function(rtfList As List(Of String))
                    Dim server As New RichEditDocumentServer()
                    Dim doc = server.Document
                    Dim maText As Boolean = False
                    For Each rtf In rtfList
                        Dim srv As New RichEditDocumentServer()
                        srv.RtfText = rtf
                        If rtf.IsNotEmpty Then
                            maText = True
                            doc.InsertText(doc.Range.End, srv.Text)
                            doc.AppendText(vbCrLf)
                        End If
                    Next
                    If maText Then
                        ' Each kept note is followed by a line break, so the last one is removed
                        ' to avoid an empty trailing line.
                        doc.Text = doc.Text.ReplaceLast(vbCrLf, String.Empty)
                        Dim vysledok As String = doc.RtfText
                        Return vysledok
                    Else
                        Return String.Empty
                    End If
                End Function

                ' Cumulative mode merges items that have equal price, VAT rate, VAT type, stock
                ' card, MJPV and MJ; for example received quantities 3 and 2 at the same price
                ' become one item with Vydaj 5 and merged notes.
                If kumuluj Then

                    Dim zoskupene =
                    protiDokladyPI.SelectMany(Function(x) x.Polozky.Cast(Of tPolFS)) _
                            .GroupBy(
                                Function(pol) New With {Key pol.CenaBezDph, Key pol.DphSadzba, Key pol.DphPlnenie, Key pol.SkladKarta, Key pol.MJPV, Key pol.MJ},
                                Function(sk, pols) New With {sk.CenaBezDph, sk.DphSadzba, sk.DphPlnenie, sk.SkladKarta, sk.MJPV, sk.MJ, .Group = pols}).ToList

                    zoskupene.ForEach(Sub(x) vytvorZbernuPol.Invoke(Nothing, x.Group.ToList, x.CenaBezDph, x.DphSadzba, x.DphPlnenie, x.SkladKarta, x.MJPV, x.MJ, x.Group.Sum(Function(p) p.Prijem), spojPoznamky.Invoke(x.Group.Select(Function(p) p.Poznamka).ToList)))
                Else

                    ' Non-cumulative mode copies every counter-document item one-to-one, keeping
                    ' its own note and its Tag source.
                    Dim zoskupene =
                        protiDokladyPI.SelectMany(Function(x) x.Polozky.Cast(Of tPolFS)) _
                                .Select(Function(pol) New With {pol, pol.CenaBezDph, pol.DphSadzba, pol.DphPlnenie, pol.SkladKarta, pol.MJPV, pol.MJ, pol.Prijem, pol.Poznamka}).ToList

                    zoskupene.ForEach(Sub(x) vytvorZbernuPol.Invoke(x.pol, Nothing, x.CenaBezDph, x.DphSadzba, x.DphPlnenie, x.SkladKarta, x.MJPV, x.MJ, x.Prijem, x.Poznamka))
                End If

                ' Application logic is switched off on the sources before they are linked to the
                ' note; the link is what removes them from the BjCol filter.
                povodneDokladyVI.ForEach(Sub(d)
                                             d.AplikacnaLogikaVypnuta = True
                                             d.GeneratorFaOid = DL.Oid
                                         End Sub)

                ' Commits per group, so notes of earlier groups stay saved even if a later group
                ' fails.
                Uow.CommitChanges()
                Info.ListRiadokPridat(ErrorType.Information, $"Vygenerovaný zberný DL {DL.Cislo} {DL.Organizacia.Nazov}", "OK")

                ' Only committed notes reach dlCol, which drives the printing and mailing below.
                dlCol.Add(DL)

            End Sub

            ' The four Key fields decide equality, so documents that differ in any of
            ' organization, billing address, delivery address or transport end up on separate
            ' notes.
            gottcol.GroupBy(Function(x) New With {Key x.Organizacia, Key x.FakturacnaAdresa, Key x.AdresaDorucenia, Key x.Doprava},
                            Function(a, b) New With {a.Organizacia, a.FakturacnaAdresa, a.AdresaDorucenia, a.Doprava, .vi = b}) _
                .Select(Function(x) (x.vi.Select(Function(d) d.Protidoklad), x.vi)) _
                .ForEach(Sub(x) spracujSkupinu.Invoke(x.Item1, x.Item2))

            Dim nastavenia = ADE.NastaveniaFw.Uzivatel.DajCestuPreZostavy()
            Dim nazovTlaciarne = ADE.Nastavenia.Pocitac.PredvolenaTlaciaren
            Dim SuborPdf As String = Nothing

            Dim kolkokrat = Convert.ToInt32(BCalcEditVytlacitKolkoKrat.Value)

            ' Printing and mailing are skipped entirely when there is no report folder, no default
            ' printer, no generated note or no window application.
            If nastavenia.IsNotEmpty AndAlso nazovTlaciarne.IsNotEmpty AndAlso dlCol.Count > 0 AndAlso Me.AplikaciaWin IsNot Nothing Then

                Dim panelRodic = New uPanelGridVe With
                        {
                            .oAplikaciaWin = Me.AplikaciaWin _
                            , .oAplikaciaData = ADE _
                            , .Uow = Uow _
                            , .PomObjectType = GetType(tDokladVE)
                        }

                ' A temporary VE panel over dlCol serves as the grid whose records the print
                ' module processes.
                panelRodic.InitAsParent(dlCol, Nothing, Me.AplikaciaWin, False, False, Nothing)

                ' The print module is asked to write PDFs of these records into the report folder
                ' rather than print them directly.
                Dim paramPT = New paramPreTlacak With {
                    .CoeAkeZaznamyGridu = eAkeZaznamyGridu.Selected _
                    , .coRobit = eTypCoTlacak.GenerovaniePdf _
                    , .CestaPreGenerovaniePDF = nastavenia}
                MostikyWinEcosun.Instance.MostikFenrevel.SpustiTlacak(Me.AplikaciaWin, eSqlPS.DokladyVE, panelRodic, paramPT, eAplikaciaTyp.OASIS)

                ' Each PDF is expected in the report folder under the name "DL <number>.pdf"; a
                ' note without such a file is neither printed nor mailed.
                For Each dlve As tDokladVE In dlCol.Cast(Of tDokladVE)
                    SuborPdf = $"DL {dlve.Cislo}.pdf"
                    If Not String.IsNullOrEmpty(SuborPdf) Then

                        Dim pdfCesta As String = IO.Path.Combine(nastavenia, SuborPdf)

                        If IO.File.Exists(pdfCesta) Then
                            Using documentProcessor As PdfDocumentProcessor = New PdfDocumentProcessor()
                                ' Load a PDF document.
                                documentProcessor.LoadDocument(pdfCesta)

                                Dim nastaveniaTlace As PrinterSettings = New PrinterSettings()
                                nastaveniaTlace.PrinterName = nazovTlaciarne
                                nastaveniaTlace.Duplex = Duplex.Default
                                nastaveniaTlace.PrintFileName = SuborPdf

                                ' Printing is attempted only if the default printer name resolves
                                ' to a valid printer; mailing further down happens either way.
                                If nastaveniaTlace.IsValid Then
                                    Dim pdfNastaveniaTlace As PdfPrinterSettings = New PdfPrinterSettings(nastaveniaTlace)
                                    ' Print the document.
                                    Try
                                        documentProcessor.LoadDocument(pdfCesta)
                                        ' Each copy is printed separately and logs its own print
                                        ' event, so 3 copies give 3 events; a failure stops the
                                        ' remaining copies and is written to the error log and the
                                        ' list.
                                        For i = 1 To kolkokrat
                                            documentProcessor.Print(pdfNastaveniaTlace)
                                            dlve.VyrobUdalost(eUdalostZaznamu.ProstyZaznam, eUdalostZaznamuTyp.Vytlacenie, String.Empty)
                                        Next
                                    Catch ex As Exception
                                        GlobalDataError.WriteErrorLog(ex, "Chyba pri tlači DL generovaných z VI", ADE)
                                        Info.ListRiadokPridat(ErrorType.Critical, $"Vygenerovaný DL {dlve.Cislo} sa nepodarilo vytlačiť - {ex.Message}", "")
                                    End Try

                                End If
                            End Using

                            ' Subject and body defaults; if the note type has a mail template, the
                            ' merge step below rewrites them.
                            Dim sablonaPreMail As String = dlve?.Typ?.MailSablona
                            Dim predmet As String = $"DL č. {dlve.Cislo} z {dlve.Datum.ToString("d.M.yyyy")}"
                            Dim telo As String = "V prílohe zasielame dodací list."


                            ' Recipients are the organization's mail contacts flagged for delivery
                            ' notes.
                            Dim email = dlve.Organizacia?.ZoznamCisel(eTypCisla.Mail).Cast(Of tKomunikacneCislo).Where(Function(z) z.MailDodaky).Select(Function(z) z.Cislo).ToArray

                            If email.Count = 0 Then
                                Info.ListRiadokPridat(ErrorType.Critical, $"Vygenerovaný DL {dlve.Cislo} sa nepodarilo odoslať - parner nemá žiadnu mailovú adresu na ktorej je bolo zakliknuté ""Na tento mail posielať DL""", "")
                            Else

                                ' The template merge reads the note through a separate unit of
                                ' work, so that the note is loaded fresh as committed.
                                Using uowLoc = New UnitOfWorkEcoSun(ADE)
                                    Dim dlLoc = uowLoc.FindObject(Of tDokladVE)(CriteriaOperator.Parse("Oid=?", dlve.Oid))
                                    Dim dlCollZM = New XPCollectionSun(uowLoc, GetType(tDokladVE), False)
                                    dlCollZM.Add(dlLoc)
                                    If sablonaPreMail.IsNotEmpty Then
                                        MailyMerge.DajTeloAPredmetSablony(ADE, dlCollZM, telo, predmet, sablonaPreMail, sablonaPreMail, True, "Oasis", True)
                                    End If

                                    ' The RTF body is turned into HTML and the PDF is attached;
                                    ' Item1 of the result tells success, Item2 carries the message
                                    ' shown on failure.
                                    Dim vysledokPosli = MailyEcoSun.PosliVratVysledok(email _
                            , "" _
                            , "" _
                            , predmet _
                            , Retazce.Rtf2Html(telo) _
                            , eMailyFormatTela.OdstrankovaneHTML _
                            , eMailySposobOdoslania.Elcomm_priamy_Asmtp _
                            , {New IO.FileInfo(pdfCesta)})
                                    Dim st As String = String.Join(", ", email)
                                    If vysledokPosli.Item1 Then
                                        dlve.VyrobUdalost(eUdalostZaznamu.Odoslanie, eUdalostZaznamuTyp.Vytlacenie, st)
                                    Else
                                        Info.ListRiadokPridat(ErrorType.Critical, $"DL {dlve.Cislo} sa nepodarilo odoslať na emaily {st}. {vysledokPosli.Item2}", "")
                                    End If
                                End Using

                            End If

                        End If

                    End If
                Next

            End If

            ' The collected log is shown to the user before the form closes.
            Info.ListShowDialog(False)
            Me.Close()

        End Sub

        Private Sub FormGenerovanieDL_Load(sender As Object, e As EventArgs) Handles Me.Load
            ' The grid is bound here, after Inicializacia has built BjCol; EditVI is the edit form
            ' type handed to the panel.
            UPanelGridVI1.InitAsParent(BjCol, GetType(EditVI), Me.AplikaciaWin, False, False, Nothing)
            InitValidationRules()
            ' Validating at once marks the empty note type field as soon as the form opens.
            dxValidator.Validate()
            UPanelGridVI1.NerobSelectedRow = True

            UPanelGridVI1.GridView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.False
            ' Checkbox selection is what makes SelectedRowsCount in the OK handler reflect the
            ' rows the user checked.
            UPanelGridVI1.GridView.OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
            UPanelGridVI1.GridView.OptionsSelection.ResetSelectionClickOutsideCheckboxSelector = False
            UPanelGridVI1.GridView.OptionsSelection.CheckBoxSelectorColumnWidth = 30
            UPanelGridVI1.GridView.OptionsView.ShowFooter = True
            UPanelGridVI1.CheckBoxRowSelect = True

            UPanelGridVI1.GridView.FocusedColumn = UPanelGridVI1.GridView.GetVisibleColumn(0)
            UPanelGridVI1.BarButtonItemVyber1.Enabled = False
            UPanelGridVI1.GridControl.Select()

        End Sub

        ''' <summary>
        ''' The only rule is that the note type must not be empty.
        ''' </summary>
        Private Sub InitValidationRules()

            If Not Systemove.IsDesignMode Then
                dxValidator = New bDXValidationProvider()
                dxValidator.SetValidationRule(BSearchLookUpEditXnoTyp, New ValidationNieJePrazdny())
            End If
        End Sub

        ''' <summary>
        ''' Rebuilds the source filter from the chosen organization; with no organization it falls
        ''' back to the same filter Inicializacia set.
        ''' </summary>
        Private Sub BSearchLookUpEditXnoOrganizacia_Validated(sender As Object, e As EventArgs) Handles BSearchLookUpEditXnoOrganizacia.Validated
            Dim criteria As String
            Dim val As Object
            If DataSpolFun.MaHodnotu(BSearchLookUpEditXnoOrganizacia.EditValue) Then
                VybrataOrganizacia = CType(BSearchLookUpEditXnoOrganizacia.EditValue, tOrganizacia)
                criteria = "Organizacia = ?"
                val = VybrataOrganizacia
            Else
                criteria = "isnull(Organizacia) = ?"
                val = False
            End If
            BjCol.Criteria = CriteriaOperator.Parse($"{criteria} and Objednavky.Count > 0 and Typ.TypPohybu.Kod=? and isnull(CisloOP)=false and (isnull(GeneratorFaOid) or GeneratorFaOid=?)", val, 253, System.Guid.Empty)
        End Sub

        ''' <summary>
        ''' Validation runs again on each change of the type, so the error mark clears once a type
        ''' is chosen.
        ''' </summary>
        Private Sub BSearchLookUpEditXnoTyp_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditXnoTyp.EditValueChanged
            If dxValidator IsNot Nothing Then dxValidator.Validate()
        End Sub

        ''' <summary>
        ''' Layout upgrades are passed to the base form's reset handler.
        ''' </summary>
        Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
            LayoutUpgradeReset(sender, e)
        End Sub

    End Class

End Namespace
