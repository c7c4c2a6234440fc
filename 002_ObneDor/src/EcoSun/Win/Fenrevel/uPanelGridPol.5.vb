' Manages the item grid of a document edit form: it applies item discounts, guards editing and
' deleting of items, and imports items from other documents. Each discount action goes through
' oZlavyHelperWinOasis or a per-item helper, then recalculates the parent document with Prepocet
' and refreshes the menu with ZmenVolbyMenuFunkcie. Before an item edit form opens, the document
' is validated and any existing discounts are checked. When the form is shown, it gets the
' discount helper and a default warehouse. The flag NastavitPredvolenySklad is shared between
' those steps so the default warehouse is pushed only once per panel.
Imports System.ComponentModel.Design
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Elcomm.Y2DAL
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.Pu
Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridPol
    Inherits ObneDor.Fw.Win.uPanelGrid

    ''' <summary>
    ''' When True, every refresh from the parent copies each item's VyberTemp flag into the grid
    ''' selection, so rows marked for import show as selected.
    ''' </summary>
    Public VyberPreImport As Boolean = False

    Private lLenPrezeraniePolozky As Boolean = False

    ''' <summary>
    ''' Set to True only while the refresh handler selects and unselects rows in code. The Finally
    ''' block resets it, even when an exception occurs.
    ''' </summary>
    Private MenimSelect As Boolean = False
    ''' <summary>
    ''' Starts True and is cleared after the first item form opened in Add mode, so the default
    ''' warehouse is offered at most once per panel instance.
    ''' </summary>
    Private NastavitPredvolenySklad As Boolean = True

#Region "hláška"

#End Region

