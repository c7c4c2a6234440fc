' Handles the grid panel's toolbar commands, focus painting and tab visibility. When the parent
' form loads, the active layout name is added to the form caption, the main bar is refreshed and
' the saved focused row and scroll position are restored by object key. Toolbar clicks open
' windows built from the grid's focused or selected rows: permissions, audit log, full-text
' search, mail, owner change, filters, print, Snap and dashboard. Tab visibility is cached in
' HodnotaViditelnosti (0 not set, 1 visible, -1 hidden). SkryZalozku applies that value to the
' layout group or tab page that holds the panel.
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class uPanelGrid
    Inherits bPanelData
    Implements IPanelRozlozenia, IPanelStlpce, IBarColorController

    'Ak obsahuje nazov aktualnej rozlozby, budeme menit aj nazov Formu => Ak obsahuje "Spolocne", tak zruimse => Ak obsahuje " - ", tak zrusime pohlad
    Public Overridable Sub ParentFormLoad(sender As Object, e As EventArgs)

        ' Holds the active layout name. Two resource texts are removed from it, so a name made
        ' only of those texts becomes empty and nothing is appended.
        Dim AktivnyPohlad As String

        AktivnyPohlad = CType(sender, bXtraForm).LayNew.AktivnyPohlad
        ' Keeps the caption as it was before the " - " suffix is added.
        CType(sender, bXtraForm).PovodnyNadpis = CType(sender, bXtraForm).Text 'Ak prepinajme po fomrach tak dame pokazdom fullnazvu on Loadu formu

        AktivnyPohlad = AktivnyPohlad.Replace(My.Resources._Spoločné0, "")
        AktivnyPohlad = AktivnyPohlad.Replace(My.Resources.ZakladneRozlozenie, "")

        ' The Contains test uses the unstripped layout name, so a caption that already holds it is
        ' not extended twice. Example: caption "Zoznam" with active view "Moje" becomes "Zoznam -
        ' Moje".
        If Not CType(sender, bXtraForm).Text.Contains(CType(sender, bXtraForm).LayNew.AktivnyPohlad) And Not String.IsNullOrEmpty(AktivnyPohlad) Then
            CType(sender, bXtraForm).Text = CType(sender, bXtraForm).Text & " - " & AktivnyPohlad
        End If

        ObnovBarHlavny()

        ' Selection mode keeps the grid's own focus. Other modes copy the loaded key into
        ' AktivnyRowGriduOID and refocus that row.
        If Not Rezim = ePanelRezim.Vyber Then
            Me.AktivnyRowGriduOID = Me.NacitaneFocusedRowGuid
            ObnovFocusedRow()
        End If

        ' Falls back to the form text, which at this point may already carry the appended view
        ' name.
        If BarStaticItemNadpis.Caption.IsEmpty = True Then
            BarStaticItemNadpis.Caption = Me.ParentForm.Text
        End If

    End Sub

    ''' <summary>
    ''' Restores focus only when a non-empty key and a non-negative top row index were loaded.
    ''' Otherwise the grid keeps its default focus.
    ''' </summary>
    Private Sub ObnovFocusedRow()
        If Not NacitaneFocusedRowGuid.IsEmpty AndAlso NacitanyPrvyRiadokIndex >= 0 Then
            ObnovFocusedRow_Core(NacitaneFocusedRowGuid, NacitanyPrvyRiadokIndex)
        End If
    End Sub

    Private Sub ObnovFocusedRow_Core(pOid As Guid, pPrvyRowIndex As Integer)
        ' A negative handle means the row could not be located, and nothing is changed.
        Dim rowHandle As Integer = VratFocusedRowHandleByOid(pOid)

        If rowHandle >= 0 Then
            ' Builds the grid before focus and scroll properties are set on it.
            GridView.GridControl.ForceInitialize()

            GridView.FocusedRowHandle = rowHandle
            GridView.MakeRowVisible(rowHandle)
            ' Set after MakeRowVisible, so the stored top row is applied after the scrolling that
            ' MakeRowVisible may do.
            GridView.TopRowIndex = pPrvyRowIndex

            ' The clearing and re-selecting run inside one selection batch. UnSelectAllRows is
            ' therefore called without its own batch.
            GridView.BeginSelection()
            UnSelectAllRows()

            ' With the multi-select check box column on, focus is restored without checking that
            ' row.
            If Not JeZapnutyMultiSelectCheckBox() Then
                GridView.SelectRow(rowHandle)
            End If
            GridView.EndSelection()
        End If
    End Sub

    ''' <summary>
    ''' Takes a snapshot of the selected handles and unselects each one. Pass True to wrap this in
    ''' its own Begin/EndSelection. Callers that already opened a batch leave it False.
    ''' </summary>
    Public Sub UnSelectAllRows(Optional pPouziBeginEndSelection As Boolean = False)


        Dim rowHandle As Integer()

        rowHandle = GridView.GetSelectedRows

        ' Returns before any BeginSelection, so an empty selection never leaves a batch open.
        If rowHandle.Count = 0 Then
            Exit Sub
        End If

        If pPouziBeginEndSelection Then GridView.BeginSelection()

        For Each lrowhandle As Integer In rowHandle
            GridView.UnselectRow(lrowhandle)
        Next

        If pPouziBeginEndSelection Then GridView.EndSelection()

    End Sub

    ''' <summary>
    ''' Works only when the main view's data source is a server-mode IListServer. In that case the
    ''' key is mapped to a list index and then to a view row handle. Any other source, or an empty
    ''' Guid, gives -1.
    ''' </summary>
    Private Function VratFocusedRowHandleByOid(pOid As Guid) As Integer
        Dim lv = TryCast(GridControl.MainView.DataSource, IListServer)

        If lv Is Nothing OrElse pOid.IsEmpty Then
            Return -1
        End If

        Return GridView.GetRowHandle(lv.GetRowIndexByKey(pOid))
    End Function

    Public Sub NastavPruh()

        BarStaticItemNadpis.Caption = Me.ParentForm.Text

    End Sub

    ''' <summary>
    ''' Each branch sets the refresh button's visibility away and back, so the button ends with the
    ''' visibility it started with. The search editor's back color comes from the skin and is
    ''' applied only if the application setting allows it.
    ''' </summary>
    Public Sub ObnovBarHlavny()

        If BarButtonItemRefresh.Visibility = BarItemVisibility.OnlyInCustomizing Then
            BarButtonItemRefresh.Visibility = BarItemVisibility.Always
            BarButtonItemRefresh.Visibility = BarItemVisibility.OnlyInCustomizing
        Else
            BarButtonItemRefresh.Visibility = BarItemVisibility.OnlyInCustomizing
            BarButtonItemRefresh.Visibility = BarItemVisibility.Always
        End If

        RepositoryItemTextEditHladanie.Appearance.BackColor = Skin.GetFarbaFocusedControl
        RepositoryItemTextEditHladanie.Appearance.Options.UseBackColor = AplikaciaBase.PouzitFarbuAktivnyPrvok

    End Sub

    Private Sub GridControl_Load(sender As Object, e As EventArgs) Handles GridControl.Load

    End Sub

    ''' <summary>
    ''' Lets an edit form raise this panel's ZmenaGriduZEditFormu event, with the panel itself
    ''' passed as the grid argument.
    ''' </summary>
    Public Sub VyvolajZmenaGriduZEditFormu(EditForm As Form, EditObject As XPObjectObneDor _
        , EditObjektCommited As Boolean _
        , SaveStatus As eSaveStatus)

        RaiseEvent ZmenaGriduZEditFormu(EditForm, Me, EditObject, EditObjektCommited, SaveStatus)

    End Sub

    Private Sub BarButtonItemKoniec_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemKoniec.ItemClick
        lparenform.Close()
    End Sub

    ''' <summary>
    ''' Opens the record permission window for the selected rows. This happens only when the
    ''' collection item type does not derive directly from XPObjectObneDor and the focused object
    ''' has a PravaRead property. Without that property the user gets a refusal message.
    ''' </summary>
    Private Sub barButtonItemCriteriaSetting_ItemClick(sender As Object, e As ItemClickEventArgs) Handles barButtonItemCriteriaSetting.ItemClick

        If GridControl.DataSource IsNot Nothing Then

            Dim lType As Type = GetCollectionObjectType(GridControl.MainView.DataSource)

            ' When the item type's base is XPObjectObneDor itself, the click does nothing at all.
            If lType.BaseType IsNot GetType(XPObjectObneDor) Then

                Dim rowHandle As Integer = Me.GridView.FocusedRowHandle
                Dim xpOb As XPObjectObneDor

                xpOb = CType(GridView.GetRow(rowHandle), XPObjectObneDor)

                If xpOb IsNot Nothing Then
                    Dim NazovProperty As System.Reflection.PropertyInfo = xpOb.GetType().GetProperty("PravaRead")

                    If NazovProperty IsNot Nothing Then
                        Dim lZoznam As New ArrayList
                        ' With no selected rows no window opens, even though the focused object
                        ' passed the checks.
                        If GridView.GetSelectedRows.Length > 0 Then
                            For i As Integer = 0 To GridView.GetSelectedRows.Length - 1
                                lZoznam.Add(GridView.GetRow(GridView.GetSelectedRows()(i)))
                            Next
                            ' A fresh unit of work of the same runtime type as Uow is built from
                            ' oAplikaciaData. The parameters say not to commit and to use this
                            ' separate session.
                            Dim lUow = CType(Activator.CreateInstance(Uow.GetType, New Object() {Me.oAplikaciaData}), UnitOfWorkSun)

                            Dim Param = New EditDetailParametre
                            Param.EditMod = EditMod.Novy
                            Param.EditObjectType = GetType(tOpravnenieHlavickaBase)
                            Param.Commit = False
                            Param.UseMyUow = True
                            Param.AplikaciaWin = Me.oAplikaciaWin
                            Param.Uow = lUow
                            Param.PanelGrid = Me
                            Param.PomocnyObjekt = oPomocnyObjekt

                            Dim Okno = New GridOpravnenia(xpOb, lZoznam, Param)
                            Okno.ShowDialog()
                            Okno.Dispose()
                            ' Focus and selection are put back after the modal dialog, unless
                            ' NerobSelectedRow suppresses the selection.
                            Me.GridView.FocusedRowHandle = rowHandle
                            If Not NerobSelectedRow Then
                                Me.GridView.SelectRow(rowHandle)
                            End If
                        End If

                    Else
                        Zakaz("V tejto agende nie je možné nastaviť oprávnenia na záznamy.")
                    End If
                End If

            End If

        End If

    End Sub

    Private Sub BarButtonItem2_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOdoslatOdkaz.ItemClick
        posliEmailom()

    End Sub

    ''' <summary>
    ''' The base version only shows a not-implemented message. Derived panels override it to send
    ''' the link.
    ''' </summary>
    Public Overridable Sub posliEmailom()
        Zakaz(My.Resources.Funkcia_nie_je_implementovaná)
    End Sub

    Private Sub GridView_CustomSummaryExists(sender As Object, e As CustomSummaryExistEventArgs) Handles GridView.CustomSummaryExists

    End Sub

    Private Sub BarButtonItemHistoriaZmien_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemHistoriaZmien.ItemClick

        ZobrazAuditLogOznacenehoZaznamu()

    End Sub

    ''' <summary>
    ''' Metóda podľa focusrowhandle zistí či pod označeným riadkom je záznam(preto tretia podmienka) a ak áno zobrazí audit log tohto záznamu.
    ''' </summary>
    Public Sub ZobrazAuditLogOznacenehoZaznamu()

        Dim rowHandle As Integer
        Dim xpOb As XPObjectObneDor
        Dim lParam As GridFormParametre

        rowHandle = Me.GridView.FocusedRowHandle

        ' Group rows, empty handles and rows that are not XPObjectObneDor get a message instead of
        ' a history window.
        If TryCast(GridView.GetRow(rowHandle), XPObjectObneDor) Is Nothing Then
            Oznam("Nepodporovaný typ záznamu")
        Else
            xpOb = CType(GridView.GetRow(rowHandle), XPObjectObneDor)

            If xpOb Is Nothing Then Exit Sub

            lParam = New GridFormParametre()
            ' Filters the audit log on ObjektOid equal to the record's Oid. The window opens
            ' modeless, so several logs can be open at once.
            lParam.Criteria = CriteriaOperator.Parse("ObjektOid=?", xpOb.Oid)

            Dim lHistoria = New GridAuditLog(Me.oAplikaciaWin, lParam, False)
            lHistoria.Show()
        End If

    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemFullText.ItemClick
        Dim lFullTextFind = New GridTreeFullTextFind(Me.oAplikaciaWin, Nothing, Me, AplikaciaWin.MainForm.ResManager)
        lFullTextFind.Show()
    End Sub

    ''' <summary>
    ''' A column name not in the view is ignored. Every call registers a new color editor in the
    ''' control's RepositoryItems, with the swatch centered.
    ''' </summary>
    Public Sub NastavColorRepositoryStlpca(NazovStlpca As String)
        Dim column As GridColumn = GridView.Columns(NazovStlpca)
        If column IsNot Nothing Then
            Dim ColumnEdit_colorRepository As New RepositoryItemColorEdit
            GridControl.RepositoryItems.Add(ColumnEdit_colorRepository)
            ColumnEdit_colorRepository.ColorAlignment = HorzAlignment.Center
            column.ColumnEdit = ColumnEdit_colorRepository
        End If


    End Sub

    ''' <summary>
    ''' Mass change runs only when the current user's "VolbaDalsie" access is Povolit. The base
    ''' HromadnaZmena does nothing.
    ''' </summary>
    Private Sub BarButtonItemHromadnaZmena_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemHromadnaZmena.ItemClick
        If Me.oAplikaciaData.AktualnyUzivatel.Pristup("VolbaDalsie") = ePristup.Povolit Then
            HromadnaZmena()
        End If

    End Sub

    Public Overridable Sub HromadnaZmena()

    End Sub

    Private Sub BarButtonItemMail_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemMail.ItemClick
        VytvorMail(False, False)
    End Sub

    ''' <summary>
    ''' The CRM window is used when requested. Otherwise Outlook is tried, and a True result ends
    ''' here. Failing both, a mailto link is built and opened.
    ''' </summary>
    Public Overridable Sub VytvorMail(Bcc As Boolean, CrmOknom As Boolean)

        If CrmOknom Then
            oAplikaciaWin.PosliNovyEmailCRM(GridView)
            Return
        End If

        If oAplikaciaWin.PosliNovyEmailOutlookom(GridView, Bcc) Then
            Return
        End If

        Dim ZoznamEmailov As String
        Dim lMail As String
        Dim lZoznamMailov As New List(Of String)
        Dim lMail_To As String
        Dim lMail_Bcc As String
        Dim mailto As String

        ' Takes an address from every selected row, or from the focused row alone when nothing is
        ' selected.
        If GridView.SelectedRowsCount > 0 Then
            For Each RowHandle As Integer In GridView.GetSelectedRows
                lMail = oAplikaciaData.NajdiMail(GridView.GetRow(RowHandle), True)
                lZoznamMailov.Add(lMail)
            Next
        Else
            lMail = oAplikaciaData.NajdiMail(GridView.GetRow(GridView.FocusedRowHandle), True)
            lZoznamMailov.Add(lMail)
        End If

        ' Addresses are joined with ";". Example: rows with addresses A and B give "A;B", which
        ' goes into To, or into Bcc when Bcc is True.
        ZoznamEmailov = String.Join(";", lZoznamMailov.ToArray())


        lMail_To = String.Empty
        lMail_Bcc = String.Empty

        If Bcc Then
            lMail_Bcc = ZoznamEmailov
        Else
            lMail_To = ZoznamEmailov
        End If
        mailto = GetMailto(lMail_To, lMail_Bcc)

        ' Starting a mailto URI hands it to the system's default mail handler.
        Process.Start(mailto)

    End Sub

    ''' <summary>
    ''' Always adds the bcc query part, even when empty. Example: To "A;B" with an empty Bcc gives
    ''' "mailto:A;B?bcc=".
    ''' </summary>
    Protected Overridable Function GetMailto(ZoznamTo As String, ZoznamBCC As String) As String
        Return "mailto:" & ZoznamTo & "?bcc=" & ZoznamBCC
    End Function

    Private Sub BarButtonItemSkrytyPrijemca_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSkrytyPrijemca.ItemClick
        VytvorMail(True, False)
    End Sub


    Private Sub BarButtonItem4_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVlastnik.ItemClick

        ' In child edit mode, owner change is refused while the parent record is still unsaved.
        If Me.Rezim = ePanelRezim.ChildEdit AndAlso Me.ParentObject IsNot Nothing Then
            If Me.ParentObject.NovyZaznam Then
                Vystraha("Pre zmenu vlastníka musí byť záznam najprv uložený")
                Exit Sub
            End If
        End If

        Dim lHromadnaZmena = New HromadnaZmenaVlastnikZaznamu(Me)
        lHromadnaZmena.ShowDialog()

    End Sub

    Private Sub BarStaticPocetZaznamov_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarStaticPocetZaznamov.ItemClick

        InfoCtrlS(GridControl.DataSource, oAplikaciaData, ObjectType, Me, True)

    End Sub

    ''' <summary>
    ''' The report form type comes from SpolocneAppWin.TypReportu and is created by Activator with
    ''' positional arguments. Their order must match that type's constructor; the XML report name is
    ''' the fifth argument.
    ''' </summary>
    Public Sub TlacRPT(lrptXmlName As String, lenReport As Boolean, Optional lenOzna As Boolean = False)

        Dim lsFrm As String


        lsFrm = lrptXmlName

        Dim Frm = CType(Activator.CreateInstance(
                    oAplikaciaWin.SpolocneAppWin.TypReportu,
                      {AplikaciaWin.MainForm, Nothing, Me, lenOzna, lsFrm, Me.Name.ToString, Me.ParentForm.Name.ToString(), Nothing, False}), ReportPrehladBase)

        Frm.ShowPreviewReport(Nothing, Nothing, False)

    End Sub

    Private Sub GridView_Disposed(sender As Object, e As EventArgs) Handles GridView.Disposed

    End Sub

    Private Sub GridControl_Paint(sender As Object, e As PaintEventArgs) Handles GridControl.Paint

        ' Draws a dashed gray frame around the focused data row. This happens in Parent or Vyber
        ' mode, or while GridViewFocus is set, so detail grids show the frame only while focused.
        If Me.Rezim = ePanelRezim.Parent Or Me.Rezim = ePanelRezim.Vyber Or Me.GridViewFocus = True Then 'Cez tuto procedurue kreslime focus rectangle v detailoch

            Dim ri As GridRowInfo
            Dim vi As GridViewInfo = TryCast(GridView.GetViewInfo(), GridViewInfo)
            Dim FRowHandle As Integer
            FRowHandle = GridView.FocusedRowHandle

            ' Group rows, the new item row and invalid handles get no frame. The same applies to
            ' rows without view info, such as rows scrolled out of view.
            If Not GridView.IsDataRow(FRowHandle) Then
                Exit Sub
            End If

            ri = vi.GetGridRowInfo(FRowHandle)
            If ri Is Nothing Then
                Exit Sub
            End If


            Dim r As Rectangle

            r = ri.DataBounds
            r.Height = r.Height
            r.Width = r.Width

            ' Moves the frame one pixel up and left of the row's data area.
            r.Y = r.Y - 1
            r.X = r.X - 1

            Dim lPen = New Pen(Color.Gray, 1)
            lPen.DashStyle = Drawing2D.DashStyle.Dash ' set style to dashed
            e.Graphics.DrawRectangle(lPen, r)
            lPen.Dispose()

        End If

    End Sub


    ''' <summary>
    ''' Repaints the previously focused row, so a frame drawn around it is erased.
    ''' </summary>
    Private Sub UpdateHotTrackedRow(e As FocusedRowChangedEventArgs)
        RefreshRow(e.PrevFocusedRowHandle)
    End Sub

    ''' <summary>
    ''' The bounds are enlarged by _BorderWidth on every side, so a border drawn outside the row is
    ''' also repainted. A row that is not shown gives an empty rectangle.
    ''' </summary>
    Private Sub RefreshRow(row As Integer)
        Dim bounds As Rectangle = GetRowBounds(row)
        bounds.Inflate(_BorderWidth, _BorderWidth)
        GridView.InvalidateRect(bounds)
    End Sub


    ''' <summary>
    ''' Draws a solid gray border, _BorderWidth thick, around the focused row's bounds.
    ''' </summary>
    Private Sub DrawHotTrackedRow(e As PaintEventArgs)
        Dim bounds As Rectangle = GetRowBounds(GridView.FocusedRowHandle)
        Dim lPen = New Pen(Brushes.Gray, _BorderWidth)
        e.Graphics.DrawRectangle(lPen, bounds)
        lPen.Dispose()
    End Sub

    ''' <summary>
    ''' Returns Rectangle.Empty when the handle has no row info, for example a row outside the
    ''' visible area.
    ''' </summary>
    Public Function GetRowBounds(rowHandle As Integer) As Rectangle
        Dim vi As GridViewInfo = TryCast(GridView.GetViewInfo(), GridViewInfo)
        Dim ri As GridRowInfo = vi.RowsInfo.GetInfoByHandle(rowHandle)
        If ri Is Nothing Then Return Rectangle.Empty
        Return ri.Bounds
    End Function

    ''' <summary>
    ''' Overridable hooks that are empty here. reportName is passed ByRef, so overrides can swap the
    ''' report used.
    ''' </summary>
    Public Overridable Sub PripravTlac(ByRef reportName As String,
                                                    lenReport As Boolean,
                                                    Optional lenOzna As Boolean = False)
    End Sub

    Public Overridable Sub PripravSnap(ByRef reportName As String)
    End Sub

    Public Overridable Sub PripravSnap(ByRef reportName As String, ByRef reportTitle As String)
    End Sub

    Public Overridable Sub PripravDash(ByRef reportName As String)

    End Sub

    Private Sub BarSubItemTlac_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarSubItemTlac.ItemClick
        Tlac(1)
    End Sub

    ''' <summary>
    ''' A filter-row warning is shown but does not stop printing. The listed application types
    ''' always use VolajTlacak. Personal and purchase types choose VolajTlacak or the older
    ''' TlacGridu by their settings. Any other type uses TlacGridu with this panel's report lists.
    ''' </summary>
    Public Overridable Sub Tlac(cimTlacim As Integer)

        If JeVoFiltracnomRiadku() Then
            Info.Wait(Me.ParentForm, 1, "Pozor, ste vo filtračnom riadku !")
        End If


        If oAplikaciaWin.ROT.Aplikacia = eAplikaciaTyp.Dochadzka Then
            oAplikaciaWin.VolajTlacak(Me, 0, Nothing)
        ElseIf oAplikaciaWin.ROT.Aplikacia = eAplikaciaTyp.KurenskyServis Then
            oAplikaciaWin.VolajTlacak(Me, 0, Nothing)
        ElseIf oAplikaciaWin.ROT.Aplikacia = eAplikaciaTyp.Doprava Then
            oAplikaciaWin.VolajTlacak(Me, 0, Nothing)
        ElseIf oAplikaciaWin.ROT.Aplikacia = eAplikaciaTyp.Spedicia Then
            oAplikaciaWin.VolajTlacak(Me, 0, Nothing)
        ElseIf oAplikaciaWin.ROT.Aplikacia = eAplikaciaTyp.Servis Then
            oAplikaciaWin.VolajTlacak(Me, 0, Nothing)
        ElseIf oAplikaciaWin.ROT.Aplikacia = eAplikaciaTyp.Sklad Then
            oAplikaciaWin.VolajTlacak(Me, 0, Nothing)
        ElseIf oAplikaciaWin.ROT.Aplikacia = eAplikaciaTyp.Obchod Then
            oAplikaciaWin.VolajTlacak(Me, 0, Nothing)
        ElseIf oAplikaciaWin.ROT.Aplikacia = eAplikaciaTyp.PersonalVyhodnotenieUzemneVyhodnotenie Or oAplikaciaWin.ROT.Aplikacia = eAplikaciaTyp.PersonalVyhodnotenieStredneVyhodnotenie Then
            If oAplikaciaData.NastaveniaFw.Global.StaraTlacCRM = False Then
                oAplikaciaWin.VolajTlacak(Me, 0, Nothing)
            Else
                TlacGridu(oAplikaciaWin, Me, Nothing, PrintReports, CommonPrintReports)

            End If
        ElseIf oAplikaciaWin.ROT.Aplikacia = eAplikaciaTyp.PersonalKompetencnyModel Then

            If oAplikaciaData.NastaveniaFw.Global.StaraTlacCRM = False Then
                oAplikaciaWin.VolajTlacak(Me, 0, Nothing)
            Else
                TlacGridu(oAplikaciaWin, Me, Nothing, PrintReports, CommonPrintReports)
            End If

        ElseIf oAplikaciaWin.ROT.Aplikacia = eAplikaciaTyp.Nakup Then
            If oAplikaciaData.NastaveniaFw.Global.StaraTlacVtz = False Then
                oAplikaciaWin.VolajTlacak(Me, 0, Nothing)
            Else
                TlacGridu(oAplikaciaWin, Me, Nothing, PrintReports, CommonPrintReports)
            End If

        Else

            TlacGridu(oAplikaciaWin, Me, Nothing, PrintReports, CommonPrintReports)

        End If

    End Sub

    ''' <summary>
    ''' True shows the main bar and False hides it.
    ''' </summary>
    Public Sub SchovajToolbar(visible As Boolean)
        Me.BarHlavny.Visible = visible
    End Sub

    ''' <summary>
    ''' Hides the toolbar when SchovavatTooBar is set. Clearing GridViewFocus stops the paint
    ''' handler from framing the focused row, except in Parent and Vyber modes.
    ''' </summary>
    Private Sub GridView_LostFocus(sender As Object, e As EventArgs) Handles GridView.LostFocus

        With Me
            If .SchovavatTooBar Then
                .SchovajToolbar(False)
            End If
        End With
        GridViewFocus = False
    End Sub

    ''' <summary>
    ''' The report name is "SNAP_Zaznam_" plus the object type name; for a type Faktura this gives
    ''' "SNAP_Zaznam_Faktura". The Snap form type and its positional constructor arguments come from
    ''' SpolocneAppWin.
    ''' </summary>
    Public Sub SnapGridu()
        Dim menoReportu = "SNAP_Zaznam_" & Me.ObjectType.Name.ToString
        Dim Frm = CType(Activator.CreateInstance(
                                               oAplikaciaWin.SpolocneAppWin.TypSnapu,
                                               {AplikaciaWin.MainForm, Nothing, Me, True, menoReportu, Me.Name.ToString, Me.ParentForm.Name.ToString}), SnapPrehladBase)
        Frm.ShowPreviewReport()

    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPrehladDatSnap.ItemClick
        SnapGridu()
    End Sub

    ''' <summary>
    ''' Named "Dashboard_" plus the type name. Unlike print and Snap, the first constructor argument
    ''' is oAplikaciaWin, not the main form.
    ''' </summary>
    Public Sub DashboardGridu()
        Dim menoReportu = "Dashboard_" & Me.ObjectType.Name.ToString
        Dim Frm = CType(Activator.CreateInstance(
                                              oAplikaciaWin.SpolocneAppWin.TypDashu,
                                              {oAplikaciaWin, Nothing, Me, False, menoReportu, Me.Name.ToString, Me.ParentForm.Name.ToString, True}), DashPrehladBase)
        Frm.ShowPreviewReport()
    End Sub

    Private Sub BarButtonItem2_ItemClick_2(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemDash.ItemClick
        DashboardGridu()
    End Sub

    ''' <summary>
    ''' Stops without a parent form or when SchovavatZalozku is off. A passed AplikaciaData replaces
    ''' oAplikaciaData before visibility is read. The main layout control is located on demand.
    ''' </summary>
    Public Overridable Sub SkryZalozku(Optional ByRef lAplikaciaData As AplikaciaData = Nothing)

        If Me.ParentForm Is Nothing Then
            Exit Sub
        End If

        If Not SchovavatZalozku Then Exit Sub

        If lAplikaciaData IsNot Nothing Then
            Me.oAplikaciaData = lAplikaciaData
        End If

        ' Read before the layout lookup. A value of 0 makes this read call
        ' NastavViditelnostZalozky.
        Dim viditelnaZalozka As Boolean = Me.ViditelnaZalozka

        Dim lLayForm = CType(Me.ParentForm, bXtraForm).LayNew

        If lLayForm.MainLayControl Is Nothing Then
            lLayForm.NajdiMainLay()
        End If

        If lLayForm.MainLayControl Is Nothing Then
            Exit Sub
        End If

        'Najdeme vlastny prvok v mainlayoute
        Dim lItem As LayoutControlItem = CType(Me.ParentForm, bXtraForm).LayNew.MainLayControl.GetItemByControl(Me)

        ' The panel is not a direct layout item, so the tab page holding it is searched among the
        ' main layout's controls. If none is found, nothing changes.
        If lItem Is Nothing Then 'Je to nejaky panel grid (napr. v gudangu..)
            'pozmenujeme viditlnost zalozky
            Dim lTabPage As DevExpress.XtraTab.XtraTabPage = RekurzivneNajdiPrvok(CType(Me.ParentForm, bXtraForm).LayNew.MainLayControl.Controls)
            If lTabPage IsNot Nothing Then        'v smluve sprava licencii
                lTabPage.PageVisible = viditelnaZalozka
            End If

        Else
            'Ak je v layoutgrope
            If TypeOf lItem.Parent Is LayoutControlGroup Then
                If viditelnaZalozka = False Then
                    CType(lItem.Parent, LayoutControlGroup).Visibility = LayoutVisibility.Never
                Else
                    CType(lItem.Parent, LayoutControlGroup).Visibility = LayoutVisibility.Always
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' HodnotaViditelnosti 0 is first reset through NastavViditelnostZalozky(""), which leaves it
    ''' at 0. So 0 and 1 read as visible and only -1 reads as hidden.
    ''' </summary>
    Public ReadOnly Property ViditelnaZalozka As Boolean
        Get
            'Ak sa Properka zvola priamo, bez metody NastavenieViditelnostiZalozky, najprv vyvolame metodu s prazdnym parametrom
            If HodnotaViditelnosti = 0 Then
                NastavViditelnostZalozky("")
            End If

            If HodnotaViditelnosti = 1 Or HodnotaViditelnosti = 0 Then
                Return True
            Else
                Return False
            End If

        End Get
    End Property

    Public Overridable Sub ShowPdfView(lpdfSunParam As pdfSunParam)
        ' Viewer type "E" opens Explorer with the target path. Any other value opens the built-in
        ' viewer as a modal dialog.
        If lpdfSunParam.ViewerType = "E" Then
            Process.Start("explorer.exe", lpdfSunParam.TargetFDFName)
        Else
            Dim pdfViewer = New FormPdfViewer(oAplikaciaWin, lpdfSunParam)
            pdfViewer.ShowDialog()
        End If
    End Sub


    ''' <summary>
    ''' Asks DajViditelnost only while the cached value is 0. Later calls with a name keep that
    ''' cached 1 or -1, and an empty name resets it to 0. Example: "X" visible caches 1, then "Y"
    ''' leaves 1, then "" resets to 0.
    ''' </summary>
    Public Overridable Sub NastavViditelnostZalozky(koho As String)
        If oAplikaciaData Is Nothing Then Exit Sub

        If Not String.IsNullOrEmpty(koho) Then
            If HodnotaViditelnosti = 0 Then
                Dim uloz = oAplikaciaData.DajViditelnost(koho)
                HodnotaViditelnosti = IIf(uloz = True, 1, -1)
            End If
        Else
            HodnotaViditelnosti = 0
        End If
    End Sub

    ''' <summary>
    ''' Same caching as NastavViditelnostZalozky, but through DajViditelnostPAM. Both share
    ''' HodnotaViditelnosti, so the first caller's answer stays until an empty-name reset.
    ''' </summary>
    Public Overridable Sub NastavViditelnostZalozkyPAM(koho As String)
        If oAplikaciaData Is Nothing Then Exit Sub

        If Not String.IsNullOrEmpty(koho) Then
            If HodnotaViditelnosti = 0 Then
                Dim uloz = oAplikaciaData.DajViditelnostPAM(koho)
                HodnotaViditelnosti = IIf(uloz = True, 1, -1)
            End If
        Else
            HodnotaViditelnosti = 0
        End If
    End Sub


    ''' <summary>
    ''' Hidden buttons get OnlyInCustomizing rather than Never, so they can still be reached while
    ''' customizing the bar. A null button is ignored.
    ''' </summary>
    Public Sub NastavViditelnostTlacidla(lButton As BarButtonItem, sName As String)
        Dim lval As Boolean

        If lButton Is Nothing Then Exit Sub
        lval = oAplikaciaData.DajViditelnost(sName)

        If lval = False Then
            lButton.Visibility = BarItemVisibility.OnlyInCustomizing
        Else
            lButton.Visibility = BarItemVisibility.Always

        End If
    End Sub

    Public Overridable Sub PoInitAsChild()


#Disable Warning BC42016 ' Prevedenie z typu "Integer" na typ "Enum"
        ' The functions submenu is shown only when it has at least one link.
        If Me.BarSubItemFunkcieBase.ItemLinks.Count > 0 Then Me.BarSubItemFunkcieBase.Visibility = BarItemVisibility.Always
#Enable Warning BC42016 ' Prevedenie z typu "Integer" na typ "Enum"
        Me.SkryZalozku()

    End Sub

    Private Sub uPanelGridPrehliadky_PoInitPanelu(PanelGrid As uPanelGrid) Handles Me.PoInitPanelu
        If Me.ParentForm IsNot Nothing Then
            ' Panels inside an _frmEditDetail form skip tab hiding at init.
            If TypeOf Me.ParentForm IsNot _frmEditDetail Then Me.SkryZalozku()
        End If
    End Sub

    ''' <summary>
    ''' Searches one level deep. Only tab controls directly in the given collection are checked, and
    ''' on each page only its direct controls are compared with this panel. Deeper nesting returns
    ''' Nothing.
    ''' </summary>
    Private Function RekurzivneNajdiPrvok(controlCollection As Control.ControlCollection) As DevExpress.XtraTab.XtraTabPage
        For Each ctrl As Control In controlCollection
            If TypeOf ctrl Is DevExpress.XtraTab.XtraTabControl Then

                For Each page As DevExpress.XtraTab.XtraTabPage In CType(ctrl, DevExpress.XtraTab.XtraTabControl).TabPages
                    For Each fCtrl As Control In page.Controls
                        If fCtrl.Equals(Me) Then
                            Return page
                        End If
                    Next
                Next

            End If
        Next
        Return Nothing
    End Function

    Private Sub uPanelGrid_CursorChanged(sender As Object, e As EventArgs) Handles Me.CursorChanged

    End Sub

    ''' <summary>
    ''' 0 opens the full filter manager and 1 opens the filter editing window. Any other value
    ''' creates the helper but opens nothing.
    ''' </summary>
    Private Sub SpustiDialogFiltrov(cospusti As Integer)
        Dim lSpravaFiltrov = New SpravujFiltre(Me, oAplikaciaWin, 1)
        If cospusti = 0 Then                   'tu chceme uplne vsetko, tak spustime manazera filtrov
            lSpravaFiltrov.OknoSpravyFiltrov()
        ElseIf cospusti = 1 Then
            lSpravaFiltrov.EdituFiltreOkno()
        End If

    End Sub

    ''' <summary>
    ''' Replaces the grid's built-in filter editor with the panel's own filter window, unless
    ''' NechcemSpravuFiltrov is set.
    ''' </summary>
    Private Sub GridView_FilterEditorCreated(sender As Object, e As FilterControlEventArgs) Handles GridView.FilterEditorCreated
        If Me.NechcemSpravuFiltrov = False Then
            SpustiDialogFiltrov(1)
            e.ShowFilterEditor = False
        End If
    End Sub

    Private Sub BarButtonSpravaFiltrov_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonSpravaFiltrov.ItemClick
        SpustiDialogFiltrov(0)
    End Sub

    Private Sub BarButtonItemFilterHodnota_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemFilterHodnota.ItemClick
        FiltrujPodlaAktualnejHodnoty()
    End Sub

End Class
