' Option Compare Text makes every "=" string comparison here case-insensitive, including the
' report-name checks. This partial form edits one calculation record (tVycisleniePravo). It binds
' nine child grids to the record's collections, from Tarify through IneOdmenyPravo, and lets a
' click in any grid's Nepocitat cell flip that flag and save it at once. It also switches the sum
' boxes between the plain and the SDph-suffixed properties and prepares reports. SetGridPanels
' must run before grid clicks do anything, and FormClosing removes the handlers it adds. The
' shared SpracovanieSpisu works from a task or case: in its own unit of work it finds or creates
' one item of the current calculation, commits, and then opens an editor for it.
Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Partial Public Class EditVycisleniePravo
    Inherits Fw.Win._frmEditDetail

    ''' <summary>
    ''' reportName is ByRef. For the two names handled here, the report is produced in this method
    ''' and the caller receives Nothing. Any other name passes through unchanged.
    ''' </summary>
    Public Overrides Sub PripravTlac(ByRef reportName As String, ByVal lenReport As Boolean, Optional ByVal lenOzna As Boolean = False)
        If reportName = "rpt_HlavVycisPravo" Then
            Dim coleKonania = lEditVycislenieObject.Konania
            ' The existing criteria is kept and AND-ed with the TlacimTo filter. A repeated call
            ' adds the same condition again, which leaves the result unchanged.
            coleKonania.Criteria = GroupOperator.Combine(GroupOperatorType.And, coleKonania.Criteria, CriteriaOperator.Parse("TlacimTo = True"))
            ' Pending edits in the form's unit of work are committed before the report object is
            ' built over the collection.
            Me.EditUnitOfWork.CommitChanges()
            ' The report class comes from TypReportu and its constructor receives these arguments
            ' by position. The created instance must derive from ReportPrehladBase, or the
            ' DirectCast throws.
            Dim mp As Fw.Win.ReportPrehladBase = DirectCast(Activator.CreateInstance(Me.AplikaciaWin.SpolocneAppWin.TypReportu, Fw.Win.AplikaciaWin.MainForm, Nothing, GetType(Data.tSuvisiacaOrganizacia), coleKonania, reportName,
                                                                                         Me.Name.ToString, String.Empty, Nothing, False), ReportPrehladBase) 'vytvori prehlad
            ' Param1 receives a text holding the number of items in Konania at this point, after
            ' the criteria above was applied.
            mp.rpt.SetReportParameter(String.Format("Dokument obsahuje {0} príloh", lEditVycislenieObject.Konania.Count), "Param1")
            If lenReport Then 'len nacitam vzhlad
                mp.ShowDesignerReport()
            Else
                mp.ShowPreviewReport()
            End If 'tisk alebo len report
            reportName = Nothing 'aby sa nestlacilo
        ElseIf reportName = "rpt_VycisNahrPravo" Then
            ' The second known report skips the filtering and goes straight to the base printing
            ' routine.
            MyBase.TlacRPT(reportName, lenReport)
            reportName = Nothing 'aby sa nestlacilo
        End If
    End Sub

    ''' <summary>
    ''' Na kliknutí myšou na bunku stĺpca Nepocitat vyvolá metódu OdfajkatNepocitat
    ''' </summary>
    Private Sub GridView_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The hit test uses the mouse position in the view's own coordinates.
        Dim info As GridHitInfo = CType(sender, GridView).CalcHitInfo(New Global.System.Drawing.Point(e.X, e.Y)) 'kde som klikol
        ' AndAlso makes sure Column is read only when the click landed inside a data cell. For
        ' header or empty-area hits, Column can be Nothing.
        If info.InRowCell = True AndAlso info.Column.FieldName = "Nepocitat" Then
            ' The sender is converted to bGridView on entry to OdfajkatNepocitat, so only grids of
            ' that type can be handled.
            OdfajkatNepocitat(sender)
        End If
    End Sub

    ''' <summary>
    ''' Each call subscribes the click handler once more on every grid. A second call would make one
    ''' click flip Nepocitat twice, so this should run once per form.
    ''' </summary>
    Friend Sub SetGridPanels()
        If ParentPripad IsNot Nothing Then
            ' The link text comes from the edited record's own Pripad, while the null check is
            ' done on ParentPripad.
            Me.BLinkLabelSpis.Text = CType(EditObject, Data.tVycisleniePravo).Pripad.LogText 'Spis s ktorým úkon súvisí.
        Else
            Me.BLinkLabelSpis.Text = String.Empty
            Me.BLinkLabelSpis.Enabled = False
        End If
        ' The handlers are attached to MouseUp, and FormClosing removes the same nine
        ' subscriptions.
        AddHandler UPanelGridTarify.GridView.MouseUp, AddressOf GridView_MouseDown
        AddHandler UPanelGridNáhradaCestovného.GridView.MouseUp, AddressOf GridView_MouseDown
        AddHandler UPanelGridIneHotVydAdv.GridView.MouseUp, AddressOf GridView_MouseDown 'hotovosti a adv
        AddHandler UPanelGridVydKlienta.GridView.MouseUp, AddressOf GridView_MouseDown
        AddHandler UPanelGridOdmenaPolhodinu.GridView.MouseUp, AddressOf GridView_MouseDown
        AddHandler UPanelGridSudnePop.GridView.MouseUp, AddressOf GridView_MouseDown
        AddHandler UPanelGridPausal.GridView.MouseUp, AddressOf GridView_MouseDown
        AddHandler uPanelGridZalohy.GridView.MouseUp, AddressOf GridView_MouseDown
        AddHandler UpanelgridIneOdmeny1.GridView.MouseUp, AddressOf GridView_MouseDown


        UPanelGridTarify.WordWrapStlpce = True
        ' Each panel is bound to the edit object's collection named by the string argument. Word
        ' wrap is set before InitAsChildEdit so it is in effect when the columns are built.
        UPanelGridTarify.InitAsChildEdit(Me.EditObject, "Tarify", Nothing, Me.AplikaciaWin, True, Nothing, True)
        UPanelGridNáhradaCestovného.WordWrapStlpce = True
        UPanelGridNáhradaCestovného.InitAsChildEdit(Me.EditObject, "Cestovne", Nothing, Me.AplikaciaWin, True, Nothing, True)

        UPanelGridIneHotVydAdv.WordWrapStlpce = True
        UPanelGridIneHotVydAdv.InitAsChildEdit(Me.EditObject, "Hotove", Nothing, Me.AplikaciaWin, True, Nothing, True)

        UPanelGridVydKlienta.WordWrapStlpce = True
        UPanelGridVydKlienta.InitAsChildEdit(Me.EditObject, "VydavkyKlienta", Nothing, Me.AplikaciaWin, True, Nothing, True)

        UPanelGridOdmenaPolhodinu.WordWrapStlpce = True
        UPanelGridOdmenaPolhodinu.InitAsChildEdit(Me.EditObject, "Hodiny", Nothing, Me.AplikaciaWin, True, Nothing, True)

        UPanelGridSudnePop.WordWrapStlpce = True
        UPanelGridSudnePop.InitAsChildEdit(Me.EditObject, "SudnePoplatky", Nothing, Me.AplikaciaWin, True, Nothing, True)

        UPanelGridPausal.WordWrapStlpce = True
        UPanelGridPausal.InitAsChildEdit(Me.EditObject, "Pausaly", Nothing, Me.AplikaciaWin, True, Nothing, True)

        uPanelGridZalohy.WordWrapStlpce = True
        uPanelGridZalohy.InitAsChildEdit(Me.EditObject, "Zalohy", Nothing, Me.AplikaciaWin, True, Nothing, True)

        UpanelgridIneOdmeny1.WordWrapStlpce = True
        UpanelgridIneOdmeny1.InitAsChildEdit(Me.EditObject, "IneOdmenyPravo", Nothing, Me.AplikaciaWin, True, Nothing, True)

    End Sub

    Private Sub frmEditAktivita_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' At design time nothing is added to the main bar and prvyKrat stays untouched.
        If Not Systemove.IsDesignMode Then
            MyBase.PridajPolozkyNaHlavnyBar(Bar1, 5)
            Me.prvyKrat = True
        End If

    End Sub

    Private Sub BLinkLabelSpis_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles BLinkLabelSpis.LinkClicked
        ' Opens the parent case in an EditProjekt window, passing the helper object on.
        Fw.Win.AplikaciaWin.MainForm.SpustEditOknoEditObj(Me.ParentPripad, GetType(EditProjekt), AplikaciaWin, Me.oPomocnyObjekt)
    End Sub

    Private Sub BLookUpTypTypVycislenieTrov_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpTypTypVycislenieTrov.EditValueChanged
        If DataSpolFun.MaHodnotu(BLookUpTypTypVycislenieTrov.EditValue) Then
            Dim typ As Data.eTypVycisleniaSpisu = DirectCast(BLookUpTypTypVycislenieTrov.EditValue, Data.eTypVycisleniaSpisu)
        End If

    End Sub

    Public Shared Sub ShowVyctSpisu1(ByVal editPrvok As Data.tVycisleniePravo, ByVal lEditObject As Fw.Data.XPObjectObneDor, ByVal lAplikaciaWin As AplikaciaWin, ByVal lEditUnitOfWork As Fw.Data.UnitOfWorkSun, ByVal lOPomocnyObjekt As Object)
        ' The window works in Update mode on the caller's unit of work (UseMyUow False) and
        ' commits into it, so changes are shared with the caller.
        Dim parametre = New EditDetailParametre() With {.EditMod = Fw.Win.EditMod.Update,
                                             .Commit = True,
                                             .EditObject = editPrvok,
                                             .ParentObject = lEditObject,
                                             .UseMyUow = False,
                                             .AplikaciaWin = lAplikaciaWin,
                                             .PomocnyObjekt = lOPomocnyObjekt,
                                             .Uow = lEditUnitOfWork,
                                             .PanelGrid = Nothing}

        Dim vystup = New EditVycisleniePravo(parametre)
        ' A helper object makes the window modeless. Without one the window is shown modally, and
        ' its DialogResult is not used.
        If lOPomocnyObjekt IsNot Nothing Then
            vystup.Show()
        Else
            If vystup.ShowDialog = DialogResult.OK Then 'ShowDialog
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds a menu with a single button whose Tag is 1. That is the same number for which
    ''' SpracovanieSpisu opens the whole calculation window instead of an item editor.
    ''' </summary>
    Public Shared Function createPopupMenu() As Fw.Win.bPopupMenu
        Dim popupMenuSpis = New Fw.Win.bPopupMenu
        popupMenuSpis.ItemLinks.Clear()
        Dim bbi = New DevExpress.XtraBars.BarButtonItem
        bbi.Tag = 1
        bbi.Caption = "Vycislenie"
        ' The button is registered through LinksPersistInfo rather than ItemLinks.
        popupMenuSpis.LinksPersistInfo.Add(New DevExpress.XtraBars.LinkPersistInfo(bbi))
        Return popupMenuSpis
    End Function

    ''' <summary>
    ''' CoRiesim selects the kind of item to find or create. Values 3, 4, 5 and 31–34 each map to
    ''' one collection, and 22 is first resolved from the calculation type. With 1 no item is
    ''' created and the full calculation window opens.
    ''' </summary>
    Public Shared Sub SpracovanieSpisu(ByVal CoRiesim As Integer, ByVal EditObject As Fw.Data.XPObjectObneDor, ByVal EditMod As Fw.Win.EditMod, ByVal oAplikaciaWin As Fw.Win.AplikaciaWin)
        Dim aPripad As Data.tPripad = Nothing
        Dim aUloha As Data.tUloha = Nothing

        If TypeOf EditObject Is Data.tUloha Then
            ' An unsaved task is rejected only in Insert mode, whereas an unsaved case is rejected
            ' in every mode.
            If EditMod = Fw.Win.EditMod.Insert Then
                If EditObject.Oid.Equals(Guid.Empty) Then
                    Info.Vystraha(My.Resources.Pro_EditVycisleniePravo_UlohaMusiBytUlozena)
                    Exit Sub
                End If
            End If
            ' The flag is set on the caller's object in the caller's session. The unit of work
            ' created below does not commit it.
            CType(EditObject, Data.tUloha).maUkonPravo = True
            aPripad = CType(EditObject, Data.tUloha).Pripad
        ElseIf TypeOf EditObject Is Data.tPripad Then
            aPripad = CType(EditObject, Data.tPripad)
            If aPripad.Oid.Equals(Guid.Empty) Then
                Info.Vystraha(My.Resources.Pro_EditVycisleniePravo_ProjektMusiBytUlozeny)
                Exit Sub
            End If
        End If

        If aPripad IsNot Nothing Then
            ' Both the task and the case are reloaded into a fresh unit of work. Items created
            ' below then live in the same session as the objects they reference, and a single
            ' commit stores them.
            Dim uow = New Data.UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
            If TypeOf EditObject Is Data.tUloha Then
                aUloha = CType(uow.GetObjectByOid(EditObject), Data.tUloha)
                aPripad = CType(uow.GetObjectByOid(aPripad), Data.tPripad)
            ElseIf TypeOf EditObject Is Data.tPripad Then
                aPripad = CType(uow.GetObjectByOid(aPripad), Data.tPripad)
            End If
            Dim vyct = aPripad.AktualneVycislenieSpisu
            ' The filter matches items of the case's current calculation that are linked to this
            ' task. For a case passed directly, aUloha stays Nothing.
            Dim filter = CriteriaOperator.Parse("Vycislenie = ? and UlohaVezba = ? ", vyct, aUloha) 'ulohu mam ako parameter
            Dim odkaz As Fw.Data.XPObjectObneDor = Nothing

            ' Example: a calculation of type Vidicne turns 22 into 32, so a tHodinaPravo item is
            ' looked up or added to Hodiny. A type outside the three listed leaves 22, no case
            ' below matches, and odkaz stays Nothing.
            If CoRiesim = 22 Then 'Stupen nevyplneny
                Select Case vyct.TypVycisleniaSpisu
                    Case Data.eTypVycisleniaSpisu.Projekt
                        CoRiesim = 31
                    Case Data.eTypVycisleniaSpisu.Vidicne
                        CoRiesim = 32
                    Case Data.eTypVycisleniaSpisu.Paušalny
                        CoRiesim = 33
                End Select
            End If

            ' Cases 3, 4, 5 and 31–33 reuse an existing matching item, so at most one item of each
            ' kind is created per task. A new item gets the task link, the current time and a
            ' place in the matching collection.
            Select Case CoRiesim
                Case 5 'vydavKlient
                    Dim iVydavky As Data.tVydavKlientPravo = Nothing
                    iVydavky = uow.FindObject(Of Data.tVydavKlientPravo)(filter)
                    If iVydavky Is Nothing Then
                        iVydavky = New Data.tVydavKlientPravo(uow)
                        iVydavky.UlohaVezba = aUloha
                        iVydavky.Datum = Now
                        vyct.VydavkyKlienta.Add(iVydavky)
                    End If
                    odkaz = iVydavky

                Case 4  'hotove
                    Dim iHotove As Data.tHotovePravo = Nothing
                    iHotove = uow.FindObject(Of Data.tHotovePravo)(filter)
                    If iHotove Is Nothing Then
                        iHotove = New Data.tHotovePravo(uow)
                        iHotove.UlohaVezba = aUloha
                        iHotove.Datum = Now
                        vyct.Hotove.Add(iHotove)
                    End If
                    odkaz = iHotove

                Case 3 'cestovne NahradavCest
                    Dim iNahradaVCest As Data.tCestovnePravo = Nothing
                    iNahradaVCest = uow.FindObject(Of Data.tCestovnePravo)(filter)
                    If iNahradaVCest Is Nothing Then
                        iNahradaVCest = New Data.tCestovnePravo(uow)
                        iNahradaVCest.UlohaVezba = aUloha
                        iNahradaVCest.Datum = Now
                        vyct.Cestovne.Add(iNahradaVCest)
                    End If
                    odkaz = iNahradaVCest

                Case 31 'tarif
                    Dim itarifaSpis As Data.tTarifaPravo = uow.FindObject(Of Data.tTarifaPravo)(filter)
                    If itarifaSpis Is Nothing Then
                        itarifaSpis = New Data.tTarifaPravo(uow)
                        itarifaSpis.UlohaVezba = aUloha
                        itarifaSpis.Datum = Now
                        vyct.Tarify.Add(itarifaSpis)
                    End If 'tarifaSpis je nothing
                    odkaz = itarifaSpis

                Case 32  'hodina
                    Dim iSadzba As Data.tHodinaPravo = uow.FindObject(Of Data.tHodinaPravo)(filter)
                    If iSadzba Is Nothing Then
                        iSadzba = New Data.tHodinaPravo(uow)
                        iSadzba.UlohaVezba = aUloha
                        iSadzba.Datum = Now
                        vyct.Hodiny.Add(iSadzba)
                    End If 'hodinaSpis je nothing
                    odkaz = iSadzba

                Case 33  'pausal
                    Dim iPausal As Data.tPausalPravo = uow.FindObject(Of Data.tPausalPravo)(filter)
                    If iPausal Is Nothing Then
                        iPausal = New Data.tPausalPravo(uow)
                        iPausal.UlohaVezba = aUloha
                        iPausal.Datum = Now
                        vyct.Pausaly.Add(iPausal)
                    End If
                    odkaz = iPausal

                Case 34  'zaloha
                    ' Unlike the other cases, 34 always creates a new item, with no lookup and no
                    ' task link.
                    Dim iZalohy As Data.tZalohyPravo = Nothing
                    If iZalohy Is Nothing Then
                        iZalohy = New Data.tZalohyPravo(uow)
                        iZalohy.Datum = Now
                        vyct.Zalohy.Add(iZalohy)
                    End If
                    odkaz = iZalohy

            End Select
            ' The commit stores the new item before the editor opens it. The calculation is then
            ' read again from the case.
            uow.CommitChanges()
            vyct = CType(uow.GetObjectByOid(aPripad), Data.tPripad).AktualneVycislenieSpisu


            ' Value 1 shows the calculation itself, modally, on this unit of work. Every other
            ' value opens odkaz in Update mode, and odkaz is Nothing when no case matched.
            If CoRiesim = 1 Then
                ShowVyctSpisu1(vyct, aPripad, oAplikaciaWin, uow, Nothing)
            Else

                Fw.Win.AplikaciaWin.MainForm.SpustEditOknoEditObj(odkaz, Nothing, oAplikaciaWin, Nothing, Fw.Win.EditMod.Update, Nothing)
            End If
        Else
            ' Reached when the object is neither a task nor a case, or when the task has no case.
            Info.Vystraha(My.Resources.Pro_EditVycisleniePravo_UlohaMusiMatPriradenySpis)
        End If


    End Sub

    Private Sub OdfajkatNepocitat(ByVal sendergridview As Fw.Win.bGridView)
        ' Reads the focused row, so it depends on the clicked row already having focus when
        ' MouseUp fires.
        Dim aObject As Fw.Data.XPObjectObneDor = sendergridview.GetRow(sendergridview.FocusedRowHandle)
        Dim nepocitat As Boolean = DirectCast(aObject.GetMemberValue("Nepocitat"), Boolean)
        ' Inverts the stored flag. A row that is checked becomes unchecked, and the reverse.
        aObject.SetMemberValue("Nepocitat", Not nepocitat)
        ' Saves right away through the row's own session, which must be a UnitOfWorkEcoSun or the
        ' cast throws.
        CType(aObject.Session, Data.UnitOfWorkEcoSun).CommitChanges()
        ' The grid control's parent must be a uPanelGrid. Its refresh reloads the rows after the
        ' commit.
        CType(sendergridview.GridControl.Parent, Fw.Win.uPanelGrid).RefreshGrid()
    End Sub

    Private Sub BarButtonItemImpPravo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemImpPravo.ItemClick
        Dim aImpCiselnikov = New Data.ImportCiselnikovPravnik(Me.AplikaciaData)
        ' Runs the importer over the form's data layer. The form's own unit of work is not
        ' involved.
        aImpCiselnikov.Importuj()
    End Sub

    Private Sub EditVycisleniePravo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Mirrors SetGridPanels handler for handler, so the grids stop calling back into a closing
        ' form.
        RemoveHandler UPanelGridTarify.GridView.MouseUp, AddressOf GridView_MouseDown
        RemoveHandler UPanelGridNáhradaCestovného.GridView.MouseUp, AddressOf GridView_MouseDown
        RemoveHandler UPanelGridIneHotVydAdv.GridView.MouseUp, AddressOf GridView_MouseDown
        RemoveHandler UPanelGridVydKlienta.GridView.MouseUp, AddressOf GridView_MouseDown
        RemoveHandler UPanelGridOdmenaPolhodinu.GridView.MouseUp, AddressOf GridView_MouseDown
        RemoveHandler UPanelGridSudnePop.GridView.MouseUp, AddressOf GridView_MouseDown
        RemoveHandler UPanelGridPausal.GridView.MouseUp, AddressOf GridView_MouseDown
        RemoveHandler uPanelGridZalohy.GridView.MouseUp, AddressOf GridView_MouseDown
        RemoveHandler UpanelgridIneOdmeny1.GridView.MouseUp, AddressOf GridView_MouseDown
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        ' Commits first, so printing works from saved data.
        Me.EditUnitOfWork.CommitChanges()
        Fw.Win.uPanelGrid.TlacGridu(Me.AplikaciaWin, Me.GridPanel, Me, PrintReportsEdit, Nothing)
    End Sub

    Private Sub ZapisKtorStupne()
        If lEditVycislenieObject.KonanieTlac IsNot Nothing Then
            ' The group caption names the Stupen of the selected Konanie. With no selection, the
            ' text for all levels is used.
            Me.LayoutControlGroup10.Text = String.Format(My.Resources.Pro_EditVycisleniePravo_Vycislenie0, lEditVycislenieObject.KonanieTlac.Stupen.Nazov)
        Else
            Me.LayoutControlGroup10.Text = My.Resources.Pro_EditVycisleniePravo_VycislenieZaVsetkyStupne
        End If

    End Sub

    Private Sub BLookUpEditStupen_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditStupen.EditValueChanged
        ' An empty lookup clears KonanieTlac. The caption is refreshed in either case.
        If DataSpolFun.MaHodnotu(BLookUpEditStupen.EditValue) Then
            lEditVycislenieObject.KonanieTlac = BLookUpEditStupen.EditValue
        Else
            lEditVycislenieObject.KonanieTlac = Nothing
        End If
        ZapisKtorStupne()

    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        ' Edits are committed before the print dialog opens. After it closes, the two totals are
        ' read back from the record, which may have been recalculated.
        Me.EditUnitOfWork.CommitChanges()
        Dim ttlac As New TlacVycisPravoListBox(Me.AplikaciaWin, lEditVycislenieObject, EditCollection, Me.Name)
        ttlac.ShowDialog()
        Me.BTextEditSumSDPH.EditValue = lEditVycislenieObject.SumaCelkomsDPH
        Me.BTextEditSumBezDPH.EditValue = lEditVycislenieObject.SumaCelkomBezDPH
    End Sub

    Private Sub BCheckEdit1ZSumySDph_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEdit1ZSumySDph.CheckedChanged
        ' The flag is stored on the record before rebinding, because zmenBinding reads it to
        ' choose property names.
        lEditVycislenieObject.ZobrazZDph = Me.BCheckEdit1ZSumySDph.EditValue
        PrepniBinding()
    End Sub

    Private Sub PrepniBinding()
        ' Ten boxes are rebound. Only SumaCelkom and SumaVydavkov take the "S" suffix, and the
        ' rest take "SDph".
        zmenBinding(BTextEditSumTarif, "SumaTarif")
        zmenBinding(BTextEditHodin, "SumaHodina")
        zmenBinding(BTextEditcestovne, "SumaCestovne")
        zmenBinding(BTextEditHotvadv, "SumaHotove")
        zmenBinding(BTextEditklient, "SumaVydKlient")
        zmenBinding(BTextEditSudne, "SumaSudPopl")
        zmenBinding(BTextEditSumIneOdmeny, "SumaIneOdmeny")
        zmenBinding(BTextEditCelkom, "SumaCelkom", "S") 'Suma celkom bez zdaňov
        zmenBinding(BTextEditVydavky, "SumaVydavkov", "S")
        zmenBinding(BTextEditPAusal, "SumaPausal")

    End Sub

    ''' <summary>
    ''' Old bindings are cleared first, so the box holds only the new binding. Example: with VAT
    ''' display on, "SumaTarif" becomes "SumaTarifSDph" and "SumaCelkom" with "S" becomes
    ''' "SumaCelkomS". With it off, the plain name is bound.
    ''' </summary>
    Private Sub zmenBinding(koho As Fw.Win.bTextEdit, naco As String, Optional ByVal Navyse As String = "")
        koho.DataBindings.Clear()
        If lEditVycislenieObject.ZobrazZDph Then
            If String.IsNullOrEmpty(Navyse) Then 'Suma DPH sa bude zobrazovat
                naco = naco & "SDph"
            Else
                naco = naco & Navyse
            End If
        End If
        BindXpoTextEdit(koho, naco)
    End Sub

    Private Sub BSimpleButton3_Click(sender As Object, e As EventArgs) Handles BSimpleButton3.Click
        ' Passes the form's runtime type and True to the record's own routine over its
        ' collections.
        lEditVycislenieObject.PoratajKolekcie(MyBase.GetType, True)
    End Sub
End Class
