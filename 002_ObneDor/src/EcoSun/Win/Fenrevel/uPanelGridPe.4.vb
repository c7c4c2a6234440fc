' Menu handlers for a document grid panel. Each bar button's ItemClick hands off to a private
' routine that works on the focused document (EditDoklad, EditDokladFS or FocusedObject), opens a
' modal dialog or calls a shared helper, and then usually calls RefreshGrid or redraws the focused
' row so the grid shows the result. Dialogs are created, shown with ShowDialog and then disposed,
' in that order. Editing routines first return when no document is focused and refuse documents
' whose ZakazanySave is set. Some routines open their own UnitOfWorkEcoSun, separate from Me.Uow,
' so their edits are committed or rolled back on their own.
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports System.IO
Imports ObneDor.Fw.Integration
Imports ObneDor.Fw.Base
Imports ControlKOS
Imports System.ComponentModel.DataAnnotations
Imports System.Linq.Expressions
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Docking
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraRichEdit.Commands.IndentAndSpacing
Imports Newtonsoft.Json.Linq
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty

Namespace EcoSun.Win.Fenrevel

    Partial Public Class uPanelGridPe
        Inherits uPanelGrid

        ''' <summary>
        ''' A refresh from the parent goes through the panel's own refresh path, and that path only
        ''' calls ZmenVolbyMenuFunkcie to rebuild the menu options.
        ''' </summary>
        Private Sub uGridkontrol_RefreshDataFromParent() Handles Me.RefreshDataFromParent
            uGridkontrol_Refresh()
        End Sub

        Private Sub uGridkontrol_Refresh()
            ZmenVolbyMenuFunkcie()
        End Sub

        ''' <summary>
        ''' Runs only when the global PovolitCtrlF8 setting is on and a row is focused. The focused
        ''' document is loaded again by Oid into a new UnitOfWorkEcoSun, so the dialog edits a
        ''' separate instance rather than the grid's row object. RefreshGrid afterwards makes the
        ''' grid pick up any change made through that instance.
        ''' </summary>
        Private Sub OpravSumar()
            If Not ADE.Nastavenia.GlobalOasis.PovolitCtrlF8 Then Exit Sub
            If Me.FocusedObject Is Nothing Then
                Return
            End If

            Dim xUow As New UnitOfWorkEcoSun(Me.oAplikaciaData)
            Dim editPohl As tDokladPE = xUow.GetObjectByKey(Of tDokladPE)(Me.FocusedObject.Oid)
            Dim demo As New EditSumar(Me.oAplikaciaWin, editPohl)

            demo.ShowDialog()
            demo.Dispose()

            RefreshGrid()
        End Sub

        Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOpravSumar.ItemClick
            OpravSumar()
        End Sub
        Private Sub BarButtonItemEtikety_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemEtikety.ItemClick
            RobEtikety()
        End Sub

        ''' <summary>
        ''' Úhrada and Saldo share one routine. Only the eAkeSaldo value passed to urobUhraduSaldo
        ''' differs.
        ''' </summary>
        Private Sub BarButtonItemUhrada_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUhrada.ItemClick
            urobUhraduSaldo(eAkeSaldo.Úhrada)
        End Sub
        Private Sub BarButtonItemSaldo_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSaldo.ItemClick
            urobUhraduSaldo(eAkeSaldo.Saldo)
        End Sub

        Private Sub BarButtonPredkontDokladu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonPredkontDokladu.ItemClick
            ZobrazPredkontaciuDokladu()
        End Sub

        ''' <summary>
        ''' After the dialog, DeepReload(False) re-reads EditDoklad. RefreshRow then redraws only
        ''' the focused row, because only this one document was involved.
        ''' </summary>
        Private Sub ZobrazPredkontaciuDokladu()
            SpolfunOasis.ZobrazPredkontaciuDokladu(Me.EditDoklad, oAplikaciaWin, Nothing)
            Me.EditDoklad.DeepReload(False)
            Me.GridView.RefreshRow(Me.GridView.FocusedRowHandle)
        End Sub

        Private Sub BarButtonGenerAutoPredkonta_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonGenerAutoPredkonta.ItemClick
            SubGenerAutoPredkontacii()
        End Sub

        ''' <summary>
        ''' This method is Public, so it can also be triggered from outside the panel. eTpoh.ALL
        ''' covers every document type, so the whole grid is refreshed, not just one row.
        ''' </summary>
        Public Sub SubGenerAutoPredkontacii()
            SpolfunOasis.SubGAPredkontacii(Me.oAplikaciaWin, eTpoh.ALL)
            RefreshGrid()
        End Sub

        Private Sub BarButtonItemKatDokl_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemKatDokl.ItemClick
            kategorizujDoklad()
        End Sub

        ''' <summary>
        ''' Shows the overview numbered lPrehladCislo, across all document types, in a modal
        ''' FormDokladPrehlady. The BarButtonItemPrehOdbyObd handler passes 2.
        ''' </summary>
        Private Sub UkazBarButtonItemPrehOdbyObd(ByVal lPrehladCislo As Integer)

            Dim Prehl As New FormDokladPrehlady(oAplikaciaWin)

            Prehl.UkazPrehladyKarty(lPrehladCislo, eTpoh.ALL)
            Prehl.ShowDialog()
            Prehl.Dispose()

        End Sub

        Private Sub BarButtonItemPrehOdbyObd_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrehOdbyObd.ItemClick
            UkazBarButtonItemPrehOdbyObd(2)
        End Sub

        Private Sub BarButtonItemDokladPrecislovanie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemDokladPrecislovanie.ItemClick
            DokladPrecislovanie()
        End Sub

        ''' <summary>
        ''' The checks run in order: a focused document, save permission, then CisloDobropisu. A
        ''' nonzero CisloDobropisu, for example 15, shows a warning naming dobropis 15 and stops.
        ''' Only a zero value lets the renumbering dialog open, with this panel as its owner.
        ''' </summary>
        Private Sub DokladPrecislovanie()

            If Me.EditDoklad Is Nothing Then
                Exit Sub
            End If

            If EditDoklad.ZakazanySave Then
                Info.Zakaz("Nemáte oprávnenie na zmenu dokladu")
                Exit Sub
            End If

            If EditDokladFS.CisloDobropisu <> 0 Then
                Info.Vystraha(String.Format("K dokladu bol vystavený dobropis číslo {0}. Oprava bude možná až po zrušení dobropisu.", EditDokladFS.CisloDobropisu))
                Exit Sub
            End If

            Dim precisluj As New DokladPrecislovanie(Me, EditDoklad)

            precisluj.ShowDialog()
            precisluj.Dispose()
        End Sub

        ''' <summary>
        ''' A storno is not an edit of the document itself. Once DokladyHelper.OverStorno accepts
        ''' the focused document, robimStornoDokladu is set before EditacnyFormularSpust, so the
        ''' flag is already in place when the edit form starts in New mode.
        ''' </summary>
        Private Sub urobStornoAktualnehoDokladu()
            If Me.EditDoklad Is Nothing Then
                Return
            End If

            If EditDoklad.ZakazanySave Then
                Info.Zakaz("Nemáte oprávnenie na zmenu dokladu")
                Return
            End If

            If DokladyHelper.OverStorno(CType(Me.EditDoklad, tDokladFS)) Then
                Me.robimStornoDokladu = True
                EditacnyFormularSpust(EditMod.[New], 0)
            End If
        End Sub

        Private Sub BarButtonItemStrono_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemStrono.ItemClick
            urobStornoAktualnehoDokladu()
        End Sub

        Private Sub UkazZber()
            If Me.EditDoklad Is Nothing Then
                Return
            End If

            Dim infoZber As New InfoZbernaFaktura(Me.oAplikaciaWin, Me.EditDoklad)
            infoZber.ShowDialog()
            infoZber.Dispose()
        End Sub

        Private Sub BarButtonUkazZberFADL_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonUkazZberFADL.ItemClick
            UkazZber()
        End Sub

        ''' <summary>
        ''' Users whose access to agenda OasisFaDlPE is only Citat are refused; any other access
        ''' level continues. GenZberneFA then runs in Generovat mode with this panel passed in, and
        ''' the grid is refreshed once the dialog closes.
        ''' </summary>
        Private Sub UrobGenZber()

            If Me.oAplikaciaData.AktualnyUzivatel.PristupAgendyNovy("OasisFaDlPE") = eOpravnenieAgendaUzivatelPZ.Citat Then
                Info.Zakaz("Nemáte oprávnenie na tvorbu dokladov")
                Return
            End If

            Dim demo As GenZberneFA = New GenZberneFA(Me.oAplikaciaWin, False, Me, GenZberneFA.eRezimOkna.Generovat)

            demo.ShowDialog()
            demo.Dispose()
            RefreshGrid()
        End Sub

        Private Sub BarButtonItemGenZber_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGenZber.ItemClick
            UrobGenZber()
        End Sub

        ''' <summary>
        ''' Opens the same dialog as UrobGenZber, but in ZmenitDatum mode. No access-level check
        ''' runs before it.
        ''' </summary>
        Private Sub BarButtonItemGenZberZmenaDatumov_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGenZberZmenaDatumov.ItemClick

            Dim demo As GenZberneFA = New GenZberneFA(Me.oAplikaciaWin, False, Me, GenZberneFA.eRezimOkna.ZmenitDatum)

            demo.ShowDialog()
            demo.Dispose()
            RefreshGrid()

        End Sub

        ''' <summary>
        ''' Returns when no document is focused. Otherwise InfoObjednavkaFaktura is shown modally
        ''' for the focused document.
        ''' </summary>
        Private Sub BarButtonItemObjFa_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemObjFa.ItemClick
            If Me.EditDoklad Is Nothing Then
                Exit Sub
            End If

            Dim Zber As New InfoObjednavkaFaktura(Me.oAplikaciaWin, Me.EditDoklad)
            Zber.ShowDialog()

        End Sub

        Private Sub BarButtonNulujDoklad_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonNulujDoklad.ItemClick
            NulovanieAktualnehoDokladu()
        End Sub

        ''' <summary>
        ''' The same focus and permission checks as the storno path run here. NulovanieDokladu is
        ''' called with False, and only the focused row is redrawn, because only this one document
        ''' is affected.
        ''' </summary>
        Private Sub NulovanieAktualnehoDokladu()

            If Me.EditDoklad Is Nothing Then
                Return
            End If

            If EditDoklad.ZakazanySave Then
                Info.Zakaz("Nemáte oprávnenie na zmenu dokladu")
                Return
            End If

            DokladyHelper.NulovanieDokladu(EditDoklad, False)
            Me.GridView.RefreshRow(Me.GridView.FocusedRowHandle)
            ZmenaPopisuNulujObnov()
        End Sub

        Private Sub BarButtonItemKontrolaIcDPH_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemKontrolaIcDPH.ItemClick

            SpolFunES.KontrolaFinstatIcDPH(Me, "PE")

        End Sub

        ''' <summary>
        ''' Calls the shared PrepocetNC with the panel's data object. The recalculation is not
        ''' limited to the focused row, so the whole grid is refreshed.
        ''' </summary>
        Private Sub BarButtonItemPrepocetNC_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrepocetNC.ItemClick
            PrepocetNC(Me.ADE)

            RefreshGrid()
        End Sub
        ''' <summary>
        ''' Shared, so it can run without a panel instance. AktualizujProgress is subscribed to
        ''' Priebeh only for the length of PrepocetNakupnychCien. Removing the handler afterwards
        ''' leaves no subscription on the PrepoctyOasis object once it is discarded.
        ''' </summary>
        Public Shared Sub PrepocetNC(ByVal oAplikaciaData As AplikaciaDataEcosun)
            Dim prepoct As New ObneDor.EcoSun.Data.PrepoctyOasis(oAplikaciaData)

            AddHandler prepoct.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
            prepoct.PrepocetNakupnychCien()
            RemoveHandler prepoct.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        End Sub

        Private Sub BarButtonItemSaldoOrganizacie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSaldoOrganizacie.ItemClick
            SaldoOrganizacie()
        End Sub

        Private Sub SaldoOrganizacie()
            ' TryCast with ?. yields Nothing when no document is focused or the document is not a
            ' tDokladFenrevelShop. Nothing is then passed on unchanged.
            SpolFunES.SaldoOrganizacie(TryCast(Me.EditDoklad, tDokladFenrevelShop)?.Organizacia, "GridSaldoPE", "Org_PE")
        End Sub

        Private Sub BarButtonItemPartner_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPartner.ItemClick
            SpolFunES.ZobrazPartnera(Me, TryCast(Me.EditDoklad, tDokladFenrevelShop)?.Organizacia)
        End Sub

        Private Sub BarButtonItemFinstat_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemFinstat.ItemClick
            SpolFunES.UkazFinstat(TryCast(Me.EditDoklad, tDokladFenrevelShop)?.Organizacia)
        End Sub

        Private Sub BarButtonItemMoznostDodaniaTovaruOD_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemMoznostDodaniaTovaruOD.ItemClick
            MoznostDodaniaTovaruOD()
        End Sub

        ''' <summary>
        ''' Only documents with DL set are accepted; others get a warning. The dialog receives the
        ''' hosting form from FindForm as owner, and the document's Oid rather than the document
        ''' object.
        ''' </summary>
        Private Sub MoznostDodaniaTovaruOD()
            Dim vyberOrg As MoznostDodaniaTovaruOD

            If Me.EditDoklad Is Nothing Then
                Exit Sub
            End If

            Dim doklad As tDokladPE = Me.EditDoklad
            If Not doklad.DL Then
                Info.Vystraha("Doklad nie je dodací list!")
                Exit Sub
            End If

            vyberOrg = New MoznostDodaniaTovaruOD(oAplikaciaWin, Me.FindForm(), doklad.Oid)

            vyberOrg.ShowDialog()
            vyberOrg.Dispose()

        End Sub

        ''' <summary>
        ''' Returns unless the focused document is a tDokladFenrevelShop whose Organizacia is set.
        ''' </summary>
        Private Sub BarButtonItemMailSablona_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemMailSablona.ItemClick

            If TryCast(Me.EditDoklad, tDokladFenrevelShop)?.Organizacia Is Nothing Then Return

            ' While dovolit_generovat_fakturu_s_mailom is False, task_faktura stays Nothing, so
            ' the template sender receives the tuple (False, Nothing).
            Dim dovolit_generovat_fakturu_s_mailom As Boolean = False
            Dim task_faktura As Task(Of FileInfo) = Nothing

            ' Asynchronous PDF generation starts only when the flag is set. Its Task is passed on
            ' inside the tuple instead of being awaited here.
            If dovolit_generovat_fakturu_s_mailom Then
                task_faktura = SpolFunES.AutomatGenerovaniePDF_v2_Async(
                        Me,
                        341,
                        Me.EditDoklad
                        )
            End If

            Dim gen = New GenerovanieMailSablonaWin(Me.oAplikaciaWin)
            gen.VyberSablonaGenerujPosli(Me, Me.EditDoklad, (dovolit_generovat_fakturu_s_mailom, task_faktura))
        End Sub

        Private Sub BarButtonItemZverejnenie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZverejnenie.ItemClick
            ExportZverejnenie()
        End Sub

        ''' <summary>
        ''' The user first marks the documents to export from all active ones. A Nothing result
        ''' (cancelled) ends the routine before any folder dialog appears.
        ''' </summary>
        Private Sub ExportZverejnenie()

            Dim ZoznamOz As XPCollectionSun

            ZoznamOz = Me.DajOznacene("Export faktúr do .XML súboru", "Exportovať", Nothing, False, False, False, False, eTypVyberu.AllActive)

            If ZoznamOz Is Nothing Then
                Exit Sub
            End If

            Dim vystup As String
            Dim regCesta As String

            ' Registry.GetValue returns Nothing when the key is absent, and CStr turns that into
            ' an empty string. In that case the check below falls back to My Documents, with AddBs
            ' applied to the path.
            regCesta = CStr(Microsoft.Win32.Registry.GetValue(Konstanty.GetRegKeyObneDor(Me.oAplikaciaData), "DirVeCsv", ""))

            If String.IsNullOrEmpty(regCesta) Then
                regCesta = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
            End If

            Dim dlg As New FolderBrowserDialog
            dlg.SelectedPath = regCesta

            ' The export steps run in a fixed order: set the source collection, build the XML,
            ' open the target, then call PrelozDoCielovehoAdresare(True) for the folder the user
            ' picked.
            If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then

                vystup = dlg.SelectedPath
                Me.Cursor = Cursors.WaitCursor

                Dim exportXmlSummaryJednotliveAsync = New ExportToXmlZverejnenie(Me.oAplikaciaData, vystup)
                exportXmlSummaryJednotliveAsync.SetSourceObject(ZoznamOz)
                exportXmlSummaryJednotliveAsync.VytvorXML()
                exportXmlSummaryJednotliveAsync.otvorTargetXml()
                exportXmlSummaryJednotliveAsync.PrelozDoCielovehoAdresare(True)

            End If

            dlg.Dispose()

            ' Runs whether or not a folder was chosen, so the wait cursor set for the export is
            ' cleared in both cases.
            Me.Cursor = Cursors.Default

        End Sub

        Private Sub BarButtonItemTerminalEan_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemTerminalEan.ItemClick
            ' Exports the documents of this grid view as tDokladPE, using the panel's own unit of
            ' work.
            TerminalEan.ExportZoznamDokladov(Of tDokladPE)(Me.oAplikaciaWin, Me.Uow, Me.GridView)
        End Sub

        ''' <summary>
        ''' Returns when no document is focused. Otherwise the ExportBartenderUDI dialog is shown
        ''' modally for the focused document and then disposed.
        ''' </summary>
        Private Sub BarButtonItemBartenderUDI_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemBartenderUDI.ItemClick
            If Me.EditDoklad Is Nothing Then
                Exit Sub
            End If

            Dim stiahnutie As New ExportBartenderUDI(Me, Me.EditDoklad)
            stiahnutie.ShowDialog()
            stiahnutie.Dispose()
        End Sub

        ''' <summary>
        ''' The dialog receives this panel, and the whole grid is refreshed after it closes.
        ''' </summary>
        Private Sub BarButtonItemOprFD_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOprFD.ItemClick

            Dim demo = New OpravaDuplDokladov(oAplikaciaWin, Me)

            demo.ShowDialog()
            demo.Dispose()

            RefreshGrid()

        End Sub

        Private Sub BarButtonItemKontrolaNorritec_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemKontrolaNorritec.ItemClick
            SERVIS_KontrolaNorritec()
        End Sub

        Private Sub BarButtonItemVymazOznac_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVymazOznac.ItemClick
            SERVIS_VymazatOznacenie()
        End Sub

        ''' <summary>
        ''' The check is passed the tDokladPE type rather than a single document, so it is not tied
        ''' to the focused row. The whole grid is refreshed afterwards.
        ''' </summary>
        Private Sub SERVIS_KontrolaNorritec()
            DataSpolfunEcoSun.KontrolaDokladPEVE2Saldo(Me.ADE, GetType(tDokladPE))
            RefreshGrid()
        End Sub


        ''' <summary>
        ''' sprava starts empty and is the text shown afterwards. Both the refresh and the message
        ''' happen only when VymazatStlpecServisnaSprava returns True.
        ''' </summary>
        Private Sub SERVIS_VymazatOznacenie()

            Dim sprava As String = String.Empty

            If DataSpolfunEcoSun.VymazatStlpecServisnaSprava(Me.ADE, GetType(tDokladPE), sprava) Then
                RefreshGrid()
                Info.Oznam(sprava)

            End If

        End Sub

        Private Sub BarButtonItemServisnaOprava_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemServisnaOprava.ItemClick
            SpolfunOasis.ServisnaOpravaDokladu(Me.FocusedObject, Me.oAplikaciaWin, Me)
        End Sub

        Private Sub BarButtonItemTestPamate_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemTestPamate.ItemClick
            OtvorPE()

        End Sub

        ''' <summary>
        ''' Reads up to 300 tDokladPE Oids in a short-lived unit of work. Then, for each Oid, it
        ''' loads the document in its own unit of work and opens, closes and disposes an EditPE form
        ''' in OnlyForView mode, calling Systemove.ReleaseMemory after each. Collecting Oids first
        ''' means no object from the disposed first unit of work is used later.
        ''' </summary>
        Private Sub OtvorPE()
            Dim parameter As EditDetailParametre
            Dim zoznam As List(Of Guid)
            Dim xPQuery As XPQuery(Of tDokladPE)
            Dim index As Integer

            Using xUow As New UnitOfWorkEcoSun(Me.oAplikaciaData)
                xPQuery = xUow.Query(Of tDokladPE)
                zoznam = (From doklad In xPQuery Select doklad.Oid).Take(300).ToList
            End Using

            index = 1

            For Each oidObjektu In zoznam
                Using PomocnyUOW As New UnitOfWorkEcoSun(Me.oAplikaciaData)
                    parameter = New EditDetailParametre
                    parameter.AplikaciaWin = Me.oAplikaciaWin
                    parameter.EditMod = EditMod.OnlyForView
                    parameter.EditObject = PomocnyUOW.GetObjectByKey(Of tDokladPE)(oidObjektu)

                    Dim demo As EditPE = New EditPE(parameter)

                    demo.Show()
                    demo.Close()
                    demo.Dispose()

                    Systemove.ReleaseMemory()

                    ' The panel caption shows the running count, from 1 for the first document up
                    ' to the number of Oids read, at most 300.
                    Me.Text = index.ToString
                    index += 1

                End Using
            Next
        End Sub

        ''' <summary>
        ''' Toggles VyradenyZoSkladu: ZaradDoSkladu runs when it is set, VyradZoSkladu when it is
        ''' not. SaveAndCommit stores the change at once, so a second press returns the document to
        ''' its starting state.
        ''' </summary>
        Private Sub BarButtonItemVyraditZoSkladu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVyraditZoSkladu.ItemClick
            If Me.EditDokladFS Is Nothing Then Return

            If Me.EditDokladFS.ZakazanySave Then
                Info.Vystraha("Nemáte oprávnenie na zmenu dokladu!")
                Return
            End If

            If Me.EditDokladFS.VyradenyZoSkladu Then
                Me.EditDokladFS.ZaradDoSkladu()
            Else
                Me.EditDokladFS.VyradZoSkladu()
            End If
            Me.EditDokladFS.SaveAndCommit()

            RefreshGrid()
        End Sub

        Private Sub OnPrepravnyDokladClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrepravnyDoklad.ItemClick
            VytlacPrepravnyDoklad()
        End Sub

        Private Sub VytlacPrepravnyDoklad()
            Dim PomocnyUOW As UnitOfWorkEcoSun
            Dim doklad As tDokladPE
            Dim saveOK As Boolean

            ' Accepts only documents with FA set. With no focused document, OrElse skips the FA
            ' check and shows the same warning.
            If Me.EditDokladFS Is Nothing OrElse Not Me.EditDokladFS.FA Then
                Info.Vystraha("Doklad nie je faktúra!")
                Exit Sub
            End If

            ' The document is reloaded by Oid into a separate unit of work and marked modified.
            ' The EditPrepravne form works inside that unit, because UseMyUow is set and Uow is
            ' passed.
            PomocnyUOW = New UnitOfWorkEcoSun(Me.ADE)
            doklad = PomocnyUOW.FindObject(Of tDokladPE)(CriteriaOperator.Parse("Oid=?", Me.EditDokladFS.Oid))
            doklad.SetModified()
            saveOK = False

            Dim parameter As New EditDetailParametre
            parameter.EditMod = EditMod.Zmena
            parameter.EditObjectType = GetType(tDokladPE)
            parameter.EditObject = doklad
            parameter.UseMyUow = True
            parameter.AplikaciaWin = Me.oAplikaciaWin
            parameter.Uow = PomocnyUOW
            parameter.PanelGrid = Me

            Dim fakturaPrepravka = New EditPrepravne(parameter)

            ' Validation with the standard rules runs only when the dialog returns OK. EditMod on
            ' the document is set to True just before it.
            If fakturaPrepravka.ShowDialog() = DialogResult.OK Then
                doklad.EditMod = True
                saveOK = PomocnyUOW.Validacia(eUowValidacia.Standard, Nothing, False)
            End If

            fakturaPrepravka.Dispose()

            ' A cancelled dialog or a failed validation leaves saveOK False and rolls the separate
            ' unit back. Either way, nothing the form changed is committed.
            If saveOK Then
                PomocnyUOW.CommitChanges()
            Else
                PomocnyUOW.RollbackTransaction()
            End If

        End Sub

        Private Sub BarButtonItemSchvalenie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSchvalenie.ItemClick

            ' A Guid set to Nothing is Guid.Empty. So a picker closed with OK but no selected row
            ' still sends for approval, with an empty definition Oid, the same as the default path
            ' when Alsario is off.
            Dim flow__workflow__oid As Guid = Nothing
            Dim rozparsovane As Object() = Nothing

            ' Only with Alsario set does the user pick a workflow definition. Cancelling the
            ' picker sends nothing for approval.
            If Me.ADE.SpolocneAppData.Alsario Then
                Dim parametre = New GridFormParametre() With
                {
                    .RezimFormu = eFormRezim.Vyber,
                    .VolajuciPrvok = Me
                }

                Dim f = New GridWfsDefinicia(Me.oAplikaciaWin, parametre)

                If f.ShowDialog() = DialogResult.OK Then

                    If f.GridPanel.VybranyObject IsNot Nothing Then
                        flow__workflow__oid = CType(f.GridPanel.VybranyObject, tWfsDefinicia).Oid
                    End If


                    Me.PoslatNaSchvalenie(flow__workflow__oid)

                End If
            Else
                Me.PoslatNaSchvalenie()
            End If

        End Sub

        ''' <summary>
        ''' Passes eTypVyberu.AllActive and the optional definition Oid to WfsHelper; the Oid is
        ''' Guid.Empty when none was chosen. The grid is then refreshed.
        ''' </summary>
        Private Sub PoslatNaSchvalenie(Optional def As Guid = Nothing)
            WfsHelper.PoslatNaSchvalenie(Me, 668, eTypVyberu.AllActive, False, Nothing, def)
            RefreshGrid()
        End Sub

        Private Sub BarButtonItemZobrazitSchvalovanie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZobrazitSchvalovanie.ItemClick
            WfsHelper.ZobrazSchvalovanie(Me, Me.FocusedObject)
        End Sub

        ''' <summary>
        ''' Both Txt export buttons share ExportKrosOmegaTXT; only the code string passed, EUD or
        ''' FAK, differs.
        ''' </summary>
        Private Sub BarButtonItemKrosOmegaT00Txt_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemKrosOmegaT00Txt.ItemClick
            ExportKrosOmegaTXT("EUD")
        End Sub

        Private Sub BarButtonItemKrosOmegaT01Txt_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemKrosOmegaT01Txt.ItemClick
            ExportKrosOmegaTXT("FAK")
        End Sub

    End Class

End Namespace
