' Shows a user's or group's permission rows in a grid where only the Pristup column can be edited,
' and only after the current user is found to hold Povolit on NastavitOpravnenia. PoInit sets up
' the columns, sort order and toolbar. The FocusedRowChanged handler keeps aktualriadok on the
' focused tOpravnenie, and MozemEditovat and the CellValueChanged handler read it. Each accepted
' edit is committed at once through Uow, and then the current user is reloaded so that their own
' permissions follow the change. The AktualnyPristup column is read-only and shows an icon chosen
' from each row's effective access.
#Region "Imports"
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports ObneDor.Fw.Base

#End Region

Partial Public Class UpanelGridOpravnenia
    Inherits uPanelGrid
#Region "Declarations"
    ''' <summary>
    ''' When True, the CellValueChanged handler does nothing: no commit, no auto-login handling, no
    ''' user reload.
    ''' </summary>
    Public JeVEditOkne As Boolean = False
    ''' <summary>
    ''' When True, PoInit disables the copy button and hides the functions submenu, the same as for
    ''' a non-admin user.
    ''' </summary>
    Public JeVUzivateloch As Boolean = False
    ''' <summary>
    ''' True for group rows: Auto is removed from the Pristup editor, and turning off auto-login
    ''' clears WinUserName for every member instead of for one user.
    ''' </summary>
    Public JeSkupina As Boolean = False
    ''' <summary>
    ''' Focused permission row, set by the FocusedRowChanged handler; Nothing when the focused row
    ''' is not a tOpravnenie.
    ''' </summary>
    Dim aktualriadok As Data.tOpravnenie = Nothing
    Dim ZmenovyField As String = ""
    ''' <summary>
    ''' Focused row as an XPObjectObneDor, refreshed by the second FocusedRowChanged handler.
    ''' </summary>
    Dim FocusedDataObject As Data.XPObjectObneDor
#End Region
#Region "Methods"
    ''' <summary>
    ''' Int32.MinValue marks an omitted handle, which means the focused row. With a LINQ data source
    ''' the focused data object is returned whatever handle was passed.
    ''' </summary>
    Private Function VratEditOpravnenie(Optional ByVal pHandle As Int32 = Int32.MinValue) As Data.tOpravnenie
        Dim EditObject As Data.tOpravnenie = Nothing
        Dim handle As Int32
        If pHandle = Int32.MinValue Then
            handle = GridView.FocusedRowHandle
        Else
            handle = pHandle
        End If
        If Me.IsLinqDatasource Then
            EditObject = Me.Data.GetFocusedDataObject(GridView)
        Else
            EditObject = GridControl.FocusedView.GetRow(handle)
        End If
        Return EditObject
    End Function
    ''' <summary>
    ''' Deep-reloading the current user and re-reading their permissions after the commit lets
    ''' rights changed on the logged-in user take effect immediately.
    ''' </summary>
    Private Sub Zmenene(sender As Object, e As CellValueChangedEventArgs) Handles GridView.CellValueChanged
        If Not JeVEditOkne Then
            ' Auto-login is switched off before CommitChanges, so the cleared WinUserName values
            ' are saved in the same commit.
            If Not IsNothing(aktualriadok) AndAlso aktualriadok.Typ.Id = "PovolitAutoPrihlasenie" Then
                ' tu zmeny okrem toho, ze ulozim zmeny, by som mal vypnut vsetkym pouzivatelom
                VypniAutoPrihlasenieOpravnenie()
            End If
            Uow.CommitChanges()
            CType(Uow.AplikaciaData.AktualnyUzivatel, Data.XPObjectObneDor).DeepReload()
            Uow.AplikaciaData.AktualnyUzivatel.NacitajAktualneOpravnenia()
        End If
    End Sub

    ''' <summary>
    ''' Pristup 0 always triggers the clearing. For a single user, Pristup -1 together with
    ''' SkupinovyPristup 0 triggers it too. Example: a user row with Pristup -1 and group access 0
    ''' clears that user's WinUserName, while a group row with Pristup 0 clears it on every member.
    ''' </summary>
    Private Sub VypniAutoPrihlasenieOpravnenie()
        Dim AutoOpravnenie = False
        If aktualriadok.Pristup = 0 Then
            AutoOpravnenie = True
        End If
        If Not JeSkupina Then
            If aktualriadok.Pristup = -1 And aktualriadok.SkupinovyPristup = 0 Then
                AutoOpravnenie = True
            End If
        End If
        If AutoOpravnenie Then
            If JeSkupina Then
                For Each lu In CType(aktualriadok.UzivatelBase, Data.tUzivatelSkupina).Uzivatelia
                    lu.WinUserName = ""
                Next
            Else
                aktualriadok.UzivatelBase.WinUserName = ""
            End If
        End If
    End Sub


    ''' <summary>
    ''' Does nothing when the column or its editor is absent. The editor is cast directly, so it
    ''' must be a bRepositoryItemImageComboBox.
    ''' </summary>
    Private Sub OdstranNeziaduceEnumy(akyColum As String, zoznamEnum As [Enum]())
        Dim col As GridColumn = GridView.Columns.Item(akyColum)
        If col IsNot Nothing Then
            If col.ColumnEdit IsNot Nothing Then
                Dim cbo As bRepositoryItemImageComboBox = DirectCast(col.ColumnEdit, bRepositoryItemImageComboBox)
                cbo.OdstranItem(zoznamEnum)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The editing right is resolved first, then Auto is removed for groups, then the
    ''' AktualnyPristup editor is set up.
    ''' </summary>
    Private Sub NastavPropertyGrid()
        ZakazaPovolEditaciu()
        If JeSkupina Then
            OdstranNeziaduceEnumy("Pristup", {ObneDor.Fw.Data.ePristup.Auto})
        End If
        NastavRepository()
    End Sub
    ''' <summary>
    ''' Gives AktualnyPristup its own text editor that can be neither focused nor edited. The
    ''' ContextImage set here reflects only the row focused at setup time; per-row icons come from
    ''' the CustomDrawCell handler.
    ''' </summary>
    Private Sub NastavRepository()
        Dim rpi As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Dim colAktualnyPristup As GridColumn = GridView.Columns.ColumnByFieldName("AktualnyPristup")
        If colAktualnyPristup Is Nothing Then
            Exit Sub
        End If
        rpi = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        GridControl.RepositoryItems.Add(rpi)
        colAktualnyPristup.ColumnEdit = rpi
        colAktualnyPristup.OptionsColumn.AllowFocus = False
        colAktualnyPristup.OptionsColumn.AllowEdit = False
        rpi.ContextImage = VratObrazokAktualnyPristup(GridView.FocusedRowHandle)
    End Sub
    ''' <summary>
    ''' Povolit maps to Action_Grant, Zakazat to Action_Deny and Auto to Members. Any other value,
    ''' or no row, yields Nothing.
    ''' </summary>
    Private Function VratObrazokAktualnyPristup(ByVal pRowHandle As Int32) As Image
        Dim result As Image = Nothing
        Dim o As Data.tOpravnenie = VratEditOpravnenie(pRowHandle)
        If o Is Nothing Then
            Return Nothing
        End If
        Select Case o.AktualnyPristup

            Case ObneDor.Fw.Data.ePristup.Povolit
                result = My.Resources.Action_Grant
            Case ObneDor.Fw.Data.ePristup.Zakazat
                result = My.Resources.Action_Deny
            Case ObneDor.Fw.Data.ePristup.Auto
                result = My.Resources.Members
        End Select
        Return result
    End Function

#End Region

    Private Sub GridView1_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
        ' Resetting first leaves aktualriadok Nothing when a grouping row or another object is
        ' focused, so MozemEditovat skips its row checks.
        aktualriadok = Nothing
        Dim obj As Object = GridView.GetRow(GridView.FocusedRowHandle)
        If Not obj Is Nothing Then
            If TypeOf obj Is Data.tOpravnenie Then aktualriadok = obj
        End If

    End Sub

    ''' <summary>
    ''' Only this line clears NemozeEditovatOpravnenia, and only when the current user has Povolit
    ''' on NastavitOpravnenia; any other access level leaves editing blocked.
    ''' </summary>
    Private Sub ZakazaPovolEditaciu()
        If oAplikaciaData.AktualnyUzivatel.Pristup("NastavitOpravnenia") = ObneDor.Fw.Data.ePristup.Povolit Then
            NemozeEditovatOpravnenia = False
        Else
        End If
    End Sub

    ''' <summary>
    ''' Ids "900" and "950" always count as admin. The admin-group flag counts only when
    ''' AldeRix is set. A missing user or Id gives False.
    ''' </summary>
    Private Shared Function StojimNaAdminovi(lAktUzivatel As Data.tUzivatelBase) As Boolean
        If lAktUzivatel IsNot Nothing Then
            Dim aUzivatel = lAktUzivatel.Id
            If aUzivatel IsNot Nothing Then
                ' IsAdminSkupina is read from the application data of the checked user's unit of
                ' work.
                If lAktUzivatel.oAplikaciaData.SpolocneAppData.AldeRix Then
                    If aUzivatel.Equals("900") Or aUzivatel.Equals("950") Or lAktUzivatel.Uow.AplikaciaData.IsAdminSkupina Then
                        Return True
                    End If
                Else
                    If aUzivatel.Equals("900") Or aUzivatel.Equals("950") Then
                        Return True
                    End If
                End If
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Starts True, so editing stays blocked until ZakazaPovolEditaciu finds the right.
    ''' </summary>
    Dim NemozeEditovatOpravnenia As Boolean = True
    ''' <summary>
    ''' Checks the focused row, not a row passed in. A row with no type or no type Id throws.
    ''' IgnorovatOpravnenia and SpravaPouzivatelov rows, when ParentObject is set, are editable only
    ''' if the shown user counts as admin or the login name equals the Administrátor resource. Every
    ''' other case returns True.
    ''' </summary>
    Public Function MozemEditovat() As Boolean
        If NemozeEditovatOpravnenia Then Return False
        If Not aktualriadok Is Nothing Then
            If aktualriadok.Typ Is Nothing OrElse String.IsNullOrEmpty(aktualriadok.Typ.Id) Then
                ' The message names the row's OID and the owner (or else the displayed
                ' ParentObject), and it also names the type OID when a type exists.
                Dim vystraha As String = String.Format("Pokazená tabuľka oprávnení - niektoré oprávnenie na niektorom užívateľovi nemá typ oprávnenia (o aké oprávnenie ide){0}OID oprávnenia: {1}", vbCrLf, aktualriadok.Oid)
                Dim usr = aktualriadok.UzivatelBase
                If usr IsNot Nothing Then
                    vystraha += String.Format("{0}Používateľ/skupina: {1}, OID: {2}", vbCrLf, usr.LoginMeno, usr.Oid)
                ElseIf TypeOf ParentObject Is Data.tUzivatelBase Then
                    Dim zobrazuser = CType(ParentObject, Data.tUzivatelBase)
                    vystraha += String.Format("{0}Zobrazený používateľ/skupina: {1}, OID: {2}", vbCrLf, zobrazuser.LoginMeno, zobrazuser.Oid)
                End If
                If aktualriadok.Typ IsNot Nothing Then vystraha += String.Format("{0}Typ oprávnenia nemá ID, OID typu: {1}", vbCrLf, aktualriadok.Typ.Oid)
                Throw New Exception(ObneDor.Fw.Data.GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & vystraha)
            End If
            If aktualriadok.Typ.Id.Equals("IgnorovatOpravnenia") Or aktualriadok.Typ.Id.Equals("SpravaPouzivatelov") Then
                If Not ParentObject Is Nothing Then
                    ' ParentObject is cast to tUzivatelBase here, so it must be a user or a group.
                    If StojimNaAdminovi(CType(ParentObject, Data.tUzivatelBase)) Then
                        Return True
                    Else
                        If CType(oAplikaciaData.AktualnyUzivatel, Data.tUzivatelBase).LoginMeno = My.Resources.Administrátor Then
                            Return True
                        Else
                            Return False
                        End If
                    End If
                End If
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Sets column-level options, and MozemEditovat judges the focused row rather than e.RowHandle.
    ''' Every column other than Pristup is locked and can be searched by typing.
    ''' </summary>
    Private Sub GridView_CustomRowCellEdit(sender As Object, e As CustomRowCellEditEventArgs) Handles GridView.CustomRowCellEdit
        Dim akeFieldy As String = e.Column.FieldName
        Select Case akeFieldy
            Case "Pristup"
                e.RepositoryItem.Tag = CObj(9)
                e.Column.OptionsColumn.AllowIncrementalSearch = False
                e.Column.OptionsColumn.AllowEdit = MozemEditovat()
                ZmenovyField = e.Column.FieldName

            Case Else
                e.Column.OptionsColumn.AllowEdit = False
                e.Column.OptionsColumn.AllowIncrementalSearch = True
        End Select
    End Sub

    ''' <summary>
    ''' Design mode skips all setup. New, delete and copy buttons and double-click creation are
    ''' turned off, so rows can only be changed, never added.
    ''' </summary>
    Public Overrides Sub PoInit()
        ' Inicializacia
        MyBase.PoInit()

        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            ' Inicializacia grida
            NastavPropertyGrid()
            GridView.OptionsBehavior.Editable = True
            GridView.OptionsBehavior.AllowIncrementalSearch = True
            BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemVymaz.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            NechcemNovyDvojklik = True

            With GridView
                ' The find filter is cleared and the sorting reset before sorting by
                ' Typ.Aplikacia, then Typ.Skupina, then Typ.Popis.
                .ApplyFindFilter(String.Empty)
                .SortInfo.ClearSorting()
                .SortInfo.Insert(0, New GridColumnSortInfo(GridView.Columns("Typ.Aplikacia"), DevExpress.Data.ColumnSortOrder.Ascending))
                .SortInfo.Insert(1, New GridColumnSortInfo(GridView.Columns("Typ.Skupina"), DevExpress.Data.ColumnSortOrder.Ascending))
                .SortInfo.Insert(2, New GridColumnSortInfo(GridView.Columns("Typ.Popis"), DevExpress.Data.ColumnSortOrder.Ascending))
            End With

            ' Non-admins, and panels with JeVUzivateloch set, lose the copy button and the
            ' functions submenu.
            If oAplikaciaData.IsAdmin = ObneDor.Fw.Data.eIsAdmin.No Or JeVUzivateloch Then
                Me.BarButtonItemCopyOpr.Enabled = False
                BarSubItemFunkcieBase.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            Else
                BarSubItemFunkcieBase.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            End If
        End If
    End Sub
#Region "Prehladat"
    ''' <summary>
    ''' Second handler for the same event; both run on every focus change. CType passes Nothing
    ''' through but throws on any row that is not an XPObjectObneDor.
    ''' </summary>
    Private Sub GridView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
        FocusedDataObject = CType(GridView.GetRow(GridView.FocusedRowHandle), Data.XPObjectObneDor)
    End Sub

    ''' <summary>
    ''' Cancels every delete, so permission rows cannot be removed through this panel.
    ''' </summary>
    Private Sub uPanelGridUzivatel_BeforeDelete(DeleteObject As Data.XPObjectObneDor, ByRef CancelDelete As Boolean, ByRef HlaskaMazania As List(Of String)) Handles MyBase.BeforeDelete
        CancelDelete = True
    End Sub


#End Region
    Private Sub UpanelGridOpravnenia_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
    ''' <summary>
    ''' Warning shown when copying onto an admin account is refused.
    ''' </summary>
    Private Shared Sub InfoKopir()
        Info.Vystraha(My.Resources.Používateľovi_Administrátor_a_)
    End Sub

    ''' <summary>
    ''' Refuses when the current user has Zakazat on either NastavitOpravnenia or
    ''' NastavitOpravneniaZaznamu, and warns when there is no target. Otherwise it shows the
    ''' KopirujOpravnenia dialog modally and passes AkeOpravnenie through.
    ''' </summary>
    Public Shared Sub KopirujOpravnenia(lAplikaciaWin As AplikaciaWin, preKoho As Data.tUzivatelBase, AkeOpravnenie As Int32)
        If lAplikaciaWin.AplikaciaData.AktualnyUzivatel.Pristup("NastavitOpravnenia") = ObneDor.Fw.Data.ePristup.Zakazat Or lAplikaciaWin.AplikaciaData.AktualnyUzivatel.Pristup("NastavitOpravneniaZaznamu") = ObneDor.Fw.Data.ePristup.Zakazat Then
            Info.Zakaz("Nemáte oprávnenie na zmenu oprávnení k funkciám, alebo agendám")
        Else
            If preKoho Is Nothing Then
                Info.Vystraha(My.Resources.Nebol_vybraný_záznam)
            Else
                ' Copying onto an admin account is allowed only when AldeRix is set.
                If StojimNaAdminovi(preKoho) And Not lAplikaciaWin.AplikaciaData.SpolocneAppData.AldeRix Then InfoKopir() : Exit Sub
                Dim fKopir = New KopirujOpravnenia(lAplikaciaWin, preKoho, AkeOpravnenie)
                fKopir.ShowDialog()
                fKopir = Nothing
            End If
        End If
    End Sub


    Private Sub BarButtonItemCopyOpr_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemCopyOpr.ItemClick
        ' Copies onto the user or group this grid belongs to, with AkeOpravnenie set to 1.
        KopirujOpravnenia(oAplikaciaWin, ParentObject, 1)
    End Sub

    ''' <summary>
    ''' Checks that NastavitOpravnenia is not Zakazat and that a target exists. The dialog receives
    ''' this grid panel, not preKoho.
    ''' </summary>
    Private Sub HromadnaZmenaOpravneni(lAplikaciaWin As AplikaciaWin, preKoho As Data.tUzivatelBase, lPanelGrid As UpanelGridOpravnenia)
        If oAplikaciaData.AktualnyUzivatel.Pristup("NastavitOpravnenia") = ObneDor.Fw.Data.ePristup.Zakazat Then
            Info.Zakaz("Nemáte oprávnenie na zmenu oprávnení k funkciám")
        Else
            If preKoho Is Nothing Then
                Info.Vystraha(My.Resources.Nebol_vybratý_žiadny_záznam)
            Else

                Dim fZmenaOpravnen = New EditZmenaOpravnenia(lAplikaciaWin, lPanelGrid)

                fZmenaOpravnen.ShowDialogSun(Me)
                fZmenaOpravnen = Nothing

            End If
        End If
    End Sub


    Private Sub BarButtonItemZmenaOpr_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemZmenaOpr.ItemClick
        HromadnaZmenaOpravneni(oAplikaciaWin, Me.ParentObject, Me)
    End Sub

    ''' <summary>
    ''' Search applies the editor's text as the find filter. Clear empties both the bar item and the
    ''' editor. Any other button kind applies an empty filter, which removes filtering.
    ''' </summary>
    Private Sub RepositoryItemButtonEditVyhladat_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEditVyhladat.ButtonClick
        Dim vyhladatText As String = String.Empty
        Dim bed As DevExpress.XtraEditors.ButtonEdit = DirectCast(sender, DevExpress.XtraEditors.ButtonEdit)
        Select Case e.Button.Kind
            Case DevExpress.XtraEditors.Controls.ButtonPredefines.Search
                vyhladatText = bed.EditValue.ToString()
            Case DevExpress.XtraEditors.Controls.ButtonPredefines.Clear
                Me.BarEditItemVyhladat.EditValue = String.Empty
                bed.EditValue = String.Empty
                vyhladatText = String.Empty
        End Select
        GridView.ApplyFindFilter(vyhladatText)
    End Sub

    ''' <summary>
    ''' Filters on every keystroke, so the Search button mostly repeats the current filter.
    ''' </summary>
    Private Sub RepositoryItemButtonEditVyhladat_EditValueChanged(sender As Object, e As EventArgs) Handles RepositoryItemButtonEditVyhladat.EditValueChanged
        Dim bed As DevExpress.XtraEditors.ButtonEdit = DirectCast(sender, DevExpress.XtraEditors.ButtonEdit)
        Dim vyhladatText As String = bed.EditValue.ToString()
        GridView.ApplyFindFilter(vyhladatText)
    End Sub

    ''' <summary>
    ''' Sets ContextImage on each cell's view info, because the shared editor holds only one image.
    ''' </summary>
    Private Sub GridView_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles GridView.CustomDrawCell
        If e.Column.FieldName = "AktualnyPristup" Then
            Dim ci As GridCellInfo = CType(e.Cell, GridCellInfo)
            CType(ci.ViewInfo, DevExpress.XtraEditors.ViewInfo.TextEditViewInfo).ContextImage = VratObrazokAktualnyPristup(e.RowHandle)
        End If
    End Sub

End Class
