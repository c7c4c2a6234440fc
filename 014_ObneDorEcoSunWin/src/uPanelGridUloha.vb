' Turns the project/task grid panel into a tUloha list shown in a banded grid with Úlohy and
' Aktivity bands. It adds commands to complete records, enter activities, set or toggle the read
' flag, archive, run bulk approval, apply post-completion templates and convert records into
' tPorucha. Most commands either change the selected rows through a unit of work, or set one-shot
' fields (Dokoncit, LenAktivita, the drop state) and then open the editor through
' EditacnyFormularSpust. uPanelGridUloha_PredEditFormShow reads those fields once the form exists
' and resets them. The edit form type is chosen in OtvorEditOknoPodlaTypuUlohy, which both create
' events call. Row look is rebuilt in SetRowStyle after every layout change, and the hidden-record
' filter is reapplied whenever a data source is connected.
Option Compare Text
Option Explicit On
Imports System.ComponentModel
Imports System.IO

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Base
Imports Microsoft.Office.Interop
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class uPanelGridUloha
    Inherits uPanelGridProjektUloha

    ''' <summary>
    ''' The banded view built in the constructor; after construction GridView refers to the same
    ''' object, and the casts of GridView to BandedGridView elsewhere depend on that.
    ''' </summary>
    Public bandedView As bBandedGridView

    Public ShowPreviewKomentar As Boolean = False
    Public Overrides Sub SetBarBackgroundColor()
        ' Paints the panel's bar with the task colour constant from Konstanty.
        BarBackgroundColor = EcoSun.Data.Konstanty.BackColorUlohy
    End Sub
    Sub New()
        MyBase.New()
        InitializeComponent()

        ' In the designer the original view is kept; everything in this block runs only at run
        ' time.
        If Systemove.IsDesignMode = False Then
            ' The designer's plain view is disposed and the view collection emptied before the
            ' banded view is added, so the control holds a single view and GridView, reassigned
            ' below, points to the banded one.
            GridView.Dispose()
            GridView = Nothing
            GridControl.ViewCollection.Clear()

            bandedView = New bBandedGridView(GridControl)
            bandedView.Name = "GridView"
            ' Lets the user move bands and columns under other bands when customizing the layout.
            bandedView.OptionsCustomization.AllowChangeBandParent = True
            bandedView.OptionsCustomization.AllowChangeColumnParent = True

            GridControl.ViewCollection.Add(bandedView)
            GridControl.MainView = bandedView
            GridView = GridControl.MainView

            ' Images are appended, so the band image indexes 0 and 1 used in SetRowStyle match
            ' these two only when the list started empty.
            If ColumnImageList Is Nothing Then
                ColumnImageList = New ImageList
            End If

            ColumnImageList.Images.Add(My.Resources.BO_Task)
            ColumnImageList.Images.Add(My.Resources.Task_Mark_Completed)

            If bandedView.Images Is Nothing Then bandedView.Images = ColumnImageList

            ' Handlers are attached only after GridView has been switched to the banded view;
            ' Page_Disposed holds the matching RemoveHandler calls.
            AddHandler bandedView.CustomDrawBandHeader, AddressOf GridViewCustomDrawBandHeader

            ' MouseUp is routed to GridView_MouseDown, which reacts to clicks on the Dokoncene
            ' column.
            AddHandler GridView.MouseUp, AddressOf GridView_MouseDown
            AddHandler GridView.FocusedRowChanged, AddressOf GridView_FocusedRowChanged

            AddHandler GridView.RowCellStyle, AddressOf GridView1_RowCellStyle

            AddHandler Me.GridControl.DragEnter, AddressOf uPanelGrid_DragEnter
            AddHandler Me.GridControl.DragDrop, AddressOf GridControl_DragDrop

            AddHandler GridView.CustomDrawFooterCell, AddressOf GridView_CustomDrawFooterCell
            AddHandler GridView.CustomDrawRowPreview, AddressOf gridView1_CustomDrawRowPreview

            ' Registers the task description report under the key Opis_úlohy in the print menu.
            PrintReports.Add("Opis_úlohy", New ObjektTlace("rpt_OpisUloha", True, True))

            BarSubItemTlac.Visibility = BarItemVisibility.Always

            PridajPolozkyNaHlavnyBar(BarUlohy, 4)
            ' The category filter goes through the task's Pripad; AllowDrop is what makes the
            ' DragEnter and DragDrop handlers attached above fire.
            Me.PodmienkaKategoria = "Pripad.Kategoria.Oid=?"
            Me.GridControl.AllowDrop = True
        End If

    End Sub

    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        ' Alt+A and Alt+P, without Ctrl or Shift, press the archive and read-flag buttons, but
        ' only while those buttons are visible, so hidden commands cannot be reached from the
        ' keyboard.
        If e.Control = False AndAlso e.Alt = True AndAlso e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.A
                    If BarButtonItemPresunArchiv.Visibility = BarItemVisibility.Always Then
                        BarButtonItemPresunArchiv.PerformClick()
                    End If
                Case Keys.P
                    If BarButtonItemReadDocument.Visibility = BarItemVisibility.Always Then
                        BarButtonItemReadDocument.PerformClick()
                    End If
            End Select
        End If

        If e.Control = True AndAlso e.Alt = False AndAlso e.Shift = False Then
        End If
    End Sub

    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemStromObjektu.ItemClick
        ' The Zenrolia flag of SpolocneAppData only decides the last argument passed to
        ' ZobrazStromObjektu.
        Dim admin As Boolean = CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Zenrolia

        If admin Then
            frmMDIEcoSunMain.ZobrazStromObjektu(Me, oAplikaciaWin, Nothing, True)
        Else
            frmMDIEcoSunMain.ZobrazStromObjektu(Me, oAplikaciaWin, Nothing, False)
        End If
    End Sub

    Private Sub BarButtonItemAktivita_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAktivita.ItemClick
        ' LenAktivita is set before the add editor opens; when the form carries a task record,
        ' uPanelGridUloha_PredEditFormShow turns the new record into a finished entry that is not
        ' a task and clears the flag.
        LenAktivita = True
        EditacnyFormularSpust(EditMod.EmPridaneDetail, 0)
    End Sub

    Private Sub BarButtonItemDokoncenieUlohy_ItemClick(sender As Object, e As ItemClickEventArgs)
        DokoncitUlohu()
    End Sub

    Private Sub BarButtonItemDokoncitUlohu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemDokoncitUlohu.ItemClick
        DokoncitUlohu()
    End Sub

    ''' <summary>
    ''' One-shot completion request set by DokoncitUlohu and consumed in
    ''' uPanelGridUloha_PredEditFormShow, where it is passed to the form and reset.
    ''' </summary>
    Private Dokoncit As Boolean = False
    ''' <summary>
    ''' Arguments of the last file or Outlook drop, kept so PredEditFormShow can read the dropped
    ''' data after GridControl_DragDrop has opened the editor.
    ''' </summary>
    Private DragEventArgs As System.Windows.Forms.DragEventArgs
    Private Sub DokoncitUlohu()
        ' The flag must be set before EditacnyFormularSpust, because the form picks it up while it
        ' is being shown.
        Dokoncit = True
        EditacnyFormularSpust(EditMod.EmEditovanieDetail, 0)
    End Sub

    Private Sub BarButtonItemKalendarSchodok_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemKalendarSchodok.ItemClick
        Dim lFormularKalendarSchodzky As New frmKalendarSchodzky(oAplikaciaWin)
        lFormularKalendarSchodzky.Show()
    End Sub

    Private Sub BarButtonItemPresunut_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPresunut.ItemClick
        ' Bulk approval with target state Presunuté; the approve and approve-and-move buttons
        ' below differ only in the state passed. Each run gets a new unit of work, separate from
        ' the panel's Uow.
        Dim l_Uow As New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
        Schvalovanie.HromadneSchvalovanie(l_Uow, Me, EnumStavSchvalovania.Presunuté)
    End Sub

    Private Sub BarButtonItemReadDocument_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemReadDocument.ItemClick

        ' Sets or toggles Precitane on the selected rows that the current user may mark:
        ' unfinished tasks they are responsible for, or finished tasks they assigned.
        Dim lOznaceneRowsCount As Integer = GridView.GetSelectedRows.Length
        Dim lZmenenychZaznamov As Integer = 0
        Dim lStavZmenenychZaznamov As Boolean = False

        ' With several rows, a first pass chooses one common target: if any qualifying row is
        ' unread, all of them become read, otherwise all become unread. Example: three rows
        ' selected, two qualify and one of those is unread, so both qualifying rows are set read.
        If lOznaceneRowsCount > 1 Then
            Info.Cakaj(True, "Pracujem")
            For i = 0 To lOznaceneRowsCount - 1
                'získaj aktuálnu úlohu
                Dim lData As Object = GridView.GetRow(GridView.GetSelectedRows(i))

                Dim lAktualnaUloha As tUloha = lData

                If Me.PodmPrecitaneZodpovedny(lAktualnaUloha) = True Or Me.PodmPrecitaneZadal(lAktualnaUloha) = True Then
                    lZmenenychZaznamov += 1
                    If lAktualnaUloha.Precitane = False Then
                        lStavZmenenychZaznamov = True
                    End If
                End If
            Next
            ' No row qualifies: the wait indicator is closed and nothing is written.
            If lZmenenychZaznamov = 0 Then
                Info.Cakaj(False, "Pracujem")
                Exit Sub
            End If
        End If
        Dim lZmenenychZaznamov2 As Integer = 0
        ' The second pass reloads each row before testing it, so the test uses stored values; a
        ' single selected row is simply toggled.
        For i = 0 To lOznaceneRowsCount - 1
            'získaj aktuálnu úlohu
            Dim lData As Object = GridView.GetRow(GridView.GetSelectedRows(i))

            Dim lAktualnaUloha As tUloha = lData
            lAktualnaUloha.DeepReload(False)
            If Me.PodmPrecitaneZodpovedny(lAktualnaUloha) = True Or Me.PodmPrecitaneZadal(lAktualnaUloha) = True Then
                If lOznaceneRowsCount > 1 Then
                    lAktualnaUloha.Precitane = lStavZmenenychZaznamov
                Else
                    lAktualnaUloha.Precitane = Not lAktualnaUloha.Precitane
                End If

                lZmenenychZaznamov2 += 1
                'ulož záznam
                Me.Uow.CommitChanges()
                GridView.RefreshRow(GridView.GetSelectedRows(i))
                ' Stops once as many rows as the first pass counted have been written. For a
                ' single row the first count stays 0, so this never matches and the one-row loop
                ' just ends.
                If lZmenenychZaznamov2 = lZmenenychZaznamov Then
                    Exit For
                End If
            End If
        Next

        If lOznaceneRowsCount > 1 Then
            Info.Cakaj(False, "Pracujem")
        End If

        ' Refreshes the main form's lTBGWUlohySpravy1 display when at least one flag changed.
        If lZmenenychZaznamov2 >= 1 Then Call CType(AplikaciaWin.MainForm, frmMDIEcoSunMain).lTBGWUlohySpravy1.Timer_Tick()
    End Sub

    Private Sub BarButtonItemSchvalit_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSchvalit.ItemClick
        Dim l_Uow As New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
        Schvalovanie.HromadneSchvalovanie(l_Uow, Me, EnumStavSchvalovania.Schválené)
    End Sub
    Private Sub BarButtonItemSchvalitAPosunut_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSchvalitAPosunut.ItemClick
        Dim l_Uow As New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
        Schvalovanie.HromadneSchvalovanie(l_Uow, Me, EnumStavSchvalovania.Schválené_a_posunuté)
    End Sub
    Private Sub BarButtonItemSkryteUlohy_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemSkryteUlohy.CheckedChanged
        ' Re-filters the grid to show or hide hidden records whenever the check item changes.
        ZobrazSkryte(Me.BarCheckItemSkryteUlohy.Checked)
    End Sub

    Private Sub BarButtonItemSprava_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSprava.ItemClick
        NovaSprava()
    End Sub

    Private Sub ZobrazGridSprav()

        Dim lData As Object = Me.GridView.GetRow(Me.GridView.FocusedRowHandle)

        ' Cast it to the specific business object.
        Dim lAktualnaUloha As tUloha = lData
        Dim lPomPoloha As New Point

        ' Shows the messages of the focused task; the position passed is a default Point, that is
        ' (0, 0).
        uPanelGridProjektUloha.ZobrazSpravy(False, lPomPoloha, lAktualnaUloha, Me.oAplikaciaWin, 0)

    End Sub

    Private Sub NovaSprava()
        ' Opens a modeless editor for a new tSprava whose parent is the focused object. It gets
        ' its own unit of work (UseMyUow) with Commit set instead of sharing the panel's Uow.
        Dim l_Uow As New UnitOfWorkEcoSun(oAplikaciaData)

        Dim lDetailParam As New EditDetailParametre
        lDetailParam.Commit = True
        lDetailParam.AplikaciaWin = oAplikaciaWin
        lDetailParam.Uow = l_Uow
        lDetailParam.UseMyUow = True
        lDetailParam.EditMod = EditMod.EmPridaneDetail
        lDetailParam.EditObjectType = GetType(tSprava)
        lDetailParam.PanelGrid = Nothing
        lDetailParam.ParentObject = Me.FocusedObject
        Dim lForm As EditSprava = Activator.CreateInstance(GetType(EditSprava), lDetailParam)

        lForm.Show()
    End Sub

    Private Sub BarButtonItemUzivUlohyCasOs_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUzivUlohyCasOs.ItemClick
        Dim lFormulagUlohyCasOs As New GridUzivatelUlohaCasOs(oAplikaciaWin, Guid.Empty)
        lFormulagUlohyCasOs.Show()
    End Sub

    Private Sub BarCheckItemZobrazovatPopis_CheckedChanged(sender As Object, e As ItemClickEventArgs) Handles BarCheckItemZobrazovatPopis.CheckedChanged
        ' Toggles the description preview row; SetRowStyle applies the same checked state again
        ' after layout changes.
        ShowPreview(Me.BarCheckItemZobrazovatPopis.Checked)
    End Sub

    Private Sub CreateReadTimer()
        ' A 2000 ms timer whose tick calls RefreshRead to mark the focused task read.
        ReadTimer = New Timer()
        ReadTimer.Interval = 2000
        AddHandler ReadTimer.Tick, AddressOf OnReadTimerTick
    End Sub
    Private Sub GridControl_DragDrop(sender As Object, e As DragEventArgs)
        ' Finishes a drop classified in uPanelGrid_DragEnter: text is parked in DropData, file and
        ' Outlook drops keep their arguments, and each case opens the add editor. DropData and
        ' AktualnyDrop are cleared as soon as EditacnyFormularSpust returns, so the drop only
        ' reaches the record if PredEditFormShow runs inside that call.
        If AktualnyDrop = DropType.TextDrop Then
            Me.DropData = e.Data.GetData(DataFormats.Text)

            EditacnyFormularSpust(EditMod.EmPridaneDetail, 0)
        ElseIf AktualnyDrop = DropType.OutlookFileDrop Then
            Me.DragEventArgs = e
            EditacnyFormularSpust(EditMod.EmPridaneDetail, 0)
        ElseIf AktualnyDrop = DropType.WindowsFileDrop Then
            Me.DragEventArgs = e
            EditacnyFormularSpust(EditMod.EmPridaneDetail, 0)
        End If
        Me.DropData = Nothing
        AktualnyDrop = DropType.NoDrop
    End Sub

    Private Sub GridView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs)

        ' When no row object is focused (GetRow returns Nothing), the complete button keeps its
        ' current state.
        Dim lData As Object = Me.GridView.GetRow(Me.GridView.FocusedRowHandle)

        Dim lAktualnaUloha As tUloha = lData

        If lAktualnaUloha Is Nothing Then Exit Sub
        ' The complete button is enabled only for an unfinished focused task.
        If lAktualnaUloha.Dokoncene = True Then
            BarButtonItemDokoncitUlohu.Enabled = False
        Else
            BarButtonItemDokoncitUlohu.Enabled = True
        End If

        If Me.Rezim <> ePanelRezim.PrezentacnyRezim Then
            If lAktualnaUloha.Zodpovedny Is Nothing = False Then

                If lAktualnaUloha.Zodpovedny.Oid = Me.oAplikaciaData.AktualnyUzivatel.Oid And lAktualnaUloha.Precitane = False Then
                End If
            End If
        End If

    End Sub

    Private Sub GridView_MouseDown(sender As Object, e As MouseEventArgs)
        Dim lGridView As GridView = CType(sender, GridView)
        Dim lHitInfo As GridHitInfo = lGridView.CalcHitInfo(New System.Drawing.Point(e.X, e.Y))

        ' Only a click inside a cell of the Dokoncene column of an unfinished task starts
        ' completion; clicks on finished tasks, other columns or outside cells do nothing here.
        If lHitInfo.InRowCell AndAlso lHitInfo.Column.FieldName = EcoSun.Data.tUloha.Fields.Dokoncene.PropertyName Then
            Dim lAktualnaHodnota As Boolean = CBool(lGridView.GetRowCellValue(lHitInfo.RowHandle, lHitInfo.Column))

            If lAktualnaHodnota = False Then DokoncitUlohu()

        End If


    End Sub

    ''' <summary>
    ''' Draws the preview row (PreviewFieldName, the task's full description) in the row's preview bounds, grey on
    ''' a light and light grey on a dark background. Rows with no text keep the default drawing.
    ''' </summary>
    Private Sub gridView1_CustomDrawRowPreview(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs)
        Dim lView As GridView = CType(sender, GridView)
        If e.Graphics Is Nothing Then Exit Sub
        Dim lText As String = Convert.ToString(lView.GetRowCellValue(e.RowHandle, lView.PreviewFieldName))
        If String.IsNullOrEmpty(lText) Then Exit Sub
        Using lStetec As New SolidBrush(If(TmavePozadie, Color.LightGray, Color.DimGray))
            e.Graphics.DrawString(lText, If(e.Appearance.Font, Control.DefaultFont), lStetec, e.Bounds)
        End Using
        ' Handled tells the grid not to draw its own preview text over this one.
        e.Handled = True
    End Sub

    Private Sub GridView_CustomDrawFooterCell(ByVal sender As System.Object, ByVal e As FooterCellCustomDrawEventArgs)

    End Sub

    Private Sub GridView1_RowCellStyle(ByVal sender As Object, ByVal e As RowCellStyleEventArgs)
        Dim lView As BandedGridView = CType(sender, BandedGridView)
        Dim lColumn As BandedGridColumn = CType(e.Column, BandedGridColumn)
        ' Tints the focused row by band: cells under Úlohy get a light red, cells under Aktivity a
        ' light green, and other bands keep the computed background. With TmavePozadie both
        ' colours are replaced by darker variants.
        Dim lFarbaUlohy As Color = Color.FromArgb(255, 212, 212)
        Dim lFarbaAktivity As Color = Color.FromArgb(212, 255, 212)

        If TmavePozadie Then
            lFarbaUlohy = Color.FromArgb(138, 92, 92)
            lFarbaAktivity = Color.FromArgb(99, 130, 99)
        End If

        If e.RowHandle = lView.FocusedRowHandle Then
            If lColumn.OwnerBand.Equals(lView.Bands("Úlohy")) Then
                e.Appearance.BackColor = lFarbaUlohy
            ElseIf lColumn.OwnerBand.Equals(lView.Bands("Aktivity")) Then
                e.Appearance.BackColor = lFarbaAktivity
            Else
                e.Appearance.BackColor = e.Appearance.GetBackColor()
            End If
        Else
            If lColumn.OwnerBand.Equals(lView.Bands("Úlohy")) Then
            ElseIf lColumn.OwnerBand.Equals(lView.Bands("Aktivity")) Then
            End If
        End If

    End Sub

    Private Sub OnMailItemSave(Panel As uPanelGridFile, mail As Outlook.MailItem)
        ' Fills the open task editor from an Outlook mail. The subject goes into Zadanie,
        ' organization and branch come from the address's contact record, and then the user may
        ' attach the task to an open case of that organization.
        Dim lEditForm As EditUlohaBase = CType(Panel.ParentForm, EditUlohaBase)
        ' The subject is cut to the stored size of Zadanie reported by GetMaxPropertySize.
        lEditForm.EditUloha.Zadanie = Strings.Left(mail.Subject, oAplikaciaData.GetMaxPropertySize(GetType(tUloha), tUloha.Fields.Zadanie.PropertyName, False))

        Dim lAdresa As String = mail.SenderEmailAddress.ToString
        ' Sent mail is detected by comparing the EntryID of the explorer's current folder with the
        ' session's default Sent Mail folder.
        Dim lAktualnyPriecinok As Outlook.MAPIFolder = mail.Application.ActiveExplorer().CurrentFolder
        Dim lOdoslanePriecinok As Outlook.MAPIFolder = mail.Application.ActiveExplorer().Session.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderSentMail)

        'pri odoslanej pošte sa berie adresa prvého príjemcu
        If lAktualnyPriecinok.EntryID = lOdoslanePriecinok.EntryID Then
            For Each lPrijemca As Outlook.Recipient In mail.Recipients
                lAdresa = lPrijemca.Address
                Exit For
            Next
        End If

        ' The Outlook object references are dropped once they are no longer needed.
        lAktualnyPriecinok = Nothing
        lOdoslanePriecinok = Nothing
        mail = Nothing

        Dim lUow As UnitOfWorkSun = CType(lEditForm.EditUloha.Session, UnitOfWorkSun)
        Dim lCislo As tKomunikacneCislo = Nothing

        If Not String.IsNullOrEmpty(lAdresa) Then
            ' Contacts are matched on trimmed, upper-cased Cislo, so ' Ab ' and 'AB' find the same
            ' record.
            lCislo = CType(lUow.FindObject(GetType(tKomunikacneCislo), CriteriaOperator.Parse("Upper(Trim([Cislo])) = ?", lAdresa.Trim.ToUpper)), tKomunikacneCislo)

            ' With no matching contact, EditCisloPridel is prefilled with the address and the mail
            ' number type and shown modally. It works in its own unit of work with Commit set, so
            ' the lookup is repeated afterwards to find a record the user saved.
            If lCislo Is Nothing Then
                Dim lDetailParam As New EditDetailParametre
                lDetailParam.EditObjectType = GetType(tKomunikacneCislo)
                lDetailParam.Commit = True
                lDetailParam.AplikaciaWin = oAplikaciaWin
                lDetailParam.Uow = New UnitOfWorkEcoSun(oAplikaciaData)

                Dim lForm As New EditCisloPridel(lDetailParam)
                Dim lNoveCislo As tKomunikacneCislo = CType(lForm.EditObject, tKomunikacneCislo)
                lNoveCislo.Cislo = lAdresa
                lNoveCislo.TypCisla = CType(lNoveCislo.Session, UnitOfWorkEcoSun).FindObject(Of tTypCisla)(CriteriaOperator.Parse("TypID=?", eTypCisla.Mail))
                lForm.ShowDialog()
                lForm.Dispose()

                lCislo = CType(lUow.FindObject(GetType(tKomunikacneCislo), CriteriaOperator.Parse("Upper(Trim([Cislo])) = ?", lAdresa.Trim.ToUpper)), tKomunikacneCislo)
            End If

            ' Precedence for the task's place: the person's branch (with that branch's
            ' organization), else the person's organization, else the contact's own branch (with
            ' its organization), else the contact's organization.
            If lCislo IsNot Nothing Then
                If lCislo.Osoba IsNot Nothing Then
                    If lCislo.Osoba.Prevadzka IsNot Nothing Then
                        lEditForm.EditUloha.Organizacia = lCislo.Osoba.Prevadzka.Organizacia
                        lEditForm.EditUloha.Prevadzka = lCislo.Osoba.Prevadzka
                    Else
                        lEditForm.EditUloha.Organizacia = lCislo.Osoba.Organizacia
                    End If
                Else
                    If lCislo.Prevadzka IsNot Nothing Then
                        lEditForm.EditUloha.Prevadzka = lCislo.Prevadzka
                        lEditForm.EditUloha.Organizacia = lCislo.Prevadzka.Organizacia
                    Else
                        lEditForm.EditUloha.Organizacia = lCislo.Organizacia
                    End If
                End If
            End If
        End If

        ' Only open cases (Dokoncene = False) of the resolved organization are offered; without an
        ' organization, or with no open case, Pripad is left unchanged.
        If lEditForm.EditUloha.Organizacia IsNot Nothing Then
            lvybraPripad = Nothing
            Dim lPripady As XPCollectionSun = Nothing
            lPripady = New XPCollectionSun(lUow, GetType(tPripad), CriteriaOperator.Parse("[Organizacia] = ? and [Dokoncene] = ?", lEditForm.EditUloha.Organizacia, False))

            If lPripady.Count > 0 Then
                Dim lPocet As Integer = 0
                Dim lMenu As New DXPopupMenu(Nothing)
                Dim lObrazok As Bitmap = My.Resources.Project_Centre1
                Dim lText As String = String.Empty
                Dim lAktPripad As tPripad

                ' The first item has no click handler.
                Dim lPolozka As New DXMenuItem(My.Resources.Priradiť_mail_k_prípadu, Nothing, My.Resources.None_clip, Nothing, Nothing, Nothing)
                lMenu.Items.Add(lPolozka)

                For Each lPripad As Object In lPripady
                    lPocet += 1
                    lAktPripad = CType(lPripad, tPripad)

                    ' Icon by case type; a type not listed keeps the previous item's icon,
                    ' starting from Project_Centre1.
                    Select Case lAktPripad.Typ
                        Case eTypPripadu.Obchod
                            lObrazok = My.Resources.BO_Lead
                        Case eTypPripadu.Servis
                            lObrazok = My.Resources.BO_servis
                        Case eTypPripadu.Projekt
                            lObrazok = My.Resources.Project_Centre1
                        Case eTypPripadu.Schvaľovanie
                            lObrazok = My.Resources.document_check
                        Case eTypPripadu.Zákazka
                            lObrazok = My.Resources.zakazka
                    End Select

                    lText = String.Format(My.Resources.Pro_uPanelGridUloha_0D1T2C3, Retazce.SkratText(lPripad.Popis, 100), lPripad.Datum.ToShortDateString, lPripad.Termin.ToShortDateString, lPripad.Cislo)

                    lPolozka = New DXMenuItem(lText, New EventHandler(AddressOf RozhodnutieZDargEmailuItemClick), lObrazok, Nothing, Nothing, Nothing)
                    If lPocet = 1 Then lPolozka.BeginGroup = True
                    lPolozka.Tag = lPripad
                    lMenu.Items.Add(lPolozka)

                    ' At most 21 cases are listed, in collection order; with 30 open cases the
                    ' last 9 are not offered.
                    If lPocet = 21 Then Exit For
                Next

                ' Tag -1 asks for a new case and Tag Nothing for no case;
                ' RozhodnutieZDargEmailuItemClick copies the clicked item's Tag into lvybraPripad.
                lPolozka = New DXMenuItem(My.Resources.Nový_prípadu, New EventHandler(AddressOf RozhodnutieZDargEmailuItemClick), My.Resources.None_clip, Nothing, Nothing, Nothing)
                lPolozka.Tag = -1
                lPolozka.BeginGroup = True
                lMenu.Items.Add(lPolozka)

                lPolozka = New DXMenuItem(My.Resources.Bez_prípadu, New EventHandler(AddressOf RozhodnutieZDargEmailuItemClick), My.Resources.None_clip, Nothing, Nothing, Nothing)
                lPolozka.Tag = Nothing
                lPolozka.BeginGroup = True
                lMenu.Items.Add(lPolozka)

                Dim lPoloha As Point = Control.MousePosition
                lPoloha.Y -= 10

                ' A 10×10 form near the cursor hosts the popup. ShowDialog blocks here until a
                ' menu click closes it, and only then is the user's choice in lvybraPripad.
                okno = New Form
                okno.SetDesktopLocation(lPoloha.X + 20, lPoloha.Y + 20)
                okno.StartPosition = FormStartPosition.Manual
                okno.Size = New System.Drawing.Size(10, 10)

                MenuManagerHelper.ShowMenu(lMenu, DevExpress.LookAndFeel.UserLookAndFeel.Default, BarManagerGrid, okno, lPoloha)
                okno.ShowDialog()

                Dim lNovyPripad As tPripad = Nothing
                ' -1 creates a tPripad in the task's unit of work, copying organization, branch
                ' and responsible person from the task. A tPripad tag is used as it is, and
                ' Nothing clears Pripad.
                If lvybraPripad IsNot Nothing Then
                    If TypeOf lvybraPripad Is Integer Then
                        If lvybraPripad = -1 Then
                            lNovyPripad = New tPripad(lEditForm.EditUloha.Uow)
                            lNovyPripad.Organizacia = lEditForm.EditUloha.Organizacia
                            lNovyPripad.Prevadzka = lEditForm.EditUloha.Prevadzka
                            lNovyPripad.Zodpovedny = lEditForm.EditUloha.Zodpovedny
                        End If
                    ElseIf TypeOf lvybraPripad Is tPripad Then
                        lNovyPripad = CType(lvybraPripad, tPripad)
                    End If
                End If

                lEditForm.EditUloha.Pripad = lNovyPripad
            End If
        End If
    End Sub

    Protected Overridable Sub NastavEDP(ByVal EDP As EditDetailParametre)
        ' Default form choice for tUloha edits, also kept in EditForm; being Overridable, a
        ' derived panel can replace it.
        If EDP.EditObjectType Is GetType(tUloha) Then
            EDP.TypEditForm = tUloha.EditForm
            Me.EditForm = tUloha.EditForm
        End If

    End Sub

    Private Sub uPanelGridUloha_PredEditFormCreate(EDP As EditDetailParametre) Handles Me.PredEditFormCreate
        OtvorEditOknoPodlaTypuUlohy(EDP)
    End Sub

    ''' <summary>
    ''' Chooses the edit form for a record; both PredEditFormCreate and PredEditFormCreateZLinku
    ''' come here.
    ''' </summary>
    Private Sub OtvorEditOknoPodlaTypuUlohy(EDP As EditDetailParametre)
        ' The runtime type of the edited object replaces the declared type, so a derived record is
        ' handled as its own class; with no object, the declared type stays.
        EDP.EditObjectType = If(EDP.EditObject?.GetType(), EDP.EditObjectType)

        ' On a tUloha panel only edit mode is routed here. Cmms tasks open EditPlanovanieUdrzby
        ' when TypUdrzby is Plánovaná and EditPoziadavka otherwise, while other tasks get
        ' tUloha.EditForm. Adding keeps whatever form was already set.
        If ObjectType Is GetType(tUloha) AndAlso TypeOf (EDP.EditObject) Is tUloha Then

            If EDP.EditMod = EditMod.EmEditovanieDetail Then
                If DirectCast(EDP.EditObject, tUloha).Cmms Then
                    If DirectCast(EDP.EditObject, tUloha).TypUdrzby = eTypUdrzby.Plánovaná Then
                        EDP.TypEditForm = GetType(EditPlanovanieUdrzby)
                        Me.EditForm = GetType(EditPlanovanieUdrzby)
                    Else
                        EDP.TypEditForm = GetType(EditPoziadavka)
                        Me.EditForm = GetType(EditPoziadavka)
                    End If
                Else
                    EDP.TypEditForm = tUloha.EditForm
                    Me.EditForm = tUloha.EditForm
                End If
            End If
        Else
            ' Other panels go through NastavEDP, and tPripad objects get a form chosen by case
            ' type when the global NovyVzhladPripadyFormulare setting is on.
            Me.NastavEDP(EDP)

            If TypeOf EDP?.EditObject Is tPripad Then
                If CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.NovyVzhladPripadyFormulare Then
                    EDP.TypEditForm = SpolFunES.DajPripadEditFormType(CType(EDP.EditObject, tPripad).Typ)
                End If

            End If

        End If
    End Sub

    Private Sub Page_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

        ' Clears references held by the panel and detaches the handlers added in the constructor
        ' and the read timer's tick handler.
        If Me.IsDisposed Then Exit Sub

        'REM "Clear references to user controls that may contain references to panel objects."
        lvybraPripad = Nothing
        okno = Nothing
        BarUlohy = Nothing

        If Not GridView Is Nothing Then
            RemoveHandler GridView.MouseUp, AddressOf GridView_MouseDown
            RemoveHandler GridView.FocusedRowChanged, AddressOf GridView_FocusedRowChanged
            RemoveHandler GridView.RowCellStyle, AddressOf GridView1_RowCellStyle
            RemoveHandler GridControl.DragEnter, AddressOf uPanelGrid_DragEnter
            RemoveHandler GridControl.DragDrop, AddressOf GridControl_DragDrop
            RemoveHandler GridView.CustomDrawFooterCell, AddressOf GridView_CustomDrawFooterCell
            RemoveHandler GridView.CustomDrawRowPreview, AddressOf gridView1_CustomDrawRowPreview
        End If

        If Not bandedView Is Nothing Then
            RemoveHandler bandedView.CustomDrawBandHeader, AddressOf GridViewCustomDrawBandHeader
        End If

        RemoveHandler PredEditFormShow, AddressOf uPanelGridUloha_PredEditFormShow

        If Not IsNothing(ReadTimer) Then RemoveHandler ReadTimer.Tick, AddressOf OnReadTimerTick
        bandedView = Nothing
        ReadTimer = Nothing

    End Sub

    Private Function PodmPrecitaneZodpovedny(lAktualnaUloha As tUloha) As Boolean
        ' True when the current user is the task's responsible person and the task is not
        ' finished; a task without a responsible person never qualifies.
        Return ((lAktualnaUloha.Zodpovedny Is Nothing = False) AndAlso (lAktualnaUloha.Zodpovedny.Oid = Me.oAplikaciaData.AktualnyUzivatel.Oid)) And lAktualnaUloha.Dokoncene = False
    End Function
    Private Function PodmPrecitaneZadal(lAktualnaUloha As tUloha) As Boolean
        ' True when the current user assigned the task and the task is finished; together with
        ' PodmPrecitaneZodpovedny this decides who may change Precitane.
        Return ((lAktualnaUloha.Zadal Is Nothing = False) AndAlso (lAktualnaUloha.Zadal.Oid = Me.oAplikaciaData.AktualnyUzivatel.Oid)) And lAktualnaUloha.Dokoncene = True
    End Function

    Private Sub PomObj_PoNacitaj(ByVal NastavObjekt As Nastavenia) Handles PomObj.PoNacitaj
        ' Restores the two check items from the saved panel settings; PomObj_PredUloz writes the
        ' same two values back, so any new persisted option needs both handlers.
        Me.BarCheckItemZobrazovatPopis.Checked = CType(NastavObjekt, OdkladaciObjektPanelProjekt).ShowPreviewKomentar
        Me.BarCheckItemSkryteUlohy.Checked = CType(NastavObjekt, OdkladaciObjektPanelProjekt).ShowSkryta
    End Sub

    Private Sub PomObj_PredUloz(ByVal NastavObjekt As Nastavenia) Handles PomObj.PredUloz
        CType(NastavObjekt, OdkladaciObjektPanelProjekt).ShowPreviewKomentar = Me.BarCheckItemZobrazovatPopis.Checked
        CType(NastavObjekt, OdkladaciObjektPanelProjekt).ShowSkryta = Me.BarCheckItemSkryteUlohy.Checked
    End Sub


    Private ReadTimer As Timer
    ''' <summary>
    ''' Marks the focused task read when the current user is its responsible person. The task is
    ''' reloaded first so the test sees the stored value, then the change is committed, the row
    ''' redrawn and the main form's display refreshed.
    ''' </summary>
    Private Sub RefreshRead()

        Dim lData As Object = Me.GridView.GetRow(Me.GridView.FocusedRowHandle)

        If lData Is Nothing Then Exit Sub

        ' Cast it to the specific business object.
        Dim lAktualnaUloha As tUloha = lData
        lAktualnaUloha.DeepReload(False)
        If lAktualnaUloha.Zodpovedny.Oid = Me.oAplikaciaData.AktualnyUzivatel.Oid AndAlso lAktualnaUloha.Precitane = False Then
            lAktualnaUloha.Precitane = True
            Me.Uow.CommitChanges()
            GridView.RefreshRow(Me.GridView.FocusedRowHandle)
            Dim lMDIForm As frmMDIEcoSunMain = DirectCast(AplikaciaWin.MainForm, frmMDIEcoSunMain)
            If Not lMDIForm.lTBGWUlohySpravy1 Is Nothing Then
                lMDIForm.lTBGWUlohySpravy1.Timer_Tick()
            End If
        End If
    End Sub

    Private Sub OnReadTimerTick(sender As Object, e As EventArgs)
        ' The timer is stopped first, so each start leads to a single RefreshRead.
        ReadTimer.[Stop]()

        Me.RefreshRead()
    End Sub

    ''' <summary>
    ''' The choice from the case menu in OnMailItemSave: a tPripad, the Integer -1 for a new case,
    ''' or Nothing.
    ''' </summary>
    Private lvybraPripad As Object = Nothing
    ''' <summary>
    ''' Host form of that menu while it is open; closed by RozhodnutieZDargEmailuItemClick.
    ''' </summary>
    Private okno As Form = Nothing

    Private Sub RozhodnutieZDargEmailuItemClick(sender As Object, e As EventArgs)
        ' Tag is read late-bound from the clicked menu item. Closing okno ends the ShowDialog call
        ' in OnMailItemSave.
        lvybraPripad = sender.tag
        okno.Close()
        okno = Nothing
    End Sub
    ''' <summary>
    ''' Zobraz aj popis
    ''' </summary>
    ''' <param name="lSet"></param>
    Private Sub ShowPreview(lSet As Boolean)
        ' The preview row shows CelyPopis. Its line count is computed automatically only while the
        ' preview is on, and row text wraps only while lSet turns the row text options on.
        GridView.PreviewFieldName = "CelyPopis"
        GridView.OptionsView.ShowPreview = lSet
        GridView.OptionsView.ShowPreviewRowLines = DevExpress.Utils.DefaultBoolean.True
        GridView.OptionsView.AutoCalcPreviewLineCount = lSet

        GridView.Appearance.Row.Options.UseTextOptions = lSet
        GridView.Appearance.Row.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
    End Sub

    Private Sub uPanelGrid_DragEnter(sender As Object, e As DragEventArgs)
        ' Classifies the drag for GridControl_DragDrop. Windows files are tested first, then
        ' FileGroupDescriptor (the format Outlook uses for dragged items), then plain text, so a
        ' drag carrying both files and text counts as a file drop; anything else is refused.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then ' file(-s) from windows explore
            e.Effect = DragDropEffects.Copy
            AktualnyDrop = DropType.WindowsFileDrop
        ElseIf e.Data.GetDataPresent("FileGroupDescriptor") Then 'outlook(s) mails (items) 
            e.Effect = DragDropEffects.Copy
            AktualnyDrop = DropType.OutlookFileDrop
        ElseIf e.Data.GetDataPresent(DataFormats.Text) Then ' text
            e.Effect = DragDropEffects.Copy
            AktualnyDrop = DropType.TextDrop
        Else
            e.Effect = DragDropEffects.None
            AktualnyDrop = DropType.NoDrop
        End If
    End Sub

    Private Sub uPanelGridUloha_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode = False Then
            Dim lAplikaciaData As Fw.Data.AplikaciaData = CType(ParentForm, bXtraForm).AplikaciaWin.AplikaciaData

            ' The approval bar is added only when the global approval module setting is on, the
            ' user's PovolitHromadneSchvalovanie access is Povolit, and the SG flag is set.
            If CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.CrmModulySchvalovanie Then
                If lAplikaciaData.AktualnyUzivatel.Pristup("PovolitHromadneSchvalovanie") = ePristup.Povolit Then
                    If CType(lAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.SG Then
                        Me.PridajPolozkyNaHlavnyBar(Me.BarSchvalovanie, 13)
                    End If
                End If
            End If

            ' The report is removed before the conditional Add, so a repeated Load does not
            ' register it twice and a cleared flag leaves it out.
            Me.PrintReports.Remove("Nortaria-servisný_záznam")
            If CType(lAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Nortaria Then
                Me.PrintReports.Add("Nortaria-servisný_záznam", New Fw.Win.ObjektTlace("rpt_NortariaSZ", True, True))
            End If
        End If
    End Sub

    Private Sub uPanelGridUloha_PredEditForm(EditMod As EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm

    End Sub

    Private Sub ZobrazSkryte(Ako As Boolean)
        ' Builds CriteriaSkryta: when hidden records are shown only Uloha = True is required,
        ' otherwise Skryta = False as well. For uPanelGridUlohaDennik the criteria stay as they
        ' are. The panel and toolbar criteria are then rebuilt.
        If TypeOf Me Is uPanelGridUlohaDennik Then
        Else
            If Ako Then
                CriteriaSkryta = CriteriaOperator.Parse("Uloha = ?", True)
            Else
                CriteriaSkryta = CriteriaOperator.Parse("Skryta = ? and Uloha = ?", False, True)
            End If
        End If

        NastavCriteriaPanelu()
        NastavCriteriaToolbarVyber()

        If Not TypeOf Me Is uPanelGridUlohaDennik Then
            ' In presentation or design mode with the Welnedor flag, the criteria are replaced by
            ' a Skryta-only filter (or none when hidden records are shown) and assigned straight
            ' to the data source's filter.
            If Me.Rezim = ePanelRezim.PrezentacnyRezim Or Me.Rezim = ePanelRezim.DizajnovyRezim Then
                If oAplikaciaData.SpolocneAppData.Welnedor Then
                    If Ako Then
                        CriteriaSkryta = Nothing
                    Else
                        CriteriaSkryta = CriteriaOperator.Parse("Skryta = ?", False)
                    End If
                    CObj(Me.DataSource).filter = CriteriaSkryta
                End If
            End If
        End If
    End Sub

    Public Overrides Sub ConnectPanelDataSource(PanelGrid As uPanelGrid)
        ' Reapplies the hidden-record filter every time a data source is connected, so a new
        ' source follows the check item.
        MyBase.ConnectPanelDataSource(PanelGrid)
        ZobrazSkryte(Me.BarCheckItemSkryteUlohy.Checked)
    End Sub

    Public Overridable Sub GridViewCustomDrawBandHeader(sender As Object, e As BandHeaderCustomDrawEventArgs)
        ' Makes the Úlohy and Aktivity band headers bold and centred; other bands keep the default
        ' look.
        Dim lView As BandedGridView = CType(sender, BandedGridView)
        Dim lBand As GridBand = e.Band

        If lBand IsNot Nothing Then
            If lBand.Equals(lView.Bands("Úlohy")) Then
                e.Appearance.FontStyleDelta = FontStyle.Bold
                e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            ElseIf lBand.Equals(lView.Bands("Aktivity")) Then
                e.Appearance.FontStyleDelta = FontStyle.Bold
                e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            End If
        End If
    End Sub

    Public Overrides Sub HromadnaZmena()
        ' Opens the bulk change dialog modally and disposes it after it closes.
        Dim lForm As New HromadnaZmenaUloha(Me)
        lForm.ShowDialog()
        lForm.Dispose()
    End Sub

    Public Overrides Sub NastavViditelnostZalozky(koho As String)
        ' The visibility key is always CrmModulyUlohy, and it is applied only when the main form's
        ' MenuText, lower-cased, equals crm.
        If Not IsNothing(AplikaciaWin.MainForm.MenuText) AndAlso String.Equals(AplikaciaWin.MainForm.MenuText.ToLower, "crm") Then
            MyBase.NastavViditelnostZalozky("CrmModulyUlohy")
        End If
    End Sub

    Private PrvyPoInit As Boolean = True
    Public Overrides Sub PoInit()
        MyBase.PoInit()
        ' The block below runs on the first call only, while the sorting and layout-handler steps
        ' after it run on every call.
        If PrvyPoInit Then
            PridajStlpecObrazokAktivity(tUloha.Fields.PlanAktivita.PropertyName, Me)
            PridajStlpecObrazokAktivity(tUloha.Fields.Aktivita.PropertyName, Me)
            ' New items are inserted before the fourth existing popup link (index 3), so the menu
            ' must already hold at least four links. The inserts keep their order (complete,
            ' activity, message, read), with a separator before complete.
            Dim lPomitem As BarItemLink = BPopupMenuGrid.ItemLinks(3)
            Dim lItem As BarItemLink = BPopupMenuGrid.InsertItem(lPomitem, BarButtonItemDokoncitUlohu)
            lItem.BeginGroup = True
            BPopupMenuGrid.InsertItem(lPomitem, BarButtonItemAktivita)
            BPopupMenuGrid.InsertItem(lPomitem, BarButtonItemSprava)
            BPopupMenuGrid.InsertItem(lPomitem, BarButtonItemReadDocument)
            Call NastavTreeBarItems(My.Resources.Strom_úlohy, 4)

            PrvyPoInit = False


            If Me.Rezim <> ePanelRezim.PrezentacnyRezim Then
                BarButtonItemHromadnaZmena.Visibility = BarItemVisibility.Always
            End If
            ' The hidden-records check item appears only with the Welnedor flag, which also
            ' disables the message button and applies the filter at once.
            BarCheckItemSkryteUlohy.Visibility = BarItemVisibility.Never
            If CType(oAplikaciaData, EcoSun.Data.AplikaciaDataEcosun).SpolocneAppData.Welnedor Then
                BarButtonItemSprava.Enabled = False

                BarCheckItemSkryteUlohy.Visibility = BarItemVisibility.Always
                ZobrazSkryte(Me.BarCheckItemSkryteUlohy.Checked)
            End If
        End If

        If Me.Rezim = ePanelRezim.ServisnyRezim OrElse Me.Rezim = ePanelRezim.DizajnovyRezim Then
            ' Service and design modes sort by the Poradie field through uPanelSortGrid.
            uPanelSortGrid.ZapniVlastneUtriedenie(GridView, True, "Poradie")
        End If

        ' Each layout change rebuilds row styles through SetRowStyle.
        If Not SpravcaRozlozeni Is Nothing Then AddHandler SpravcaRozlozeni.ZmenilRozlozenieEvent, AddressOf SetRowStyle
    End Sub
    Public Overrides Sub posliEmailom()
        frmMDIEcoSunMain.posliEmailomObject(oAplikaciaWin, GridView)
    End Sub
    Public Overrides Sub SetRowStyle()
        ' Rebuilt after every layout change: band images, preview state, two row format conditions
        ' and hidden group footers.
        MyBase.SetRowStyle()

        If Not CType(GridView, BandedGridView).Bands("Úlohy") Is Nothing Then
            CType(GridView, BandedGridView).Bands("Úlohy").ImageIndex = 0
        End If

        If Not CType(GridView, BandedGridView).Bands("Aktivity") Is Nothing Then
            CType(GridView, BandedGridView).Bands("Aktivity").ImageIndex = 1
        End If

        ShowPreview(Me.BarCheckItemZobrazovatPopis.Checked)

        'REM "Vytvorenie formatovacieho pravidla"
        Dim lFormat As New bStyleFormatConditionStatic
        ' Rows matching the Neprecitane criteria from VratCriteriaPrecitane are drawn bold across
        ' the whole row; HighPriority lets this font win over other appearances.
        lFormat.Appearance.Options.HighPriority = True
        lFormat.Expression = EcoSunGlobal.VratCriteriaPrecitane(EcoSunGlobal.EnumTypZobrazNeprecitane.Neprecitane, oAplikaciaData, Date.MinValue).ToString
        lFormat.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        lFormat.Appearance.FontStyleDelta = FontStyle.Bold
        lFormat.Appearance.Options.UseFont = True
        lFormat.ApplyToRow = True

        Me.AddFormatCondition(lFormat)

        'REM "Vytvorenie formatovacieho pravidla"
        lFormat = New bStyleFormatConditionStatic
        ' Rows matching the PrecitaneZadanim criteria get bold italic instead.
        lFormat.Appearance.Options.HighPriority = True
        lFormat.Expression = EcoSunGlobal.VratCriteriaPrecitane(EcoSunGlobal.EnumTypZobrazNeprecitane.PrecitaneZadanim, oAplikaciaData, Date.MinValue).ToString
        lFormat.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        lFormat.Appearance.FontStyleDelta = FontStyle.Bold Or FontStyle.Italic
        lFormat.Appearance.Options.UseFont = True
        lFormat.ApplyToRow = True

        Me.AddFormatCondition(lFormat)

        GridView.OptionsView.GroupFooterShowMode = GroupFooterShowMode.Hidden

    End Sub

    ''' <summary>
    ''' One-shot request from the activity button, consumed in uPanelGridUloha_PredEditFormShow.
    ''' </summary>
    Private LenAktivita As Boolean = False

#Region "Presunut do archivu zaznamy"

    Private Sub BarButtonItemPresunArchiv_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPresunArchiv.ItemClick
        ' Users whose OprPripArchiv access is ZakazatED are stopped before anything is picked.
        If Me.Uow.AplikaciaData.AktualnyUzivatel.Pristup("OprPripArchiv") = ePristup.ZakazatED Then
            Info.Zakaz(My.Resources.Pro_uPanelGridProjekt_NemateOpravneniePresunZaznamovDoZArchivu)
            Exit Sub
        End If

        ' Archivovane is flipped on the picked records, so records already archived are brought
        ' back.
        Dim ZoznamZaznamov As List(Of Tuple(Of Guid, String, Integer)) = VratZaznamyGridu(My.Resources.Pro_uPanelGridProjekt_ZaznamyPrePresunDoZArchivu, False)

        If ZoznamZaznamov.Count = 0 Then Exit Sub

        AplikaciaWin.SplashInit(ZoznamZaznamov.Count, My.Resources.Pro_uPanelGridProjekt_ZaznamyPresunDoZArchivu, String.Empty, String.Empty, True, False)

        Dim pocetPresunutych As Integer = 0

        ' A separate unit of work loads each record by Oid, so the panel's own pending changes are
        ' not committed along with it.
        Using Uow As New UnitOfWorkEcoSun(oAplikaciaData)
            Dim pripad As tUloha
            For Each Zaznam As Tuple(Of Guid, String, Integer) In ZoznamZaznamov
                pocetPresunutych += 1

                AplikaciaWin.SplashUpdate(Zaznam.Item2, String.Empty, pocetPresunutych, False)

                pripad = Uow.FindObjectByOid(Of tUloha)(Zaznam.Item1, False)
                ' Records that are no longer found are skipped but still counted for progress.
                If Not pripad Is Nothing Then
                    pripad.Archivovane = Not pripad.Archivovane
                End If

                ' Changes are committed in batches of 250 and once more at the end: 600 records
                ' give commits after 250 and 500, then for the last 100.
                If pocetPresunutych Mod 250 = 0 Then
                    AplikaciaWin.SplashUpdate(My.Resources.Pro_uPanelGridProjekt_UlozenieDat, String.Empty, pocetPresunutych, False)
                    Uow.CommitChanges()
                End If

            Next
            AplikaciaWin.SplashUpdate(My.Resources.Pro_uPanelGridProjekt_UlozenieDat, String.Empty, pocetPresunutych, False)
            Uow.CommitChanges()
        End Using

        AplikaciaWin.SplashClose(False)

        RefreshGrid()
    End Sub


    Private Function VratZaznamyGridu(pNadpis As String, pAjSuvisiace As Boolean) As List(Of Tuple(Of Guid, String, Integer))
        ' Asks how to pick records and returns (Oid, Zadanie, 0) tuples; cancelling returns an
        ' empty list without a warning.
        Dim zoznamZaznamov As New List(Of Tuple(Of Guid, String, Integer))

        Dim FV As New FormVyberZGridu(oAplikaciaWin, Me.GridView.GridControl.FindForm, pNadpis, "OK",
                                      defaultVolba:=eTypVyberu.AktualnyZaznam
                                      )

        FV.BLookUpEditTypVyberu.PridajItem(eTypVyberu.Znacka)
        FV.BLookUpEditTypVyberu.PridajItem(eTypVyberu.Filter)

        FV.BLookUpEditTypVyberu.PremenujItem(
            {
                eTypVyberu.AktualnyZaznam,
                eTypVyberu.Filter,
                eTypVyberu.ZnackaX,
                eTypVyberu.Znacka
            },
            {
                My.Resources.Pro_uPanelGridProjekt_AktualnyZaznamVybrane,
                My.Resources.Pro_uPanelGridProjekt_VsetkyZaznamyVZozname,
                My.Resources.Pro_uPanelGridProjekt_ZaznamyOznaceneX,
                My.Resources.Pro_uPanelGridProjekt_ZaznamyOznaceneV
            }
            )

        FV.BLookUpEditTypVyberu.EditValue = eTypVyberu.AktualnyZaznam
        If FV.ShowDialog = Windows.Forms.DialogResult.Cancel Then Return zoznamZaznamov

        Dim zoznamPripadov As New List(Of tUloha)()

        ' ZnackaX and Znacka query the database through the panel's Uow (OznacX = 'X', or OznacVx
        ' containing the user's Id), so they are not limited to rows loaded in the grid. Filter
        ' takes every data row in grid order, and any other choice takes the selected rows.
        Select Case CType(FV.BLookUpEditTypVyberu.EditValue, eTypVyberu)
            Case eTypVyberu.ZnackaX
                Dim Zoznam As New XPCollectionSun(Of tUloha)(Uow, CriteriaOperator.Parse($"{NameOf(tUloha.OznacX)} = ?", "X"))
                zoznamPripadov.AddRange(Zoznam)
            Case eTypVyberu.Znacka
                Dim Zoznam As New XPCollectionSun(Of tUloha)(Uow, CriteriaOperator.Parse($"{NameOf(tUloha.OznacVx)} Like ?", $"%{oAplikaciaData.AktualnyUzivatel.Id}%"))

                zoznamPripadov.AddRange(Zoznam)
            Case eTypVyberu.Filter
                Dim zoznamRadkov = GridView.DataRowCount - 1
                For i = 0 To zoznamRadkov
                    zoznamPripadov.Add(GridView.GetRow(i))
                Next
            Case Else
                Dim Rows() As Integer = Me.GridView.GetSelectedRows
                For Each Row As Integer In Rows
                    zoznamPripadov.Add(Me.GridView.GetRow(Row))
                Next
        End Select

        ' When the choice yields nothing, the focused row is used, but only when its handle is
        ' above 0.
        If zoznamPripadov.Count = 0 Then
            If GridView.FocusedRowHandle > 0 Then zoznamPripadov.Add(GridView.GetRow(GridView.FocusedRowHandle))
        End If

        zoznamZaznamov = New List(Of Tuple(Of Guid, String, Integer))
        For Each pripad In zoznamPripadov
            zoznamZaznamov.Add(New Tuple(Of Guid, String, Integer)(pripad.Oid, pripad.Zadanie, 0))
        Next

        If zoznamZaznamov.Count = 0 Then
            Info.Vystraha(My.Resources.Pro_uPanelGridProjekt_NieJeVybranyZiadnyZaznam)
        End If

        Return zoznamZaznamov
    End Function

#End Region


    Private Sub btnAplikovatSablonuPoDokonceni_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnAplikovatSablonuPoDokonceni.ItemClick
        If Me.FocusedObject Is Nothing Then Exit Sub
        Dim mojaUloha As tUloha = DirectCast(Me.FocusedObject, tUloha)

        ' maSablonu is Nothing when a finished Uloha has no Pripad, the SablonaKod test when it
        ' has one, and False for anything else.
        Dim maSablonu As Boolean? = If(mojaUloha.Uloha And mojaUloha.Dokoncene,
                                       mojaUloha.Pripad?.SablonaKod.IsNotEmpty,
                                       False)
        ' Taken together, the template runs only for a finished Uloha whose Pripad has a
        ' SablonaKod and whose SablonaPoradie is non-zero.
        If (maSablonu.HasValue = False OrElse maSablonu.Value = True) AndAlso (mojaUloha.SablonaPoradie <> 0 AndAlso maSablonu.HasValue = True) Then

            With mojaUloha
                Dim pNacitatSablony As Boolean = (Rezim <> ePanelRezim.PrezentacnyRezim)

                ' OtvorenaAkoNedokoncena is True only while VytvorPodlaSablonyPoDokonceni runs;
                ' templates are loaded unless the panel is in presentation mode.
                .OtvorenaAkoNedokoncena = True
                SpolFunES.VytvorPodlaSablonyPoDokonceni(mojaUloha, pNacitatSablony)
                .OtvorenaAkoNedokoncena = False
            End With

        End If

    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem3.ItemClick

        ' Converts the picked tUloha records into tPorucha in place by changing their ObjectType
        ' in SQL, guarded by each record's optimistic lock version.
        Dim lOznacene As XPCollectionSun = DajOznacene(My.Resources.Pro_uPanelGridUloha_ZaraditDoVTZPoruch, My.Resources.Pro_uPanelGridOrganizacia_Vybrat, Nothing, False, False, False, False, eTypVyberu.AktualnyZaznam)
        If lOznacene Is Nothing Then Exit Sub

        ' Pending saves or deletes in the panel's Uow block the conversion, because the records
        ' are rewritten by SQL outside it.
        If Uow.GetObjectsToSave.Count > 0 OrElse Uow.GetObjectsToDelete.Count > 0 Then
            Info.Zakaz(My.Resources.Pro_uPanelGridUloha_PredZaradenimUlohDoPoruchNajprvUlozteAleboZrusteRozpracovane)
            Exit Sub
        End If

        Dim oldVersionDic As New Dictionary(Of Guid, Integer)

        For Each lUloha As tUloha In lOznacene
            'ak toto nie je typ úloha tak nezanáša
            If lUloha.GetType IsNot GetType(tUloha) Then
                Continue For
            End If
            If oldVersionDic.ContainsKey(lUloha.Oid) Then
                Continue For
            End If
            Dim lOptimisticLockMember As XPMemberInfo = lUloha.ClassInfo.OptimisticLockField
            If lOptimisticLockMember Is Nothing Then
                Info.Zakaz(My.Resources.Pro_uPanelGridUloha_TriedaTUlohaNemaZapnuteOptimistickeZamykanieKonverziuNieJeMozne)
                Exit Sub
            End If
            Dim lVersionNum As Integer = Convert.ToInt32(lOptimisticLockMember.GetValue(lUloha))
            oldVersionDic.Add(lUloha.Oid, lVersionNum)
        Next

        If oldVersionDic.Count = 0 Then
            Info.Oznam(My.Resources.Pro_uPanelGridUloha_ZiadneUlohyNeboliZaradeneDoPoruch)
            Exit Sub
        End If

        Dim pocetZapisanych As Integer = 0

        Try
            Using Uow As New UnitOfWorkEcoSun(oAplikaciaData)
                Dim lDictionary As DevExpress.Xpo.Metadata.XPDictionary = CType(oAplikaciaData, AplikaciaDataEcosun).DictionarySun
                Dim newTable As XPClassInfo = lDictionary.GetClassInfo(GetType(tUloha))
                ' XPObjectType Oids of tUloha and tPorucha; the update swaps the first for the
                ' second in the tUloha table.
                Dim lValueTypeNew As Integer = Uow.GetObjectType(newTable).Oid

                Dim Value2Type As Integer = Uow.GetObjectType(lDictionary.GetClassInfo(GetType(tPorucha))).Oid

                Dim tableNameOld As String = lDictionary.GetClassInfo(GetType(tUloha)).TableName
                'Start a local transaction.
                Uow.BeginTransaction()
                Try
                    For Each typPoruchy In oldVersionDic
                        Dim Uloha As Guid = typPoruchy.Key
                        Dim vtz As Integer = typPoruchy.Value
                        Dim lSelectPorucha As String
                        Dim lInsertPorucha As String
                        Dim lUpdatePomUloha As String

                        ' PostgreSQL gets quoted identifiers and the other listed engines bare
                        ' names; any other engine throws, which rolls back the transaction and is
                        ' logged below.
                        Select Case Uow.AplikaciaData.SQLEngine()
                            Case eSQLEngineType.PostgreSql
                                lSelectPorucha = $"SELECT COUNT(*) FROM ""tPorucha"" WHERE ""Oid"" = '{Uloha}'"
                                lInsertPorucha = $"INSERT INTO ""tPorucha"" (""Oid"") VALUES ('{Uloha}')"
                                lUpdatePomUloha = $"UPDATE ""{tableNameOld}"" SET ""ObjectType"" = {Value2Type}, ""Vtz"" = 1, ""OptimisticLockField"" = ""OptimisticLockField"" + 1 WHERE ""Oid"" = '{Uloha}' AND ""ObjectType"" = {lValueTypeNew} AND ""OptimisticLockField"" = {vtz}"
                            Case eSQLEngineType.SqlServer, eSQLEngineType.InternalMemory, eSQLEngineType.Password, eSQLEngineType.Sql
                                lSelectPorucha = $"SELECT COUNT(*) FROM tPorucha WHERE Oid = '{Uloha}'"
                                lInsertPorucha = $"INSERT INTO tPorucha (Oid) VALUES ('{Uloha}')"
                                lUpdatePomUloha = $"UPDATE {tableNameOld} SET ObjectType = {Value2Type}, Vtz = 1, OptimisticLockField = OptimisticLockField + 1 WHERE Oid = '{Uloha}' AND ObjectType = {lValueTypeNew} AND OptimisticLockField = {vtz}"
                            Case Else
                                Throw New NotImplementedException(String.Format(My.Resources.Pro_uPanelGridUloha_ChybaObjectTypeSQLUpdateTabulky1PreSQL0, Uow.AplikaciaData.SQLEngine(), tableNameOld))
                        End Select
                        Dim result As Integer = Convert.ToInt32(Uow.ExecuteScalar(lSelectPorucha))
                        ' The tPorucha row is inserted only when it is missing.
                        If result = 0 Then Uow.ExecuteNonQuery(lInsertPorucha)
                        ' The update matches Oid, the old type and the version read earlier, and
                        ' bumps the version. If the stored version changed in the meantime (7
                        ' read, 8 stored), no row matches and the whole batch is rolled back.
                        Dim result2 As Integer = Uow.ExecuteNonQuery(lUpdatePomUloha)
                        If result2 <> 1 Then
                            Throw New DBConcurrencyException(String.Format(My.Resources.Pro_uPanelGridUloha_Uloha0BolaMedzitymZmenenaPrevedenaNaInyTypAlebo, Uloha))
                        End If
                        pocetZapisanych += 1
                    Next
                    Uow.CommitTransaction()
                Catch
                    ' Rolls back and rethrows, so the outer handlers report the failure.
                    If Uow.InTransaction Then
                        Uow.RollbackTransaction()
                    End If
                    Throw
                End Try
            End Using

        Catch ex As DBConcurrencyException
            ' A concurrency conflict refreshes the grid and reports; other errors are logged as
            ' well. In both cases no count is shown.
            ObnovGridPoKonverzii(My.Resources.Pro_uPanelGridUloha_ObnovaGriduPoKonflikteZaradeniaDoVTZPoruch)
            Info.Zakaz(String.Format(My.Resources.Pro_uPanelGridUloha_UlohySaNezmeniliPretozeJedenAleboViacZaznamovMedzitymUpravil, vbCrLf, ex.Message))
            Exit Sub
        Catch ex As Exception
            GlobalDataError.WriteErrorLog(ex, My.Resources.Pro_uPanelGridUloha_ZaradenieUlohyDoVTZPoruch, oAplikaciaData)
            ObnovGridPoKonverzii(My.Resources.Pro_uPanelGridUloha_ObnovaGriduPoNeuspesnomZaradeniDoVTZPoruch)
            Info.Zakaz(String.Format(My.Resources.Pro_uPanelGridUloha_UlohySaNepodariloZaraditDoPoruchTransakciaBolaVratenaSpat, vbCrLf, ex.Message))
            Exit Sub
        End Try

        RefreshGrid()
        Info.Oznam(String.Format(My.Resources.Pro_uPanelGridUloha_AkciaBolaVykonanaDoPoruchBoloZaradenychUloh0, pocetZapisanych))
    End Sub

    ''' <summary>
    ''' Refresh failures are only logged, so the caller's error message still appears.
    ''' </summary>
    Private Sub ObnovGridPoKonverzii(popisChyby As String)
        Try
            RefreshGrid()
        Catch ex As Exception
            GlobalDataError.WriteErrorLog(ex, popisChyby, oAplikaciaData)
        End Try
    End Sub

    Private Sub uPanelGridUloha_PredEditFormShow(ByVal EditFormular As Fw.Win._frmEditDetail) Handles Me.PredEditFormShow
        ' Applies the one-shot requests (Dokoncit, LenAktivita, drop data) to the form just before
        ' it is shown and resets the flags it consumes, so the next editor starts clean.
        If DragEventArgs Is Nothing Then AktualnyDrop = DropType.NoDrop


        ' Any EditUlohaBase form counts here; EditPlanovanieUdrzby is handled separately through
        ' TryCast.
        Dim PredlojitVacMozno As Boolean = (TypeOf (EditFormular) Is EditUlohaBase)

        If Dokoncit Then
            If PredlojitVacMozno Then
                CType(EditFormular, EditUlohaBase).Dokoncit = Dokoncit
                Dokoncit = False
            End If

            Dim EP As EditPlanovanieUdrzby = TryCast(EditFormular, EditPlanovanieUdrzby)

            If Not EP Is Nothing Then
                EP.Dokoncit = Dokoncit
                Dokoncit = False
            End If
        End If

        Dim TmpPlan As EditPlanovanieUdrzby = TryCast(EditFormular, EditPlanovanieUdrzby)

        ' The record comes from EditUloha for EditUlohaBase forms or from PlanovanaUdrzba for
        ' planning forms; any other form stops here.
        Dim zaznam As tUloha
        If PredlojitVacMozno Then
            zaznam = CType(EditFormular, EditUlohaBase).EditUloha
        ElseIf Not TmpPlan Is Nothing Then
            zaznam = TmpPlan.PlanovanaUdrzba
        Else
            zaznam = Nothing
        End If


        If zaznam Is Nothing Then Exit Sub

        ' An activity is stored as a finished entry that is not a task, with no term and no
        ' responsible person.
        If LenAktivita Then
            If PredlojitVacMozno Then
                zaznam.Dokoncene = True
                zaznam.Uloha = False
                zaznam.Termin = Nothing
                zaznam.Zodpovedny = Nothing
                DirectCast(EditFormular, EditUlohaBase).LenAktivita = True
                LenAktivita = False
            ElseIf Not TmpPlan Is Nothing Then
                zaznam.Dokoncene = True
                zaznam.Uloha = False
                zaznam.Termin = Nothing
                zaznam.Zodpovedny = Nothing
                LenAktivita = False
            End If
        End If
        ' Text drops set Zadanie cut to its stored size. Outlook drops add the items as
        ' attachments in the form's unit of work and fill the task from the first one. Windows
        ' file drops add one tPriloha per path, skipping names rejected by OverDlzkuNazvuPrilohy.
        If AktualnyDrop = DropType.TextDrop Then
            zaznam.Zadanie = Strings.Left(DropData.ToString, oAplikaciaData.GetMaxPropertySize(GetType(tUloha), NameOf(tUloha.Zadanie), False))
        ElseIf AktualnyDrop = DropType.OutlookFileDrop And PredlojitVacMozno Then
            Dim lSavedfiles = zaznam.Prilohy.AddOutlookItems(EditFormular.EditUnitOfWork, oAplikaciaData, zaznam)

            NaplnUlohuzMailu(zaznam, lSavedfiles)
        ElseIf AktualnyDrop = DropType.WindowsFileDrop And PredlojitVacMozno Then
            For Each lPath As String In CType(DragEventArgs.Data.GetData(DataFormats.FileDrop), String())
                Dim lInfoSubor As New FileInfo(lPath)
                If PridajPrilohu.OverDlzkuNazvuPrilohy(oAplikaciaData, lInfoSubor.Name, zaznam) = False Then
                    Continue For
                End If
                Dim lPriloha As New tPriloha(zaznam.Uow)
                PridajPrilohu.NaplnPrilohuZoSuboru(lPath, "", lInfoSubor.CreationTime, False, lPriloha, lInfoSubor, oAplikaciaData, False, False)
                zaznam.Prilohy.Add(lPriloha)
            Next
        End If
        ' The drop state is cleared whatever branch ran.
        AktualnyDrop = DropType.NoDrop
        If PredlojitVacMozno Then
            ' New tasks opened under a tDoklad parent are prepared for that document by
            ' NastavUlohuPreDoklad.
            If (EditFormular.EditMod = EditMod.EmPridaneDetail Or EditFormular.EditMod = EditMod.EmZobrazovacNovehoRiadku) Then
                If Not EditFormular.ParentObject Is Nothing AndAlso TypeOf EditFormular.ParentObject Is tDoklad Then
                    zaznam.NastavUlohuPreDoklad(pDoklad:=CType(EditFormular.ParentObject, tDoklad))
                End If
            End If

        End If
    End Sub

    Private Sub NaplnUlohuzMailu(uloha As tUloha, savedfiles As IReadOnlyList(Of SavedOutlookFile))
        ' Only the first saved Outlook file is used: its Description becomes Zadanie, and when it
        ' carries a mail address VyberOrganizaciu picks the organization. A null or empty list
        ' leaves the task unchanged.
        If savedfiles IsNot Nothing AndAlso savedfiles.Count > 0 Then
            Dim lPrvySubor As SavedOutlookFile = savedfiles(0)
            uloha.Zadanie = lPrvySubor.Description
            Dim lMail As String = lPrvySubor.Mail
            If lMail.IsNotEmpty Then uloha.Organizacia = VyberOrganizaciu(uloha.Uow, lMail)
        End If
    End Sub

    Public Overrides Sub ObnovStatusBar()
        MyBase.ObnovStatusBar()
        ' When editing is switched off, the complete button is hidden as well.
        If VypniEdit Then BarButtonItemDokoncitUlohu.Visibility = BarItemVisibility.Never
    End Sub

    Private Sub uPanelGridUloha_PredEditFormCreateZLinku(EDP As EditDetailParametre) Handles Me.PredEditFormCreateZLinku
        OtvorEditOknoPodlaTypuUlohy(EDP)
    End Sub


End Class