#Region "Zľavy"

    ''' <summary>
    ''' Clears the item's opt-out flag first, so the customer goods discount is applied again to an
    ''' item that had it switched off.
    ''' </summary>
    Private Sub BarButtonTovarOdberZlava_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonTovarOdberZlava.ItemClick
        If EditPolozka IsNot Nothing Then
            EditPolozka.NeuplatnujTovarOdberZlavu = False
            UrobZlavuTovarOdberZlavu()
            ZmenVolbyMenuFunkcie()
        End If
    End Sub

    Private Sub BarButtonTovarKategZlava_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonTovarKategZlava.ItemClick
        UplatniTovarKategZlavu()
    End Sub

    ''' <summary>
    ''' Asks the user to pick a discount category in selection mode. It returns at once if the
    ''' dialog is cancelled or nothing is chosen. lTekst is handed to each per-item call, and if it
    ''' is non-empty afterwards it is shown once as a single warning.
    ''' </summary>
    Private Sub UplatniTovarKategZlavu()
        Dim lKategoria As tKategoriaZlava
        Dim lParametre As GridFormParametre
        Dim lDoklad As tDoklad
        Dim lTekst As String
        Dim FormKategoria As New frmVyberZGridu(GetType(tKategoriaZlava), Uow, oAplikaciaWin, Nothing, Nothing, 0)
        lParametre = New GridFormParametre() With {.RezimFormu = eFormRezim.Vyber}
        FormKategoria.GridFormParam = lParametre
        If FormKategoria.ShowDialogSun(Me) = DialogResult.OK AndAlso FormKategoria.GridPanel.VybranyObject IsNot Nothing Then
            lKategoria = FormKategoria.GridPanel.VybranyObject
        Else
            Exit Sub
        End If
        lDoklad = ParentObject
        If lDoklad IsNot Nothing And GridView IsNot Nothing Then
            lTekst = ""
            ' The selected rows are used only when two or more are selected. With one selected row
            ' the else branch applies the category discount to every item of the document, not
            ' just that row.
            If GridView.SelectedRowsCount > 1 Then
                Dim lSelRows As Integer() = Nothing
                lSelRows = GridView.GetSelectedRows()
                ' The raw selected row handles go through DajIndexyPoloziek, and the loop reads
                ' rows by the values it returns.
                Dim SelRows As Integer() = DajIndexyPoloziek(lSelRows)
                For Each aSelRowHandle As Integer In SelRows
                    Dim xx As Integer = aSelRowHandle
                    Dim oPolozka As tPol = CType(GridView.GetRow(xx), tPol)
                    oPolozka.NeuplatnujTovarOdberZlavu = False
                    UrobZlavuTovarKategZlavu(oPolozka, lKategoria, lTekst)
                    ZmenVolbyMenuFunkcie()
                Next
            Else
                For Each lPol As tPol In lDoklad.PolozkyBase
                    lPol.NeuplatnujTovarOdberZlavu = False
                    UrobZlavuTovarKategZlavu(lPol, lKategoria, lTekst)
                    ZmenVolbyMenuFunkcie()
                Next
            End If
            If Not lTekst.IsEmpty Then
                Vystraha(lTekst)
            End If
            If oZlavyHelperWinOasis IsNot Nothing Then

            End If
        End If
    End Sub

    ''' <summary>
    ''' Works on PolSoZlavou when it is given, otherwise on the focused EditPolozka. The parent
    ''' document is recalculated whenever an item exists, even if no discount helper is set. The
    ''' only exception is the early return when document discounts exist.
    ''' </summary>
    Public Sub UrobZlavuIndPolozkovu(Optional PolSoZlavou As tPol = Nothing, Optional jedinaPol As Boolean = False)
        Dim lEditPolozka As tPol = EditPolozka
        If PolSoZlavou IsNot Nothing Then
            lEditPolozka = PolSoZlavou
        End If


        If lEditPolozka IsNot Nothing Then            'Pre istotu

            If oZlavyHelperWinOasis IsNot Nothing Then
                Dim lNeuplatnene As String = ""
                ' A non-zero document discount or CM document discount blocks item discounts. The
                ' Return also skips the Prepocet below, so the document totals are left untouched.
                If lEditPolozka.DokladFenrevel.ZlavaDokladCelkom <> 0 Or lEditPolozka.DokladFenrevel.CmZlavaDokladCelkom <> 0 Then
                    Vystraha(STR_Zusit_doklad_zlavy)
                    Return
                Else
                    ' The limit check flag is set on every call, in both branches, so a True value
                    ' set for a PE document does not carry over to other documents on the shared
                    ' helper.
                    If TypeOf ParentObject Is tDokladPE Then
                        oZlavyHelperWinOasis.NekontrolovatHranice = True
                    Else
                        oZlavyHelperWinOasis.NekontrolovatHranice = False
                    End If


                    oZlavyHelperWinOasis.UrobZlavuIndPolozkovu(lEditPolozka, lNeuplatnene, False, jedinaPol)
                End If
            End If
            If ParentObject IsNot Nothing Then
                CType(ParentObject, tDoklad).Prepocet()
            End If
        End If
    End Sub

    Private Sub BarButtonIndZlavaNaPoloz_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonIndZlavaNaPoloz.ItemClick
        If EditPolozka IsNot Nothing Then
            ' The first argument is left out, so the focused item is used; jedinaPol is True for
            ' this single-item action.
            UrobZlavuIndPolozkovu(, True)
            ZmenVolbyMenuFunkcie()
        End If
    End Sub
    Private Sub BarButtonItemHromadnaIndividZlava_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemHromadnaIndividZlava.ItemClick
        UrobHromadnuIndPolZlavu()
        ZmenVolbyMenuFunkcie()
    End Sub

    Private Sub BarButtonHromadnaTovarOdberZlava_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonHromadnaTovarOdberZlava.ItemClick
        UrobHromadnuTOZlavu()
        ZmenVolbyMenuFunkcie()
    End Sub

    ''' <summary>
    ''' Same guard-then-recalculate pattern as the individual discount, but always on the focused
    ''' item. Any text the helper returns in lNeuplatnene is replaced by one fixed warning about a
    ''' blocked price.
    ''' </summary>
    Private Sub UrobZlavuMnozsPolozkovu()
        If EditPolozka IsNot Nothing Then
            If oZlavyHelperWinOasis IsNot Nothing Then
                If EditPolozka.DokladFenrevel.ZlavaDokladCelkom <> 0 Or EditPolozka.DokladFenrevel.CmZlavaDokladCelkom <> 0 Then
                    Vystraha(STR_Zusit_doklad_zlavy)
                    Return
                Else
                    Dim lNeuplatnene As String = ""
                    oZlavyHelperWinOasis.UrobZlavuMnozsPolozkovu(EditPolozka, lNeuplatnene)
                    If Not lNeuplatnene.IsEmpty Then
                        Vystraha("Zľava nebola uplatnená, pretože položka má blokovanú cenu")
                    End If
                End If
            End If
            If ParentObject IsNot Nothing Then
                CType(ParentObject, tDoklad).Prepocet()
            End If
        End If
    End Sub

    Private Sub BarButtonMnozstevnaZlava_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonMnozstevnaZlava.ItemClick
        If EditPolozka IsNot Nothing Then
            UrobZlavuMnozsPolozkovu()
            ZmenVolbyMenuFunkcie()
        End If
    End Sub

    ''' <summary>
    ''' The shortcut display strings are copied into Tag only after InitializeComponent, because the
    ''' bar buttons exist only from that point.
    ''' </summary>
    Sub New()
        InitializeComponent()

        BarButtonIndZlavaNaPoloz.Tag = BarButtonIndZlavaNaPoloz.ShortcutKeyDisplayString
        BarButtonMnozstevnaZlava.Tag = BarButtonMnozstevnaZlava.ShortcutKeyDisplayString
        BarButtonTovarOdberZlava.Tag = BarButtonTovarOdberZlava.ShortcutKeyDisplayString
        BarButtonTovarKategZlava.Tag = BarButtonTovarKategZlava.ShortcutKeyDisplayString


    End Sub


#End Region

#Region "funkcie"
    ''' <summary>
    ''' Vyrobné čísla
    ''' </summary>
    Private Sub BarButtonVyrobneCisla_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonVyrobneCisla.ItemClick
        If EditPolozka IsNot Nothing Then
            SpravujVyrobneCisla()
        End If
    End Sub
