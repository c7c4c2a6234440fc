' Edit form for an approval workflow record (Wfs) that picks an approval definition from the
' record's type, approving organisation and sum, and then starts approval, sends the record for
' verification, or rejects it and notifies the supplier. All methods share the bound Wfs object
' and EditUnitOfWork. Changes to type, approving organisation or sum run FiltrujDefiniciu and then
' NastavDefiniciu, which rebuild the same criteria and select a definition. The definition
' lookup's value then drives ViditelnostTlacidiel, which decides which action buttons appear.
' Filtering does nothing until the base form reports Loaded, so the handlers that run earlier are
' no-ops.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraDiagram
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraTab
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Partial Public Class EditWfs
    Inherits Fw.Win._frmEditDetail


    Public Delegate Sub InvokeDelegate()


#Region "Udalosti formulara"


    Private Sub EditHS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skips all data-dependent setup when the form is hosted in the designer, where Wfs and
        ' the application data are not available.
        If DesignMode = True Then Exit Sub

        ' Hands the record's attachments to the PDF viewer so documents can be shown during
        ' approval.
        PdfViewer1.ZapniPreNoveSchvalovanie(Wfs.Prilohy, Nothing, False)

        BarSubItemFnc.Visibility = BarItemVisibility.Always

        ' Only new records get their definition list narrowed at load; FiltrujDefiniciu still
        ' returns early unless Loaded is already true.
        If EditMod = EditMod.Novy Then FiltrujDefiniciu()

        ' An empty source Oid means the record has no source object, so both ways of opening it
        ' are disabled or hidden.
        If Guid.Empty.Equals(Wfs.OidZdroj) Then
            BSimpleButtonOtvoritObjekt.Enabled = False
            LayoutControlItemOtvorObjekt.Visibility = LayoutVisibility.Never
            BarButtonItemOtvoritZaznam.Visibility = BarItemVisibility.Never
        Else
            BSimpleButtonOtvoritObjekt.Enabled = True
            LayoutControlItemOtvorObjekt.Visibility = LayoutVisibility.Always
        End If

        ' For invoice-payment records these fields are locked; sum and approving organisation feed
        ' the definition criteria, so the matched definition cannot be changed through them.
        If Wfs.Agenda = eWfsAgenda.ZmluvaUhradaFaktura Then
            BTextEditCisloDokladu.Enabled = False
            BDateEditDatumSplatnosti.Enabled = False
            BDateEditDatum.Enabled = False
            BCalcEditSuma.Enabled = False
            BSearchLookUpEditLinqSchvalujeOrganizacia.Enabled = False
        End If

        ' Button visibility depends on the definition lookup's current value, so it is set after
        ' any filtering above.
        ViditelnostTlacidiel()

        NastavRok()

        ' In RALRAREX mode the price-offer lookup follows the definition lookup's enabled state and
        ' layout visibility.
        If AplikaciaData.SpolocneAppData.RALRAREX Then
            ' Copies both Visibility and ContentVisible so the price-offer item is shown or hidden
            ' exactly like the definition item.
            BSearchLookUpEditLinqCenovaPonuka.Enabled = pBSearchLookUpEditDefinicia.Enabled
            Dim liCena = BLayoutControl1.GetItemByControl(BSearchLookUpEditLinqCenovaPonuka)
            Dim liDef = BLayoutControl1.GetItemByControl(pBSearchLookUpEditDefinicia)
            If liCena IsNot Nothing AndAlso liDef IsNot Nothing Then
                liCena.Visibility = liDef.Visibility
                liCena.ContentVisible = liDef.ContentVisible
            End If
        End If

    End Sub


    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
    End Sub


    ''' <summary>
    ''' Narrows the definition lookup to the best match for the current record. Matching definitions
    ''' are loaded, sorted by their threshold ascending and the first one kept. For example, with
    ''' thresholds 0, 1000 and 5000 and a sum of 3000, the filter "threshold = 0 or threshold &lt;=
    ''' sum" admits 0 and 1000, and the sort puts 0 first.
    ''' </summary>
    Private Sub FiltrujDefiniciu()

        If Loaded = False Then
            Exit Sub
        End If

        Dim criteria As CriteriaOperator

        Dim Definicia As tWfsDefinicia = Nothing
        ' In RALRAREX mode, global definitions are matched against the own organisation and
        ' non-global ones against the approving organisation.
        Dim org As tOrganizacia = CType(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia

        ' Invoice-payment records match only on type, the record's own agenda and validity; sum
        ' and organisation are ignored.
        If Wfs.Agenda = eWfsAgenda.ZmluvaUhradaFaktura Then
            criteria = CriteriaOperator.Parse(String.Format("{0}.Oid=? and Typ.Agenda=? and Neplatna = ?", tWfsDefinicia.ESF_Typ), Wfs.Typ?.Oid, Wfs.Agenda, False)
        Else
            If AplikaciaData.SpolocneAppData.RALRAREX Then
                ' The agenda parameter here is the fixed eWfsAgenda.iny value, not the record's
                ' agenda. A threshold of 0 matches any sum; otherwise the threshold must not
                ' exceed Wfs.Suma.
                criteria = CriteriaOperator.Parse(String.Format("(({0}=True and {1}.Oid=?) or (({2} IS NULL or {3}=False) and {4}.Oid=?)) and {5}.Oid=? and ({6}=0 or {7}<=?) and (Typ.Agenda IS NULL Or Typ.Agenda=?) and Neplatna = ?",
                                                                NameOf(tWfsDefinicia.Globalna), NameOf(tWfsDefinicia.SchvalujeOrganizacia),
                                                                NameOf(tWfsDefinicia.Globalna), NameOf(tWfsDefinicia.Globalna), NameOf(tWfsDefinicia.SchvalujeOrganizacia),
                                                                tWfsDefinicia.ESF_Typ,
                                                                tWfsDefinicia.ESF_NadSumu, tWfsDefinicia.ESF_NadSumu),
                                                                org.Oid, Wfs.SchvalujeOrganizacia?.Oid, Wfs.Typ?.Oid, Wfs.Suma, eWfsAgenda.iny, False)
            Else
                ' Wfs.Typ is dereferenced directly for the agenda argument, so this branch expects
                ' a type to be chosen before it runs.
                criteria = CriteriaOperator.Parse(String.Format("{0}.Oid=? and ({1}=0 or {2}<=?) and (Typ.Agenda IS NULL Or Typ.Agenda=?) and Neplatna = ?",
                                                                tWfsDefinicia.ESF_Typ, tWfsDefinicia.ESF_NadSumu, tWfsDefinicia.ESF_NadSumu),
                                                                Wfs.Typ?.Oid, Wfs.Suma, Wfs.Typ.Agenda, False)
            End If
        End If
        ' The collection is read through EditUnitOfWork, so definitions created but not yet saved
        ' in this edit session are visible to the query.
        Dim defs = New XPCollectionSun(Of tWfsDefinicia)(EditUnitOfWork, criteria)
        Dim Sort As New SortProperty(tWfsDefinicia.ESF_NadSumu, DevExpress.Xpo.DB.SortingDirection.Ascending)
        defs.Sorting.Add(Sort)
        ' Only the first item of the sorted collection is needed; the loop exits after one pass
        ' and leaves Definicia as Nothing when nothing matched.
        For Each def In defs
            Definicia = def
            Exit For
        Next
        ' With a match, the lookup offers just that definition; without one, it falls back to the
        ' full criteria, which then match nothing.
        If Definicia IsNot Nothing Then
            pBSearchLookUpEditDefinicia.UpdateWhere(CriteriaOperator.Parse("Oid = ?", Definicia.Oid))
        Else
            pBSearchLookUpEditDefinicia.UpdateWhere(criteria)
        End If

        If MaHodnotu(pBSearchLookUpEditDefinicia.EditValue) Then
        Else
            Dim Val = CType(Me.pBSearchLookUpEditDefinicia.Properties.DataSource, LinqInstantFeedbackSourceSun).QueryHelper.GetQuery()

        End If

    End Sub


    ''' <summary>
    ''' Ziskaj criteria definicie schvalovania podla Wfs
    ''' </summary>
    ''' <returns></returns>
    Private Function DajCriteriaDefinicie() As CriteriaOperator

        ' Builds the same three-way criteria and picks the lowest-threshold match as
        ' FiltrujDefiniciu, but returns the result instead of changing the lookup. Returning
        ' Nothing before load makes NastavDefiniciu leave the current value untouched.
        If Loaded = False Then
            Return Nothing
        End If

        Dim criteria As CriteriaOperator
        Dim Definicia As tWfsDefinicia = Nothing
        Dim org As tOrganizacia = CType(AplikaciaData, EcoSun.Data.AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia

        If Wfs.Agenda = eWfsAgenda.ZmluvaUhradaFaktura Then
            criteria = CriteriaOperator.Parse(String.Format("{0}.Oid=? and Typ.Agenda=? and Neplatna = ?", tWfsDefinicia.ESF_Typ), Wfs.Typ?.Oid, Wfs.Agenda, False)
        Else
            If AplikaciaData.SpolocneAppData.RALRAREX Then
                criteria = CriteriaOperator.Parse(String.Format("(({0}=True and {1}.Oid=?) or (({2} IS NULL or {3}=False) and {4}.Oid=?)) and {5}.Oid=? and ({6}=0 or {7}<=?) and (Typ.Agenda IS NULL Or Typ.Agenda=?) and Neplatna = ?",
                                                                NameOf(tWfsDefinicia.Globalna), NameOf(tWfsDefinicia.SchvalujeOrganizacia),
                                                                NameOf(tWfsDefinicia.Globalna), NameOf(tWfsDefinicia.Globalna), NameOf(tWfsDefinicia.SchvalujeOrganizacia),
                                                                tWfsDefinicia.ESF_Typ,
                                                                tWfsDefinicia.ESF_NadSumu, tWfsDefinicia.ESF_NadSumu),
                                                                org.Oid, Wfs.SchvalujeOrganizacia?.Oid, Wfs.Typ?.Oid, Wfs.Suma, eWfsAgenda.iny, False)
            Else
                criteria = CriteriaOperator.Parse(String.Format("{0}.Oid=? and ({1}=0 or {2}<=?) and (Typ.Agenda IS NULL Or Typ.Agenda=?) and Neplatna = ?",
                                                                tWfsDefinicia.ESF_Typ, tWfsDefinicia.ESF_NadSumu, tWfsDefinicia.ESF_NadSumu),
                                                                Wfs.Typ?.Oid, Wfs.Suma, Wfs.Typ.Agenda, False)
            End If
        End If
        Dim defs = New XPCollectionSun(Of tWfsDefinicia)(EditUnitOfWork, criteria)
        Dim Sort As New SortProperty(tWfsDefinicia.ESF_NadSumu, DevExpress.Xpo.DB.SortingDirection.Ascending)
        defs.Sorting.Add(Sort)
        For Each def In defs
            Definicia = def
            Exit For
        Next
        If Definicia IsNot Nothing Then
            ' The returned criteria select exactly one definition by Oid.
            Return CriteriaOperator.Parse("Oid = ?", Definicia.Oid)
        Else
            Return criteria
        End If

    End Function


    ''' <summary>
    ''' Checks before approval can start, in order: a definition is chosen, at least one attachment
    ''' exists, and the definition's process check returns no message. The first failure is shown as
    ''' a block and stops the start.
    ''' </summary>
    Private Function ValidaciaPredStartom() As Boolean
        If Wfs.Definicia Is Nothing Then
            Info.Zakaz(My.Resources.Pro_EditWfs_VyberteDefiniciuSchvalovania)
            Return False
        End If

        If Wfs.Prilohy.Count = 0 Then
            Info.Zakaz(My.Resources.Pro_EditWfs_PridelteKProcesuDokumentNaSchvalenie)
            Return False
        End If

        ' KontrolaProcesov signals success with an empty or null string; any text is the reason
        ' for refusal.
        Dim mystr As String = Wfs.Definicia.KontrolaProcesov(Wfs)
        If String.IsNullOrEmpty(mystr) = False Then
            Info.Zakaz(mystr)
            Return False
        End If

        Return True
    End Function


    ''' <summary>
    ''' Runs the same definition and process checks as ValidaciaPredStartom but only as warnings,
    ''' without the attachment check. Success is confirmed with a message.
    ''' </summary>
    Private Sub Skontroluj()
        If Wfs.Definicia Is Nothing Then
            Info.Vystraha(My.Resources.Pro_EditWfs_VyberteDefiniciuSchvalovania)
            Exit Sub
        End If

        Dim mystr As String = Wfs.Definicia.KontrolaProcesov(Wfs)
        If String.IsNullOrEmpty(mystr) = False Then
            Info.Vystraha(mystr)
            Exit Sub
        End If
        Info.Oznam(My.Resources.Pro_uPanelGridWfsKrok_SchvalovaciProcesJeVPoriadku)
    End Sub


    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs)
        Skontroluj()
    End Sub


    Private Sub BarButtonItemDiagram_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDiagram.ItemClick
        ' Shows the record's steps in a modal diagram window.
        Dim frm As New FormWfsDiagram(AplikaciaWin)
        frm.ZobrazWfsKrokov(Wfs)
        frm.ShowDialog()
    End Sub


    Private Sub PdfViewer1_VyberDokumet(CoRobit As enumCoRobit) Handles PdfViewer1.VyberDokument
        ' When the viewer asks for a document for the object being approved, the documents tab is
        ' brought forward and its grid is linked to the viewer.
        If CoRobit = enumCoRobit.SchvalujemObjekt Then
            BXtraTabControl1.SelectedTabPage = BXtraTabPageDokumenty
            PdfViewer1.PanelGridPrilohy = PanelGridPrilohy
        End If
    End Sub


    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Skontroluj()
    End Sub


    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub


    Private Sub BSimpleButton1_Click_1(sender As Object, e As EventArgs) Handles BSimpleButtonOtvoritObjekt.Click
        OtvorSchvalObjekt()
    End Sub


    ''' <summary>
    ''' Opens the source object read-only, using the application window that owns the source
    ''' object's data rather than this form's.
    ''' </summary>
    Private Sub OtvorSchvalObjekt()
        If Wfs.Zdroj Is Nothing = False Then
            AplikaciaWin.MainForm.SpustEditOknoEditObj(Wfs.Zdroj, Nothing, CType(Wfs.Zdroj.oAplikaciaData.odkazAplikaciaWin, Fw.Win.AplikaciaWin), Nothing, EditMod.ReadOnly, Nothing, Nothing, "", Nothing, Nothing, Nothing, True)
        End If
    End Sub


    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOtvoritZaznam.ItemClick
        OtvorSchvalObjekt()
    End Sub


    Private Sub BSimpleButtonOdoslatNaOverenie_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOdoslatNaOverenie.Click
        ' The state is set before the approver lookup, so it is saved even when no approver is
        ' found.
        Wfs.StavOverenia = eWfsStavOverenia.NaOverenie

        Dim kontrolor As tUzivatel = Nothing
        If Wfs.SchvalujeOrganizacia IsNot Nothing Then
            ' Looks in the approving organisation for an entry whose post is named "Ekonóm" and
            ' whose invalid flag is null or false.
            Dim schvalovatel As tWfsOsobaOrganizacia = EditUnitOfWork.FindObject(Of tWfsOsobaOrganizacia)(CriteriaOperator.Parse("Organizacia = ? And Post.Nazov = ? and (isnull(Neplatny) or Neplatny=?)", Wfs.SchvalujeOrganizacia, "Ekonóm", False))
            If schvalovatel IsNot Nothing AndAlso schvalovatel.Osoba IsNot Nothing Then
                ' Prefers the person's linked login user; otherwise it falls back to a user with
                ' the same first and last name.
                If schvalovatel.Osoba.LoginUzivatel IsNot Nothing Then kontrolor = schvalovatel.Osoba.LoginUzivatel Else kontrolor = EditUnitOfWork.FindObject(Of tUzivatel)(CriteriaOperator.Parse("Meno = ? And Priezvisko = ?", schvalovatel.Osoba.Meno, schvalovatel.Osoba.Priezvisko))
                ' The record's owner changes only when a user was found; otherwise the previous
                ' owner stays.
                If kontrolor IsNot Nothing Then Wfs.VlastnikZaznamu = kontrolor.Oid
            End If
        End If
        BarKlikUlozZavri()

    End Sub


    Private Sub BSimpleButtonZacatSchvalovanie_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZacatSchvalovanie.Click
        ' The whole unit of work must pass validation before the start checks run; broken rules
        ' are listed otherwise.
        If EditUnitOfWork.Validacia(eUowValidacia.Vsetko, Nothing, False) = True Then
            If ValidaciaPredStartom() Then
                Wfs.Stav = eWfsStav.Prebieha
                Wfs.StavOverenia = eWfsStavOverenia.Schvalovanie
                ' Generates the first step (index 0) and then saves and closes, so the started
                ' state and its first step are stored together.
                Wfs.GenerujKrok(0, Nothing)
                BarKlikUlozZavri()
            End If
        Else
            SpolFun.ZobrazitPorusenePravidla(EditUnitOfWork, "")
        End If
    End Sub


    ''' <summary>
    ''' Returns the organisation's main person when set; otherwise the first person found for that
    ''' organisation, or Nothing when it has none.
    ''' </summary>
    Private Function GetDodavatel() As Data.tOsoba
        If Wfs.Organizacia Is Nothing Then Return Nothing
        Dim Dodavatel As Data.tOsoba = Nothing
        If Wfs.Organizacia IsNot Nothing AndAlso Wfs.Organizacia.HlavnaOsoba IsNot Nothing Then
            Dodavatel = Wfs.Organizacia.HlavnaOsoba
        Else
            If Wfs.Organizacia.Osoby.Count > 0 Then
                Dodavatel = EditUnitOfWork.FindObject(Of Data.tOsoba)(CriteriaOperator.Parse("Organizacia = ?", Wfs.Organizacia))
            End If
        End If
        Return Dodavatel
    End Function


    ''' <summary>
    ''' Finds the supplier contact by the post name taken from resources and falls back to
    ''' GetDodavatel. The sender's mail comes from a person matched by the current user's first and
    ''' last name, and stays empty when none is found. A notification is sent only if the supplier
    ''' has a mail.
    ''' </summary>
    Private Sub OdoslatZamietnutieDodavatelovi()
        Dim osobaorg As tWfsOsobaOrganizacia = Nothing
        Dim postName As String = My.Resources.Dodávateľ
        Dim Dodavatel As Data.tOsoba = Nothing

        If Wfs.Organizacia IsNot Nothing Then
            osobaorg = EditUnitOfWork.FindObject(Of tWfsOsobaOrganizacia)(CriteriaOperator.Parse("Post.Nazov = ? And Organizacia = ?", postName, Wfs.Organizacia))
            If osobaorg IsNot Nothing Then
                Dodavatel = osobaorg.Osoba
            Else
                Dodavatel = GetDodavatel()
            End If
        End If

        Dim odosielatel = EditUnitOfWork.AplikaciaData.AktualnyUzivatelFromUnit(EditUnitOfWork)
        Dim OdosielatelOsoba = EditUnitOfWork.FindObject(Of Data.tOsoba)(CriteriaOperator.Parse("Meno = ? And Priezvisko = ?", odosielatel.Meno, odosielatel.Priezvisko))
        Dim OdosielatelMail As String = String.Empty
        If OdosielatelOsoba IsNot Nothing AndAlso OdosielatelOsoba.Mail IsNot Nothing Then
            OdosielatelMail = OdosielatelOsoba.Mail.Cislo
        End If

        If Dodavatel IsNot Nothing AndAlso Dodavatel.Mail IsNot Nothing Then
            Dim sch = New WfsSchvalovanie(AplikaciaData)
            sch.PosliNotifikaciuDodavatelovi(Dodavatel.Mail.Cislo, OdosielatelMail, Wfs, postName, True, eWfsAgenda.Dodávateľ_zamietnutá_faktúra)
        End If

    End Sub


    Private Sub BSimpleButtonZamietnut_Click_1(sender As Object, e As EventArgs) Handles BSimpleButtonZamietnut.Click

        ' A rejection notice must go to the supplier, so rejection is refused when no supplier
        ' organisation is set.
        If Wfs.Organizacia Is Nothing Then
            Info.Vystraha(My.Resources.Pro_EditWfs_DokladNieJeMozneZamietnutAkNieJeVyplnenyDodavatel)
            Exit Sub
        End If

        ' InputBox returns an empty string on cancel, so cancelling or entering nothing aborts the
        ' rejection without changes.
        Dim sprava As String = InputBox(My.Resources.Pro_EditWfs_NapisteDovodZamietnutia, My.Resources.Pro_EditWfs_InformaciaOZamietnutiSaOdosleDodavatelovi, String.Empty, 100, 300)
        If String.IsNullOrEmpty(sprava) = False Then
            Wfs.StavOverenia = eWfsStavOverenia.Zamietnuty
            Wfs.Stav = eWfsStav.Neuspech
            ' A record with no date gets today's date before saving.
            If Wfs.Datum = DateTime.MinValue Then Wfs.Datum = Today
            Wfs.HistoriaSchvalovania += sprava
            ' Saving comes before the notification, so the rejected state is stored whether or not
            ' a mail goes out; closing comes last.
            BarKlikUloz()
            If Wfs.Organizacia IsNot Nothing Then OdoslatZamietnutieDodavatelovi()
            BarKlikZavri()
        End If

    End Sub


#End Region
#Region " "


    ''' <summary>
    ''' When a definition is selected, only the start-approval button is shown. Otherwise the
    ''' verification state decides: verified shows "send to verification", approval or rejected
    ''' shows neither, and any other state shows "reject". Start is hidden whenever no definition is
    ''' selected.
    ''' </summary>
    Private Sub ViditelnostTlacidiel()
        If MaHodnotu(pBSearchLookUpEditDefinicia.EditValue) Then
            BLayoutControlItemOdoslatNaOverenie.Visibility = LayoutVisibility.Never
            LayoutControlItemZacatSchvalovanie.Visibility = LayoutVisibility.Always
            BLayoutControlItemZamietnut.Visibility = LayoutVisibility.Never
        Else
            If Wfs.StavOverenia = eWfsStavOverenia.Overeny Then
                BLayoutControlItemOdoslatNaOverenie.Visibility = LayoutVisibility.Always
                BLayoutControlItemZamietnut.Visibility = LayoutVisibility.Never
            ElseIf Wfs.StavOverenia = eWfsStavOverenia.Schvalovanie Or Wfs.StavOverenia = eWfsStavOverenia.Zamietnuty Then
                BLayoutControlItemOdoslatNaOverenie.Visibility = LayoutVisibility.Never
                BLayoutControlItemZamietnut.Visibility = LayoutVisibility.Never
            Else
                BLayoutControlItemOdoslatNaOverenie.Visibility = LayoutVisibility.Never
                BLayoutControlItemZamietnut.Visibility = LayoutVisibility.Always
            End If
            LayoutControlItemZacatSchvalovanie.Visibility = LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Only in RALRAREX mode, and only when the year is still 0. An existing year is never
    ''' overwritten.
    ''' </summary>
    Private Sub NastavRok()
        If AplikaciaData.SpolocneAppData.RALRAREX Then

            If Wfs IsNot Nothing Then
                If Wfs.Rok = 0 Then
                    Wfs.Rok = DateTime.Now.Year
                End If
            End If
        End If
    End Sub

    Private Sub pBSearchLookUpEditDefinicia_EditValueChanged(sender As Object, e As EventArgs) Handles pBSearchLookUpEditDefinicia.EditValueChanged
        ' Keeps the action buttons in line with whichever definition is selected.
        ViditelnostTlacidiel()
    End Sub


    Private Sub pBSearchLookUpEditDefinicia_Enter(sender As Object, e As EventArgs) Handles pBSearchLookUpEditDefinicia.Enter
        ' Refilters on entering the lookup so the list reflects the latest type, organisation and
        ' sum.
        FiltrujDefiniciu()
    End Sub


    Private Sub BLookUpEditTyp_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditTyp.EditValueChanged
        ' Filtering must run before NastavDefiniciu so the lookup's list and its selected value
        ' agree.
        FiltrujDefiniciu()
        NastavDefiniciu()
    End Sub


    Private Sub BSearchLookUpEditLinqSchvalujeOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditLinqSchvalujeOrganizacia.EditValueChanged
        FiltrujDefiniciu()
        NastavDefiniciu()
        ' The price-offer list also depends on the approving organisation.
        FiltrujCenovuPonuku()
    End Sub


    ''' <summary>
    ''' Restricts price offers to the approving organisation, using Guid.Empty when none is chosen.
    ''' It clears the linked offer when no organisation is chosen or the offer belongs to another
    ''' one; for example, switching from organisation A to B drops an offer of A.
    ''' </summary>
    Private Sub FiltrujCenovuPonuku()
        If Loaded = False OrElse Wfs Is Nothing OrElse BSearchLookUpEditLinqCenovaPonuka.LinqIFSource Is Nothing Then Exit Sub
        Dim Organizacia = If(MaHodnotu(BSearchLookUpEditLinqSchvalujeOrganizacia.EditValue), CType(BSearchLookUpEditLinqSchvalujeOrganizacia.EditValue, Guid), Guid.Empty)
        BSearchLookUpEditLinqCenovaPonuka.UpdateWhere(CriteriaOperator.Parse($"{NameOf(tWfs.SchvalujeOrganizacia)}.Oid=?", Organizacia))
        ' Ak existuje vazba
        If Wfs.CenovaPonuka IsNot Nothing AndAlso (Organizacia = Guid.Empty OrElse If(Wfs.CenovaPonuka.SchvalujeOrganizacia?.Oid, Guid.Empty) <> Organizacia) Then
            BSearchLookUpEditLinqCenovaPonuka.EditValue = Nothing
        End If
    End Sub


    ''' <summary>
    ''' Wired to Validated, so refiltering runs when the sum is committed on leaving the field, not
    ''' on every keystroke.
    ''' </summary>
    Private Sub BCalcEditSuma_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditSuma.Validated
        FiltrujDefiniciu()
        NastavDefiniciu()
    End Sub


    ''' <summary>
    ''' Sets the definition automatically. Without both type and approving organisation the
    ''' selection is cleared. Otherwise the definition found by DajCriteriaDefinicie is selected:
    ''' its Oid when one matched, or else the fallback criteria, which return nothing, so the value
    ''' is cleared.
    ''' </summary>
    Private Sub NastavDefiniciu()
        If Wfs Is Nothing Then Exit Sub
        If Wfs.Typ Is Nothing Or Wfs.SchvalujeOrganizacia Is Nothing Then
            pBSearchLookUpEditDefinicia.EditValue = Nothing
        Else
            Dim criteria = DajCriteriaDefinicie()
            If criteria IsNot Nothing Then
                Dim def = New XPCollectionSun(Of tWfsDefinicia)(EditUnitOfWork, criteria).FirstOrDefault
                If def IsNot Nothing Then
                    pBSearchLookUpEditDefinicia.EditValueObject = def
                Else
                    pBSearchLookUpEditDefinicia.EditValueObject = Nothing
                End If
            End If
        End If
    End Sub


#End Region
End Class
