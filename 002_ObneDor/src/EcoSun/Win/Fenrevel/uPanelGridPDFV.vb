' A grid panel over tDokladPDFV documents that adds printing, payment and settlement entry,
' document renumbering, eFaktura dialogs, keyboard shortcuts and a row-marking mode for import to
' uPanelGrid. Creating a new record is a two-step handshake. PredEditForm asks the user to pick a
' payment through VyberUhrady and wraps the chosen tSaldoPol in a DokladyHelper held in a field.
' PredEditFormCreate then passes that helper to the edit form as its auxiliary object, so the two
' handlers depend on running in that order. Keyboard shortcuts call the same routines as the
' toolbar buttons, and in import mode X toggles row selection, which is reported outward through
' the Selectovanie event.
Imports System.ComponentModel
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports System.Windows.Forms
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridPDFV
    Inherits uPanelGrid
#Region "aax kod"

    ''' <summary>
    ''' Raised only while VyberPreImport is set: True when rows were added to the selection, False
    ''' for any other non-refresh change.
    ''' </summary>
    Public Event Selectovanie(ByVal oznacil As Boolean)
    Public FaSkl As eFaSkl
    Public SomVinomOkne As Boolean = False
    Public VyberPreImport As Boolean = False
    ''' <summary>
    ''' Built in PredEditForm for a new record and read in PredEditFormCreate; nothing in the shown
    ''' code resets it to Nothing.
    ''' </summary>
    Private lPracovnyObjektNaDoklady As DokladyHelper
#End Region

    Public Sub New()
        ' Tento hovor je vyžadovaný dizajnérom

        ' Inicializácia
        InitializeComponent()
        ' Pridajte kód po inicializácii
    End Sub