#End Region

#Region "Refresh"
    Private Sub uGridkontrol_RefreshChildData() Handles Me.RefreshChildData
        Me.uGridkontrol_Refresh()
    End Sub

    ''' <summary>
    ''' Reloads the grid first, so the selection loop below works on the refreshed rows.
    ''' BeginSelection and EndSelection group the selection changes, and the Finally block closes
    ''' the group even if a row fails.
    ''' </summary>
    Public Sub uGridkontrol_RefreshDataFromParent() Handles Me.RefreshDataFromParent

        Me.uGridkontrol_Refresh()

        If VyberPreImport Then
            MenimSelect = True
            GridView.BeginSelection()
            Try
                For i As Integer = 0 To GridView.DataRowCount - 1

                    Dim lPol As tPol = TryCast(GridView.GetRow(i), tPol)
                    ' Rows that are not tPol items are skipped and keep their current selection
                    ' state.
                    If lPol Is Nothing Then Continue For

                    If lPol.VyberTemp Then
                        GridView.SelectRow(i)
                    Else
                        GridView.UnselectRow(i)
                    End If
                Next
            Finally
                GridView.EndSelection()
                MenimSelect = False
            End Try
        End If

    End Sub


#End Region

    ''' <summary>
    ''' Cancels opening the form by setting nespusti to True. LenPrehlad is reset on every call, so
    ''' a read-only state from an earlier item does not carry over.
    ''' </summary>
    Private Sub uPanelGridPol_PredEditForm(ByVal EditMod As ObneDor.Fw.Win.EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm

        LenPrehlad = False


        If TypeOf Me.ParentForm Is EditDoklad AndAlso Me.ParentObject IsNot Nothing Then
            Dim epar As tDoklad

            'Kontroly naviac pre doklad
            epar = ParentObject
            ' ValidaciaPredEditPol is True only for this one full validation of the document type,
            ' and is turned off again straight after.
            epar.ValidaciaPredEditPol = True
            Dim lValidny As Boolean = ParentObject.Uow.Validacia(eUowValidacia.Completna, {epar.GetType}, True)
            epar.ValidaciaPredEditPol = False
            If lValidny = False Then
                SpolFun.ZobrazitPorusenePravidla(Uow, "")
                nespusti = True
                Exit Sub
            End If
        End If


        If FocusedObject Is Nothing Then Exit Sub
        Dim lMojaPol As tPol = FocusedObject
        If lMojaPol Is Nothing Then Exit Sub
        ' PDF items and items of PE documents skip all discount checks below.
        If TypeOf lMojaPol Is tPolPDF Or TypeOf lMojaPol.DokladFenrevel Is tDokladPE Then Exit Sub


        Dim lStringy() As String = Nothing

        Select Case EditMod
            Case ObneDor.Fw.Win.EditMod.Pridanie
                If lMojaPol.DokladFenrevel.ZlavaDokladCelkom <> 0 Then
                    Vystraha({"Pozor, na doklade sú dokladové zľavy.", "Ak chcete nahrávať nové položky, musíte najskôr zrušiť dokladové zľavy."})
                    nespusti = True
                End If
            Case ObneDor.Fw.Win.EditMod.Oprava

                Dim lPovolitZmenu As Boolean = CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.PovolitZmenuPolozkySoZlavou
                Dim lJePolozkovaZlava As Boolean = lMojaPol.ZlavaPolozkaCelkom <> 0
                Dim lJeDokladovaZlava As Boolean = lMojaPol.DokladFenrevel.ZlavaDokladCelkom <> 0
                ' Example: PovolitZmenuPolozkySoZlavou is False, the item discount is 5 and the
                ' document discount is 0. The second branch then shows the item discount message,
                ' and LenPrehlad makes the form open view-only. With the setting True, only the
                ' short warning is shown and the item stays editable.
                If lPovolitZmenu And (lJePolozkovaZlava Or lJeDokladovaZlava) Then
                    lStringy = {"Pozor, na položke boli uplatnené zľavy."}
                ElseIf lJePolozkovaZlava Then
                    lStringy = {"Pozor, na položke sú položkové zľavy.", "Ak chcete opravovať položku, musíte najskôr zrušiť položkové zľavy."}
                ElseIf lJeDokladovaZlava Then
                    lStringy = {"Pozor, na doklade sú dokladové zľavy.", "Ak chcete opravovať položku, musíte najskôr zrušiť dokladové zľavy."}
                End If


                ' lStringy stays Nothing when there are no discounts. The null-conditional Length
                ' then yields Nothing, so the condition is not met and nothing is shown.
                If lStringy?.Length > 0 Then
                    Vystraha(lStringy)
                    If lPovolitZmenu = False Then LenPrehlad = True
                End If



        End Select


    End Sub

    ''' <summary>
    ''' The helper is handed over before the form is shown, so discount actions in the form use the
    ''' same helper as the grid.
    ''' </summary>
    Private Sub uPanelGridUloha_PredEditFormShow(ByVal EditFormular As _frmEditDetail) Handles Me.PredEditFormShow


        If EditFormular IsNot Nothing AndAlso TypeOf EditFormular Is EditPolVE Or TypeOf EditFormular Is EditPolCP Or TypeOf EditFormular Is EditPolODPFV Then
            CType(EditFormular, EditPol).oZlavyHelperWinOasis = oZlavyHelperWinOasis
        End If

        If TypeOf EditFormular Is EditPol Then
            Dim lEditPol As EditPol
            lEditPol = EditFormular
            ' Only the first item form opened in Add mode can get the default warehouse. The flag
            ' is cleared on that first call even when PouzitPredvolenySklad declines.
            If lEditPol.EditMod = ObneDor.Fw.Win.EditMod.Pridanie And NastavitPredvolenySklad = True Then
                If PouzitPredvolenySklad(lEditPol) Then
                    Dim lSklad As tSklad
                    ' The user's default warehouse is loaded through the form's own EditUnitOfWork
                    ' by its Oid, so the value assigned to the lookup belongs to the session the
                    ' form edits.
                    lSklad = lEditPol.EditUnitOfWork.GetObjectByOid(Of tSklad)(CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.UzivatelOasis.Sklad)

                    lEditPol.pbLookUpEditXpcSklad.HodnotaAutomatickyPamatat = False
                    lEditPol.pbLookUpEditXpcSklad.EditValue = lSklad

                    lEditPol.VybranySklad = lSklad
                    lEditPol.NastavitPredvolenySklad = NastavitPredvolenySklad
                End If
                NastavitPredvolenySklad = False
            End If
            ' For Alnovel PE items this runs after the default-warehouse block and overwrites its
            ' result. If no warehouse belongs to the document type's HS, FirstOrDefault gives
            ' Nothing and the lookup is emptied.
            If ADE.SpolocneAppData.Alnovel AndAlso TypeOf lEditPol Is EditPolPE Then


                Dim lHS As tHS = lEditPol?.ParentDoklad?.Typ?.HS
                If lHS IsNot Nothing Then
                    ' Takes the first warehouse whose HS matches the document type's HS. It is
                    ' skipped entirely when the item form has no parent document, type or HS.
                    Dim lSklad = Uow.Query(Of tSklad)().Where(Function(s) s.HS.Oid = lHS.Oid).Select(Function(s) s).FirstOrDefault
                    lEditPol.pbLookUpEditXpcSklad.HodnotaAutomatickyPamatat = False
                    lEditPol.pbLookUpEditXpcSklad.EditValue = lSklad
                    lEditPol.VybranySklad = lSklad
                End If


            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns False for an internal document type whose warehouse already matches the one chosen
    ''' in the form, for movement type codes 153, 251 and 253, and when the user has no default
    ''' warehouse. Otherwise it returns True.
    ''' </summary>
    Private Function PouzitPredvolenySklad(lEditPol As EditPol) As Boolean

        Dim lTyp = lEditPol.EditPolozka.DokladFenrevel.Typ
        ' Example: an internal type with no warehouse chosen yet gives VybranySklad?.Oid as
        ' Nothing, so the comparison is Nothing. That does not count as True, and the checks
        ' continue.
        Dim JeInterny = If(lTyp.JeInternaObj, lEditPol.VybranySklad?.Oid = lTyp.SkladOid, False)
        If JeInterny Then Return False

        Select Case lTyp.TypPohybu.Kod
            Case 153
                Return False
            Case 251, 253
                Return False
        End Select

        If ADE.Nastavenia.UzivatelOasis.Sklad Is Nothing Then Return False

        Return True


    End Function


    ''' <summary>
    ''' Skipped in the designer and when there is no parent document yet.
    ''' </summary>
    Private Sub uPanelGridPol_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Exit Sub
        If ParentObject Is Nothing Then Exit Sub
        ' ParentObject must be a tDokladFenrevelShop here, or the CType throws. The bar items are added
        ' only for sale documents.
        If CType(CType(ParentObject, tDoklad), tDokladFenrevelShop).TpohPredaj Then PridajPolozkyNaHlavnyBar(BarFunkcie, 10)


    End Sub


    ''' <summary>
    ''' Cancels the delete for view-only items, and when document discounts exist. For set items it
    ''' applies the component rules below. Messages added to HlaskaMazania go back to the caller
    ''' together with CancelDelete.
    ''' </summary>
    Private Sub uPanelGridPol_BeforeDelete(DeleteObject As XPObjectObneDor, ByRef CancelDelete As Boolean, ByRef HlaskaMazania As List(Of String)) Handles Me.BeforeDelete


        If PolozkyLenNaPrezeranieSezam Then
            CancelDelete = True
            Return
        End If


        '--------------
        Dim lPol As tPol
        lPol = DeleteObject
        If lPol Is Nothing Then Exit Sub
        '--------------
        If lPol.DokladFenrevel.ZlavaDokladCelkom <> 0 Then
            Vystraha({"Pozor, na doklade sú dokladové zľavy.", "Ak chcete zrušiť položku, musíte najskôr zrušiť dokladové zľavy."})
            CancelDelete = True
        Else

            ' Set components can be deleted one by one only under Alderio. Otherwise the whole
            ' delete is cancelled with a message.
            If lPol.CharakterPolozky = eCharakterPolozky.PK Or lPol.CharakterPolozky = eCharakterPolozky.PV Then

                If Not oAplikaciaData.SpolocneAppData.Alderio Then
                    HlaskaMazania.Add("Položka je komponent sady. Ak chcete zrušiť položku, musíte zrušiť celú sadu.")
                    HlaskaMazania.Add("Na vynulovanie respektíve jej obnovenie použite [Ctrl+Alt+N]")
                    CancelDelete = True
                    Return
                End If

            ElseIf lPol.CharakterPolozky = eCharakterPolozky.PS Then


                If (Info.Yn("Položka je sada. Budú vymazané všetky jej komponenty. ",
                            "Vymazať?")) Then
                    ' Components are collected into a separate list first, so PolozkyBase is not
                    ' changed while it is being enumerated.
                    Dim lKomponenty = New List(Of tPol)() 'rovno vymazať
                    For Each pol1 As tPol In lPol.DokladFenrevel.PolozkyBase
                        If pol1.VyrobokOid = lPol.Oid Then
                            lKomponenty.Add(pol1)
                        End If
                    Next

                    ' The components, whose VyrobokOid points to this set, are deleted in the
                    ' set's own Uow. The set itself is left to the normal delete that follows.
                    lPol.Uow.Delete(lKomponenty)
                    lKomponenty.Clear()

                Else
                    CancelDelete = True
                    Return
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' The document is recalculated once, after the base delete has finished.
    ''' </summary>
    Public Overrides Sub Vymaz()

        MyBase.Vymaz()

        If ParentObject IsNot Nothing Then
            If TypeOf ParentObject Is tDoklad Then
                CType(ParentObject, tDoklad).Prepocet()
            End If
        End If
    End Sub

    ''' <summary>
    ''' DelDokladPrepocet is False only while the base class deletes this row, and is set back to
    ''' True afterwards.
    ''' </summary>
    Protected Overrides Sub DeleteRow(rowDataObject As XPObjectObneDor)
        If TypeOf rowDataObject Is tPol Then
            CType(rowDataObject, tPol).DelDokladPrepocet = False
        End If
        MyBase.DeleteRow(rowDataObject)
        If TypeOf rowDataObject Is tPol Then
            CType(rowDataObject, tPol).DelDokladPrepocet = True
        End If

    End Sub


    ''' <summary>
    ''' Each import button passes the selection form type and the document type that the chosen
    ''' document is loaded as.
    ''' </summary>
    Private Sub BarButtonItemImportVE_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportVE.ItemClick
        ImportujPolozky(GetType(GridVE), GetType(tDokladVE))
    End Sub

    Private Sub BarButtonItemImportPE_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportPE.ItemClick
        ImportujPolozky(GetType(GridPE), GetType(tDokladPE))

    End Sub

    Private Sub BarButtonItemImportVI_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportVI.ItemClick
        ImportujPolozky(GetType(GridVI), GetType(tDokladVI))


    End Sub

    Private Sub BarButtonItemImportPI_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportPI.ItemClick
        ImportujPolozky(GetType(GridPI), GetType(tDokladPI))

    End Sub


    Private Sub BarButtonItemImportODPFV_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportODPFV.ItemClick
        ImportujPolozky(GetType(GridODPFV), GetType(tDokladODPFV))


    End Sub

    Private Sub BarButtonItemImportOVPFD_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportOVPFD.ItemClick
        ImportujPolozky(GetType(GridOVPFD), GetType(tDokladOVPFD))

    End Sub

    Private Sub BarButtonItemImportCP_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportCP.ItemClick
        ImportujPolozky(GetType(GridCP), GetType(tDokladCP))


    End Sub

    Private Sub BarButtonItemImportCD_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportCD.ItemClick
        ImportujPolozky(GetType(GridCD), GetType(tDokladCD))


    End Sub

    Private Sub BarButtonItemImportINV_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemImportINV.ItemClick
        ImportujPolozky(GetType(GridInventurneDoklady), GetType(tDokladInventura))

    End Sub

    ''' <summary>
    ''' Refused while document discounts exist. A global setting picks the mode: the original
    ''' single-document window imports all items of the chosen document, while the item picker
    ''' imports only the items marked with VyberTemp from one or more documents.
    ''' </summary>
    Private Sub ImportujPolozky(gridVyberTyp As Type, dokladTyp As Type)
        Dim lDoklad As tDoklad
        Dim lKriteria As CriteriaOperator = Nothing
        Dim lTekst As String = " "
        If Me.EditDoklad.ZlavaDokladCelkom <> 0 Or Me.EditDoklad.CmZlavaDokladCelkom <> 0 Then
            Info.Vystraha("Najskôr je potrebné zrušiť dokladové zľavy!")
            Return
        End If

        If Me.EditDoklad.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.PonechatPovodneOknoPriImportovaniPoloziek Then
            ' The selection form is created by reflection with oAplikaciaWin as its only
            ' constructor argument, so every gridVyberTyp passed in needs such a constructor.
            Using DlgVyberDoklady As bXtraForm = CType(Activator.CreateInstance(gridVyberTyp, New Object() {oAplikaciaWin}), bXtraForm)
                DlgVyberDoklady.RezimFormu = eFormRezim.Vyber

                DlgVyberDoklady.GridFormParam.ParentObject = Me.ParentObject
                If DlgVyberDoklady.ShowDialog() = DialogResult.OK Then
                    ' The chosen document is loaded again by its Oid into this panel's Uow, so the
                    ' import reads it in the same session as the target document.
                    lDoklad = Uow.GetObjectByKey(dokladTyp, CType(DlgVyberDoklady.GridPanel.VybranyObject, XPObjectBase)?.Oid) 'obnova+vyhlada podla Oid
                    If lDoklad IsNot Nothing Then
                        ' Passing Nothing as the item list is the call used to import the whole
                        ' document.
                        Me.EditDoklad.ImportujPolozky(lDoklad, Nothing)
                    End If
                End If
                DlgVyberDoklady.GridPanel.VybranyObject = Nothing
            End Using
        Else

            Dim DlgVyberDokladyPolozky = New GridVyberPolzDokl(gridVyberTyp, Uow, oAplikaciaWin, lKriteria, lTekst, CType(ParentForm, EditDoklad).EditMod, EditDoklad)

            DlgVyberDokladyPolozky.UPanelGridVE.Rezim = ePanelRezim.MultyVyber
            If DlgVyberDokladyPolozky.ShowDialog() = DialogResult.OK Then
                Dim lDoklads = New List(Of tDoklad)()
                Dim lPolozky = New List(Of tPol)()
                ' Multi-selection gives a list of documents. Otherwise the single selected
                ' document, if any, is the only one.
                If DlgVyberDokladyPolozky.UPanelGridVE.JeMultiVyber Then
                    For Each lDok As tDoklad In DlgVyberDokladyPolozky.UPanelGridVE.VybranyObjectMulti

                        lDoklads.Add(lDok)
                    Next

                ElseIf DlgVyberDokladyPolozky.UPanelGridVE?.VybranyObject IsNot Nothing Then
                    lDoklads.Add(DlgVyberDokladyPolozky.UPanelGridVE.VybranyObject)

                End If

                For Each lDok As tDoklad In lDoklads
                    ' Only items marked with VyberTemp in the picker are imported. lPolozky is
                    ' cleared after each document, so items never carry over to the next document.
                    Dim lPolozkyVykaz As List(Of tPol) = lDok.PolozkyBase.Cast(Of tPol).Where(Function(p) p.VyberTemp).Select(Function(p) p).ToList
                    lPolozky.AddRange(lPolozkyVykaz)
                    Me.EditDoklad.ImportujPolozky(lDok, lPolozky)
                    lPolozky.Clear()

                Next
            End If
            ' The picker's selections are cleared and the dialog is disposed after it closes,
            ' whatever result it returned.
            DlgVyberDokladyPolozky.UPanelGridVE.VybranyObject = Nothing
            DlgVyberDokladyPolozky.UPanelGridVE.VybranyObjectMulti = Nothing
            DlgVyberDokladyPolozky.GridPanel.VybranyObject = Nothing
            DlgVyberDokladyPolozky.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Updates item prices using the Žiadna_cena price level.
    ''' </summary>
    Private Sub BarButtonItemAktCienDefault_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAktCienDefault.ItemClick
        AktualizujCeny(eCenoveHladiny.Žiadna_cena)
    End Sub
End Class
End Namespace
