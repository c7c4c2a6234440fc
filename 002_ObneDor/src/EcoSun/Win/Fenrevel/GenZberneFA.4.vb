' Option Compare Text makes every string comparison here case-insensitive, including the Kod test
' in the print branch. The form shows documents in a grid with checkbox row selection and keeps
' the otGenZberParametre object in step with the date, HS and type editors as the selection
' changes. After generation it settles payments for the results, commits the unit of work and,
' under several conditions, saves the results as PDF files and prints them. Load must run first:
' it configures the grid, sets NacialUzOkno and seeds every date, and each editor is written
' together with its parameter so the two never disagree.
Option Compare Text

Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Windows.Forms
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel

    Partial Public Class GenZberneFA
        Inherits bXtraForm

        ''' <summary>
        ''' Runs after generation. Payments are settled for every document in VyslednaXpColFaZberne,
        ''' then one CommitChanges saves the settlements and the generated documents together. The
        ''' PDF and print steps follow only when Talbeto is set.
        ''' </summary>
        Private Sub SpracujUlozZberneFA()

            Dim lIcoPelvinoCZ = ADE.Nastavenia.GlobalOasis.IcoPelvinoCZ

            For Each ltPF As tDokladPEVE In lGenerovanieZbernychFaktur.VyslednaXpColFaZberne
                uPanelGridObjednavkyFS.VysporiadatUhradyPF(ltPF, AplikaciaWin, Nothing, False)
            Next

            EditUnitOfWork.CommitChanges()

            If ADE.SpolocneAppData.Talbeto Then

                Dim lCestaPDF = ADE.NastaveniaFw.Uzivatel.DajCestuPreZostavy
                Dim lNazPDF As String

                Dim lTlaciaren = ADE.Nastavenia.GlobalOasis.Tlaciaren

                lNazPDF = Nothing

                ' This is the default report value for SpustiTlacak. It is replaced only when
                ' Report2 splits into more than two parts.
                Dim lIcoTAtlaca As Int32 = 132

                ' Automatic PDF saving and printing runs only for the IcoPelvinoCZ invoice type,
                ' when opened from a uPanelGridVe and the type has Report2 set.
                If otGenZberParametre.TypVystDokl?.Kod = lIcoPelvinoCZ AndAlso TypeOf Me.ParentPanel Is uPanelGridVe AndAlso
                            otGenZberParametre.TypVystDokl.Report2.IsNotEmpty Then

                    ' For example, Report2 "a;7;b" splits into three parts and the second part, 7,
                    ' becomes the report value. With two or fewer parts the default stays.
                    Dim lListReports As String() = otGenZberParametre.TypVystDokl.Report2.Split(";")
                    If lListReports.Length > 2 Then
                        lIcoTAtlaca = CInt(lListReports(1))
                    End If

                    ' Every condition must hold: a report folder, a printer name, at least one
                    ' generated document and an application window on the parent panel. Otherwise
                    ' nothing is saved or printed.
                    If lCestaPDF.IsNotEmpty AndAlso lTlaciaren.IsNotEmpty AndAlso lGenerovanieZbernychFaktur.VyslednaXpColFaZberne.Count > 0 AndAlso ParentPanel.oAplikaciaWin IsNot Nothing Then


                        ' A temporary grid panel is built on this form's unit of work, so the
                        ' report works on the same objects that were just committed.
                        Dim lUPanelGridPF = New uPanelGridVe With {.oAplikaciaWin = Me.ParentPanel.oAplikaciaWin,
                                                                    .oAplikaciaData = Me.ADE,
                                                                    .Uow = Me.EditUnitOfWork,
                                                                    .PomObjectType = GetType(tDokladVE)}
                        Dim lInitParentPeVE As uPanelGridVe = lUPanelGridPF

                        ' InitAsParent fills the temporary panel with the generated collection,
                        ' which is the set the report runs over.
                        lInitParentPeVE.InitAsParent(lGenerovanieZbernychFaktur.VyslednaXpColFaZberne, Nothing, ParentPanel.oAplikaciaWin, False, False, Nothing)

                        ' These parameters ask the report to save PDF files into lCestaPDF for the
                        ' list's objects instead of printing them directly.
                        Dim lParamPreTlacak As New paramPreTlacak With {.CoeAkeZaznamyGridu = eAkeZaznamyGridu.ObjektyZoznamu,
                                                                        .coRobit = eTypCoTlacak.UlozPDFSubor,
                                                                        .CestaPreGenerovaniePDF = lCestaPDF}
                        Try

                            MostikyWinEcosun.Instance.MostikFenrevel.SpustiTlacak(ParentPanel.oAplikaciaWin, CInt(lIcoTAtlaca), lInitParentPeVE, lParamPreTlacak, eAplikaciaTyp.sbPrevBlocovky)

                            ' Each saved file is found by name, not returned by SpustiTlacak. For
                            ' example, CisloFa 2301 gives "Faktura 2301.pdf" inside lCestaPDF.
                            For Each lPFaktura As tDokladVE In lGenerovanieZbernychFaktur.VyslednaXpColFaZberne.Cast(Of tDokladVE)()

                                lNazPDF = $"Faktura {lPFaktura.CisloFa}.pdf"

                                If Not String.IsNullOrEmpty(lNazPDF) Then
                                    Dim lPlnaCesta As String = IO.Path.Combine(lCestaPDF, lNazPDF)

                                    ' A document whose file is not found is skipped, and the loop
                                    ' moves on to the next one.
                                    If IO.File.Exists(lPlnaCesta) Then
                                        Using lProcesor = New DevExpress.Pdf.PdfDocumentProcessor()
                                            lProcesor.LoadDocument(lPlnaCesta)

                                            Dim PrinterSetting = New Printing.PrinterSettings() With {
                                                .PrinterName = lTlaciaren,
                                                .Duplex = Printing.Duplex.Default,
                                                .PrintFileName = lNazPDF}

                                            ' IsValid is false when the named printer is not
                                            ' installed, and that file is then not printed.
                                            If PrinterSetting.IsValid Then

                                                Dim ltPdfSetting As New DevExpress.Pdf.PdfPrinterSettings(PrinterSetting)
                                                Try

                                                    lProcesor.LoadDocument(lPlnaCesta)
                                                    lProcesor.Print(ltPdfSetting)
                                                Catch ex As Exception
                                                End Try
                                            End If
                                        End Using
                                    End If
                                End If
                            Next

                        Catch ex As Exception
                        End Try
                    End If
                End If
            End If
        End Sub


        ''' <summary>
        ''' Forwards each progress line raised by the generator into lInfoList, with its picture
        ''' type.
        ''' </summary>
        Private Sub InfoRiadok(v1 As String, v2 As String, info As EnumObrazok) Handles lGenerovanieZbernychFaktur.InfoRiadok
            lInfoList.PridajRiadok(v1, v2, info)
        End Sub

        ''' <summary>
        ''' OdomkniGenerovanie is called before Close, so it runs while the generator object is
        ''' still referenced by this form.
        ''' </summary>
        Private Sub zatvorOkno(v As Boolean)
            lGenerovanieZbernychFaktur.OdomkniGenerovanie()
            MyBase.Close()
        End Sub

        ''' <summary>
        ''' For VE, CisloKV and VS are blanked before the commit, so those two parameters are saved
        ''' empty for that movement type.
        ''' </summary>
        Private Sub UlozData()
            If GenrTypPoh = eTpoh.VE Then
                otGenZberParametre.CisloKV = ""
                otGenZberParametre.VS = ""
            End If

            EditUnitOfWork.CommitChanges()
        End Sub

        ''' <summary>
        ''' Warns the user that generation cannot start while generation is already running.
        ''' </summary>
        Private Sub OznamOprekroceny()
            Info.Vystraha($"Nie je možné generovať zberné faktúry.{vbCrLf}Práve prebieha generovanie, ktoré spustil iný používateľ.")
        End Sub

        Private Sub GenZberneFA_Load(sender As Object, e As EventArgs) Handles MyBase.Load

            ' In the designer, none of the data setup below runs.
            If ObneDor.Fw.Base.Systemove.IsDesignMode Then Exit Sub
            Init()

            ' The grid uses checkbox row selection without a select-all box in the header. A click
            ' outside the checkbox does not reset the selection, so rows can be added one at a
            ' time.
            UPanelGridDoklady.NerobSelectedRow = True

            Me.UPanelGridDoklady.GridView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.False
            Me.UPanelGridDoklady.GridView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
            Me.UPanelGridDoklady.GridView.OptionsSelection.ResetSelectionClickOutsideCheckboxSelector = False
            Me.UPanelGridDoklady.GridView.OptionsSelection.CheckBoxSelectorColumnWidth = 30

            Me.UPanelGridDoklady.GridView.OptionsView.ShowFooter = True ' zapnutie riadku za všetkými dátami, kde vidno sčítania
            ' Celkom, Zaklad and Dph each get a custom summary plus a two-decimal sum.
            UrobSumaryStlpca(ColumnCelkom)
            UrobSumaryStlpca(ColumnZaklad)
            UrobSumaryStlpca(ColumnDph)


            ' The DL column gets a custom summary and a row count instead of a sum.
            ColumnDL.Summary.Clear()
            ColumnDL.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {
                New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom),
                New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count)
            })

            NacialUzOkno = True

            Dim ldatum As Date = Today


            ' For a calendar year, today is moved into the application's year, keeping month and
            ' day. For example, 15 March with year 2023 gives 15 March 2023.
            If ADE.ROT.AppRok.JeKalendarny Then
                If Not ADE.RokAkoInt = ldatum.Year Then
                    ldatum = New Date(ADE.RokAkoInt, ldatum.Month, ldatum.Day)
                End If
            Else
                ' For a non-calendar year that does not contain today, the period starting in
                ' today's month is used. With no such period, the year's start month is used. The
                ' day is clamped, so 31 October moved to a 30-day month becomes the 30th.
                If Not ADE.ROT.AppRok.ObsahujeDatum(ldatum) Then
                    Dim ldatumObdobia As Date = ADE.ROT.AppRok.RokuZaciatok
                    For lind As Int32 = 1 To ADE.ROT.AppRok.PocetObdobi
                        Dim lZaciatokObdobia As Date = ADE.ROT.AppRok.ZaciatokObdobia(lind)
                        If lZaciatokObdobia.Month = ldatum.Month Then
                            ldatumObdobia = lZaciatokObdobia
                            Exit For
                        End If
                    Next
                    ldatum = New Date(ldatumObdobia.Year, ldatumObdobia.Month, Math.Min(ldatum.Day, Date.DaysInMonth(ldatumObdobia.Year, ldatumObdobia.Month)))   ' funkcia vráti počet dní v danom mesiaci dátului
                End If
            End If


            ' Every date editor and its matching parameter get the same value.
            BDateEditDatDP.EditValue = ldatum
            otGenZberParametre.DatumDP = ldatum
            BDateEditDatUP.EditValue = ldatum
            otGenZberParametre.DatumGenr = ldatum
            BDateEditDatV.EditValue = ldatum
            otGenZberParametre.DatumV = ldatum
            ' DatumP is filled only for PE. Otherwise the editor shows MinValue and the parameter
            ' stays Nothing.
            If GenrTypPoh = eTpoh.PE Then
                BDateEditDatP.EditValue = ldatum
                otGenZberParametre.DatumP = ldatum
            Else
                BDateEditDatP.EditValue = Date.MinValue
                otGenZberParametre.DatumP = Nothing  ' Date.MinValue
            End If

        End Sub

        ''' <summary>
        ''' Replaces the column's summaries with a custom item and a sum. "{0:n2}" uses the current
        ''' culture, so 1234.5 shows as 1,234.50 under an English culture.
        ''' </summary>
        Private Sub UrobSumaryStlpca(cloitem As DevExpress.XtraGrid.Columns.GridColumn)
            cloitem.Summary.Clear()
            Dim summunit3 As New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum)
            summunit3.DisplayFormat = "{0:n2}"
            cloitem.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {
            New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom),
                summunit3
            })
        End Sub

        ''' <summary>
        ''' Closes the info window and drops the reference, so later code sees Nothing instead of a
        ''' closed window.
        ''' </summary>
        Private Sub GenZberneFA_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

            If lInfoList IsNot Nothing Then
                lInfoList.CloseWindow()
                lInfoList = Nothing
            End If

        End Sub

        Private Sub GenZberneFA_Shown(sender As Object, e As EventArgs) Handles Me.Shown
            ' The error provider is bound at Shown, after Load has filled the edited objects.
            MyBase.InitErrorProvider(Me.EditCollection)
        End Sub

        ''' <summary>
        ''' Each filter button passes its column and itself to the grid view, which builds the
        ''' filter.
        ''' </summary>
        Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
            DajFilterColumnsu(ColumndDatum, BSimpleButton1)
        End Sub

        Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
            DajFilterColumnsu(ColumnOrganizacia, BSimpleButton2)
        End Sub


        Private Sub BSimpleButton3_Click(sender As Object, e As EventArgs) Handles BSimpleButton3.Click
            DajFilterColumnsu(ColumnTypDL, BSimpleButton3)
        End Sub

        Private Sub BSimpleButtonPrijemca_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPrijemca.Click
            DajFilterColumnsu(ColumnOrganizaciaPrijemca, BSimpleButtonPrijemca)
        End Sub


        Private Sub DajFilterColumnsu(FieldName As DevExpress.XtraGrid.Columns.GridColumn, lbutton As bSimpleButton)
            Dim lbGridView = CType(UPanelGridDoklady.GridView, bGridView)
            lbGridView.DajFilterColumnsu(FieldName, lbutton)
        End Sub


        ''' <summary>
        ''' Clears the filters on every column except ColumndDatum, so the date filter survives.
        ''' </summary>
        Private Sub VypniFiltre()
            For Each llitem As DevExpress.XtraGrid.Columns.GridColumn In UPanelGridDoklady.GridView.Columns
                If Not llitem.Equals(Me.ColumndDatum) Then
                    llitem.ClearFilter()
                End If
            Next
        End Sub


        ''' <summary>
        ''' Filters are cleared before the form closes, as described in VypniFiltre.
        ''' </summary>
        Private Sub GenZberneFA_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
            VypniFiltre()
        End Sub

        Private Sub BSimpleButtonVypniFiltre_Click(sender As Object, e As EventArgs)
            VypniFiltre()

        End Sub

        ''' <summary>
        ''' Hands the document and this form's ParentPanel to AutomatGenerovaniePDF with fixed
        ''' options, and always reports True.
        ''' </summary>
        Private Function GenerujUlozPDF(in_FV As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            SpolFunES.AutomatGenerovaniePDF(in_FV, ParentPanel, False, False, "", False, FakturaTlacakFV.OasisObyFaTS)
            Return True
        End Function

        ''' <summary>
        ''' Before each commit, the generator attaches GenerujUlozPDF to the document, so the
        ''' document can request its PDF through this form.
        ''' </summary>
        Private Sub lGenerovanieZbernychFaktur_PredCommitChanges(doklad As tDokladFS) Handles lGenerovanieZbernychFaktur.PredCommitChanges
            doklad.FuncGenerujUlozPDF = AddressOf GenerujUlozPDF
        End Sub

        ''' <summary>
        ''' On each selection change, the HS value is set first, then the DP date, then the type,
        ''' and last the VAT warning.
        ''' </summary>
        Private Sub UPanelGridDoklady_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles UPanelGridDoklady.SelectionChanged
            NastavHSPodlaZvolenychDL()

            AktualizujDatumPodlaZvolenychDL()

            AktualizujZvolenyTypZbernejFA()

            UpozorniNaNeplatcuDph()
        End Sub

        ''' <summary>
        ''' Checked recomputes the DP date from the selected rows. Unchecked copies the DatUP date
        ''' into DP, or today if DatUP is empty.
        ''' </summary>
        Private Sub BCheckEditAktualizovatDatumDanPlnPodlaZvolenychDL_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditAktualizovatDatumDanPlnPodlaZvolenychDL.CheckedChanged
            If BCheckEditAktualizovatDatumDanPlnPodlaZvolenychDL.Checked Then
                AktualizujDatumPodlaZvolenychDL()
            Else
                Dim lDatum As Date = Today()
                If BDateEditDatUP.EditValue IsNot Nothing Then
                    lDatum = BDateEditDatUP.EditValue
                End If
                NastavDatumDP(lDatum)
            End If
        End Sub

        ''' <summary>
        ''' Acts only with Renvinia and an HS editor that is visible, enabled and editable. A
        ''' selected focused row supplies its HS Oid, which is Nothing when HS is missing. A
        ''' deselected row clears the editor.
        ''' </summary>
        Private Sub NastavHSPodlaZvolenychDL()
            If ADE.SpolocneAppDataEcoSun.Renvinia AndAlso LayoutControlItemHS.ContentVisible AndAlso
                BSearchLookUpEditLinqHS.Enabled AndAlso Not BSearchLookUpEditLinqHS.ReadOnly Then
                If UPanelGridDoklady.GridView.IsRowSelected(UPanelGridDoklady.GridView.FocusedRowHandle) Then
                    Dim lDl As tDokladFS = UPanelGridDoklady.FocusedObject
                    BSearchLookUpEditLinqHS.EditValue = lDl.HS?.Oid
                Else
                    BSearchLookUpEditLinqHS.EditValue = Nothing
                End If
            End If
        End Sub

        Private Sub AktualizujDatumPodlaZvolenychDL()
            ' False when the checkbox is off. Otherwise the value is true only when at least one
            ' row is selected.
            Dim lVyberoveDL As Boolean? = If(Not BCheckEditAktualizovatDatumDanPlnPodlaZvolenychDL.Checked, False, UPanelGridDoklady?.GridView?.GetSelectedRows()?.Count > 0)


            If lVyberoveDL AndAlso Not otGenZberParametre Is Nothing Then
                ' The latest Datum among the selected rows wins. For example, 3 May, 10 May and 7
                ' May give 10 May.
                Dim MaxDatumDuzp As IEnumerable(Of Date) = UPanelGridDoklady.GridView.GetSelectedRows().Select(Function(r) CType(UPanelGridDoklady.GridView.GetRow(r), tDokladFS).Datum)
                If MaxDatumDuzp IsNot Nothing AndAlso MaxDatumDuzp.Count > 0 Then
                    Dim maxDtumDuzp As Date = MaxDatumDuzp.OrderByDescending(Function(d) d).First()
                    NastavDatumDP(maxDtumDuzp)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Keeps the DP editor and otGenZberParametre.DatumDP equal.
        ''' </summary>
        Private Sub NastavDatumDP(datum As Date)
            BDateEditDatDP.EditValue = datum
            otGenZberParametre.DatumDP = datum
        End Sub

        ''' <summary>
        ''' Acts only when the setting allows the type to be changed in this window. lPokracovat
        ''' stays True unless the editor should keep its current value.
        ''' </summary>
        Private Sub AktualizujZvolenyTypZbernejFA()
            Dim lPokracovat As Boolean = True

            If ADE.Nastavenia.GlobalOasis.VOkneGenerovaniaUpravovatTypZbernejFa Then ' zvolený Typ zobrazený a povolený na úpravu
                Dim lOznaciTypFa As Guid

                If UPanelGridDoklady.GridView.IsRowSelected(UPanelGridDoklady.GridView.FocusedRowHandle) Then
                    Dim lDLtypOid = CType(UPanelGridDoklady.FocusedObject, tDokladFS).Typ

                    ' Looks for a different type with the same VfpKod that is in PovoleneTypy. It
                    ' never returns the document's own type.
                    Dim lTypFakZbernejDL As tDokladTyp = New XPQuery(Of tDokladTyp)(EditUnitOfWork).
                        Where(Function(t) t.VfpKod = lDLtypOid.VfpKod AndAlso t IsNot lDLtypOid AndAlso PovoleneTypy.Contains(t.Oid)).FirstOrDefault()

                    If lTypFakZbernejDL IsNot Nothing AndAlso PovoleneTypy IsNot Nothing AndAlso PovoleneTypy.Contains(lTypFakZbernejDL.Oid) Then
                        ' Riadok vybraný
                        ' ak je zvolený typ vo výbere povolených typov
                        lOznaciTypFa = lTypFakZbernejDL.Oid
                        ' The editor's current Guid is remembered, so deselecting the row can
                        ' restore it.
                        If BSearchLookUpEditLinqTypZber.EditValue IsNot Nothing AndAlso TypeOf BSearchLookUpEditLinqTypZber.EditValue Is Guid Then
                            predposlednyOznacenyTypFA = BSearchLookUpEditLinqTypZber.EditValue
                        End If
                    End If
                Else
                    ' After a deselect, the remembered type is restored once and then forgotten.
                    If predposlednyOznacenyTypFA <> Guid.Empty Then
                        lOznaciTypFa = predposlednyOznacenyTypFA
                        predposlednyOznacenyTypFA = Guid.Empty
                    Else
                        Dim lVybratyJedenTypFA As Boolean = False
                        Dim lSelectedRows As IEnumerable(Of tDoklad) = UPanelGridDoklady.GridView.GetSelectedRows().Select(Function(row) CType(UPanelGridDoklady.GridView.GetRow(row), tDoklad))
                        If lSelectedRows IsNot Nothing Then
                            ' If the remaining selected rows all share one Typ, the editor is left
                            ' as it is. Mixed types, or no selected rows at all, clear it.
                            lVybratyJedenTypFA = (From d In lSelectedRows
                                                  Select d.Typ).Distinct.Count() = 1
                        End If
                        If lVybratyJedenTypFA Then
                            lPokracovat = False
                        Else
                            lOznaciTypFa = Nothing
                        End If
                    End If
                End If

                If lPokracovat Then
                    BSearchLookUpEditLinqTypZber.EditValue = lOznaciTypFa
                End If
            End If
        End Sub

        ''' <summary>
        ''' Holds the Oid of the last organization warned about, so reselecting documents of the
        ''' same supplier does not repeat the message.
        ''' </summary>
        <DevExpress.Xpo.NonPersistent>
        Private Property poslednyNeplatcaDph As Guid

        Private Sub UpozorniNaNeplatcuDph()
            ' Checked only for PE when the company itself is a VAT payer.
            If GenrTypPoh = eTpoh.PE AndAlso
                   ADE.PlatcaDPH Then
                Dim lPeDoklad As tDokladPE

                ' A document is taken only from a selected focused row, with at least one row
                ' selected, after the form has loaded.
                If Me.UPanelGridDoklady.GridView.IsRowSelected(Me.UPanelGridDoklady.GridView.FocusedRowHandle) AndAlso
                            Me.UPanelGridDoklady.GridView.SelectedRowsCount <> 0 AndAlso Loaded Then
                    lPeDoklad = UPanelGridDoklady.FocusedObject
                Else
                    lPeDoklad = Nothing
                End If


                ' The warning needs an organization with an empty ICDPH, one not already warned
                ' about, and a document with items.
                If lPeDoklad?.Organizacia IsNot Nothing _
                                            AndAlso poslednyNeplatcaDph <> lPeDoklad.Organizacia.Oid _
                                            AndAlso lPeDoklad.Organizacia.ICDPH.IsEmpty _
                                            AndAlso lPeDoklad.PolozkyBase?.Count > 0 Then
                    ' True when any item has a VAT rate above zero percent.
                    Dim lExistujeDph As Boolean = lPeDoklad.PolozkyBase.Cast(Of tPol)().Where(
                    Function(llPol) llPol.DphSadzba IsNot Nothing AndAlso llPol.DphSadzba.Percento > 0).Any()

                    If lExistujeDph Then
                        ' The Oid is stored before the message is shown, so the same supplier is
                        ' not warned about twice in a row.
                        poslednyNeplatcaDph = lPeDoklad.Organizacia.Oid
                        Info.Oznam("Dodávateľ nie je platiteľ DPH")
                    End If
                End If
            End If
        End Sub

    End Class
End Namespace