#Region "aax kod tlace"
    Private Sub BarButtonItemTlacFA_ItemClick_1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemTlacFA.ItemClick
        ' Opens a preview of the "rptFaktura" report, passing this panel's name and its parent
        ' form's name.
        Dim report = New ReportPrehladBaseEcoSun(AplikaciaWin.MainForm, Nothing, Me, False, "rptFaktura", Me.Name, Me.ParentForm.Name, Nothing, False)
        report.ShowPreviewReport(Nothing, Nothing, False)
    End Sub
    ''' <summary>
    ''' Casts FocusedObject with CType, so it yields Nothing when no row is focused and throws if
    ''' the focused object is another type.
    ''' </summary>
    Public ReadOnly Property EditDokladPDFV() As tDokladPDFV
        Get
            Return CType(FocusedObject, tDokladPDFV)

        End Get
    End Property
    ''' <summary>
    ''' Gives typed access to the application data so settings such as Nastavenia.GlobalOasis can be
    ''' read.
    ''' </summary>
    Public ReadOnly Property ADE() As AplikaciaDataEcosun
        Get
            Return CType(oAplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property
#End Region


    Public Overrides Sub SetBarBackgroundColor()
        BarBackgroundColor = Konstanty.BackColorPDFV
    End Sub
    ''' <summary>
    ''' Only for new records. The user first picks a payment from the liabilities side
    ''' (vyberUhradyoPF); if the dialog is cancelled or nothing is chosen, nespusti is set so the
    ''' edit form is not started, otherwise the helper is prepared in PredavkovyDoklad mode.
    ''' </summary>
    Private Sub PredEditForm_PredEditFormCreate(ByVal EditMod As EditMod, ByRef nespusti As Boolean) Handles MyBase.PredEditForm
        If EditMod = EditMod.Novy Then
            Dim lpred As tSaldoPol = VyberUhrady(eTpoh.vyberUhradyoPF, oAplikaciaWin)
            If lpred Is Nothing Then
                nespusti = True
            Else
                lPracovnyObjektNaDoklady = New DokladyHelper(lpred, DokladyHelper.eCoRobim.PredavkovyDoklad)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs after PredEditForm and only attaches the helper if one was built, so the new document
    ''' starts from the chosen payment.
    ''' </summary>
    Private Sub uPanelGridKarta_PredEditFormCreate(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre) Handles MyBase.PredEditFormCreate
        If EDP.EditMod = EditMod.Novy Then
            If lPracovnyObjektNaDoklady IsNot Nothing Then
                EDP.PomocnyObjekt = lPracovnyObjektNaDoklady
            End If

        End If
    End Sub
    Public Overrides Sub PoInit()
        MyBase.PoInit()
        BarSubItemFunkcieBase.Visibility = BarItemVisibility.Always
        BarButtonItemNastavenia.Visibility = BarItemVisibility.Always

        ' Send and XML export require both Efaktura and eFakturyOdosielat, import requires only
        ' Efaktura, and the demo button requires Efaktura and eFakturaDemo. For example, Efaktura
        ' on with sending and demo off leaves only the import button visible.
        Dim eFakturaViditelnost = If((ADE.Nastavenia.GlobalOasis.Efaktura AndAlso ADE.Nastavenia.GlobalOasis.eFakturyOdosielat), BarItemVisibility.Always, BarItemVisibility.Never)
        btnEFaktura.Visibility = eFakturaViditelnost
        btnEFakturaXml.Visibility = eFakturaViditelnost

        btnImportovatEfakturaXmlDoVystavenych.Visibility = If(ADE.Nastavenia.GlobalOasis.Efaktura, BarItemVisibility.Always, BarItemVisibility.Never)
        Dim eFakturaDemoViditelnost = If(ADE.Nastavenia.GlobalOasis.Efaktura AndAlso ADE.Nastavenia.GlobalOasis.eFakturaDemo, BarItemVisibility.Always, BarItemVisibility.Never)
        btnEFakturaDemoRegistrujPartnera.Visibility = eFakturaDemoViditelnost

        ' The eFaktura header is hidden only when all three button groups are hidden, so it never
        ' heads an empty section.
        BarHeaderItemEfaktura.Visibility = If(btnImportovatEfakturaXmlDoVystavenych.Visibility = BarItemVisibility.Never AndAlso eFakturaViditelnost = BarItemVisibility.Never AndAlso eFakturaDemoViditelnost = BarItemVisibility.Never, BarItemVisibility.Never, BarItemVisibility.Always)

        BarButtonItemViacKopiiAktualnehoZaznamu.Visibility = BarItemVisibility.Never
    End Sub
    Public Overrides Sub OtvorNastavenia(ByVal Index As Integer)
        ' The Index argument is ignored; this panel always opens settings page 131.
        MyBase.OtvorNastavenia(131)
    End Sub
    ''' <summary>
    ''' Each shortcut checks the matching button's Enabled or Visibility first, so a shortcut never
    ''' does what the toolbar currently disallows. Ctrl+F12 renumbers, Ctrl+Q runs the service fix,
    ''' Ctrl+Alt+E sends an eFaktura, Shift+F6 opens the settlement, Alt+F and F print, P shows the
    ''' partner and F6 enters a payment.
    ''' </summary>
    Private Sub GridControl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl.KeyDown
        If e.Control And Not e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F12
                    If Me.BarButtonItemDokladPrecislovanie.Enabled Then DokladPrecislovanie()
                Case Keys.Q
                    If Me.BarButtonItemServisOprava.Visibility = BarItemVisibility.Always Then
                        SpolFunEs.ServisnaOpravaDokladu(FocusedObject, oAplikaciaWin, Me)
                    End If
            End Select
        ElseIf e.Control And e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.E
                    If Not Me.btnEFaktura.Visibility = BarItemVisibility.Never Then
                        Me.btnEFaktura.PerformClick()
                    End If
            End Select
        ElseIf Not e.Control And Not e.Alt And e.Shift Then
            Select Case e.KeyCode
                Case Keys.F6
                    If Me.BarButtonItemSaldo.Enabled Then urobUhraduSaldo(eAkeSaldo.Saldo)
            End Select
        ElseIf Not e.Control And e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F
                    VytlacDoklad(1, eTlacCezKlaves.Alebo)
            End Select
        ElseIf Not e.Control And Not e.Alt And Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F
                    VytlacDoklad(1, eTlacCezKlaves.Klavesa)
                Case Keys.P
                    SpolFunEs.ZobrazPartnera(Me, CType(EditDoklad, tDokladFenrevelShop)?.Organizacia)
                Case Keys.F6
                    If Me.BarButtonItemSaldo.Enabled Then urobUhraduSaldo(eAkeSaldo.Úhrada)
            End Select

        End If
        ' Checked outside the modifier branches, so X, Shift+X and Alt+X all toggle the mark,
        ' while Ctrl+X does not.
        If VyberPreImport Then
            If Not e.Control Then
                If e.KeyCode = Keys.X Then
                    oznacPreImport()
                End If
            End If
        End If

    End Sub

    Private Sub GridView_SelectionChanged(ByVal sender As Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs) Handles GridView.SelectionChanged
        'odosli v pripade ze pouzivam v okne na import (oznacene na "X")
        If VyberPreImport Then
            ' Refresh actions are skipped because they do not describe a single row being added or
            ' removed.
            If e.Action <> System.ComponentModel.CollectionChangeAction.Refresh Then
                RaiseEvent Selectovanie(If(e.Action = CollectionChangeAction.Add, True, False))
            End If
        End If
    End Sub

#Region "vyber"
    Public ReadOnly Shadows Property EditDoklad() As tDokladPDFV
        Get
            Return CType(FocusedObject, tDokladPDFV)

        End Get
    End Property
    ''' <summary>
    ''' Toggles the focused row's selection; the change fires SelectionChanged, which raises
    ''' Selectovanie when import mode is on.
    ''' </summary>
    Private Sub oznacPreImport()
        If EditDoklad Is Nothing Then Exit Sub
        Dim i = GridView.FocusedRowHandle
        If Not GridView.IsRowSelected(i) Then
            GridView.SelectRow(i)

        Else
            GridView.UnselectRow(i)

        End If
    End Sub
    ''' <summary>
    ''' Replaces VybranyObjectMulti on each click with a new collection of the grid's selected rows;
    ''' with no selection the collection is empty.
    ''' </summary>
    Private Sub BarButtonItemVyber1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVyber1.ItemClick
        VybranyObjectMulti = New XPCollectionSun(Uow, GetType(tDokladOPF), False)
        Dim selRows() As Integer = Me.GridView.GetSelectedRows
        For Each rowHandle As Integer In selRows
            VybranyObjectMulti.Add(Me.GridView.GetRow(rowHandle))
        Next
    End Sub
#End Region
#Region "Doklad"
    Private Sub BarButtonItemDokladPrecislovanie_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDokladPrecislovanie.ItemClick
        DokladPrecislovanie()
    End Sub
    ''' <summary>
    ''' Needs a focused document and opens the renumbering form modally with it.
    ''' </summary>
    Private Sub DokladPrecislovanie()
        If EditDoklad Is Nothing Then Exit Sub

        Dim precislovanieForm = New DokladPrecislovanie(Me, EditDoklad)
        precislovanieForm.ShowDialog()

    End Sub

#End Region
#Region "uhrady"
    ''' <summary>
    ''' Allowed only for documents where JePF is true, otherwise a warning is shown. After the
    ''' dialog, the document's Saldo (if any) is reloaded and both the row and the grid are
    ''' refreshed so the new amounts appear. EditDoklad is assumed to be non-Nothing here.
    ''' </summary>
    Private Sub urobUhraduSaldo(ByVal CoRobit As eAkeSaldo)
        If EditDoklad.JePF Then
            uPanelGridSaldo.UhraduSaldo(CoRobit, oAplikaciaWin, EditDoklad, ObjectType, Nothing)
            EditDoklad.Saldo?.DeepReload(False)

            GridView.RefreshRow(GridView.FocusedRowHandle)
            RefreshGrid()
        Else
            Info.Vystraha("Úhradu/saldo je možné zadať len k predfaktúre!")
        End If
    End Sub
    Private Sub BarButtonItemUhrada_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUhrada.ItemClick
        urobUhraduSaldo(eAkeSaldo.Úhrada)
    End Sub
    Private Sub BarButtonItemSaldo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSaldo.ItemClick
        urobUhraduSaldo(eAkeSaldo.Saldo)
    End Sub
    ''' <summary>
    ''' VyberUhrady is shared so it can run without a panel instance. It opens a modal payment
    ''' picker in its own unit of work, which the Using block disposes. It returns the chosen
    ''' tSaldoPol, or Nothing on cancel or when nothing was picked.
    ''' </summary>
    Public Shared Function VyberUhrady(ByVal typVyberu As eTpoh, ByVal oaplikwin As AplikaciaWin) As tSaldoPol
        Dim typVyberuzm As eTpoh
        Dim lSaldoPol As tSaldoPol = Nothing
        Dim lfilter As CriteriaOperator = Nothing
        typVyberuzm = typVyberu
        ' Both filters accept only Úhrada items with a non-zero SumaPrePreddavok that have no
        ' Preddavok and are not flagged NeponukatDoPreddavku; they differ only in the Saldo type,
        ' Pohľadávky versus Záväzky. Any other typVyberu leaves the filter Nothing.
        If typVyberu = eTpoh.VyberUhradyOP Then
            lfilter = CriteriaOperator.Parse("SumaPrePreddavok <> ? and Saldo.Typ=? and (Preddavok = ? or isnull(Preddavok)) and Typ = ? and (NeponukatDoPreddavku = ? or  isnull(NeponukatDoPreddavku)) ", 0, eTypNorritec.Pohľadávky, False, eSaldoPolTyp.Úhrada, False)
        ElseIf typVyberu = eTpoh.vyberUhradyoPF Then
            lfilter = CriteriaOperator.Parse("SumaPrePreddavok <> ? and Saldo.Typ=? and (Preddavok = ? or isnull(Preddavok)) and Typ = ? and (NeponukatDoPreddavku = ? or  isnull(NeponukatDoPreddavku))", 0, eTypNorritec.Záväzky, False, eSaldoPolTyp.Úhrada, False)
        End If


        Using oUow As New UnitOfWorkEcoSun(oaplikwin.AplikaciaData)
            'vyber uhrady
            Dim PomPreddavkyOdberatelPDFP = New GridVyberUhradyPD(typVyberuzm, oUow, oaplikwin, lfilter, Nothing)
            ' A dialog result other than OK or Cancel falls through, and the method returns
            ' lSaldoPol, which is still Nothing.
            Select Case PomPreddavkyOdberatelPDFP.ShowDialog()
                Case Windows.Forms.DialogResult.OK
                    If PomPreddavkyOdberatelPDFP.oUPanelGridSaldoPol.VybranyObject IsNot Nothing Then
                        lSaldoPol = CType(PomPreddavkyOdberatelPDFP.oUPanelGridSaldoPol.VybranyObject, tSaldoPol)
                    Else
                        Return Nothing
                    End If
                Case Windows.Forms.DialogResult.Cancel
                    Return Nothing
            End Select
            PomPreddavkyOdberatelPDFP.Dispose()
        End Using
        Return lSaldoPol
    End Function
#End Region
    ''' <summary>
    ''' Called after a new record is saved; it prints that record according to the "after issue"
    ''' setting.
    ''' </summary>
    Public Overrides Sub UdalostTlacePoNovom(ByVal lobjektEditacie As XPObjectObneDor)
        VytlacDoklad(1, eTlacCezKlaves.Novy, lobjektEditacie)
    End Sub
#Region "tlace"

    ''' <summary>
    ''' coTlac 1 prints the focused document and coTlac 10 prints the selected rows; print settings
    ''' are loaded only for those two values. zKlavesy picks the setting that decides what to print:
    ''' Klavesa for the plain key, Alebo for the Alt key, and any other value for the after-issue
    ''' setting.
    ''' </summary>
    Private Sub VytlacDoklad(ByVal coTlac As Integer, ByVal zKlavesy As eTlacCezKlaves, Optional lkonkretnyDoklad As XPObjectObneDor = Nothing)

        Dim parnyTlac As New paramPreTlacak
        parnyTlac.coRobit = eTypCoTlacak.NicNerob
        Dim paramTlace As tParTlacDokladPDFV = Nothing
        If coTlac = 1 Or coTlac = 10 Then
            paramTlace = CType(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.NastFenrevelTlacParam.ParaTlaDokladPDFV

        End If
        If zKlavesy = eTlacCezKlaves.Klavesa Then
            parnyTlac.coRobit = paramTlace.CoTlacDokladPoKlavese
        ElseIf zKlavesy = eTlacCezKlaves.Alebo Then
            parnyTlac.coRobit = paramTlace.CoTlacDokladPoAltKlavese
        Else

            parnyTlac.coRobit = paramTlace.CoTlacDokladPoVystaveni
            ' After issue, a setting of Nic stops printing. The concrete document is then passed
            ' on, and printing stops if it is Nothing.
            If paramTlace.CoTlacDokladPoVystaveni = eTypCoTlacak.Nic Then
                Return
            End If
            parnyTlac.ObjectKonkretnejTlace = lkonkretnyDoklad
            Dim lDoklad = CType(lkonkretnyDoklad, tDokladPDFV)
            If lDoklad Is Nothing Then Return


        End If


        ' The copy count and the merge-copies flag come from the same print settings for every
        ' mode.
        parnyTlac.PocetKopii = paramTlace.PocetKopiiTlacenychDokladov
        parnyTlac.ZjednotitKopie = paramTlace.ZjednotitKopie


        If coTlac = 1 Then

            If EditDoklad IsNot Nothing Then
                parnyTlac.CoeAkeZaznamyGridu = eAkeZaznamyGridu.EditDetailZaznam
                ' Print job 191 is sent with the mode that prints only the current detail record.
                oAplikaciaWin.VolajTlacak(Me, 191, parnyTlac)
            End If


        ElseIf coTlac = 10 Then
            ' Group printing needs at least one selected row; otherwise the user is warned and
            ' nothing is sent.
            If GridView.SelectedRowsCount > 0 Then
                parnyTlac.CoeAkeZaznamyGridu = eAkeZaznamyGridu.VybranaSkupinaZaznamov
                oAplikaciaWin.VolajTlacak(Me, 191, parnyTlac)

            Else : Info.Vystraha("Žiadne vybrané záznamy!")
            End If

        End If


    End Sub

#End Region

    Private Sub BarButtonItemPartner_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPartner.ItemClick
        ' The focused document is cast to tDokladFenrevelShop, and ?. passes Nothing as the
        ' partner when no document is focused.
        SpolFunEs.ZobrazPartnera(Me, CType(EditDoklad, tDokladFenrevelShop)?.Organizacia)
    End Sub

    Private Sub BarButtonItemServisOprava_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemServisOprava.ItemClick
        SpolFunEs.ServisnaOpravaDokladu(FocusedObject, oAplikaciaWin, Me)
    End Sub
    Private Sub BarButtonItem1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ' Runs the shared VAT ID check for this panel, tagged with the "PDFV" document code.
        SpolFunEs.KontrolaFinstatIcDPH(Me, "PDFV")
    End Sub
    Private Sub btnEFaktura_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEFaktura.ItemClick
        EFakturaCore(eEFakturaDruhOperacie.OdoslatDoSapi)
    End Sub
    Private Sub btnEFakturaXml_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEFakturaXml.ItemClick
        EFakturaCore(eEFakturaDruhOperacie.ExportovatDoXml)
    End Sub
    Private Sub btnImportovatEfakturaXmlDoVystavenych_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImportovatEfakturaXmlDoVystavenych.ItemClick
        EFakturaCore(eEFakturaDruhOperacie.ImportovatXmlDoVystavenych)
    End Sub
    ''' <summary>
    ''' The send, XML export and XML import buttons open the same modal eFaktura dialog, differing
    ''' only in the operation passed.
    ''' </summary>
    Private Sub EFakturaCore(ByVal operacia As eEFakturaDruhOperacie)
        Dim dialog As New eFakturaDialog(oAplikaciaWin, Me, operacia)
        dialog.ShowDialog()
    End Sub
    Private Sub btnEFakturaDemoRegistrujPartnera_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEFakturaDemoRegistrujPartnera.ItemClick
        ' The demo button only shows a prohibition message explaining that partners must register
        ' themselves; no registration is done.
        Info.Zakaz("Nie je možné registrovať partnerov. Musia sa do siete eFaktúry registrovať sami cez svojho ePoštára.")
    End Sub
End Class
End Namespace
