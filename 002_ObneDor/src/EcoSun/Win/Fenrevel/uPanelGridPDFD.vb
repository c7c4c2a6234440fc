' Shows a grid of documents and adds toolbar and keyboard actions for them: printing, renumbering,
' payments and balances, showing the partner, service corrections, a tax-ID check and e-invoice
' download and import dialogs. Creating a new document is a two-step handoff: the PredEditForm
' handler asks the user for a balance item and stores it in a DokladyHelper field, and the
' PredEditFormCreate handler passes that helper to the edit form. Before the edit form is shown it
' also receives FaSkl. When VyberPreImport is on, rows can be marked for import, and every marking
' change is reported through the Selectovanie event.
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.XtraGrid.Views.Grid
Imports System.EventArgs
Imports ObneDor.Fw.Win.Win
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridPDFD
    Inherits uPanelGrid
    ''' <summary>
    ''' Copied onto the edit form each time it is about to be shown, so set it before any record is
    ''' opened.
    ''' </summary>
    Public FaSkl As eFaSkl 'Sklad
    Public SomVinomOkne As Boolean = False
    ''' <summary>
    ''' Raised only while VyberPreImport is True: True when rows were added to the selection, False
    ''' for any other change except Refresh.
    ''' </summary>
    Public Event Selectovanie(oznacil As Boolean)
    ''' <summary>
    ''' Turns on the X key toggle and the Selectovanie event.
    ''' </summary>
    Public VyberPreImport As Boolean = False
    ''' <summary>
    ''' Holds state between the two pre-edit handlers. It is assigned only when the user picks a
    ''' balance item for a new record, so a cancelled pick leaves the earlier value in place.
    ''' </summary>
    Private lPracovnyObjektNaDoklady As DokladyHelper
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Builds the "rptFaktura" report with the main form as owner and this panel as its source,
    ''' then opens the preview at once.
    ''' </summary>
    Private Sub BarButtonItemTlacFA_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemTlacFA.ItemClick
        Dim rptFaktura As ReportPrehladBaseEcoSun
        rptFaktura = New ReportPrehladBaseEcoSun(CType(AplikaciaWin.MainForm, bXtraForm), Nothing, Me, False, "rptFaktura", Name, ParentForm.Name, Nothing, False)
        rptFaktura.ShowPreviewReport(Nothing, Nothing, False)
    End Sub


    'Vlastnost, lebo FocusedObject vracia Object
    Public ReadOnly Property EditDokladPDFD As tDokladPDFD
        Get
            ' CType raises an exception if the focused object is not a tDokladPDFD. It does not
            ' return Nothing in that case.
            If FocusedObject Is Nothing Then
                Return Nothing
            Else
                Return CType(FocusedObject, tDokladPDFD)
            End If
        End Get
    End Property

    Public ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            ' Same cast idea as above: the shared application data must be an AplikaciaDataEcosun,
            ' or this throws.
            Return CType(oAplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    Public Overrides Sub SetBarBackgroundColor()
        Me.BarBackgroundColor = Konstanty.BackColorPDFD
    End Sub

    ''' <summary>
    ''' For a new record the user must first choose a balance item for a received supplier invoice.
    ''' If nothing is chosen, nespusti = True stops the edit form. Otherwise the choice is wrapped
    ''' as an advance-payment helper.
    ''' </summary>
    Private Sub PredEditForm_PredEditFormCreate(EditMod As EditMod, ByRef nespusti As Boolean) Handles MyBase.PredEditForm
        If EditMod = EditMod.Novy Then
            Dim mDokladVstupny As tSaldoPol = uPanelGridPDFV.VyberUhrady(eTpoh.Dodávateľská_faktúra_prijatá, oAplikaciaWin)
            If mDokladVstupny Is Nothing Then
                nespusti = True
                Exit Sub
            Else
                lPracovnyObjektNaDoklady = New DokladyHelper(CType(mDokladVstupny, XPObjectObneDor), DokladyHelper.eCoRobim.PredavkovyDoklad)
            End If
        End If
    End Sub

    Private Sub uPanelGridKarta_PredEditFormCreate(EDP As EditDetailParametre) Handles MyBase.PredEditFormCreate

        ' Passes on only what the PredEditForm handler stored. Existing records get no helper
        ' object.
        If EDP.EditMod = EditMod.Novy Then
            EDP.PomocnyObjekt = lPracovnyObjektNaDoklady
        End If

    End Sub

    Public Overrides Sub PoInit()

        ' The base call comes first so the visibility changes below override whatever the base
        ' class sets.
        MyBase.PoInit()

        Me.BarSubItemFunkcieBase.Visibility = BarItemVisibility.Always
        Me.BarButtonItemNastavenia.Visibility = BarItemVisibility.Always
        ' The four e-invoice buttons and their header are shown only when both the Efaktura and
        ' eFakturyPrijimat settings are True. If either is False, all five are hidden.
        Dim lVisibilitaEfakturySap = If(ADE.Nastavenia.GlobalOasis.Efaktura AndAlso ADE.Nastavenia.GlobalOasis.eFakturyPrijimat, BarItemVisibility.Always, BarItemVisibility.Never)
        btnStiahnutEFakturyDoPrijatych.Visibility = lVisibilitaEfakturySap
        btnNaimportovatEfakturaXmlDoPrijatych.Visibility = lVisibilitaEfakturySap
        btnStiahnutPrijateANaimportovatEfaktury.Visibility = lVisibilitaEfakturySap
        btnImportovatStiahnuteEFakturyDoFaktur.Visibility = lVisibilitaEfakturySap
        BarHeaderItemEFaktura.Visibility = lVisibilitaEfakturySap
        Me.BarButtonItemViacKopiiAktualnehoZaznamu.Visibility = BarItemVisibility.Never

    End Sub


    ''' <summary>
    ''' Ignores Index and always passes the fixed value 131 to the base method.
    ''' </summary>
    Public Overrides Sub OtvorNastavenia(Index As Integer)
        MyBase.OtvorNastavenia(131)
    End Sub


    Private Sub uPanelGridVe_PredEditFormShow(EditFormular As _frmEditDetail) Handles MyBase.PredEditFormShow
        ' Assumes every edit form opened from this panel is an EditDokladExterny. Any other form
        ' type makes the cast throw.
        CType(EditFormular, EditDokladExterny).FaSkl = Me.FaSkl
    End Sub

    ''' <summary>
    ''' Shortcuts are grouped by their exact Ctrl/Alt/Shift combination. Each one acts only when its
    ''' toolbar item is enabled or visible, so a key cannot run an action the toolbar would block.
    ''' For example, Ctrl+Alt+E clicks the download button only while the e-invoice settings keep
    ''' that button visible.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        If e.Control And Not e.Alt And Not e.Shift Then

            Select Case e.KeyCode
                Case Keys.F12 ' Ctrl+F12
                    If BarButtonItemDokladPrecislovanie.Enabled Then
                        DokladPrecislovanie()
                    End If


                Case Keys.Q 'Ctrl+Q
                    ' Ctrl+Q works only when the service correction button is visible.
                    If Me.BarButtonItemServisOprava.Visibility = BarItemVisibility.Always Then
                        SpolFunES.ServisnaOpravaDokladu(Me.FocusedObject, oAplikaciaWin, Me)
                    End If
                Case Keys.E 'Ctrl+E
                    If Me.btnImportovatStiahnuteEFakturyDoFaktur.Visibility <> BarItemVisibility.Never Then
                        'nema vyznam ak je button neviditelne, klikne ak nie je
                        Me.btnImportovatStiahnuteEFakturyDoFaktur.PerformClick()
                    End If
            End Select

        ElseIf e.Control And e.Alt And Not e.Shift Then

            Select Case e.KeyCode
                Case Keys.E 'Ctrl+Alt+E
                    If Me.btnStiahnutEFakturyDoPrijatych.Visibility <> BarItemVisibility.Never Then
                        'nema vyznam ak je button neviditelne, klikne ak nie je
                        Me.btnStiahnutEFakturyDoPrijatych.PerformClick()
                    End If
            End Select

        ElseIf e.Control And Not e.Alt And e.Shift Then

            Select Case e.KeyCode
                Case Keys.E 'Ctrl+Shift+E
                    If Me.btnStiahnutPrijateANaimportovatEfaktury.Visibility <> BarItemVisibility.Never Then
                        'nema vyznam ak je button neviditelne, klikne ak nie je
                        Me.btnStiahnutPrijateANaimportovatEfaktury.PerformClick()
                    End If
            End Select

        ElseIf Not e.Control And Not e.Alt And e.Shift Then

            Select Case e.KeyCode
                Case Keys.F6 'shift+F6
                    If BarButtonItemSaldo.Enabled Then
                        urobUhraduSaldo(eAkeSaldo.Saldo)
                    End If
            End Select

        ElseIf Not e.Control And Not e.Alt And Not e.Shift Then

            Select Case e.KeyCode
                Case Keys.F6
                    If BarButtonItemSaldo.Enabled Then
                        urobUhraduSaldo(eAkeSaldo.Úhrada)
                    End If
                Case Keys.P
                    ' With no focused document, ?. passes Nothing to ZobrazPartnera.
                    SpolFunES.ZobrazPartnera(Me, CType(Me.EditDoklad, tDokladFenrevelShop)?.Organizacia)
            End Select

        End If

        ' This check runs apart from the modifier branches above. X with Alt or Shift, but without
        ' Ctrl, still toggles the mark.
        If VyberPreImport Then
            If Not e.Control Then
                If e.KeyCode = Keys.X Then
                    oznacPreImport()
                End If
            End If
        End If

    End Sub

    Private Sub GridView_SelectionChanged(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs) Handles GridView.SelectionChanged

        If VyberPreImport Then
            ' Refresh actions are skipped, so only explicit add or remove changes reach listeners.
            If e.Action <> System.ComponentModel.CollectionChangeAction.Refresh Then
                RaiseEvent Selectovanie(IIf(e.Action = System.ComponentModel.CollectionChangeAction.Add, True, False))
            End If
        End If

    End Sub

    Public ReadOnly Property EditDoklad As tDoklad
        Get
            If FocusedObject Is Nothing Then
                Return Nothing
            Else
                Return CType(FocusedObject, tDoklad)
            End If
        End Get
    End Property

    Private Sub oznacPreImport()
        ' Flips the selection of the focused row. The selection change then raises Selectovanie
        ' through GridView_SelectionChanged.
        If Not Me.EditDoklad Is Nothing Then
            Dim i As Integer = GridView.FocusedRowHandle
            If Not GridView.IsRowSelected(i) Then
                GridView.SelectRow(i)
            Else
                GridView.UnselectRow(i)
            End If

        End If
    End Sub


    Private Sub BarButtonItemVyber1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemVyber1.ItemClick


        ''--- vyber existujuci objekt ---------------------------------------------------
        VybranyObjectMulti = New XPCollectionSun(Uow, GetType(tDokladOPF), False)
        Dim nasledVyberene() As Integer = Me.GridView.GetSelectedRows
        For Each navR In nasledVyberene
            VybranyObjectMulti.Add(Me.GridView.GetRow(navR))
        Next

    End Sub

    Private Sub BarButtonItemDokladPrecislovanie_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDokladPrecislovanie.ItemClick
        DokladPrecislovanie()
    End Sub
    Private Sub DokladPrecislovanie()
        ' Does nothing when no row is focused. Otherwise the renumbering dialog opens modally for
        ' the focused document.
        If Me.EditDoklad Is Nothing Then Exit Sub
        Dim frmDokladPrecislovanie As New DokladPrecislovanie(Me, Me.EditDoklad)
        frmDokladPrecislovanie.ShowDialog()
    End Sub

    Private Sub urobUhraduSaldo(CoRobit As eAkeSaldo)
        ' Payments and balance entries are allowed only for documents whose JePF flag is True.
        ' Others get only a warning.
        If Me.EditDoklad.JePF Then

            uPanelGridSaldo.UhraduSaldo(CoRobit, Me.oAplikaciaWin, Me.EditDoklad, Me.ObjectType, Nothing)
            ' After the payment dialog closes, the linked balance object is reloaded from the
            ' database (skipped when it is Nothing). Then the focused row and the whole grid are
            ' redrawn, so the displayed amounts include the new entry.
            CType(Me.EditDoklad.Saldo, XPObjectObneDor)?.DeepReload(False)
            Me.GridView.RefreshRow(Me.GridView.FocusedRowHandle)
            RefreshGrid()


        Else
            Info.Vystraha("Úhradu/saldo je možné zadať len k predfaktúre!")
        End If
    End Sub

    Private Sub BarButtonItemUhrada_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUhrada.ItemClick
        ' Toolbar counterpart of F6. Shift+F6 and the Saldo button use the Saldo mode instead.
        urobUhraduSaldo(eAkeSaldo.Úhrada)
    End Sub

    Private Sub BarButtonItemSaldo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSaldo.ItemClick
        urobUhraduSaldo(eAkeSaldo.Saldo)
    End Sub

    Private Sub BarButtonItemPartner_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPartner.ItemClick
        SpolFunES.ZobrazPartnera(Me, CType(Me.EditDoklad, tDokladFenrevelShop)?.Organizacia)
    End Sub

    Private Sub BarButtonItemServisOprava_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemServisOprava.ItemClick
        SpolFunES.ServisnaOpravaDokladu(Me.FocusedObject, oAplikaciaWin, Me)
    End Sub


    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ' The literal "PDFD" tells the shared check which document grid called it.
        SpolFunES.KontrolaFinstatIcDPH(Me, "PDFD")
    End Sub

    Private Sub btnStiahnutEFakturyDoPrijatych_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles btnStiahnutEFakturyDoPrijatych.ItemClick
        EFakturaCore(eEFakturaDruhOperacie.StiahnutZoSapi)
    End Sub

    Private Sub btnNaimportovatEfakturaXmlDoPrijatych_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnNaimportovatEfakturaXmlDoPrijatych.ItemClick
        EFakturaCore(eEFakturaDruhOperacie.ImportovatXmlDoPrijatych)
    End Sub

    Private Sub btnStiahnutPrijateANaimportovatEfaktury_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnStiahnutPrijateANaimportovatEfaktury.ItemClick
        EFakturaCore(eEFakturaDruhOperacie.StiahnutAImportovat)
    End Sub

    Private Sub btnImportovatStiahnuteEFakturyDoFaktur_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnImportovatStiahnuteEFakturyDoFaktur.ItemClick
        EFakturaCore(eEFakturaDruhOperacie.ImportovatStiahnute)
    End Sub

    Private Sub EFakturaCore(operacia As eEFakturaDruhOperacie)
        ' All four e-invoice buttons and their shortcuts end here. They differ only in the
        ' operation passed to the modal dialog.
        Dim form As New eFakturaDialog(oAplikaciaWin, Me, operacia)
        form.ShowDialog()
    End Sub

End Class
End Namespace
