' Sets up a form that generates stock-replenishment orders and lets the user review the proposed
' items and their total. On load it creates an empty item list on the form's unit of work and
' binds it to the grid. It then switches to display mode, sets UzBolLoad, and fills the warehouses
' and the responsible-user lookup. UzBolLoad gates the supplier-change handler and RefreshZoznam,
' so neither runs while controls are still being set up. jeZavretyCezTlacidloZrusit decides
' whether FormClosing asks for confirmation. Under Option Compare Text, string comparisons such as
' the tab-page name check are case-insensitive.
Option Compare Text

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormGenerovanieObjednavokZasoby
    Inherits ObneDor.Fw.Win.bXtraForm

#Region "Premenne"

    ''' <summary>
    ''' Exists only so NameOf can supply the binding path for the responsible-user lookup.
    ''' </summary>
    Private Class Pom
        Public Property Zodpovedny As ObneDor.Fw.Data.tUzivatel
    End Class

#End Region

#Region "Load"

    Private Sub NastavZodpovedny()
        ' Valid users read through the form's unit of work; both branches bind this same source
        ' and path and differ only in display member and columns.
        Dim cr = ObneDor.Fw.Data.DataSpolFun.XpViewPlatniUzivatelia(Uow, Nothing)
        ' With Tormero set, the list shows the extension next to the login name. Otherwise it shows
        ' only the login name.
        If ADE.SpolocneAppData.Tormero Then
            ObneDor.Fw.Win.SpolFun.BindXpoLookupView(BLookUpEditZodpovedny, NameOf(ObneDor.Fw.Data.tUzivatel.Klapka) _
                      , cr, NameOf(Pom.Zodpovedny) & "!" _
                      , New String() {
                "$LoginMeno",
                NameOf(ObneDor.Fw.Data.tUzivatel.Klapka)}, Nothing, 0, -1, "EditValueObject")
        Else
            ObneDor.Fw.Win.SpolFun.BindXpoLookupView(BLookUpEditZodpovedny, ObneDor.Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName _
                      , cr, NameOf(Pom.Zodpovedny) & "!" _
                      , New String() {
                ObneDor.Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName}, Nothing, 0, -1, "EditValueObject")
        End If


    End Sub

    Private Sub InicializaciaData()
        ' Must exist before InicializaciaDesign, which binds this collection to the grid.
        Zoznam = New ObneDor.Fw.Data.XPCollectionSun(Of ObneDor.EcoSun.Data.tGenerovanieObjednavokZasobyPolozka)(Uow, False)
        BDateEditDatumVystavenia.EditValue = Today

    End Sub

    Private Sub InicializaciaDesign()
        PriradDataSourceZoznam()
    End Sub

#End Region

    Private Sub FormGenerovanieObjednavokZasoby_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skips all data access when the form is opened in the designer.
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Exit Sub
        NastavParamJeLenNaHlavneho()
        NastavPrvkyDodavatelovASkladov()
        InicializaciaData()
        InicializaciaDesign()
        Me.RezimFormu = ObneDor.Fw.Win.eFormRezim.zobrazit_zaznam
        ' Set only after the supplier and warehouse controls are prepared, so a supplier change
        ' raised during setup does not refill warehouses early; NaplnSklady is then called once
        ' explicitly.
        UzBolLoad = True
        NaplnSklady()
        NastavZodpovedny()
    End Sub


    Private Sub BSimpleButtonGenerovat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGenerovat.Click
        ' A failed generation leaves the form open; on success the flag is cleared, so FormClosing
        ' still asks for confirmation.
        If Not Me.Generovat() Then Exit Sub
        jeZavretyCezTlacidloZrusit = False
        Me.Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        ' Marks the close as a cancel so FormClosing skips the question.
        jeZavretyCezTlacidloZrusit = True
        Me.Close()
    End Sub

    Private Sub BCheckedComboBoxEditDodavatel_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckedComboBoxEditDodavatel.EditValueChanged
        If Not UzBolLoad Then Exit Sub
        NaplnSklady()
    End Sub

    Private Sub BCheckedComboBoxEditSklad_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckedComboBoxEditSklad.EditValueChanged
    End Sub

    Private Sub BCheckEditObjednavatAkMinimalne_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditObjednavatAkMinimalne.CheckedChanged
    End Sub

    Private Sub BCheckEditNeuvazovatKontrahovane_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditNeuvazovatKontrahovane.CheckedChanged
    End Sub

    Private Sub BCheckEditNeuvazovatRezervacie_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditNeuvazovatRezervacie.CheckedChanged
    End Sub


    Private Sub FormGenerovanieObjednavokZasoby_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing by any other route uses whatever value the flag currently holds; answering no
        ' sets e.Cancel and the form stays open.
        If jeZavretyCezTlacidloZrusit Then Exit Sub
        If Not ObneDor.Fw.Win.Info.Yn("Ukončiť formulár generovania objednávok?") Then
            e.Cancel = True

        End If
    End Sub

    Private Sub RefreshZoznam()
        ' Nothing is reloaded before load finishes or while VypniRefresh is set.
        If Not UzBolLoad Then Exit Sub
        If VypniRefresh Then Exit Sub
        NaplnZoznam()
    End Sub


    ''' <summary>
    ''' Sums Kusy times purchase price over the current list, with each price taken for a document
    ''' type. For example, 3 pieces at 12.50 plus 2 at 4 gives 45.50; an empty list shows 0.
    ''' </summary>
    Public Sub VypocitajCelkovuSumu()
        Dim s As Decimal
        Dim TypDokladu As ObneDor.EcoSun.Data.tDokladTyp

        Dim cena As Decimal
        For Each i In Me.Zoznam
            ' Reset for each item so one item's document type cannot carry over to the next.
            TypDokladu = Nothing
            ' The organization's own type is used only when its Guid is non-empty and the object
            ' is found; otherwise the type with Kod "450-00" is used.
            If Not ObneDor.Fw.Base.ExtensionsGuid.IsEmpty(i.Organizacia.TypDokladuOV) Then
                TypDokladu = Me.Uow.FindObjectByOid(Of ObneDor.EcoSun.Data.tDokladTyp)(i.Organizacia.TypDokladuOV, False)
            End If

            If TypDokladu Is Nothing Then
                TypDokladu = Me.Uow.FindObject(Of ObneDor.EcoSun.Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(ObneDor.EcoSun.Data.tDokladTyp.Kod)), "450-00"))
            End If
            cena = i.Karta.DajCenuNakupnu(TypDokladu)
            s += i.Kusy * cena
        Next
        TextEditCelkovaSuma.EditValue = s
    End Sub

    Private Sub BSimpleButtonAktualizuj_Click(sender As Object, e As EventArgs) Handles BSimpleButtonAktualizuj.Click
        ' Refresh first so the total reflects the reloaded list; if the refresh is skipped, the
        ' total is computed from the existing list.
        RefreshZoznam()
        VypocitajCelkovuSumu()
    End Sub

    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BCheckEditObjednatPredany_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditObjednatPredany.CheckedChanged
        ' Checking this box disables and clears both options; unchecking re-enables them but
        ' leaves them unchecked.
        BCheckEditObjednavatAkMinimalne.Enabled = Not BCheckEditObjednatPredany.Checked

        BCheckEditObjednavatAkMinimalne.Checked = False

        BCheckEditSucetSkladov.Enabled = Not BCheckEditObjednatPredany.Checked

        BCheckEditSucetSkladov.Checked = False
    End Sub

    Private Sub BCheckEditLenNaHlavnehoDodavatela_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditLenNaHlavnehoDodavatela.CheckedChanged
        NastavParamJeLenNaHlavneho()
    End Sub

    Private Sub NastavParamJeLenNaHlavneho()
        ' The flag mirrors the checkbox and is read once at load and again on each change.
        jeLenNaHlavnehoDodavatela = BCheckEditLenNaHlavnehoDodavatela.Checked
    End Sub

    Private Sub BXtraTabControl1_PageInit(page As ObneDor.Fw.Win.bXtraTabPage) Handles BXtraTabControl1.PageInit
        Dim PageName As String = page.Name
        ' Only the image page is initialized here; the helper must be assigned and the panel added
        ' before InitAsPanelObrazkov runs.
        Select Case True
            Case PageName = BXtraTabPageObrazky.Name
                Dim Panel As New ObneDor.Fw.Win.PanelPreObrazky

                UPanelGridZoznam.oFwObrazkovyHelper = New ObrazkovyHelperKarty(AplikaciaWin, UPanelGridZoznam, Nothing, False, GetType(ObneDor.EcoSun.Data.tGenerovanieObjednavokZasobyPolozka))
                page.AddUserControl(Panel, Nothing)
                UPanelGridZoznam.oFwObrazkovyHelper.InitAsPanelObrazkov(Panel, "Karty" _
                               , String.Empty, True, AplikaciaWin.AplikaciaData.NastaveniaFw.Global.CestaPreObrazky,
                               CType(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalOasis.CestaPreEditorHTML, 6)
        End Select
    End Sub

    Private Sub BCheckEditNeuvazovatRezervacie_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditNeuvazovatRezervacie.EditValueChanged
        ' Ignoring reservations excludes ordering by reservations; unchecking only re-enables that
        ' option without checking it.
        If BCheckEditNeuvazovatRezervacie.Checked Then
            BCheckEditPodlaRezervacii.Enabled = False
            BCheckEditPodlaRezervacii.Checked = False
        Else
            BCheckEditPodlaRezervacii.Enabled = True
        End If
    End Sub

End Class

End Namespace
