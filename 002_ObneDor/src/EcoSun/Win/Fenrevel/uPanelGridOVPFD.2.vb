' Option Compare Text makes the = string tests below case-insensitive, including the field-name
' checks in OnColumnSorting. The panel shows documents in a grid and works on the focused row
' through EditDoklad. PoInit sets up criteria and a state helper, runs the base initialization,
' then shows, hides or enables toolbar items from access rights, application flags and the
' licence. GridControl_KeyDown maps key combinations onto the same actions as the toolbar buttons,
' and most shortcuts first check the button's Enabled state, so the rights set in PoInit also
' govern the keys. Most actions open a dialog and then refresh the grid, and two PredEditForm
' handlers can each stop the edit form by setting nespusti.
Option Compare Text

Imports DevExpress.Spreadsheet
Imports DevExpress.Utils.Gesture
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraMap.ToolTips
Imports DevExpress.XtraPrinting.Export
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty

Namespace EcoSun.Win.Fenrevel
    Partial Public Class uPanelGridOVPFD
        Inherits uPanelGrid


        ''' <summary>
        ''' Returns Nothing when no row has focus, so callers test for Nothing before using it. If
        ''' the focused object is of another type, CType throws instead of returning Nothing.
        ''' </summary>
        Public ReadOnly Property EditDoklad As tDokladOVPFD
            Get
                If FocusedObject Is Nothing Then Return Nothing
                Return CType(FocusedObject, tDokladOVPFD)
            End Get
        End Property

        ''' <summary>
        ''' Casts the general application data to the EcoSun type so that PoInit can read the EcoSun
        ''' shared settings flags.
        ''' </summary>
        Public ReadOnly Property ADE As AplikaciaDataEcosun
            Get
                Return CType(oAplikaciaData, AplikaciaDataEcosun)
            End Get
        End Property

        ''' <summary>
        ''' The base period handling runs first, and the panel's own period update runs after it.
        ''' </summary>
        Public Overrides Sub NastavPoZmeneObdobia()
            MyBase.NastavPoZmeneObdobia()
            ZmenObdobiePanelu()
        End Sub

        ''' <summary>
        ''' Locks the focused document through the panel's unit of work, the same call that
        ''' Ctrl+Shift+Z makes.
        ''' </summary>
        Private Sub ZamokDokladu(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZamknutDoklad.ItemClick
            SpolfunOasis.UzamkniDoklad(Me, Uow)
        End Sub

        ''' <summary>
        ''' Unlocks the document, the same call that Ctrl+Shift+O makes.
        ''' </summary>
        Private Sub OdomknutDoklad(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOdomknutDoklad.ItemClick
            SpolfunOasis.Odomknidoklad(Me, Uow)
        End Sub

        ''' <summary>
        ''' The criteria and the state helper are created before MyBase.PoInit runs. All the toolbar
        ''' visibility and enabled settings below come after it, so they are applied over whatever
        ''' the base initialization set.
        ''' </summary>
        Public Overrides Sub PoInit()
            NastavCriteriaPanelu()
            VyberStavOVPFD = New VyberStavOVPFDHelper(Me, BarEditItemStav)
            MyBase.PoInit()
            BarSubItemFunkcieBase.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            BarButtonItemNastavenia.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            BarButtonItemZamknutDoklad.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            BarButtonItemOdomknutDoklad.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            ' The terminal button is visible only when TerminalEan reports it is on, and the
            ' Ctrl+Alt+T shortcut checks this same visibility.
            BarButtonItemTerminalEan.Visibility = If(TerminalEan.VratJeZapnuty(oAplikaciaData), DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
            ' Each flag is True only when the right returns PRUp, and any other access level
            ' leaves the matching button disabled. The payments right controls both the payment
            ' button and the balance button.
            Dim staUhrady As Boolean = oAplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_UhradyOVPFD") = ePristup.PRUp
            Dim staKorekcie As Boolean = oAplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_KorekcieOVPFD") = ePristup.PRUp
            Dim staPrecislovanie As Boolean = oAplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_PrecislovanieODPFV") = ePristup.PRUp
            Dim staKategorizacia As Boolean = oAplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_KategorOPF") = ePristup.PRUp
            ' When the approval modules are not visible, both approval buttons are hidden.
            If Not oAplikaciaData.DajViditelnost("ProModulySchvalovanie") Then
                BarButtonItemSchvalenie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                BarButtonItemZobrazitSchvalovanie.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
            BarButtonItemUhrada.Enabled = staUhrady
            BarButtonItemSaldo.Enabled = staUhrady
            BarButtonItemKorekcia.Enabled = staKorekcie
            BarButtonItemDokladPrecislovanie.Enabled = staPrecislovanie
            BarButtonItemKategorizacia.Enabled = staKategorizacia
            If Not oAplikaciaData.SpolocneAppData.EvvevioSaldo Then BarButtonItemEvvevioExportOV.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            ' The shared EcoSun settings are cast to SpolocneAppData to read per-installation
            ' flags. Each flag that is False hides its import, export or mail button.
            If Not CType(ADE.SpolocneAppDataEcoSun, SpolocneAppData).Obrarel Then
                BarButtonItemObrarel.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                BarButtonItemObrarelObneDor.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
            If Not ADE.SpolocneAppData.ObrarelCentrala Then BarButtonItemObrarelMailDodavatelovi.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            If Not CType(ADE.SpolocneAppDataEcoSun, SpolocneAppData).Velneza Then
                BarButtonItemExportDoXmlVelneza.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
            ' For Rallevik, the transfer to the next year is hidden except in developer mode.
            If CType(ADE.SpolocneAppDataEcoSun, SpolocneAppData).Rallevik AndAlso Not Systemove.VyvojarskyMod Then
                BarButtonItemPrevodDoNasledujucehoRoku.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
            If Not CType(ADE.SpolocneAppDataEcoSun, SpolocneAppData).Pelmevex Then
                BarButtonItemImportCsvPelmevex.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
            If Not CType(ADE.SpolocneAppDataEcoSun, SpolocneAppData).Wellalor Then
                BarButtonItemImportHelios.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
            ' Runs last, so the licence check can hide the order-generation button even after the
            ' earlier settings.
            NastavMini()
        End Sub

        Private Sub NastavMini()
            ' Under the Mini licence, the order-generation toolbar button is hidden.
            If Licencie.Mini Then
                BarButtonItemGenerovatOBJ.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End If
        End Sub

        Public Overrides Sub SetBarBackgroundColor()
            BarBackgroundColor = Konstanty.BackColorOVPFD
        End Sub

        ''' <summary>
        ''' Each branch needs an exact modifier combination, so Ctrl+Shift+Z locks the document
        ''' while Ctrl+Z alone opens correction. Shortcuts that check a button's Enabled state obey
        ''' the rights set in PoInit. For example, Ctrl+Z does nothing when the user lacks the PRUp
        ''' corrections right.
        ''' </summary>
        Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
            If e.Control And Not e.Alt And Not e.Shift Then
                Select Case e.KeyCode
                    Case Keys.Z
                        If BarButtonItemKorekcia.Enabled Then ShowKorekciaForm()
                    Case Keys.F12
                        If BarButtonItemDokladPrecislovanie.Enabled Then DokladPrecislovanie()
                    Case Keys.M
                        If BarButtonItemGenerDL.Enabled Then VytvoritPrijemExterny(True, Me)
                    Case Keys.I
                        VytvoritPrijemExterny2(False, Me)
                    Case Keys.F
                        VytvoritFakturuExternu(Me)
                    Case Keys.G
                        If BarButtonItemKategorizacia.Enabled Then kategorizujDoklad()
                End Select
            ElseIf Not e.Control And Not e.Alt And e.Shift Then
                Select Case e.KeyCode
                    Case Keys.F6
                        ' Shift+F6 opens the balance and plain F6 adds a payment. Both go through
                        ' urobUhraduSaldo, which accepts only documents marked JePF.
                        If BarButtonItemSaldo.Enabled Then urobUhraduSaldo(eAkeSaldo.Saldo)
                End Select
            ElseIf Not e.Control And e.Alt And Not e.Shift Then
                Select Case e.KeyCode
                    Case Keys.O
                        ' Alt+O prints to the same printer, while plain O prints to a new printer
                        ' choice.
                        SpolFunES.VytlacDokladOVPFD(eTlacCezKlaves.RovnakaTlaclaren, Me, EditDoklad)
                    Case Keys.G
                        GenerovatOBJ()
                    Case Keys.S
                        If BarButtonItemStorno.Enabled Then StornoObjednavky()
                End Select
            ElseIf e.Control And e.Alt And Not e.Shift Then
                Select Case e.KeyCode
                    Case Keys.M
                        ' PerformClick fires the button's own ItemClick handler, so the shortcut
                        ' acts just like a mouse click. It runs only when the button is fully
                        ' visible and enabled.
                        If BarButtonItemMailSablona.Visibility = DevExpress.XtraBars.BarItemVisibility.Always AndAlso BarButtonItemMailSablona.Enabled Then BarButtonItemMailSablona.PerformClick()
                    Case Keys.T
                        If Not BarButtonItemTerminalEan.Visibility = DevExpress.XtraBars.BarItemVisibility.Never Then BarButtonItemTerminalEan.PerformClick()
                End Select
            ElseIf e.Control And Not e.Alt And e.Shift Then
                Select Case e.KeyCode
                    Case Keys.Z
                        SpolfunOasis.UzamkniDoklad(Me, Uow)
                    Case Keys.O
                        SpolfunOasis.Odomknidoklad(Me, Uow)
                End Select
            ElseIf Not e.Control And Not e.Alt And Not e.Shift Then
                Select Case e.KeyCode
                    Case Keys.F6
                        If BarButtonItemSaldo.Enabled Then urobUhraduSaldo(eAkeSaldo.Úhrada)
                    Case Keys.O
                        SpolFunES.VytlacDokladOVPFD(eTlacCezKlaves.NovaTlaclaren, Me, EditDoklad)
                    Case Keys.P
                        ' The ?. operator yields Nothing for the partner when no row has focus,
                        ' and Nothing is passed on in that case.
                        SpolFunES.ZobrazPartnera(Me, CType(EditDoklad, tDokladFenrevelShop)?.Organizacia)
                End Select
            End If
        End Sub

        'Triedenie
        Protected Overrides Sub OnColumnSorting(ByVal column As DevExpress.XtraGrid.Columns.GridColumn)
            ' Adds a secondary sort column based on the clicked column and FaSkl. In NAskl mode
            ' the tie-breaker is CisloOBJ. Otherwise date-type columns fall back to CisloPF, so
            ' sorting by Datum outside NAskl orders rows of the same date by CisloPF. "Saldo.U" is
            ' a nested field path and gets DatumSplatnosti as its secondary. Columns not listed
            ' get no call to SetColumnSorting.
            If FaSkl = eFaSkl.NAskl Then
                If column.FieldName = String.Format("{0}.{1}", NameOf(tDokladOVPFD.Organizacia), NameOf(tOrganizacia.Nazov)) Then
                    SetColumnSorting(column, NameOf(tDokladOVPFD.Datum))

                ElseIf column.FieldName = String.Format("{0}.{1}", NameOf(tDokladOVPFD.Typ), NameOf(tDokladTyp.Kod)) Then
                    SetColumnSorting(column, NameOf(tDokladOVPFD.CisloOBJ))

                ElseIf column.FieldName = NameOf(tDokladOVPFD.Datum) Then
                    SetColumnSorting(column, NameOf(tDokladOVPFD.CisloOBJ))

                ElseIf column.FieldName = NameOf(tDokladOVPFD.Vybavena) Then
                    SetColumnSorting(column, NameOf(tDokladOVPFD.CisloOBJ))
                End If
            Else
                If column.FieldName = String.Format("{0}.{1}", NameOf(tDokladOVPFD.Organizacia), NameOf(tOrganizacia.Nazov)) Then
                    SetColumnSorting(column, NameOf(tDokladOVPFD.Datum))

                ElseIf column.FieldName = String.Format("{0}.{1}", NameOf(tDokladOVPFD.Typ), NameOf(tDokladTyp.Kod)) Then
                    SetColumnSorting(column, NameOf(tDokladOVPFD.CisloPF))

                ElseIf column.FieldName = "Saldo.U" Then
                    SetColumnSorting(column, NameOf(tDokladOVPFD.DatumSplatnosti))
                ElseIf column.FieldName = NameOf(tDokladOVPFD.DatumSplatnosti) Then
                    SetColumnSorting(column, NameOf(tDokladOVPFD.CisloPF))

                ElseIf column.FieldName = NameOf(tDokladOVPFD.Datum) Then
                    SetColumnSorting(column, NameOf(tDokladOVPFD.CisloPF))

                ElseIf column.FieldName = NameOf(tDokladOVPFD.Datum) Then
                    SetColumnSorting(column, NameOf(tDokladOVPFD.CisloOBJ))

                ElseIf column.FieldName = NameOf(tDokladOVPFD.DatumDanPln) Then
                    SetColumnSorting(column, NameOf(tDokladOVPFD.CisloPF))

                ElseIf column.FieldName = NameOf(tDokladOVPFD.Vybavena) Then
                    SetColumnSorting(column, NameOf(tDokladOVPFD.CisloOBJ))
                End If
            End If

        End Sub

        ''' <summary>
        ''' The Index argument is ignored, and the base is always called with the fixed value 131.
        ''' </summary>
        Public Overrides Sub OtvorNastavenia(Index As Integer)
            MyBase.OtvorNastavenia(131)
        End Sub

        Private Sub uPanelGridVe_PredEditFormShow(EditFormular As _frmEditDetail) Handles Me.PredEditFormShow
            ' Passes the panel's FaSkl to the edit form before it appears. The cast throws if the
            ' form is not an EditDokladExterny.
            CType(EditFormular, EditDokladExterny).FaSkl = FaSkl
        End Sub

        Private Sub BarButtonItemPrepocetObj_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrepocetObj.ItemClick
            ' Recalculates orders from this grid, with tDokladOVPFD as the element type.
            SpolfunOasis.PrepocetObjednavokzGridu(Of tDokladOVPFD)(Me)
        End Sub

        Private Sub BarButtonItemDokladPrecislovanie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemDokladPrecislovanie.ItemClick
            DokladPrecislovanie()
        End Sub

        ''' <summary>
        ''' Returns quietly when no row has focus and shows a Zakaz message when saving is
        ''' forbidden. The grid is not refreshed after the renumbering dialog closes.
        ''' </summary>
        Private Sub DokladPrecislovanie()
            If EditDoklad Is Nothing Then Exit Sub
            If EditDoklad.ZakazanySave Then
                Info.Zakaz("Nemáte oprávnenie na zmenu dokladu")
                Exit Sub
            End If
            Dim frcPre As New DokladPrecislovanie(Me, EditDoklad)
            frcPre.ShowDialog()
        End Sub

        ''' <summary>
        ''' Only documents with JePF set can take a payment or show a balance. After UhraduSaldo,
        ''' the Saldo object is reloaded in depth (skipped when it is Nothing), then the focused row
        ''' and the whole grid are refreshed so they show the new amounts. For other documents the
        ''' warning text depends on CoRobit.
        ''' </summary>
        Private Sub urobUhraduSaldo(CoRobit As eAkeSaldo)
            If EditDoklad Is Nothing Then Exit Sub
            If EditDoklad.JePF Then
                If EditDoklad.ZakazanySave Then
                    Info.Vystraha("Nemáte oprávnenie na zmenu dokladu")
                    Exit Sub
                End If
                uPanelGridSaldo.UhraduSaldo(CoRobit, oAplikaciaWin, EditDoklad, ObjectType, Nothing)
                CType(EditDoklad.Saldo, XPObjectObneDor)?.DeepReload(False)
                GridView.RefreshRow(GridView.FocusedRowHandle)
                RefreshGrid()
            Else
                If CoRobit = eAkeSaldo.Úhrada Then
                    Info.Vystraha("Úhradu je možné pridať len k predfaktúre.")
                Else
                    Info.Vystraha("Saldo je možné zobraziť len k predfaktúre.")
                End If
            End If
        End Sub

        Private Sub BarButtonItemUhrada_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemUhrada.ItemClick
            urobUhraduSaldo(eAkeSaldo.Úhrada)
        End Sub

        Private Sub BarButtonItemSaldo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSaldo.ItemClick
            urobUhraduSaldo(eAkeSaldo.Saldo)
        End Sub

        Private Sub BarButtonItemObjFa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemObjFa.ItemClick
            If EditDoklad Is Nothing Then Exit Sub
            ' Opens the order and invoice information dialog for the focused document, and does
            ' nothing when no row has focus.
            Dim pol As New InfoObjednavkaFaktura(oAplikaciaWin, EditDoklad)
            pol.ShowDialog()
        End Sub

        ''' <summary>
        ''' TryCast ignores objects that are not tDokladOVPFD. For a valid document,
        ''' VytlacDokladOVPFD is called twice in a row with the default printer.
        ''' </summary>
        Public Overrides Sub UdalostTlacePoNovom(lobjektEditacie As XPObjectObneDor)
            Dim Doklad = TryCast(lobjektEditacie, tDokladOVPFD)
            If Doklad Is Nothing Then Exit Sub
            SpolFunES.VytlacDokladOVPFD(eTlacCezKlaves.PredvolenaTlaclaren, Me, Doklad)
            SpolFunES.VytlacDokladOVPFD(eTlacCezKlaves.PredvolenaTlaclaren, Me, Doklad)
        End Sub

        Private Sub BarButtonItemPartner_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPartner.ItemClick
            SpolFunES.ZobrazPartnera(Me, CType(EditDoklad, tDokladFenrevelShop)?.Organizacia)
        End Sub

        Private Sub BarButtonItemKorekcia_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemKorekcia.ItemClick
            ShowKorekciaForm()
        End Sub

        ''' <summary>
        ''' Three checks come first: a focused document, saving allowed, and a document that is not
        ''' invalid. Each failure shows a Zakaz message and stops. The grid is refreshed after the
        ''' modal correction form closes.
        ''' </summary>
        Private Sub ShowKorekciaForm()
            If EditDoklad Is Nothing Then Exit Sub
            If EditDoklad.ZakazanySave Then
                Info.Zakaz("Nemáte oprávnenie na zmenu dokladu")
                Exit Sub
            End If
            If EditDoklad.NeplatnyDoklad Then
                Info.Zakaz("Neplatný doklad nie je možné opravovať")
                Exit Sub
            End If
            Dim frcPre As New FormKorekciaOBJ(oAplikaciaWin, EditDoklad)
            frcPre.ShowDialog()
            RefreshGrid()
        End Sub

        Private Sub BarButtonItemOldRok_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOldRok.ItemClick
            ' Opens the order that this document was carried over from.
            SpolFunES.OtvorMinulorocnuObjednavku(EditDoklad)
        End Sub

        ''' <summary>
        ''' Applies only when an existing document is edited and ZdrojRok is not empty. If the user
        ''' answers yes, the source document is opened and nespusti is set, so the current edit form
        ''' does not open. If the user answers no, editing goes on with this document.
        ''' </summary>
        Private Sub uPanelGridPrikazyNaUhradu_PredEditForm(EditMod As EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm
            If EditDoklad Is Nothing Then Exit Sub
            If EditMod = EditMod.EditOld Then
                If EditDoklad.ZdrojRok.IsNotEmpty Then
                    If Info.Yn($"Tento doklad je prevedený z roku {EditDoklad.ZdrojRok}.",
                               "Chcete upraviť pôvodný doklad?") Then
                        SpolFunES.OtvorMinulorocnuObjednavku(EditDoklad)
                        nespusti = True
                    End If
                End If
            End If
        End Sub

        Private Sub BarButtonItemGenerovatOBJ_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemGenerovatOBJ.ItemClick
            GenerovatOBJ()
        End Sub

        ''' <summary>
        ''' With Tormero, the form is modeless and Show returns at once, so there is no refresh.
        ''' Otherwise the grid refreshes after the modal dialog closes.
        ''' </summary>
        Private Sub GenerovatOBJ()
            Dim Fo As New FormGenerovanieObjednavokZasoby(oAplikaciaWin, Me)
            If oAplikaciaData.SpolocneAppData.Tormero Then
                Fo.Show()
            Else
                Fo.ShowDialogSun(Me)
                RefreshGrid()
            End If

        End Sub

        Private Sub BarButtonItemOprFD_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOprFD.ItemClick
            ' Opens the duplicate-document repair dialog and refreshes the grid after it closes.
            Dim Fo As New OpravaDuplDokladov(oAplikaciaWin, Me)
            Fo.ShowDialog()
            RefreshGrid()
        End Sub

        ''' <summary>
        ''' This is a second handler on the same PredEditForm event, and either handler can set
        ''' nespusti. Copies (NewCopy) are skipped. With PRZp access and FaSkl set to SKL, the
        ''' warning is always shown, but in service mode nespusti stays False and the edit form
        ''' still opens.
        ''' </summary>
        Private Sub PredEditForm_PredEditFormCreate(EditMod As EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm
            If EditMod = EditMod.NewCopy Then Exit Sub
            If Uow.AplikaciaData.AktualnyUzivatel.Pristup("PrijatPredfakturu") = ePristup.PRZp Then
                If FaSkl = eFaSkl.SKL Then
                    Info.Vystraha("Nemáte oprávnenie zapisovať predfaktúry došlé!")
                    If Not Systemove.ServisnyMod Then nespusti = True
                End If
            End If
        End Sub
    End Class
End Namespace
