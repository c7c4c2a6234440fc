Option Compare Text

Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Grid of parameter values for a catalogue, a price quote or an order line, with one editor type
''' per parameter type.
''' </summary>
Public Class uPanelGridParameterPolozka
    Inherits uPanelGrid

    ''' <summary>
    ''' One instance of each editor type is shared by all rows; the per-row choice is made in
    ''' CustomRowCellEditForEditing.
    ''' </summary>
    Public WithEvents lrepositoryCalcEdit As bRepositoryItemCalcEdit = New bRepositoryItemCalcEdit
    Public WithEvents lrepositoryTextEdit As New RepositoryItemTextEdit
    Public WithEvents lrepositoryDateEdit As New RepositoryItemDateEdit
    Public WithEvents lrepositoryCheckEdit As New RepositoryItemCheckEdit
    Public WithEvents lrepositoryComboBox As New RepositoryItemComboBox
    Public WithEvents lrepositoryCheckedComboBox As New RepositoryItemCheckedComboBoxEdit
    Private lcolumnHodnota As GridColumn

    ' ID katalogu
    Public parentKatalog As tKatalog
    Public parentCenPon As tDokladCP
    Public parentPolObj As tPolOPF

    Private _jeVEditFormulari As Boolean = False
    Public Property JeVEditFormulari As Boolean
        Get
            Return _jeVEditFormulari
        End Get
        Set(ByVal value As Boolean)
            _jeVEditFormulari = value
        End Set
    End Property

    ''' <summary>
    ''' Čítanie aplikačných dát so štandardným pretypovaním na EcoSun aplikačné dáta
    ''' </summary>
    Public ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return oAplikaciaData
        End Get
    End Property

    ''' <summary>
    ''' New, edit and copy are hidden and disabled, because rows are created only through the two
    ''' add buttons and values are edited in place.
    ''' </summary>
    Public Sub New()
        ' Toto volanie je vyžadované Designerom.
        InitializeComponent()

        ' Pridajte akýkoľvek inicializačný kód po volaní InitializeComponent().
        If Not Systemove.IsDesignMode Then
            BarButtonItemNovy.Visibility = BarItemVisibility.Never
            BarButtonItemOprava.Visibility = BarItemVisibility.Never
            BarButtonItemIkonaKopia.Visibility = BarItemVisibility.Never

            Me.NovyDisabled = True
            Me.OpravaDisabled = True
            Me.NechcemEditEnter = True

            PridajPolozkuNaHlavnyBar(BarButtonItemPridajSkupinu, 1)
            ' InitializeComponent runs first, so Links(0) is the link it placed on BarHlavny. Only
            ' that link is hidden.
            BarButtonItemPridajSkupinu.Links.Item(0).Visible = False
            PridajPolozkuNaHlavnyBar(BarButtonItemPridajPolozku, 2)
            BarButtonItemPridajPolozku.Links.Item(0).Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Only the catalogue parent is resolved here, and a card contributes its Katalog. The quote
    ''' and order-line parents are resolved when a cell editor opens or when something is added.
    ''' </summary>
    Public Overrides Sub PoInit()
        MyBase.PoInit()
        If Not Systemove.IsDesignMode Then
            ' Decides whether deletes and additions work on the form's own objects without
            ' committing, or on the panel's Uow with a commit.
            JeVEditFormulari = TypeOf ParentForm Is _frmEditDetail
            If TypeOf ParentObject Is tKatalog Then
                Me.parentKatalog = CType(ParentObject, tKatalog)
            ElseIf TypeOf ParentObject Is tKarta Then
                Me.parentKatalog = CType(ParentObject, tKarta).Katalog
            End If
        End If
    End Sub

    ''' <summary>
    ''' With more than one row selected, the selected rows are deleted; otherwise only the focused
    ''' row is. Negative handles are group rows and are skipped.
    ''' </summary>
    Public Overrides Sub Vymaz()
        If VymazDisabled Then Exit Sub

        Dim zoznamNaVymazanie As New List(Of tKatalogParameter)
        If GridView.SelectedRowsCount > 1 Then
            Dim indexy As Integer() = GridView.GetSelectedRows
            For Each index As Integer In indexy
                If index >= 0 Then
                    Dim par As tKatalogParameter = TryCast(GridView.GetRow(index), tKatalogParameter)
                    If par IsNot Nothing Then zoznamNaVymazanie.Add(par)
                End If
            Next
        ElseIf TypeOf FocusedObject Is tKatalogParameter Then
            zoznamNaVymazanie.Add(FocusedObject)
        Else
            Exit Sub
        End If

        Try
            Dim master As Object = Nothing
            Dim params As XPCollection(Of tKatalogParameter) = Nothing

            ' Na klonovaných dátach sa pracuje
            ' Pri práci v editačnom formulári sa parametre nevymazávajú priamo z nadradenej kolekcie
            ' Až pri potvrdzovaní formulára sa robí rozdiel medzi pôvodnou a klonovanou kolekciou parametrov
            If Me.parentKatalog IsNot Nothing Then
                ' Outside the edit form the parent is looked up again by Oid in the panel's Uow,
                ' so removal and commit happen in the session that is committed below.
                master = If(JeVEditFormulari, Me.parentKatalog, Me.Uow.FindObject(Of tKatalog)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid=?", Me.parentKatalog.Oid)))
                If master IsNot Nothing Then params = CType(master, tKatalog).Parametre
            ElseIf Me.parentCenPon IsNot Nothing Then
                master = If(JeVEditFormulari, Me.parentCenPon, Me.Uow.FindObject(Of tDokladCP)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid=?", Me.parentCenPon.Oid)))
                ' The price quote is cast to tDokladCPCD to reach Parametre. If that cast fails,
                ' the Catch below turns it into a message.
                If master IsNot Nothing Then params = CType(master, tDokladCPCD).Parametre
            ElseIf Me.parentPolObj IsNot Nothing Then
                master = If(JeVEditFormulari, Me.parentPolObj, Me.Uow.FindObject(Of tPolOPF)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid=?", Me.parentPolObj.Oid)))
                If master IsNot Nothing Then params = CType(master, tPolOPF).Parametre
            End If

            If params IsNot Nothing Then
                For Each param As tKatalogParameter In zoznamNaVymazanie
                    ' Each parameter is both removed from the parent collection and marked
                    ' deleted. Removing it only from the collection would leave the row itself in
                    ' place.
                    params.Remove(param)
                    param.Delete()
                Next

                ' In the edit form nothing is committed. The grid is just redrawn, and the form's
                ' confirm step applies the difference.
                If JeVEditFormulari Then
                    Me.GridView.ClearSelection()
                    Application.DoEvents()
                    GridControl.RefreshDataSource()
                    GridView.RefreshData()
                Else
                    Me.Uow.CommitChanges()
                    RefreshGrid()
                End If
            End If
        Catch ex As Exception
            ' Errors are shown to the user and not rethrown, so callers cannot tell whether the
            ' deletion happened.
            Info.Oznam({"Chyba pri vymazávaní parametrov: " & ex.Message})
        End Try
    End Sub

    ''' <summary>
    ''' Must run after the grid has its columns. Without a "Hodnota" column only the editor setup is
    ''' done.
    ''' </summary>
    Public Sub InitColumns()
        If Not Systemove.IsDesignMode Then
            GridView.OptionsBehavior.Editable = True

            lcolumnHodnota = GridView.Columns.Item("Hodnota")

            If lcolumnHodnota IsNot Nothing Then
                lcolumnHodnota.OptionsColumn.AllowEdit = True
                lcolumnHodnota.OptionsColumn.AllowMove = False
                lcolumnHodnota.AppearanceHeader.FontStyleDelta = FontStyle.Bold

                lcolumnHodnota.AppearanceCell.FontStyleDelta = FontStyle.Bold
            End If

            lrepositoryCalcEdit.DisplayFormat.FormatType = FormatType.Numeric

            lrepositoryComboBox.TextEditStyle = TextEditStyles.DisableTextEditor

            lrepositoryCheckedComboBox.TextEditStyle = TextEditStyles.DisableTextEditor
            ' The multi-select value is kept as one string with ';' between items. This is the
            ' same separator used to split Zoznam.
            lrepositoryCheckedComboBox.SeparatorChar = Convert.ToChar(";")

            ' The repositories must belong to the grid before CustomRowCellEditForEditing hands
            ' them out.
            GridControl.RepositoryItems.AddRange(New RepositoryItem() {lrepositoryCalcEdit, lrepositoryTextEdit, lrepositoryDateEdit, lrepositoryCheckEdit, lrepositoryComboBox, lrepositoryCheckedComboBox})

        End If
    End Sub

    ''' <summary>
    ''' Casts the focused row directly, so a focused object of another type throws instead of
    ''' returning Nothing.
    ''' </summary>
    Public ReadOnly Property Parameter As tKatalogParameter
        Get
            If Not Systemove.IsDesignMode Then
                If FocusedObject Is Nothing Then
                    Return Nothing
                Else
                    Return CType(FocusedObject, tKatalogParameter)
                End If
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' The type is read through the nested path "Parameter.Typ" of each row. Rows without a
    ''' list-source index are left alone.
    ''' </summary>
    Private Sub GridView_CustomColumnDisplayText(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs) Handles GridView.CustomColumnDisplayText
        Dim view As GridView = TryCast(sender, GridView)

        If e.Column.FieldName = "Hodnota" AndAlso e.ListSourceRowIndex <> System.Int32.MinValue Then
            Select Case CType(view.GetListSourceRowCellValue(e.ListSourceRowIndex, String.Format("{0}.{1}", "Parameter", "Typ")), eParameterTyp)
                Case eParameterTyp.Logicky
                    ' Empty values keep their default text, so an unset logical parameter is not
                    ' shown as "Nie".
                    If e.Value IsNot Nothing AndAlso e.Value.ToString.IsNotEmpty Then
                        If CType(e.Value, Boolean) Then
                            e.DisplayText = "Áno"
                        Else
                            e.DisplayText = "Nie"
                        End If
                    End If
                Case eParameterTyp.Datum
                    If e.Value IsNot Nothing AndAlso e.Value.ToString.IsNotEmpty Then
                        'V nastaveniach uzivatela moze byt formát dátumu aj dátum a čas a čas sekundy a miliesekundy atď. 
                        'We nebudeme sa hrať a vynútime si v gridoch datumová hodnota bez času
                        'Stejne v grife čas nepotrebujeme
                        Dim datumBezCasu As String = CDate(e.Value).ToShortDateString
                        e.DisplayText = datumBezCasu.ToString
                    End If
            End Select
        End If
    End Sub

    Private Sub gridView_CustomDrawCell(sender As Object, e As RowCellCustomDrawEventArgs) Handles GridView.CustomDrawCell

    End Sub


    ''' <summary>
    ''' In query modes the parent is re-read from the focused row of the parent grid, so the panel
    ''' follows the parent's focus. Fields from an earlier resolution are not cleared. Wherever the
    ''' three are tested, parentKatalog wins over parentCenPon, which wins over parentPolObj.
    ''' </summary>
    Private Sub GridView_CustomRowCellEditForEditing(ByVal sender As Object, ByVal e As CustomRowCellEditEventArgs) Handles GridView.CustomRowCellEditForEditing
        If Me.ParentObject Is Nothing OrElse Me.parentPanel Is Nothing Then Exit Sub

        If Me.Rezim = ePanelRezim.QueryEdit OrElse Me.Rezim = ePanelRezim.QueryNew Then
            If Me.ParentPanel IsNot Nothing Then
                ParentObject = CType(ParentPanel.GridControl.MainView.GetRow(CType(ParentPanel.GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle), XPObjectObneDor)
            End If

            If TypeOf ParentObject Is tKatalog Then
                parentKatalog = CType(ParentObject, tKatalog)
            ElseIf TypeOf ParentObject Is tKarta Then
                parentKatalog = CType(ParentObject, tKarta).Katalog
            ElseIf TypeOf ParentObject Is tDokladCP Then
                parentCenPon = CType(ParentObject, tDokladCP)
            ElseIf TypeOf ParentPanel.FocusedObject Is tPolOPF Then
                parentPolObj = ParentPanel.FocusedObject
            End If
        End If

        ' No editor is swapped in unless a parent is known and the focused parameter has a Typ.
        ' Otherwise the column keeps its default editor.
        If (parentKatalog IsNot Nothing Or parentCenPon IsNot Nothing Or parentPolObj IsNot Nothing) AndAlso Parameter?.Parameter?.Typ IsNot Nothing Then
            Dim view As GridView = TryCast(sender, GridView)

            If e.Column.FieldName = "Hodnota" Then

                Select Case CType(Parameter.Parameter.Typ, eParameterTyp)
                    Case eParameterTyp.Text
                        e.RepositoryItem = lrepositoryTextEdit
                    Case eParameterTyp.Cislo
                        e.RepositoryItem = lrepositoryCalcEdit
                    Case eParameterTyp.Datum
                        lrepositoryDateEdit.ShowClear = True
                        e.RepositoryItem = lrepositoryDateEdit
                        ' The repository is shared, so this format applies to every date cell that
                        ' uses it, not just the current row.
                        e.RepositoryItem.DisplayFormat.FormatString = "dd.MM.yyyy"
                    Case eParameterTyp.Logicky
                        e.RepositoryItem = lrepositoryCheckEdit
                    Case eParameterTyp.HodnotaZoZoznamu
                        If Parameter?.Parameter?.Zoznam IsNot Nothing Then
                            ' Do ComboBoxu generujem len ten zoznam, ktory pri moznosti vyberu len jedneho itemu.
                            ' CheckedCombo generujem pri moznosti viacerych zvolenych itemov.

                            lrepositoryComboBox.Items.Clear()
                            If lrepositoryComboBox.Items.Count = 0 Then
                                ' Entries are split on ';' and trimmed, so "a; b ;c" gives "a",
                                ' "b", "c". Text editing is disabled, so the value can only be one
                                ' of these.
                                lrepositoryComboBox.Items.AddRange((From x In Parameter.Parameter.Zoznam.Split(Convert.ToChar(";")) Select Trim(x)).ToList)
                                e.RepositoryItem = lrepositoryComboBox
                            End If
                        End If
                    Case eParameterTyp.ViacHodnotZoZoznamu
                        If Parameter?.Parameter?.Zoznam IsNot Nothing Then

                            lrepositoryCheckedComboBox.Items.Clear()
                            If lrepositoryCheckedComboBox.Items.Count = 0 Then
                                ' Naplnenie CheckedComboBoxu hodnotami
                                For Each Polozka As String In (From x In Parameter.Parameter.Zoznam.Split(Convert.ToChar(";")) Select Trim(x)).ToList
                                    ' All items are created unchecked.
                                    lrepositoryCheckedComboBox.Items.Add(New CheckedListBoxItem(Polozka, False))
                                Next
                                e.RepositoryItem = lrepositoryCheckedComboBox
                            End If
                        End If
                End Select

            End If
        End If
    End Sub

    ''' <summary>
    ''' Zdrojovy prikaz, pri pripadnej zmene vyvolat uz spracovaný dialog
    ''' </summary>
    Private Sub lrepositoryCalcEdit_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles lrepositoryCalcEdit.Validating
        NabindujData(sender)
    End Sub

    ''' <summary>
    ''' Shared by every editor's Validating and EditValueChanged handlers, so one edit can assign
    ''' and commit more than once. The assignment is the same each time.
    ''' </summary>
    Private Sub NabindujData(sender As Object)
        ' Ends the pending binding edit first, so the grid row and the object agree before the
        ' value is copied over.
        Me.BindingContext(Me.DataSource).EndCurrentEdit()

        Dim parameter As tKatalogParameter = CType(GridView.GetRow(GridView.FocusedRowHandle), tKatalogParameter)

        If parameter Is Nothing Then Exit Sub

        ' The value is read late-bound from whichever editor raised the event, so this relies on
        ' Option Strict Off.
        parameter.Hodnota = sender.editvalue

        If Me.rezim = ePanelRezim.QueryEdit Then
            Dim lJeTam As Boolean = False

            If (Me.parentPanel IsNot Nothing) Then
                If TypeOf Me.parentPanel Is uPanelGrid Then
                    Dim lParentPanel As uPanelGrid = CType(Me.parentPanel, uPanelGrid)
                    If lParentPanel.Rezim = ePanelRezim.QueryNew Then
                        lJeTam = True
                    End If
                End If
            End If

            ' A commit happens only in QueryEdit, and only when the parent grid is not in
            ' QueryNew. Otherwise the change stays in the Uow.
            If Not lJeTam Then Uow.CommitChanges()
        End If
    End Sub

    Private Sub lrepositoryComboBox_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles lrepositoryComboBox.Validating
        NabindujData(sender)
    End Sub

    Private Sub lrepositoryComboBox_EditValueChanged(sender As Object, e As EventArgs) Handles lrepositoryComboBox.EditValueChanged
        NabindujData(sender)
        PrelozNazovHodnotuParametra()
    End Sub

    Private Sub lrepositoryDateEdit_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles lrepositoryDateEdit.Validating
        NabindujData(sender)
    End Sub

    Private Sub lrepositoryCheckedComboBox_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles lrepositoryCheckedComboBox.Validating
        NabindujData(sender)
    End Sub
    Public Sub lrepositoryCheckedComboBox_EditValueChanged(sender As Object, e As EventArgs) Handles lrepositoryCheckedComboBox.EditValueChanged
        NabindujData(sender)
        PrelozNazovHodnotuParametra()
    End Sub

    Private Sub lrepositoryCheckEdit_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles lrepositoryCheckEdit.Validating
        NabindujData(sender)
    End Sub
    Private Sub lrepositoryCheckEdit_EditValueChanged(sender As Object, e As EventArgs) Handles lrepositoryCheckEdit.EditValueChanged
        NabindujData(sender)
        PrelozNazovHodnotuParametra()
    End Sub

    ''' <summary>
    ''' The text editor also refreshes the note on Validating, not only when its value changes.
    ''' </summary>
    Private Sub lrepositoryTextEdit_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles lrepositoryTextEdit.Validating
        NabindujData(sender)
        PrelozNazovHodnotuParametra()
    End Sub

    Private Sub lrepositoryTextEdit_EditValueChanged(sender As Object, e As EventArgs) Handles lrepositoryTextEdit.EditValueChanged
        NabindujData(sender)
        PrelozNazovHodnotuParametra()
    End Sub

    Private Sub lrepositoryCalcEdit_EditValueChanged(sender As Object, e As EventArgs) Handles lrepositoryCalcEdit.EditValueChanged
        NabindujData(sender)
        PrelozNazovHodnotuParametra()
    End Sub

    Private Sub BarButtonItemGenerovat_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemParameterSkupina.ItemClick
        PridajSkupinu()

    End Sub

    ''' <summary>
    ''' Adds every item of the chosen parameter groups to the current parent. In the edit form the
    ''' parent's own session is used and nothing is committed. Otherwise the panel's Uow is
    ''' committed and both grids are refreshed.
    ''' </summary>
    Private Sub PridajSkupinu()
        If ParentObject Is Nothing Then
            Info.Vystraha({"Pozor, nebol vybraný katalóg!"})
            Exit Sub
        End If

        If Me.Rezim = ePanelRezim.QueryEdit Or Me.Rezim = ePanelRezim.QueryNew Then
            If Me.ParentPanel IsNot Nothing Then
                ParentObject = CType(ParentPanel.GridControl.MainView.GetRow(CType(ParentPanel.GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle), XPObjectObneDor)
            End If

            If TypeOf ParentObject Is tKatalog Then
                parentKatalog = CType(ParentObject, tKatalog)
            ElseIf TypeOf ParentObject Is tKarta Then
                parentKatalog = CType(ParentObject, tKarta).Katalog
            ElseIf TypeOf ParentObject Is tDokladCP Then
                parentCenPon = CType(ParentObject, tDokladCP)
            ElseIf TypeOf ParentPanel.FocusedObject Is tPolOPF Then
                parentPolObj = CType(ParentPanel.FocusedObject, tPolOPF)
            End If
        End If

        If parentKatalog IsNot Nothing Then
            Dim somVEditFormulari As Boolean = TypeOf ParentForm Is _frmEditDetail
            Dim Uow As UnitOfWorkSun = If(somVEditFormulari, parentKatalog.Session, Me.Uow)
            Dim gridParameterSkupina As New GridParameterSkupina(Me.oAplikaciaWin)

            Me.Cursor = Cursors.Default
            Select Case gridParameterSkupina.ShowDialog()
                Case DialogResult.OK
                    Dim novyZoznamSkupin As List(Of tKatalogParameter) = VratVybraneSkupiny(gridParameterSkupina)

                    If novyZoznamSkupin.Count > 0 Then
                        Dim katalog As tKatalog = Uow.FindObject(Of tKatalog)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid=?", CType(parentKatalog, XPObjectBase).Oid))

                        If katalog IsNot Nothing Then
                            For Each skupina In novyZoznamSkupin
                                ' Items already on the parent, compared by parameter Oid, are
                                ' skipped. Added rows join Parametre at once, so an item that
                                ' appears in two selected groups is also added only once.
                                If katalog.Parametre.Count(Function(p As tKatalogParameter) p.Parameter.Oid = skupina.Parameter.Oid) = 0 Then
                                    Dim parametr As New tKatalogParameter(Uow)
                                    CType(parametr, XPObjectBase).Oid = Guid.NewGuid
                                    ' The item is reloaded by key into the target session, because
                                    ' XPO does not allow a reference to an object from another
                                    ' session.
                                    parametr.Parameter = Uow.GetObjectByKey(Of tParameterPolozka)(CType(skupina.Parameter, XPObjectBase).Oid)
                                    parametr.Hodnota = skupina.Hodnota
                                    parametr.Katalog = katalog
                                    katalog.Parametre.Add(parametr)
                                End If
                            Next

                            ' Application logic on the parent is switched off before it is marked
                            ' modified and logged, and it is not switched back on here.
                            CType(katalog, XPObjectObneDor).AplikacnaLogikaVypnuta = True
                            CType(CType(katalog, XPObjectObneDor), XPObjectObneDor).SetModified()

                            CType(katalog, XPObjectObneDor).SetLogZmena(True)
                            If Not somVEditFormulari Then
                                Uow.CommitChanges()
                                If Me.ParentPanel IsNot Nothing Then Me.ParentPanel.RefreshGrid()
                                RefreshGrid()
                            Else
                                Application.DoEvents()
                                GridControl.RefreshDataSource()
                                GridView.RefreshData()
                            End If

                        End If

                    End If
                    Me.Cursor = Cursors.Default
                Case DialogResult.Cancel
                    Exit Sub
            End Select
            gridParameterSkupina.Dispose()
        ElseIf parentCenPon IsNot Nothing Then
            Dim somVEditFormulari As Boolean = TypeOf ParentForm Is _frmEditDetail
            Dim lUow As UnitOfWorkSun = If(somVEditFormulari, CType(Me.parentCenPon, PersistentBase).Session, Me.Uow)
            Dim gridParameterSkupina As New GridParameterSkupina(Me.oAplikaciaWin)

            Me.Cursor = Cursors.Default
            Select Case gridParameterSkupina.ShowDialog()
                Case DialogResult.OK
                    Dim novyZoznamSkupin As List(Of tKatalogParameter) = VratVybraneSkupiny(gridParameterSkupina)
                    If novyZoznamSkupin.Count > 0 Then
                        Dim polCenPon As tDokladCP = lUow.FindObject(Of tDokladCP)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid=?", CType(parentCenPon, XPObjectBase).Oid))

                        If polCenPon IsNot Nothing Then
                            For Each skupina In novyZoznamSkupin
                                If CType(polCenPon, tDokladCPCD).Parametre.Count(Function(p As tKatalogParameter) p.Parameter.Oid = skupina.Parameter.Oid) = 0 Then
                                    Dim parametr As New tKatalogParameter(lUow)
                                    CType(parametr, XPObjectBase).Oid = Guid.NewGuid
                                    parametr.Parameter = lUow.GetObjectByKey(Of tParameterPolozka)(CType(skupina.Parameter, XPObjectBase).Oid)
                                    parametr.Hodnota = skupina.Hodnota
                                    CType(polCenPon, tDokladCPCD).Parametre.Add(parametr)
                                End If
                            Next

                            CType(polCenPon, XPObjectObneDor).AplikacnaLogikaVypnuta = True
                            CType(CType(polCenPon, XPObjectObneDor), XPObjectObneDor).SetModified()

                            CType(polCenPon, XPObjectObneDor).SetLogZmena(True)
                            If Not somVEditFormulari Then
                                lUow.CommitChanges()
                                If Me.ParentPanel IsNot Nothing Then Me.ParentPanel.RefreshGrid()
                                RefreshGrid()
                            Else
                                Application.DoEvents()
                                GridControl.RefreshDataSource()
                                GridView.RefreshData()
                            End If
                        End If

                    End If
                    Me.Cursor = Cursors.Default
                Case DialogResult.Cancel
                    Exit Sub
            End Select
            gridParameterSkupina.Dispose()
        ElseIf parentPolObj IsNot Nothing Then
            Dim gridParameterSkupina As New GridParameterSkupina(Me.oAplikaciaWin)

            Me.Cursor = Cursors.Default
            Select Case gridParameterSkupina.ShowDialog()
                Case DialogResult.OK
                    Dim novyZoznamSkupin As List(Of tKatalogParameter) = VratVybraneSkupiny(gridParameterSkupina)
                    If novyZoznamSkupin.Count > 0 Then
                        Dim somVEditFormulari As Boolean = TypeOf ParentForm Is _frmEditDetail
                        ' In the edit form the new parameters go straight into the form's line and
                        ' its session, with no commit, refresh or modified flag. This branch adds
                        ' no duplicate check of its own and relies on VratVybraneSkupiny having
                        ' filtered.
                        If somVEditFormulari Then
                            Dim lAktualnaPolozka As tPolOPF = parentPolObj
                            For Each lNovaParams In novyZoznamSkupin
                                Dim parametr As New tKatalogParameter(CType(lAktualnaPolozka, PersistentBase).Session)
                                CType(parametr, XPObjectBase).Oid = Guid.NewGuid
                                parametr.Parameter = (CType(lAktualnaPolozka, PersistentBase).Session).GetObjectByKey(Of tParameterPolozka)(CType(lNovaParams.Parameter, XPObjectBase).Oid)
                                parametr.Hodnota = lNovaParams.Hodnota
                                lAktualnaPolozka.Parametre.Add(parametr)
                            Next
                        Else
                            Dim polOpf As tPolOPF = Me.Uow.FindObject(Of tPolOPF)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid=?", CType(parentPolObj, XPObjectBase).Oid))

                            If polOpf IsNot Nothing Then
                                For Each skupina In novyZoznamSkupin
                                    Dim parametr As New tKatalogParameter(Me.Uow)
                                    CType(parametr, XPObjectBase).Oid = Guid.NewGuid
                                    parametr.Parameter = Me.Uow.GetObjectByKey(Of tParameterPolozka)(CType(skupina.Parameter, XPObjectBase).Oid)
                                    parametr.Hodnota = skupina.Hodnota
                                    polOpf.Parametre.Add(parametr)
                                Next

                                CType(polOpf, XPObjectObneDor).AplikacnaLogikaVypnuta = True
                                CType(CType(polOpf, XPObjectObneDor), XPObjectObneDor).SetModified()

                                CType(polOpf, XPObjectObneDor).SetLogZmena(True)
                                Me.Uow.CommitChanges()
                                If Me.ParentPanel IsNot Nothing Then Me.ParentPanel.RefreshGrid()
                                RefreshGrid()
                            End If
                        End If
                    End If
                    Me.Cursor = Cursors.Default
                Case DialogResult.Cancel
                    Exit Sub
            End Select
            gridParameterSkupina.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Flattens all items of the selected groups and drops those the parent already has, compared
    ''' by reference. The result holds temporary tKatalogParameter objects in each item's own
    ''' session with an empty value. Callers read only Parameter and Hodnota and build fresh objects
    ''' in the target session.
    ''' </summary>
    Private Function VratVybraneSkupiny(ByVal formVyber As GridParameterSkupina) As List(Of tKatalogParameter)
        Dim selektovaneSkupiny As New List(Of tParameterSkupina)
        Dim novyZoznamSkupin As New List(Of tKatalogParameter)
        Dim vybranePolozkySkupiny As New List(Of tParameterPolozka)

        If formVyber.UPanelGridParameterSkupina.JeMultiVyber() Then
            If formVyber.UPanelGridParameterSkupina?.VybranyObjectMulti IsNot Nothing AndAlso formVyber.UPanelGridParameterSkupina.VybranyObjectMulti.Count > 0 Then
                selektovaneSkupiny = (From x In formVyber.UPanelGridParameterSkupina.VybranyObjectMulti Select CType(x, tParameterSkupina)).ToList
            End If
        Else
            selektovaneSkupiny.Add(CType(formVyber.UPanelGridParameterSkupina.VybranyObject, tParameterSkupina))
        End If

        If selektovaneSkupiny.Count > 0 Then
            For Each skupina As tParameterSkupina In selektovaneSkupiny
                vybranePolozkySkupiny.AddRange((From p In skupina.Parametre Select p).ToList)
            Next

            ' Presunut selektovane polozky skupin do zoznamu vybranePolozkySkupiny
            ' Cielom je zaistit stabilny stav, ktory nie je ovplyvnovany zmenami v GUI (zrusenie selekcie)
            For Each aktualnaPol As tParameterPolozka In vybranePolozkySkupiny
                If parentKatalog IsNot Nothing AndAlso Not parentKatalog.Parametre.Any(Function(p As tKatalogParameter) p.Parameter Is aktualnaPol) Then
                    novyZoznamSkupin.Add(New tKatalogParameter(CType(aktualnaPol, XpoEcoSun).Uow) With {.Katalog = CType(aktualnaPol, XpoEcoSun).Uow.FindObject(Of tKatalog)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", CType(parentKatalog, XPObjectBase).Oid)), .Oid = Guid.NewGuid, .Parameter = aktualnaPol, .Hodnota = String.Empty})
                ElseIf parentCenPon IsNot Nothing AndAlso Not CType(parentCenPon, tDokladCPCD).Parametre.Any(Function(p As tKatalogParameter) p.Parameter Is aktualnaPol) Then
                    novyZoznamSkupin.Add(New tKatalogParameter(CType(aktualnaPol, XpoEcoSun).Uow) With {.Katalog = CType(aktualnaPol, XpoEcoSun).Uow.FindObject(Of tKatalog)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", CType(parentCenPon, XPObjectBase).Oid)), .Oid = Guid.NewGuid, .Parameter = aktualnaPol, .Hodnota = String.Empty})
                ElseIf parentPolObj IsNot Nothing AndAlso Not parentPolObj.Parametre.Any(Function(p As tKatalogParameter) p.Parameter Is aktualnaPol) Then
                    Dim lNovyParam As New tKatalogParameter(CType(aktualnaPol, XpoEcoSun).Uow) With {.Katalog = CType(aktualnaPol, XpoEcoSun).Uow.FindObject(Of tKatalog)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", CType(parentPolObj, XPObjectBase).Oid)), .Oid = Guid.NewGuid, .Parameter = aktualnaPol, .Hodnota = String.Empty}
                    novyZoznamSkupin.Add(lNovyParam)
                End If
            Next
        End If

        Return novyZoznamSkupin
    End Function

    ''' <summary>
    ''' Same filtering as VratVybraneSkupiny but for single items. It is used only by the order-line
    ''' branch of PridajPOlozku.
    ''' </summary>
    Private Function VratVybranePolozky(ByVal formVyber As GridParameterPolozka) As List(Of tKatalogParameter)
        Dim selektovanePolozky As New List(Of tParameterPolozka)
        Dim novyZoznamStrom As New List(Of tKatalogParameter)

        If formVyber.UPanelGridParameterPolozka.JeMultiVyber() Then
            If formVyber.UPanelGridParameterPolozka?.VybranyObjectMulti IsNot Nothing AndAlso formVyber.UPanelGridParameterPolozka.VybranyObjectMulti.Count > 0 Then
                selektovanePolozky = (From x In formVyber.UPanelGridParameterPolozka.VybranyObjectMulti Select CType(x, tParameterPolozka)).ToList
            End If
        Else
            selektovanePolozky.Add(CType(formVyber.UPanelGridParameterPolozka.VybranyObject, tParameterPolozka))
        End If

        If selektovanePolozky.Count > 0 Then
            For Each aktualnaPol As tParameterPolozka In selektovanePolozky
                If parentKatalog IsNot Nothing AndAlso Not parentKatalog.Parametre.Any(Function(p As tKatalogParameter) p.Parameter Is aktualnaPol) Then
                    novyZoznamStrom.Add(New tKatalogParameter(CType(aktualnaPol, XpoEcoSun).Uow) With {.Katalog = CType(aktualnaPol, XpoEcoSun).Uow.FindObject(Of tKatalog)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", CType(parentKatalog, XPObjectBase).Oid)), .Oid = Guid.NewGuid, .Parameter = aktualnaPol, .Hodnota = String.Empty})
                ElseIf parentCenPon IsNot Nothing AndAlso Not CType(parentCenPon, tDokladCPCD).Parametre.Any(Function(p As tKatalogParameter) p.Parameter Is aktualnaPol) Then
                    novyZoznamStrom.Add(New tKatalogParameter(CType(aktualnaPol, XpoEcoSun).Uow) With {.Katalog = CType(aktualnaPol, XpoEcoSun).Uow.FindObject(Of tKatalog)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", CType(parentCenPon, XPObjectBase).Oid)), .Oid = Guid.NewGuid, .Parameter = aktualnaPol, .Hodnota = String.Empty})
                ElseIf parentPolObj IsNot Nothing AndAlso Not parentPolObj.Parametre.Any(Function(p As tKatalogParameter) p.Parameter Is aktualnaPol) Then
                    Dim lNovyParam As New tKatalogParameter(CType(aktualnaPol, XpoEcoSun).Uow) With {.Katalog = CType(aktualnaPol, XpoEcoSun).Uow.FindObject(Of tKatalog)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", CType(parentPolObj, XPObjectBase).Oid)), .Oid = Guid.NewGuid, .Parameter = aktualnaPol, .Hodnota = String.Empty}
                    novyZoznamStrom.Add(lNovyParam)
                End If
            Next
        End If

        Return novyZoznamStrom
    End Function

    Private Sub BarButtonItemParameterPolozka_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemParameterPolozka.ItemClick
        PridajPOlozku()
    End Sub

    ''' <summary>
    ''' Adds single parameter items chosen in the dialog, with an empty value. The session, commit
    ''' and refresh rules are the same as in PridajSkupinu.
    ''' </summary>
    Private Sub PridajPOlozku()
        If ParentObject Is Nothing Then
            Info.Vystraha({"Pozor, nebol vybraný katalóg!"})
            Exit Sub
        End If

        If Me.Rezim = ePanelRezim.QueryEdit Or Me.Rezim = ePanelRezim.QueryNew Then
            If Me.ParentPanel IsNot Nothing Then
                ParentObject = CType(ParentPanel.GridControl.MainView.GetRow(CType(ParentPanel.GridControl.MainView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle), XPObjectObneDor)
            End If

            If TypeOf ParentObject Is tKatalog Then
                parentKatalog = CType(ParentObject, tKatalog)
            ElseIf TypeOf ParentObject Is tKarta Then
                parentKatalog = CType(ParentObject, tKarta).Katalog
            ElseIf TypeOf ParentObject Is tDokladCP Then
                parentCenPon = CType(ParentObject, tDokladCP)
            ElseIf TypeOf ParentPanel.FocusedObject Is tPolOPF Then
                parentPolObj = CType(ParentPanel.FocusedObject, tPolOPF)
            End If
        End If

        If parentKatalog IsNot Nothing Then
            Dim somVEditFormulari As Boolean = TypeOf ParentForm Is _frmEditDetail
            Dim Uow As UnitOfWorkSun = If(somVEditFormulari, parentKatalog.Session, Me.Uow)
            Dim gridParameterStrom As New GridParameterPolozka(Me.oAplikaciaWin, Uow)

            Me.Cursor = Cursors.Default
            Select Case gridParameterStrom.ShowDialog()
                Case DialogResult.OK
                    Me.Cursor = Cursors.WaitCursor
                    Dim novyZoznamStrom As List(Of tParameterPolozka) = New List(Of tParameterPolozka)
                    If gridParameterStrom.UPanelGridParameterPolozka.JeMultiVyber() Then
                        If gridParameterStrom.UPanelGridParameterPolozka?.VybranyObjectMulti IsNot Nothing AndAlso gridParameterStrom.UPanelGridParameterPolozka.VybranyObjectMulti.Count > 0 Then
                            novyZoznamStrom = (From x In gridParameterStrom.UPanelGridParameterPolozka.VybranyObjectMulti Select CType(x, tParameterPolozka)).ToList
                        End If
                    Else
                        If gridParameterStrom.UPanelGridParameterPolozka?.VybranyObject IsNot Nothing Then novyZoznamStrom.Add(CType(gridParameterStrom.UPanelGridParameterPolozka.VybranyObject, tParameterPolozka))
                    End If
                    If novyZoznamStrom.Count > 0 Then

                        Dim katalog As tKatalog = Uow.FindObject(Of tKatalog)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid=?", CType(parentKatalog, XPObjectBase).Oid))
                        If katalog IsNot Nothing Then
                            For Each polozka In novyZoznamStrom
                                ' Here the selection is a tParameterPolozka, so its own Oid is
                                ' compared with each existing parameter's Parameter.Oid.
                                If katalog.Parametre.Count(Function(p As tKatalogParameter) p.Parameter.Oid = polozka.Oid) = 0 Then
                                    Dim parametr As New tKatalogParameter(Uow)
                                    CType(parametr, XPObjectBase).Oid = Guid.NewGuid
                                    parametr.Parameter = Uow.GetObjectByKey(Of tParameterPolozka)(CType(polozka, XPObjectBase).Oid)
                                    parametr.Hodnota = String.Empty
                                    parametr.Katalog = katalog
                                    katalog.Parametre.Add(parametr)
                                End If
                            Next

                            CType(katalog, XPObjectObneDor).AplikacnaLogikaVypnuta = True
                            CType(CType(katalog, XPObjectObneDor), XPObjectObneDor).SetModified()

                            CType(katalog, XPObjectObneDor).SetLogZmena(True)

                            If Not somVEditFormulari Then
                                Uow.CommitChanges()
                                If Me.ParentPanel IsNot Nothing Then Me.ParentPanel.RefreshGrid()
                                RefreshGrid()
                            Else
                                Application.DoEvents()
                                GridControl.RefreshDataSource()
                                GridView.RefreshData()
                            End If
                        End If
                    End If
                    Me.Cursor = Cursors.Default
                Case DialogResult.Cancel
                    Exit Sub
            End Select
            gridParameterStrom.Dispose()
        ElseIf parentCenPon IsNot Nothing Then
            Dim somVEditFormulari As Boolean = TypeOf ParentForm Is _frmEditDetail
            Dim Uow As UnitOfWorkSun = If(somVEditFormulari, CType(Me.parentCenPon, PersistentBase).Session, Me.Uow)
            Dim gridParameterStrom As New GridParameterPolozka(Me.oAplikaciaWin, Uow)

            Me.Cursor = Cursors.Default
            Select Case gridParameterStrom.ShowDialog()
                Case DialogResult.OK
                    Me.Cursor = Cursors.WaitCursor
                    Dim novyZoznamStrom As List(Of tParameterPolozka) = New List(Of tParameterPolozka)
                    If gridParameterStrom.UPanelGridParameterPolozka.JeMultiVyber() Then
                        If gridParameterStrom.UPanelGridParameterPolozka?.VybranyObjectMulti IsNot Nothing AndAlso gridParameterStrom.UPanelGridParameterPolozka.VybranyObjectMulti.Count > 0 Then
                            novyZoznamStrom = (From x In gridParameterStrom.UPanelGridParameterPolozka.VybranyObjectMulti Select CType(x, tParameterPolozka)).ToList
                        End If
                    Else
                        If gridParameterStrom.UPanelGridParameterPolozka?.VybranyObject IsNot Nothing Then novyZoznamStrom.Add(CType(gridParameterStrom.UPanelGridParameterPolozka.VybranyObject, tParameterPolozka))
                    End If
                    If novyZoznamStrom.Count > 0 Then
                        Dim lCenPon As tDokladCP = Uow.FindObject(Of tDokladCP)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid=?", CType(parentCenPon, XPObjectBase).Oid))
                        If lCenPon IsNot Nothing Then
                            For Each polozka In novyZoznamStrom
                                If CType(lCenPon, tDokladCPCD).Parametre.Count(Function(p As tKatalogParameter) p.Parameter.Oid = polozka.Oid) = 0 Then
                                    Dim parametr As New tKatalogParameter(Uow)
                                    CType(parametr, XPObjectBase).Oid = Guid.NewGuid
                                    parametr.Parameter = Uow.GetObjectByKey(Of tParameterPolozka)(CType(polozka, XPObjectBase).Oid)
                                    parametr.Hodnota = String.Empty
                                    CType(lCenPon, tDokladCPCD).Parametre.Add(parametr)
                                End If
                            Next


                            CType(lCenPon, XPObjectObneDor).AplikacnaLogikaVypnuta = True
                            CType(CType(lCenPon, XPObjectObneDor), XPObjectObneDor).SetModified()

                            CType(lCenPon, XPObjectObneDor).SetLogZmena(True)

                            If Not somVEditFormulari Then
                                Uow.CommitChanges()
                                If Me.ParentPanel IsNot Nothing Then Me.ParentPanel.RefreshGrid()
                                RefreshGrid()
                            Else
                                Application.DoEvents()
                                GridControl.RefreshDataSource()
                                GridView.RefreshData()
                            End If
                        End If
                    End If
                    Me.Cursor = Cursors.Default
                Case DialogResult.Cancel
                    Exit Sub
            End Select
            gridParameterStrom.Dispose()
        ElseIf parentPolObj IsNot Nothing Then
            Dim somVEditFormulari As Boolean = TypeOf ParentForm Is _frmEditDetail
            Dim Uow As UnitOfWorkSun = If(somVEditFormulari, CType(Me.parentPolObj, PersistentBase).Session, Me.Uow)
            Dim gridParameterStrom As New GridParameterPolozka(Me.oAplikaciaWin, Uow)

            Me.Cursor = Cursors.Default
            Select Case gridParameterStrom.ShowDialog()
                Case DialogResult.OK
                    Me.Cursor = Cursors.WaitCursor
                    Dim novyZoznamStrom As List(Of tKatalogParameter) = VratVybranePolozky(gridParameterStrom)

                    If novyZoznamStrom.Count > 0 Then
                        Dim polObj As tPolOPF = Uow.FindObject(Of tPolOPF)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid=?", CType(parentPolObj, XPObjectBase).Oid))
                        If polObj IsNot Nothing Then
                            For Each polozka In novyZoznamStrom
                                Dim parametr As New tKatalogParameter(Uow)
                                CType(parametr, XPObjectBase).Oid = Guid.NewGuid
                                parametr.Parameter = Uow.GetObjectByKey(Of tParameterPolozka)(CType(polozka.Parameter, XPObjectBase).Oid)
                                parametr.Hodnota = polozka.Hodnota
                                polObj.Parametre.Add(parametr)
                            Next


                            CType(polObj, XPObjectObneDor).AplikacnaLogikaVypnuta = True
                            CType(CType(polObj, XPObjectObneDor), XPObjectObneDor).SetModified()

                            CType(polObj, XPObjectObneDor).SetLogZmena(True)
                            ' Unlike the other branches, both grids are refreshed even in the edit
                            ' form; only the commit depends on it.
                            If Not somVEditFormulari Then Uow.CommitChanges()
                            If Me.ParentPanel IsNot Nothing Then Me.ParentPanel.RefreshGrid()
                            RefreshGrid()
                        End If
                    End If
                    Me.Cursor = Cursors.Default
                Case DialogResult.Cancel
                    Exit Sub
            End Select
            gridParameterStrom.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Redraws the value editor just opened, after CustomRowCellEditForEditing swapped its
    ''' repository item.
    ''' </summary>
    Private Sub GridView_ShownEditor(sender As Object, e As EventArgs) Handles GridView.ShownEditor
        If GridView.FocusedColumn.FieldName = "Hodnota" Then
            If GridView.ActiveEditor IsNot Nothing Then
                GridView.ActiveEditor.Refresh()
            End If
        End If
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPridajPolozku.ItemClick
        PridajPOlozku()

    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemPridajSkupinu.ItemClick
        PridajSkupinu()
    End Sub

    ''' <summary>
    ''' The stored string is converted to a Date by the current culture before the editor shows it.
    ''' </summary>
    Private Sub lrepositoryDateEdit_FormatEditValue(sender As Object, e As ConvertEditValueEventArgs) Handles lrepositoryDateEdit.FormatEditValue
        If sender?.editvalue IsNot Nothing AndAlso sender.editValue.ToString.IsNotEmpty Then
            Dim datumBezCasu As Date = sender.editvalue.ToString
            sender.editvalue = datumBezCasu
        End If
    End Sub

    ''' <summary>
    ''' Prelozi do povodneho jazyka edituvaný string, ktorý sa doplnil do Poznámky v objednavke
    ''' </summary>
    Private Sub PrelozNazovHodnotuParametra()
        ' This runs only when the shared application-data flag is set, and only for an order-line
        ' parent. Catalogues and price quotes never get a note.
        If CType(Me.ADE, AplikaciaDataEcosun).SpolocneAppData.Daldavan Then
            If Me.parentPolObj Is Nothing Then Exit Sub
            Dim lAktualnaPolozka As tPolOPF = Nothing
            Dim somVEditFormulari As Boolean = TypeOf ParentForm Is _frmEditDetail
            If somVEditFormulari Then
                lAktualnaPolozka = parentPolObj
            Else
                ' Outside the edit form the line is read from the panel's Uow. The editor handlers
                ' call this after NabindujData has already committed, so the note change stays
                ' pending in the Uow until the next commit.
                lAktualnaPolozka = Me.Uow.FindObject(Of tPolOPF)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid=?", CType(parentPolObj, XPObjectBase).Oid))
            End If
            If lAktualnaPolozka?.DokladOPF IsNot Nothing AndAlso CType(lAktualnaPolozka.DokladOPF, tDokladFenrevelShop).Organizacia IsNot Nothing AndAlso lAktualnaPolozka.Parametre IsNot Nothing AndAlso lAktualnaPolozka.Parametre.Count > 0 Then
                Dim retazec As String = $"{lAktualnaPolozka.Nazov} : "

                For Each lParam As tKatalogParameter In lAktualnaPolozka.Parametre
                    If lParam?.Parameter IsNot Nothing Then
                        ' Metóda vráti teple (NazovParametraPovodnyJazyk, HodnotaParametraPovodnyJazyk)
                        Dim parameterTuple = VratPolozkuDoPovodnehoJazyka(lParam.Parameter.Parameter, lParam.Parameter.ParameterIneJazyky, lParam.Parameter.Zoznam, lParam.Parameter.ZoznamIneJazyky, lParam.Hodnota, lParam.Parameter.Typ, CType(CType(lParam.PolObj, tPol).Organizacia, tOrganizaciaBase).FakturacnaAdresa.Stat.Skratka2, lParam.Parameter.KodParameter)

                        ' Only parameters whose translated value is not empty are appended. With
                        ' the line name "Okno" the result is "Okno :  Farbe - blau ;", with one "
                        ' name - value ;" part per parameter.
                        If parameterTuple.Item2.IsNotEmpty Then retazec += $" {parameterTuple.Item1} - {parameterTuple.Item2} ;"
                    End If
                Next

                ' The whole note of the order line is replaced by the generated text, converted to
                ' RTF. Earlier note content is not kept.
                CType(lAktualnaPolozka, tPol).Poznamka = Retazce.Text2Rtf(retazec)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Převod položky do jazyka, do kterého byl parametr původně přeložen (pokud tedy vůbec existuje a není slovenština)
    ''' </summary>
    ''' <param name="nazov">Název parametru ve slovenštini</param>
    ''' <param name="nazovIneJazyky">Řetězec se název parametru ve všech jazycích (formát: jazyk:string;jazyk:string;...;jazyk:string)</param>
    ''' <param name="zoznam">Slovenský řetězec jednotlivých hodnot (formát: hodnota;hodnota;hodnota;hodnota)</param>
    ''' <param name="zoznamIneJazyky">Řetězec přeložených hodnot (formát: jazyk1:hodnota1;hodnota2;...;hodnotaN#jazyk2:hodnota1;hodnota2;...;hodnotaN)</param>
    ''' <param name="hodnota">Aktuální hodnota parametru ve slovenštině</param>
    ''' <param name="typ">Typ parametru pro rozhodovací strukturu metody -> type=4 u prekladu hodnot podle zoznamu , ostatní typy nechávame bez prekladu v slovenštině</param>
    ''' <param name="stat">ISO kód státu jazyka, do kterého se má provést překlad nabo slovenština při ne-existence jazyka v parametrech</param>
    ''' <param name="kodParametra">Unikátní kód parametru pro řešení poznámky ve faktuře cestovky</param>
    ''' <remarks>Návratová hodnota je tuple s dvěma hodnotami Item1=preložený název parametru a Item2=preložená hodnota</remarks>
    Private Function VratPolozkuDoPovodnehoJazyka(nazov As String, nazovIneJazyky As String, zoznam As String, zoznamIneJazyky As String, hodnota As String, typ As eParameterTyp, stat As String, Optional kodParametra As String = "") As (String, String)
        Dim prekladanyNazov As String = If(String.IsNullOrEmpty(nazov), String.Empty, nazov)
        Dim prekladanaHodnota As String = If(String.IsNullOrEmpty(hodnota), String.Empty, hodnota)

        ' ********************************************
        ' ******** PREKLAD NÁZVU PARAMETRU     ********
        ' ********************************************
        If Not String.IsNullOrEmpty(nazovIneJazyky) AndAlso Not String.IsNullOrEmpty(stat) AndAlso stat <> "SK" AndAlso stat <> "SVK" Then
            Dim jazyky() As String = nazovIneJazyky.Split(";"c)
            For Each lJazyk As String In jazyky
                Dim trimmedLajzyk As String = lJazyk.Trim()
                Dim prefix As String = stat & ":"

                ' The country prefix is matched without regard to case, and the first match wins.
                ' An entry with nothing after the colon, such as "DE:", is skipped, so the Slovak
                ' name stays.
                If trimmedLajzyk.StartsWith(prefix, StringComparison.OrdinalIgnoreCase) AndAlso trimmedLajzyk.Length > prefix.Length Then
                    prekladanyNazov = trimmedLajzyk.Substring(prefix.Length).Trim()
                    Exit For
                End If
            Next
        End If

        ' ************************************************
        ' ******** PREKLAD HODNOTY PARAMETRU     **********
        ' ************************************************
        ' simple preklad hodnoty parametru (ak ma hodnotu, resp. hodnotu nemusi mat, len parameter co to je -> tam moze byt prazdna hodnota)
        If (Not String.IsNullOrEmpty(zoznam) OrElse Not String.IsNullOrEmpty(zoznamIneJazyky)) AndAlso Not String.IsNullOrEmpty(hodnota) Then
            ' The value must equal a list entry exactly. Array.IndexOf compares ordinally, so
            ' Option Compare Text does not apply, and the entries are not trimmed here. A
            ' ZoznamMulti value such as "red;blue" matches no single entry and stays untranslated.
            Dim hodnotyVZoznam() As String = zoznam.Split(";"c)
            Dim index As Integer = Array.IndexOf(hodnotyVZoznam, hodnota)

            If index >= 0 Then
                ' For Slovak the value found in the list is returned unchanged. Any other country
                ' looks it up by the same index in its own '#'-separated block.
                If stat = "SK" OrElse stat = "SVK" Then
                    ' Slovensky text, nemusi sa prekladat
                    prekladanaHodnota = hodnota
                Else
                    ' Preklad hodnoty do povodneho jazyka
                    If Not String.IsNullOrEmpty(zoznamIneJazyky) Then
                        Dim jazyky() As String = zoznamIneJazyky.Split("#"c)

                        For Each lJazyk As String In jazyky
                            Dim trimmedLajzyk As String = lJazyk.Trim()
                            Dim prefix As String = stat & ":"
                            If trimmedLajzyk.StartsWith(prefix, StringComparison.OrdinalIgnoreCase) AndAlso trimmedLajzyk.Length > prefix.Length Then
                                Dim hodnotyString As String = trimmedLajzyk.Substring(prefix.Length).Trim()
                                Dim hodnotyArr() As String = hodnotyString.Split(";"c)
                                ' The translated list is matched by position. With "DE:rot" and
                                ' index 1 there is no entry, so the Slovak value is kept.
                                If index >= 0 AndAlso index < hodnotyArr.Length Then prekladanaHodnota = hodnotyArr(index).Trim()
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If
        End If
        Return (prekladanyNazov, prekladanaHodnota)
    End Function

End Class
End Namespace
