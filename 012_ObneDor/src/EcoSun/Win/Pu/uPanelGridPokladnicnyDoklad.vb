' Grid panel that lists tPokladnicnyDoklad rows, or their tPokladnicnyDokladPol items when
' RezimPol is set, and drives toolbar and keyboard actions on them. The owner sets the public
' flags before PoInit and Load run. PoInit sets the fixed Zaradeny filter and creates the
' VyberPokladni and VyberPV selector helpers, and Load then adjusts which buttons are visible.
' Before an edit, the form type is chosen from whether the relevant tPokladna has a Mena. The
' other actions use this panel's Uow: include or remove from evidence, renumbering, the closing
' form, inventory, receipt scanning and moving items between documents.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Pu
Partial Public Class uPanelGridPokladnicnyDoklad
    Inherits uPanelGrid

    ''' <summary>
    ''' Created only in PoInit outside the Select and SelectCopy modes, so it is Nothing there.
    ''' PredEditFormShow reaches it through ?. and the other users call EmptyKey and VybranyKluc on
    ''' it directly.
    ''' </summary>
    Public VyberPokladni As VyberPokladneHelper
    Public VyberPV As VyberPVHelper

    ''' <summary>
    ''' When True, rows are tPokladnicnyDokladPol. This changes the fixed criterion, the sort paths
    ''' and the toolbar: new, register state and include are hidden, and item moving is allowed. It
    ''' must be set before PoInit and Load.
    ''' </summary>
    Public RezimPol As Boolean = False
    Public JePolozkovyVypis As Boolean = False
    ''' <summary>
    ''' In document mode, this is the Zaradeny value the fixed criterion selects. It also sets the
    ''' direction of ZaraditDoEvidencie: True means that action clears Zaradeny, False means it sets
    ''' it.
    ''' </summary>
    Public ZaradeneDoklady As Boolean = True
    ''' <summary>
    ''' Used here only as an argument to the renumbering form.
    ''' </summary>
    Public OdkialAgenda As String

    ''' <summary>
    ''' Visibility changes apply only when the parent form is in Normal mode. The ZaradeneDoklady
    ''' block runs after the RezimPol block, so with the defaults RezimPol=True and
    ''' ZaradeneDoklady=True the include button ends up visible again even though RezimPol hid it.
    ''' </summary>
    Private Sub uPanelGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Exit Sub
        If CType(ParentForm, bXtraForm).RezimFormu = eFormRezim.Normal Then
            Me.BarManagerGrid.ForceInitialize()
            Me.BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Me.BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            If RezimPol Then
                VypniNovy()
                Me.BarButtonIStavPokladne.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                Me.BarButtonItemZaradit.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                Me.BarButtonItemZKR.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
            If ZaradeneDoklady Then
                Me.BarButtonItemZaradit.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            Else
                Me.BarButtonItemZKR.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
        End If
        ' The caption is set in every form mode, matching ZaraditDoEvidencie, which removes
        ' documents when ZaradeneDoklady is True.
        If ZaradeneDoklady Then Me.BarButtonItemZaradit.Caption = "Vyradiť z evidencie"
    End Sub

    ''' <summary>
    ''' Gives Nothing when no row is focused, otherwise the focused object converted to
    ''' tPokladnicnyDoklad.
    ''' </summary>
    Public ReadOnly Property EditPokladnaDoklad() As tPokladnicnyDoklad
        Get
            If FocusedObject Is Nothing Then Return Nothing
            Return Me.FocusedObject
        End Get
    End Property

    ''' <summary>
    ''' The text is built from the selector's Hint and EditValue. If EditValue is Nothing,
    ''' ?.ToString yields Nothing, which VB compares equal to String.Empty, so "Všetky" is shown.
    ''' For example, EditValue 3 gives " Pokladňa: &lt;hint&gt; č.3" followed by a tab.
    ''' </summary>
    Public Overrides Function filterPanelPopis() As String
        Dim filter As String = String.Empty

        filter &= " Pokladňa: " & Me.BarEditItemVyberPokladne?.Hint?.ToString()
        If Me.BarEditItemVyberPokladne?.EditValue?.ToString = String.Empty Then
            filter &= " Všetky" & vbTab
        Else
            filter &= " č." & Me.BarEditItemVyberPokladne.EditValue.ToString & vbTab
        End If
        Return filter
    End Function

    Private Sub uGridkontrol_Refresh()
        ZmenVolbyMenuFunkcie()
    End Sub

    ''' <summary>
    ''' Select modes only hide the function bar, so no criterion is set and no helpers are created.
    ''' In item mode the criterion always filters on the parent document's Zaradeny = True, whatever
    ''' ZaradeneDoklady is. In document mode it filters on Zaradeny = ZaradeneDoklady. Editovanie
    ''' mode skips the criterion but still gets both helpers. All of this is set before
    ''' MyBase.PoInit runs.
    ''' </summary>
    Public Overrides Sub PoInit()
        If Me.Rezim = ePanelRezim.Select Or Me.Rezim = ePanelRezim.SelectCopy Then
            Me.BarFunkcie.Visible = False
        Else
            If Me.Rezim <> ePanelRezim.Editovanie Then
                If RezimPol Then
                    Me.FixCriteria = CriteriaOperator.Parse(NameOf(tPokladnicnyDokladPol.PokladnaDoklad) & "." & NameOf(tPokladnicnyDoklad.Zaradeny) & "= ?", True)
                Else
                    Me.FixCriteria = CriteriaOperator.Parse($"{NameOf(tPokladnicnyDoklad.Zaradeny)} = ?", ZaradeneDoklady)
                End If
            End If

            VyberPokladni = New VyberPokladneHelper(Me, Me.BarEditItemVyberPokladne)
            VyberPV = New VyberPVHelper(Me, Me.BarEditItemPV)
        End If
        If RezimPol Then
            VypniNovy()
            Me.BarButtonIStavPokladne.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Me.BarButtonItemZaradit.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
        Me.BarButtonItemPresunPolozku.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        ' The move-items button is shown only when item mode and the Efn application flag are both
        ' on.
        If RezimPol And oAplikaciaData.SpolocneAppData.Efn Then Me.BarButtonItemPresunPolozku.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

        MyBase.PoInit()
    End Sub

    ''' <summary>
    ''' For new and copy edits, the edited type is taken from the panel's ObjectType.
    ''' </summary>
    Private Sub uPanelGridKarta_PredEditFormCreate(ByVal EDP As EditDetailParametre) Handles Me.PredEditFormCreate
        If EDP.EditMod = EditMod.eModNovy Or EDP.EditMod = EditMod.eModKopia Then
            EDP.EditObjectType = ObjectType
        ElseIf TypeOf EDP.EditObject Is tPokladnicnyDoklad Then
            If CType(EDP.EditObject, tPokladnicnyDoklad).DennikDoklad IsNot Nothing Then
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets EditForm to EditPokladnicnyDokladCM when the relevant tPokladna has a non-null Mena,
    ''' otherwise to EditPokladnicnyDoklad. For a new item with a parent, the tPokladna is the
    ''' parent document's. For a new document it is the one selected in VyberPokladni. For other
    ''' edit modes it comes from the focused document or the focused item's document. If nothing is
    ''' focused, EditForm is left unchanged.
    ''' </summary>
    Public Sub MyPredEditForm(ByVal EditMod As ObneDor.Fw.Win.EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm
        If EditMod = EditMod.eModNovy Or EditMod = EditMod.eModKopia Then
            If ObjectType Is GetType(tPokladnicnyDokladPol) And Me.ParentObject IsNot Nothing Then
                Dim pokladna As tPokladna = CType(Me.ParentObject, tPokladnicnyDoklad).Pokladna
                If pokladna.Mena IsNot Nothing Then
                    EditForm = GetType(EditPokladnicnyDokladCM)
                Else
                    EditForm = GetType(EditPokladnicnyDoklad)
                End If
            Else
                ' With no tPokladna chosen, a new document cannot be given one. Setting nespusti
                ' to True stops the edit form from opening.
                If VyberPokladni.EmptyKey Then
                    Info.Vystraha("Pre dopísanie pokladničného dokladu musí byť vybraná pokladňa!")
                    nespusti = True
                    Exit Sub
                Else
                    ' Loaded by key into this panel's Uow, only to read its Mena.
                    Dim pokladna As tPokladna = Me.Uow.GetObjectByKey(Of tPokladna)(VyberPokladni.VybranyKluc)
                    If pokladna.Mena IsNot Nothing Then
                        EditForm = GetType(EditPokladnicnyDokladCM)
                    Else
                        EditForm = GetType(EditPokladnicnyDoklad)
                    End If
                End If

            End If
            Dim formParametre As New GridFormParametre()
            formParametre.RezimFormu = eFormRezim.Normal
            formParametre.PanelRezim = ePanelRezim.Editovanie
        Else
            If FocusedObject IsNot Nothing Then
                If TypeOf FocusedObject Is tPokladnicnyDoklad Then
                    If CType(FocusedObject, tPokladnicnyDoklad).Pokladna.Mena IsNot Nothing Then
                        EditForm = GetType(EditPokladnicnyDokladCM)
                    Else
                        EditForm = GetType(EditPokladnicnyDoklad)
                    End If
                Else
                    If CType(FocusedObject, tPokladnicnyDokladPol).PokladnaDoklad.Pokladna.Mena IsNot Nothing Then
                        EditForm = GetType(EditPokladnicnyDokladCM)
                    Else
                        EditForm = GetType(EditPokladnicnyDoklad)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Alt+F3 works only while the register-state button is visible, so item mode suppresses the
    ''' shortcut as well as the button. It passes 2 for an item listing and 1 otherwise. Alt+F5 runs
    ''' include or remove only under the two document grid forms. F7 without modifiers opens receipt
    ''' scanning.
    ''' </summary>
    Private Sub GridControl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridControl.KeyDown
        If Not e.Control And e.Alt Then
            Select Case e.KeyCode
                Case Windows.Forms.Keys.F6
                Case Windows.Forms.Keys.V
                Case Windows.Forms.Keys.F3
                    If Me.BarButtonIStavPokladne.Visibility = DevExpress.XtraBars.BarItemVisibility.Always Then
                        DajInfoOPokladniach(CInt(IIf(JePolozkovyVypis, 2, 1)))
                    End If
                Case Windows.Forms.Keys.F5
                    If TypeOf ParentForm Is GridPokladnicnyDokladNezaradene OrElse TypeOf ParentForm Is GridPokladnicnyDoklad Then
                        ZaraditDoEvidencie()
                    End If
                Case Windows.Forms.Keys.F4
            End Select
        ElseIf Not e.Control AndAlso Not e.Alt AndAlso Not e.Shift Then
            Select Case e.KeyCode
                Case Windows.Forms.Keys.V
                Case Windows.Forms.Keys.F7
                    ZobrazNaskenovatBlocky()
            End Select
        ElseIf e.Control AndAlso Not e.Alt AndAlso Not e.Shift Then
            Select Case e.KeyCode
                Case Windows.Forms.Keys.K
                Case Else
            End Select
        End If
    End Sub

    Private Sub ZmenVolbyMenuFunkcie()
    End Sub

    ''' <summary>
    ''' Both refresh events go through the same routine.
    ''' </summary>
    Private Sub uGridkontrol_RefreshChildData() Handles Me.RefreshChildData
        uGridkontrol_Refresh()
    End Sub

    Private Sub uGridkontrol_RefreshDataFromParent() Handles Me.RefreshDataFromParent
        uGridkontrol_Refresh()
    End Sub

    ''' <summary>
    ''' When VyberPokladni is Nothing, the ?. comparison yields Nothing, which If treats as False,
    ''' so nothing is assigned. Otherwise the selected tPokladna is fetched through the edited
    ''' document's own Uow, so it belongs to the same session as the document it is assigned to.
    ''' </summary>
    Private Sub uPanelGridPokladnaDoklad_PredEditFormShow(ByVal EditFormular As _frmEditDetail) Handles Me.PredEditFormShow
        If VyberPokladni?.EmptyKey <> True Then
            Dim ed As tPokladnicnyDoklad = CType(EditFormular, EditPokladnicnyDokladBase).EditObjectDoklad
            Dim pk As tPokladna = ed.Uow.GetObjectByKey(Of tPokladna)(VyberPokladni.VybranyKluc)

            ed.Pokladna = pk

            If pk IsNot Nothing Then
            End If

            ' Documents created from the grid of documents not in evidence start with Zaradeny =
            ' False, so they stay visible under that grid's fixed criterion.
            If Not ZaradeneDoklady Then
                CType(EditFormular, EditPokladnicnyDokladBase).EditObjectDoklad.Zaradeny = False
            End If
        End If
    End Sub

    Private Sub BarButtonIStavPokladne_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonIStavPokladne.ItemClick
        DajInfoOPokladniach(CInt(IIf(JePolozkovyVypis, 2, 1)))
    End Sub

    ''' <summary>
    ''' Works for a focused document or a focused item, which is resolved to its parent document.
    ''' Any other row type exits. The dialog receives the focused object itself together with that
    ''' document's GetKontacie.
    ''' </summary>
    Private Sub BarButtonItemKontacia_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemKontacia.ItemClick
        If FocusedObject Is Nothing Then Exit Sub
        Dim doklad As tPokladnicnyDoklad
        If TypeOf FocusedObject Is tPokladnicnyDoklad Then
            doklad = CType(FocusedObject, tPokladnicnyDoklad)
        ElseIf TypeOf FocusedObject Is tPokladnicnyDokladPol Then
            doklad = CType(FocusedObject, tPokladnicnyDokladPol).PokladnaDoklad
        Else
            Exit Sub
        End If
        Dim kont As New GridKontacia(oAplikaciaWin, Me.FocusedObject, doklad.GetKontacie)
        kont.ShowDialog()
        kont.Dispose()
    End Sub

    Private Sub BarButtonItemZaradit_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZaradit.ItemClick
        ZaraditDoEvidencie()
    End Sub

    ''' <summary>
    ''' Acts on the selected rows read through GetRowPodlaTypu, or on the focused object when
    ''' nothing is selected. The confirmation text and the target Zaradeny value both follow
    ''' ZaradeneDoklady.
    ''' </summary>
    Private Sub ZaraditDoEvidencie()
        Dim otazka As String = "Zaradiť označené pokladničné doklady do evidencie?"

        Dim zaradit As Boolean = True
        If ZaradeneDoklady Then
            otazka = "Vyradiť označené pokladničné doklady z evidencie?"
            zaradit = False
        End If
        If Not Info.Yn(otazka) Then Exit Sub

        Dim zoznam As New System.Collections.ArrayList
        If Me.GridView.SelectedRowsCount >= 1 Then
            For i As Integer = 0 To Me.GridView.SelectedRowsCount - 1
                Dim obj As Object = GetRowPodlaTypu(GridView.GetSelectedRows(i))
                zoznam.Add(obj)
            Next
        Else
            If Me.FocusedObject IsNot Nothing Then zoznam.Add(FocusedObject)
        End If
        ' The log list is initialised first so that skip messages added in the loop collect there
        ' and can be shown after the commit.
        Info.ListInicializacia("Vyradenie pokladničných dokladov z evidencie", "Priebeh:", True, Integer.MinValue, Integer.MaxValue)
        Dim nastatychba As Boolean = False
        For Each faktura As tPokladnicnyDoklad In zoznam
            If Not zaradit Then
                ' When removing, a document with no DokladFS that has Zauct set and UctovaneInde
                ' clear is skipped and logged. The remaining documents are still processed.
                If faktura.DokladFS Is Nothing And faktura.Zauct And Not faktura.UctovaneInde Then
                    Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, $"Doklad {faktura.DruhDokladu.Druh} {faktura.CisloDokladu} nebol vyradený, lebo je zaúčtovaný", String.Empty)
                    nastatychba = True
                    Continue For
                End If
            End If
            ' The flag is raised before Zaradeny changes and lowered only after the single
            ' CommitChanges. The reset loop also covers skipped documents, whose flag was never
            ' raised.
            faktura.AplikacnaLogikaVypnuta = True
            faktura.Zaradeny = zaradit
        Next

        Me.Uow.CommitChanges()

        For Each doklad As tPokladnicnyDoklad In zoznam
            doklad.AplikacnaLogikaVypnuta = False
        Next

        Me.RefreshGrid()

        ' The error list is shown only if at least one document was skipped, after the grid has
        ' been refreshed.
        If nastatychba Then
            Info.OknoList.StartPosition = Windows.Forms.FormStartPosition.CenterScreen
            Info.OknoList.ShowInTaskbar = True
            Info.ListShowDialog(False)
        End If
    End Sub

    Private Sub BarButtonItemServisnaOprava_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemServisnaOprava.ItemClick
        SpolFunES.ServisnaOpravaDokladu(Me.FocusedObject, oAplikaciaWin, Me)
    End Sub

    ''' <summary>
    ''' If a tPokladna is selected it must have a Mena, otherwise the form is refused. With nothing
    ''' selected, the form opens with Nothing.
    ''' </summary>
    Private Sub BarButtonItemZKR_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZKR.ItemClick
        Dim ptkladna As tPokladna = Nothing
        If Not Me.VyberPokladni.EmptyKey Then
            ptkladna = Me.Uow.FindObject(Of tPokladna)(CriteriaOperator.Parse("Oid=?", Me.VyberPokladni.VybranyKluc))
            If ptkladna.Mena Is Nothing Then
                Info.Zakaz("Pokladňa musí byť vedená v cudzej mene")
                Exit Sub
            End If
        End If

        Dim frm As New FormZavierkoveKrPU(oAplikaciaWin, True, ptkladna, Me)
        frm.ShowDialogSun(Me)
        frm.Dispose()
    End Sub

    Private Sub BarButtonInventarizaciaPokladne_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonInventarizaciaPokladne.ItemClick
        Dim InvPokladni As New FormInventarizaciaPokladne(oAplikaciaWin, Me.Uow)
        InvPokladni.ShowDialog()
        InvPokladni.Dispose()
    End Sub

    ''' <summary>
    ''' Needs a selected tPokladna. Renumbering runs only when the dialog returns OK and supplies a
    ''' non-null criterion. The Finally block detaches the progress handler even if
    ''' PrecislujPokladnicneDoklady throws, and in that case the grid is not refreshed.
    ''' </summary>
    Private Sub BarButtonItemPrecislovanieDokladov_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrecislovanieDokladov.ItemClick
        If VyberPokladni.EmptyKey Then
            Info.Zakaz("Pokladňa musí byť vybraná.")
            Exit Sub
        End If
        Dim vb As tPokladna = Me.Uow.GetObjectByKey(Of tPokladna)(VyberPokladni.VybranyKluc)

        Dim frm As New FormPrecislovanieDokladov(oAplikaciaWin, vb, Me.OdkialAgenda)
        If frm.ShowDialogSun(Me) = Windows.Forms.DialogResult.OK Then
            Dim crit As CriteriaOperator = frm.DajCriteria
            If crit IsNot Nothing Then
                Dim pocitadlo As New PrepoctyPu(oAplikaciaData)
                Try
                    AddHandler pocitadlo.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
                    pocitadlo.PrecislujPokladnicneDoklady(crit)
                Finally
                    RemoveHandler pocitadlo.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
                End Try
                Me.RefreshGrid()
            End If
        End If
        frm.Dispose()
    End Sub

    Private Sub ZobrazNaskenovatBlocky()
        Dim frm As New FormSkenovanieBlockovPu(oAplikaciaWin, Me)
        frm.ShowDialogSun(Me)
        frm.Dispose()
    End Sub

    Private Sub OnNaskenovatBlockyClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNaskenovatBlocky.ItemClick
        ZobrazNaskenovatBlocky()
    End Sub

    ''' <summary>
    ''' For a date column, PV and CisloDokladu are passed to SetColumnSorting as extra fields. In
    ''' item mode either Datum or PokladnaDoklad.Datum qualifies, and the extra fields are prefixed
    ''' with PokladnaDoklad, for example PokladnaDoklad.PV and PokladnaDoklad.CisloDokladu.
    ''' </summary>
    Protected Overrides Sub OnColumnSorting(column As DevExpress.XtraGrid.Columns.GridColumn)
        If Not RezimPol Then
            If column.FieldName = NameOf(tPokladnicnyDoklad.Datum) Then SetColumnSorting(column, NameOf(tPokladnicnyDoklad.PV), NameOf(tPokladnicnyDoklad.CisloDokladu))
        Else
            If column.FieldName = NameOf(tPokladnicnyDoklad.Datum) Or column.FieldName = NameOf(tPokladnicnyDokladPol.PokladnaDoklad) & "." & NameOf(tPokladnicnyDoklad.Datum) Then SetColumnSorting(column, $"{NameOf(tPokladnicnyDokladPol.PokladnaDoklad)}.{NameOf(tPokladnicnyDoklad.PV)}", $"{NameOf(tPokladnicnyDokladPol.PokladnaDoklad)}.{NameOf(tPokladnicnyDoklad.CisloDokladu)}")
        End If
    End Sub

    ''' <summary>
    ''' Selected rows are read as items. Unless Efn is on, one source document that has Zauct set or
    ''' a closed VAT report aborts the whole move before a target is chosen. The target is picked in
    ''' a GridPokladnicnyDoklad opened in Select mode and is checked the same way.
    ''' </summary>
    Private Sub BarButtonItemPresunPolozku_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPresunPolozku.ItemClick
        If Me.FocusedObject Is Nothing Then Exit Sub
        Dim polozky As New List(Of tPokladnicnyDokladPol)
        For Each row As Integer In Me.GridView.GetSelectedRows
            Dim polozka As tPokladnicnyDokladPol = Me.GridView.GetRow(row)
            If Not oAplikaciaData.SpolocneAppData.Efn Then
                If polozka.PokladnaDoklad.Zauct Then
                    Info.Zakaz($"Doklad {polozka.PokladnaDoklad.DruhDokladu.Druh} {polozka.PokladnaDoklad.CisloDokladu} je zaúčtovaný - položky nie je možné presunúť.")
                    Exit Sub
                End If
                ' Only the first DphPolozky entry is checked. A Nothing Vykaz makes the comparison
                ' Nothing, which counts as False here, so a document with no VAT rows or no report
                ' passes.
                Dim takdp As Boolean = polozka.PokladnaDoklad.DphPolozky.Count > 0 AndAlso CType(polozka.PokladnaDoklad.DphPolozky.Object(0), tDph).Vykaz?.Uzavrety = True
                If takdp Then
                    Info.Zakaz($"Doklad {polozka.PokladnaDoklad.DruhDokladu.Druh} {polozka.PokladnaDoklad.CisloDokladu} má uzavretú DPH - položky nie je možné presunúť.")
                    Exit Sub
                End If
            End If
            polozky.Add(polozka)
        Next
        Dim vybratyDoklad As tPokladnicnyDoklad

        Dim form As New GridPokladnicnyDoklad(oAplikaciaWin)
        form.RezimFormu = eFormRezim.Select
        form.UPanelGridPokDok.FixCriteria = Nothing
        If form.ShowDialogSun(Me) = DialogResult.OK Then
            vybratyDoklad = TryCast(form.GridPanel.VybranyObject, tPokladnicnyDoklad)
            If Not oAplikaciaData.SpolocneAppData.Efn Then
                If vybratyDoklad.Zauct Then
                    Info.Zakaz($"Doklad {vybratyDoklad.DruhDokladu.Druh} {vybratyDoklad.CisloDokladu} je zaúčtovaný - položky nie je možné presunúť.")
                    Exit Sub
                End If
                Dim takdp As Boolean = vybratyDoklad.DphPolozky.Count > 0 AndAlso CType(vybratyDoklad.DphPolozky.Object(0), tDph).Vykaz?.Uzavrety = True
                If takdp Then
                    Info.Zakaz($"Doklad {vybratyDoklad.DruhDokladu.Druh} {vybratyDoklad.CisloDokladu} má uzavretú DPH - položky nie je možné presunúť.")
                    Exit Sub
                End If
            End If
            If vybratyDoklad IsNot Nothing Then
                ' The chosen document is reloaded into this panel's Uow so that it and the moved
                ' items are in one session for AddRange, Prepocet and the commit.
                vybratyDoklad = CType(Me.Uow.GetObjectByOid(Of tPokladnicnyDoklad)(vybratyDoklad), tPokladnicnyDoklad)
                vybratyDoklad.Polozky.AddRange(polozky)
                vybratyDoklad.Prepocet()
                Me.Uow.CommitChanges()
            End If
        End If
        form.Dispose()
    End Sub
End Class
End Namespace
